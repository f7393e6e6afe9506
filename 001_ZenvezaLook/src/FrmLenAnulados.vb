' Shows canceled lens orders in a grid. On load it lists every row whose state is TERMINADO. After
' the user types an order number and clicks the button, it lists only the rows whose order column
' equals "ODT:" followed by that number. The load handler and the button handler each set the
' query text, and the button handler also sets the parameter value, before both call Detalles.
' Detalles refills the shared DataSet and then rebinds and formats the grid. The order box accepts
' only digits, Backspace and Enter, and Enter moves focus to the button.
Imports System.Data.SqlClient
Public Class FrmLenAnulados
    Dim textlenter As String
    Dim odtlenter As String
    Dim adplenter As New SqlDataAdapter
    Dim setlenter As New DataSet
    Dim tablelenter As New DataTable

    Private Sub FrmLenAnulados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base)
        Icon = My.Resources.logo
        ' This query has no @odt placeholder, and odtlenter is still Nothing at load, so Detalles
        ' adds no parameter.
        textlenter = "SELECT lterodt, ltertipo, lteresfd, ltercyld, lterejed, lteresfi, ltercyli, lterejei FROM dbo.tbdsOrdLenAnulados WHERE lterestado='TERMINADO' ORDER BY lterodt"
        Detalles()
        TxtOrden.Focus()
    End Sub

    Private Sub Detalles()
        Try
            Wikonex()
            adplenter = Nothing
            ' Clearing the tables lets Fill build a new first table, so Tables(0) holds only this
            ' query's rows instead of rows appended to the previous result.
            setlenter.Tables.Clear()
            dtgvLentes.DataSource = Nothing
            adplenter = New SqlDataAdapter(textlenter, mainframe)
            ' The parameter is added only once the button has set odtlenter; from then on every
            ' query is expected to contain @odt.
            If odtlenter IsNot Nothing Then
                adplenter.SelectCommand.Parameters.AddWithValue("@odt", odtlenter)
            End If
            adplenter.Fill(setlenter)
            tablelenter = setlenter.Tables(0)
            dtgvLentes.DataSource = tablelenter
            ' The column indexes follow the column order of the SELECT, so reordering the query
            ' means updating these headers, widths and alignments.
            dtgvLentes.Columns(0).HeaderText = "Nº Orden"
            dtgvLentes.Columns(1).HeaderText = "Tipo"
            dtgvLentes.Columns(2).HeaderText = "Esf. Der"
            dtgvLentes.Columns(3).HeaderText = "Cyl Der."
            dtgvLentes.Columns(4).HeaderText = "Eje Der."
            dtgvLentes.Columns(5).HeaderText = "Esf. Izq."
            dtgvLentes.Columns(6).HeaderText = "Cyl Izq."
            dtgvLentes.Columns(7).HeaderText = "Eje Izq."

            dtgvLentes.Columns(0).Width = 80
            dtgvLentes.Columns(1).Width = 80
            dtgvLentes.Columns(2).Width = 55
            dtgvLentes.Columns(3).Width = 55
            dtgvLentes.Columns(4).Width = 55
            dtgvLentes.Columns(5).Width = 55
            dtgvLentes.Columns(6).Width = 55
            dtgvLentes.Columns(7).Width = 55


            dtgvLentes.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dtgvLentes.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dtgvLentes.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dtgvLentes.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dtgvLentes.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dtgvLentes.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub TxtOrden_GotFocus(sender As Object, e As EventArgs) Handles TxtOrden.GotFocus, TxtOrden.Click
        TxtOrden.SelectionStart = 0
        TxtOrden.SelectionLength = TxtOrden.TextLength
    End Sub

    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' InStr returns 0 when the key is absent from the allowed set: digits, Backspace (Chr 8)
        ' and Enter (Chr 13).
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            BtnAutor.Focus()
        End If
    End Sub

    Private Sub TxtOrden_TextChanged(sender As Object, e As EventArgs) Handles TxtOrden.TextChanged
        If TxtOrden.Text.Trim() <> String.Empty Then
            BtnAutor.Enabled = True
        Else
            BtnAutor.Enabled = False
        End If
    End Sub

    Private Sub BtnAutor_Click(sender As Object, e As EventArgs) Handles BtnAutor.Click
        ' The button stays disabled after a search until the text changes again, because
        ' TextChanged enables it whenever the text is non-blank.
        BtnAutor.Enabled = False
        If TxtOrden.Text.Trim() <> String.Empty Then
            textlenter = "SELECT lterodt, ltertipo, lteresfd, ltercyld, lterejed, lteresfi, ltercyli, lterejei FROM dbo.tbdsOrdLenAnulados WHERE lterodt=@odt ORDER BY lterodt"
            ' Typing 1234 makes the parameter "ODT:1234", which is matched exactly against
            ' lterodt.
            odtlenter = "ODT:" & TxtOrden.Text.Trim()
            Detalles()
        ElseIf TxtOrden.Text.Trim() Is String.Empty Then
            Blanco()
        End If
    End Sub
End Class
