' The form lists invoices joined to their work orders, either all dated within a chosen range or
' one by its number, in a grid with a summed total. Both buttons only set the shared SQL text in
' textfactus and call Tablas, which binds all three parameters every time so either query finds
' the ones it names. Tablas then fills the grid and calls Grilla to set headers and sum the
' totals. The invoice button stays disabled until the number box holds non-blank text.
Imports System.Data.SqlClient

Public Class srptFactufechas
    Dim textfactus As String
    Dim adpfactus As New SqlDataAdapter
    Dim setfactus As New DataSet
    Dim tablefactus As New DataTable
    Dim totalfacmes As Decimal
    Dim numfactu As String

    Private Sub srptFactufechas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Image.FromFile keeps the file open until the image is disposed, so detaching and
        ' disposing it on close releases the file loaded in Load.
        Dim fondo As Image = BackgroundImage
        BackgroundImage = Nothing
        If fondo IsNot Nothing Then fondo.Dispose()
    End Sub

    Private Sub srptFactufechas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base)
        Icon = My.Resources.logo ' Se asigna el icono del formulario que procede de My.Resources (coleccion)
        ' Both pickers start at the current date and time once, on load, so the chosen range is
        ' kept whenever the window regains focus.
        DtpIni.Value = Now
        DtpFin.Value = Now
    End Sub

    Private Sub BtnFechas_Click(sender As Object, e As EventArgs) Handles BtnFechas.Click
        ' Clearing the box also fires TextChanged, which disables the invoice button as well.
        TxtNfactu.Clear()
        BtnFactu.Enabled = False
        textfactus = String.Empty
        textfactus = "SELECT f.facnum, f.facfecha, f.facnom, o.ordbase, o.ordiva, o.ordtotal FROM dbo.tbdsFactura f INNER JOIN dbo.tbdsOrdTrabajo o On f.facorden=o.ordnum
                             WHERE f.facfecha BETWEEN @ini AND @fin ORDER BY f.facnum"
        Tablas()
    End Sub

    Private Sub TxtNfactu_GotFocus(sender As Object, e As EventArgs) Handles TxtNfactu.Click, TxtNfactu.GotFocus
        TxtNfactu.SelectionStart = 0
        TxtNfactu.SelectionLength = TxtNfactu.TextLength
    End Sub

    Private Sub TxtNfactu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNfactu.KeyPress
        ' InStr returns 0 for any key other than a digit, backspace or Enter; setting KeyChar to
        ' ChrW(0) then drops that key.
        If InStr(1, "0123456789" & ControlChars.Back & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ChrW(0)
        End If
        If e.KeyChar = ControlChars.Cr Then
            ' Marking Enter handled stops the box processing it and moves focus to the invoice
            ' button.
            e.Handled = True
            BtnFactu.Focus()
        End If
    End Sub

    Private Sub TxtNfactu_TextChanged(sender As Object, e As EventArgs) Handles TxtNfactu.TextChanged
        If TxtNfactu.Text.Trim Is String.Empty Then
            BtnFactu.Enabled = False
        Else
            BtnFactu.Enabled = True
        End If
    End Sub

    Private Sub BtnFactu_Click(sender As Object, e As EventArgs) Handles BtnFactu.Click
        textfactus = String.Empty
        numfactu = String.Empty
        ' Only the digits are typed; the prefix is added here, so typing 45 searches for
        ' "001-002-45".
        numfactu = "001-002-" + TxtNfactu.Text.Trim
        textfactus = "SELECT f.facnum, f.facfecha, f.facnom, o.ordbase, o.ordiva, o.ordtotal FROM dbo.tbdsFactura f INNER JOIN dbo.tbdsOrdTrabajo o On f.facorden=o.ordnum
                             WHERE f.facnum=@facnum"
        Tablas()
    End Sub

    Private Sub Tablas()
        Try
            Wikonex()
            DtgvFactus.DataSource = Nothing
            adpfactus = Nothing
            ' Fill adds rows to an existing table of the same name, so clearing the set stops
            ' earlier results from piling up.
            setfactus.Tables.Clear()

            adpfactus = New SqlClient.SqlDataAdapter(textfactus, mainframe)
            ' @ini takes only the date, so the range starts at midnight, while @fin keeps the
            ' picker's time of day.
            adpfactus.SelectCommand.Parameters.AddWithValue("@ini", DtpIni.Value.Date)
            adpfactus.SelectCommand.Parameters.AddWithValue("@fin", DtpFin.Value)
            ' numfactu is Nothing until the invoice button is first used, so an empty string is
            ' bound instead.
            adpfactus.SelectCommand.Parameters.AddWithValue("@facnum", If(numfactu, String.Empty).Trim)
            adpfactus.Fill(setfactus)
            tablefactus = setfactus.Tables(0)
            DtgvFactus.DataSource = tablefactus
            Grilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub Grilla()
        With DtgvFactus
            .Columns(0).HeaderText = "Nº Factura"
            .Columns(1).HeaderText = "Fecha de Emis."
            .Columns(2).HeaderText = "Nombre del Paciente"
            .Columns(3).HeaderText = "Base Imp."
            .Columns(4).HeaderText = "I.V.A."
            .Columns(5).HeaderText = "Total Factura"
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).Width = 80
            .Columns(1).Width = 80
            .Columns(2).Width = 335
            .Columns(3).Width = 70
            .Columns(4).Width = 70
            .Columns(5).Width = 70
            ' Each grid row's value in column 5, the order total, is parsed and added; with no
            ' rows the total stays 0.
            totalfacmes = 0.0
            For Each ValorFila As DataGridViewRow In DtgvFactus.Rows
                totalfacmes += Decimal.Parse(ValorFila.Cells(5).Value)
            Next
            TxtTotal.Text = Normalizar(totalfacmes)
        End With
    End Sub

End Class
