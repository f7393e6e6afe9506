Imports System.Data.SqlClient
''' <summary>
''' Registrar Lunas: las lunas que FrmPedirLunas pidió al proveedor (PENDIENTE) se marcan RECIBIDO
''' con el número de orden del proveedor y su costo, y así SrptSoliLenteElens las lista para su
''' factura.
''' </summary>
Public Class SrptSolicitaLentes
    ''' <summary>
    ''' textsolicita holds the SELECT in Buscar and the UPDATE in BtnRegistra_Click in turn.
    ''' </summary>
    Dim textsolicita As String
    Dim cmdsolicita As New SqlCommand
    Dim adpsolicita As New SqlDataAdapter
    Dim setsolicita As New DataSet
    ''' <summary>
    ''' capnumord and capubica come from the clicked row and together select the row that the UPDATE
    ''' changes.
    ''' </summary>
    Dim capnumord, capubica As String

    Private Sub SrptSolicitaLentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = System.Drawing.Image.FromFile(Base)
        Icon = My.Resources.logo
        Buscar()
    End Sub

    Private Sub Buscar()
        Try
            Wikonex()
            ' Only SOLICITADO rows still marked PENDIENTE are listed, so a row leaves the grid
            ' once it is registered as RECIBIDO.
            textsolicita = "SELECT sltnumord, sltubica, sltprove, sltnlente, sltnesf, sltncyl, sltneje, sltfecord FROM dbo.tbdsSolicitud " &
                           "WHERE sltesta='SOLICITADO' AND sltfecsoli='PENDIENTE' ORDER BY sltnumord, sltubica"
            adpsolicita = Nothing
            setsolicita.Clear()
            ' Tables are removed as well as rows, and the grid is unbound, so Fill builds a fresh
            ' Tables(0) each time Buscar reloads after a save.
            setsolicita.Tables.Clear()
            DtgvSolicitud.DataSource = Nothing
            adpsolicita = New SqlDataAdapter(textsolicita, mainframe)
            adpsolicita.Fill(setsolicita)
            DtgvSolicitud.DataSource = setsolicita.Tables(0)
            With DtgvSolicitud
                ' Headers are set by position, following the order of the SELECT list.
                .Columns(0).HeaderText = "Nº ORDEN"
                .Columns(1).HeaderText = "LADO"
                .Columns(2).HeaderText = "PROVEEDOR"
                .Columns(3).HeaderText = "LENTE SOLICITADO"
                .Columns(4).HeaderText = "ESFERA"
                .Columns(5).HeaderText = "CILINDRO"
                .Columns(6).HeaderText = "EJE"
                .Columns(7).HeaderText = "FECHA"
                .Columns(3).Width = 300
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    Private Sub DtgvSolicitud_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvSolicitud.CellClick
        ' A click on the header row gives RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            capnumord = Trim(DtgvSolicitud.Rows(e.RowIndex).Cells(0).Value)
            capubica = Trim(DtgvSolicitud.Rows(e.RowIndex).Cells(1).Value)
            LblOrden.Text = capnumord & " - " & capubica
            GroupBox1.Enabled = True
            TxtOrdelen.Clear()
            ' "0,00" is the exact text that BtnRegistra_Click treats as no cost entered.
            TxtCosto.Text = "0,00"
            TxtOrdelen.Focus()
        End If
    End Sub

    Private Sub TxtOrdelen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrdelen.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCosto.Focus()
        End If
    End Sub

    Private Sub TxtCosto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCosto.KeyPress
        ' Only digits, comma, Backspace and Enter pass; any other key calls Numeros and becomes
        ' Chr(0). A comma is the decimal separator here, as in "0,00".
        If InStr(1, "0123456789," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The cost is passed through Normalizar on Enter, and only then is BtnRegistra
            ' enabled.
            TxtCosto.Text = Normalizar(TxtCosto.Text.Trim)
            BtnRegistra.Enabled = True
            BtnRegistra.Focus()
        End If
    End Sub

    Private Sub BtnRegistra_Click(sender As Object, e As EventArgs) Handles BtnRegistra.Click
        ' The button stays disabled until Enter is pressed in TxtCosto again.
        BtnRegistra.Enabled = False
        ' Only the exact text "0,00" counts as an empty cost, and an empty order number also stops
        ' the save through Blanco.
        If TxtOrdelen.Text.Trim = String.Empty Or TxtCosto.Text.Trim = "0,00" Then
            Blanco()
            Exit Sub
        End If
        Try
            Wikonex()
            textsolicita = "UPDATE dbo.tbdsSolicitud SET sltordelen=@sltordelen, sltncosto=@sltncosto, sltfecsoli='RECIBIDO' " &
                           "WHERE sltnumord=@sltnumord AND sltubica=@sltubica AND sltfecsoli='PENDIENTE'"
            cmdsolicita = Nothing
            cmdsolicita = New SqlCommand(textsolicita, mainframe)
            With cmdsolicita.Parameters
                .AddWithValue("@sltordelen", TxtOrdelen.Text.Trim)
                ' Decimal.Parse reads the text with the current culture, and a value it cannot
                ' read throws into the Catch below without saving.
                .AddWithValue("@sltncosto", Puntos(Decimal.Parse(TxtCosto.Text.Trim)))
                .AddWithValue("@sltnumord", capnumord)
                .AddWithValue("@sltubica", capubica)
            End With
            cmdsolicita.ExecuteNonQuery()
            Ingresos()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
        ' These steps run whether or not the update succeeded: the selection is cleared, the group
        ' is locked, and the grid is reloaded.
        LblOrden.Text = String.Empty
        GroupBox1.Enabled = False
        Buscar()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
