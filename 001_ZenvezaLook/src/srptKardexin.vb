Imports System.Data.SqlClient
Public Class srptKardexin
    Dim textkar As String
    Dim adpkar As New SqlDataAdapter
    Dim setkar As New DataSet
    ''' <summary>
    ''' One view shared by the grid and both text filters; each filter handler replaces its
    ''' RowFilter, so only the box edited last is applied.
    ''' </summary>
    Dim tablekar As New DataView
    ''' <summary>
    ''' Set only when loading fails, so the next Activated event skips a single reload.
    ''' </summary>
    Dim omitirActivado As Boolean

    Private Sub srptKardexin_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so the whole table is re-queried every
        ' time, except the activation that follows closing a load error message.
        If omitirActivado Then
            omitirActivado = False
            Return
        End If
        Call buscatodo()
    End Sub

    Private Sub srptKardexin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub TxtCode_TextChanged(sender As Object, e As EventArgs) Handles TxtCode.TextChanged
        ' Matches codes that start with the typed text, so an empty box shows every row.
        tablekar.RowFilter = String.Format("krdcode Like '{0}%'", EscapaLike(TxtCode.Text.Trim))
    End Sub

    Private Sub buscatodo()
        Try
            Call Wikonex()
            textkar = String.Empty
            dtgvProdus.DataSource = Nothing
            ' The sort keeps each group's and code's movements together, by type and then by date.
            textkar = "SELECT krdfec, krdtipo, krdgrupo, krdcode, krdmarca, krdmode, krdmater, krdcanti, krdpren, krdprem, krdprov FROM dbo.tbdsKardex ORDER BY krdgrupo, krdcode, krdtipo, krdfec"
            adpkar = Nothing
            ' Clearing rows and then tables makes Fill build a new Tables(0) rather than merge
            ' into the previous result.
            setkar.Clear()
            setkar.Tables.Clear()

            adpkar = New SqlDataAdapter(textkar, mainframe)
            adpkar.Fill(setkar)

            tablekar.Table = setkar.Tables(0)
            dtgvProdus.DataSource = tablekar
            dtgvProdus.ReadOnly = True

            ' Column indexes follow the SELECT list order, so reordering the query shifts every
            ' header and format below.
            With dtgvProdus
                .Columns(0).HeaderText = ("Fecha")
                .Columns(1).HeaderText = ("Tipo")
                .Columns(2).HeaderText = ("Grupo")
                .Columns(3).HeaderText = ("Código")
                .Columns(4).HeaderText = ("Marca")
                .Columns(5).HeaderText = ("Modelo")
                .Columns(6).HeaderText = ("Material")
                .Columns(7).HeaderText = ("Cantidad")
                .Columns(8).HeaderText = ("Precio N")
                .Columns(9).HeaderText = ("Precio M")
                .Columns(10).HeaderText = ("Proveedor")

                ' The provider column stays in the view but is hidden from the grid.
                .Columns(10).Visible = False
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(8).DefaultCellStyle.Format = "##,##0.00"
                .Columns(9).DefaultCellStyle.Format = "##,##0.00"
            End With

        Catch ex As Exception
            ' Set before the message box, because closing the box reactivates the form and would
            ' otherwise retry the failing query in a loop.
            omitirActivado = True
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
    End Sub

    Private Sub txtProducto_TextChanged(sender As Object, e As EventArgs) Handles txtProducto.TextChanged
        ' Same prefix match as the code filter but on group, and it replaces any code filter in
        ' effect.
        tablekar.RowFilter = String.Format("krdgrupo Like '{0}%'", EscapaLike(txtProducto.Text.Trim))
    End Sub

End Class
