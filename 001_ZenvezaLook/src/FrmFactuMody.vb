' Loads the detail lines of an order into DtgvDetalleM whenever TxtOrden changes, and lets the
' user drop lines before copying the rest into FrmFactura.DtgvDetalle. On transfer, each line
' total is divided by porcevaliva and passed through Normalizar. TxtDabo and TxtDodt receive the
' undivided sum. Any gap between the summed line values and the divided total is pushed onto the
' first row. The fields filaelim, newsaldo and cmpodt carry state between the grid click, delete
' and transfer handlers.
Imports System.Data.SqlClient
Public Class FrmFactuMody
    Dim actadpm As SqlDataAdapter = New SqlDataAdapter()
    Dim actsetm As DataSet = New DataSet
    Dim acttablem As DataView = New DataView

    Dim cate, codigo, produ As String
    Dim canti As Integer
    Dim preciu1, preciot1 As Decimal
    Dim descrip As String
    Dim preciou2, descu As Decimal
    Dim idd, clie As Integer

    Dim col0 As New DataGridViewTextBoxColumn
    Dim col1 As New DataGridViewTextBoxColumn
    Dim col2 As New DataGridViewTextBoxColumn
    Dim col3 As New DataGridViewTextBoxColumn
    Dim col4 As New DataGridViewTextBoxColumn
    Dim col5 As New DataGridViewTextBoxColumn
    Dim col6 As New DataGridViewTextBoxColumn
    Dim col7 As New DataGridViewTextBoxColumn
    Dim col8 As New DataGridViewTextBoxColumn
    Dim col9 As New DataGridViewTextBoxColumn
    Dim col10 As New DataGridViewTextBoxColumn

    Dim newsaldo As Decimal
    Dim cmpodt As Decimal

    Dim filaelim As Integer

    Private Sub FrmFactuMody_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base)
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub TxtOrden_TextChanged(sender As Object, e As EventArgs) Handles TxtOrden.TextChanged
        ' The query runs again on every keystroke. Blank or whitespace-only text skips it and
        ' leaves the previous lines on screen.
        If TxtOrden.Text.Trim <> String.Empty Then
            textauxiliar = String.Empty
            Try
                Wikonex()
                ' odtid is selected twice, so grid columns 0 and 10 hold the same value even
                ' though column 0 is headed "Cliente".
                textauxiliar = "SELECT odtid, odtdetcate, odtdetcode, odtdetnom, odtdetcanti, odtdetpret, odtdettotal, odtdetdescrip, odtdetpren, odtdetdescu, odtid 
                                       FROM dbo.tbdsOrdDetalle WHERE odtdetord=@orden"
                DtgvDetalleM.DataSource = Nothing
                actadpm = Nothing
                ' Both the rows and the tables are cleared so that Fill creates a fresh Tables(0).
                ' Otherwise a second order's rows would be appended to the first.
                actsetm.Clear()
                actsetm.Tables.Clear()
                actadpm = New SqlDataAdapter(textauxiliar, mainframe)
                ' The order number goes in as a parameter rather than being concatenated into the
                ' SQL text.
                actadpm.SelectCommand.Parameters.AddWithValue("@orden", TxtOrden.Text.Trim)
                actadpm.Fill(actsetm)
                ' Rebinding through the shared DataView means deletions made with BtnElim act on
                ' this view until the next reload.
                acttablem.Table = actsetm.Tables(0)
                DtgvDetalleM.DataSource = acttablem
                With DtgvDetalleM
                    .Columns(0).HeaderText = "Cliente"
                    .Columns(1).HeaderText = "Categoría"
                    .Columns(2).HeaderText = "Código"
                    .Columns(3).HeaderText = "Producto"
                    .Columns(4).HeaderText = "Cantidad"
                    .Columns(5).HeaderText = "Precio U."
                    .Columns(6).HeaderText = "Precio T."
                    .Columns(7).HeaderText = "descrip"
                    .Columns(8).HeaderText = "preciou"
                    .Columns(9).HeaderText = "descu"
                    .Columns(10).HeaderText = "Id"
                    ' Only category, code, product and line total stay visible. The hidden columns
                    ' are still read by index in BtnModificar_Click, so their order must match the
                    ' SELECT list.
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                    .Columns(7).Visible = False
                    .Columns(8).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click

        ' Clearing DataSource lets the target grid accept manually added columns and rows instead
        ' of being data-bound.
        FrmFactura.DtgvDetalle.DataSource = Nothing

        col0.Name = "clie"
        FrmFactura.DtgvDetalle.Columns.Add(col0)
        col1.Name = "Categoría"
        FrmFactura.DtgvDetalle.Columns.Add(col1)
        col2.Name = "Código"
        FrmFactura.DtgvDetalle.Columns.Add(col2)
        col3.Name = "Producto"
        FrmFactura.DtgvDetalle.Columns.Add(col3)
        col4.Name = "Cantidad"
        FrmFactura.DtgvDetalle.Columns.Add(col4)
        col5.Name = "Precio U"
        FrmFactura.DtgvDetalle.Columns.Add(col5)
        col6.Name = "Precio T"
        FrmFactura.DtgvDetalle.Columns.Add(col6)
        col7.Name = "Descrip"
        FrmFactura.DtgvDetalle.Columns.Add(col7)
        col8.Name = "preciou"
        FrmFactura.DtgvDetalle.Columns.Add(col8)
        col9.Name = "descu"
        FrmFactura.DtgvDetalle.Columns.Add(col9)
        col10.Name = "id"
        FrmFactura.DtgvDetalle.Columns.Add(col10)

        Dim i As Integer
        Dim totaluni As Integer = DtgvDetalleM.RowCount
        ' Cell values are read by position, from 0 to 10, and re-added in the same order. The
        ' target grid therefore mirrors the source column layout.
        For i = 0 To totaluni - 1
            clie = DtgvDetalleM.Rows(i).Cells(0).Value
            cate = DtgvDetalleM.Rows(i).Cells(1).Value
            codigo = DtgvDetalleM.Rows(i).Cells(2).Value
            produ = DtgvDetalleM.Rows(i).Cells(3).Value
            canti = DtgvDetalleM.Rows(i).Cells(4).Value
            preciu1 = DtgvDetalleM.Rows(i).Cells(5).Value
            preciot1 = DtgvDetalleM.Rows(i).Cells(6).Value
            descrip = DtgvDetalleM.Rows(i).Cells(7).Value
            preciou2 = DtgvDetalleM.Rows(i).Cells(8).Value
            descu = DtgvDetalleM.Rows(i).Cells(9).Value
            idd = DtgvDetalleM.Rows(i).Cells(10).Value
            FrmFactura.DtgvDetalle.Rows.Add(clie, cate, codigo, produ, canti, preciu1, preciot1, descrip, preciou2, descu, idd)
        Next
        With FrmFactura.DtgvDetalle
            .Columns(0).HeaderText = "SLC"
            .Columns(1).HeaderText = "Categoría"
            .Columns(2).HeaderText = "Código"
            .Columns(3).HeaderText = "Producto"
            .Columns(4).HeaderText = "Cantidad"
            .Columns(5).HeaderText = "Precio U."
            .Columns(6).HeaderText = "Precio T."
            .Columns(7).HeaderText = "descrip"
            .Columns(8).HeaderText = "preciou"
            .Columns(9).HeaderText = "descu"
            .Columns(10).HeaderText = "Id"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
            .Columns(10).Visible = False
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With

        ' For a Decimal field, Nothing means zero, so the gross total starts at 0.
        newsaldo = Nothing
        'NORMALIZANDO GRILLA FACTURA
        For fila = 0 To FrmFactura.DtgvDetalle.Rows.Count - 1
            ' The target cell is overwritten with the normalized divided value. cmpodt then
            ' accumulates those per-line results.
            FrmFactura.DtgvDetalle.Rows(fila).Cells(6).Value = Normalizar(FrmFactura.DtgvDetalle.Rows(fila).Cells(6).Value / porcevaliva)
            cmpodt += Normalizar(FrmFactura.DtgvDetalle.Rows(fila).Cells(6).Value)
            ' newsaldo accumulates the undivided totals from the source grid. It is only divided
            ' once, after the loop.
            newsaldo = newsaldo + Decimal.Parse(DtgvDetalleM.Rows(fila).Cells(6).Value)
        Next
        FrmFactura.TxtDabo.Text = Normalizar(newsaldo)
        FrmFactura.TxtDodt.Text = Normalizar(newsaldo)
        ' This step is the single division of the whole sum. For example, if the divided lines
        ' normalize to 16.94 in total but the divided sum normalizes to 16.95, the difference is
        ' 0.01.
        newsaldo = Normalizar(newsaldo / porcevaliva)
        ' Rounding each line separately can leave the sum of the line nets one cent away from the
        ' rounded net total, so the first line takes up the difference.
        If newsaldo <> cmpodt Then
            ' Continuing that example, row 0 gains 0.01. The target grid's line values then add up
            ' to newsaldo exactly.
            FrmFactura.DtgvDetalle.Rows(0).Cells(6).Value = Normalizar(FrmFactura.DtgvDetalle.Rows(0).Cells(6).Value + (newsaldo - cmpodt))
        End If
        ' The form closes only after FrmFactura's grid and total boxes have been filled.
        Me.Close()
    End Sub

    Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles BtnElim.Click
        ' filaelim can be stale after an earlier removal or a reload, so the bound check stops an
        ' out-of-range removal. If no cell was clicked, filaelim is still 0 and the first row is
        ' removed.
        If filaelim < DtgvDetalleM.Rows.Count Then
            DtgvDetalleM.Rows.Remove(DtgvDetalleM.Rows(filaelim))
        End If
    End Sub

    Private Sub DtgvDetalleM_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvDetalleM.CellClick
        ' The index of the current row is remembered here so that BtnElim removes that row later.
        filaelim = DtgvDetalleM.CurrentRow.Index 'selecciona la fila que se quiere eliminar
    End Sub
End Class
