' Loads one patient record selected elsewhere through codepacyglobal, lets the user edit it, and
' writes it back with the sp_updatepaci stored procedure. When the global code is not blank,
' Buscardatos fills the text boxes from tbdsPacientes and then shows the combo boxes, matching
' stored values to combo items. The text boxes hold what gets saved; each combo's
' SelectedIndexChanged copies its choice into the matching text box, and key handlers filter
' characters and move focus on Enter. New occupations and professions go to tbdsAnexos through
' sp_anexos, after which the lists are reloaded. Each database step calls Wikonex before building
' a command on mainframe and calls Wikclose in its Finally block.
Imports System.Data.SqlClient
Public Class FrmExapactua
    Private codefind As String
    ''' <summary>
    ''' SQL text reused by Cargaocupas and Cargaprofes; each resets it before building its own
    ''' query.
    ''' </summary>
    Private textcombos As String
    Private ReadOnly textanexos As String
    Private ReadOnly lectoranexos As SqlDataReader
    ''' <summary>
    ''' Command for sp_anexos, rebuilt on every insert by BtnOcupa_Click and BtnProfe_Click.
    ''' </summary>
    Private cmdanexos As New SqlCommand

    Private Sub FrmExapactua_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        TxtCity.AutoCompleteCustomSource = Buscacitys()
        codefind = String.Empty
        ' Buscardatos runs only when this trimmed value is not blank. With a blank code, the form
        ' opens with empty fields and hidden combos.
        codefind = codepacyglobal.Trim
        TxtCode.Text = codefind.Trim
        ' The occupation and profession lists are emptied here and filled only inside Buscardatos.
        ' This means a form opened with no code has nothing to pick from.
        CmbOcupa.Items.Clear()
        CmbProfe.Items.Clear()
        TxtFecna.Clear()
        TxtOcupa.Clear()
        TxtProfe.Clear()
        TxtNprofe.Clear()
        TxtNocupa.Clear()
        Dtpfecna.Value = Now()
        ' All five combos start hidden, and Buscardatos makes them visible after it has placed the
        ' stored values.
        CmbEstado.Visible = False
        CmbGenero.Visible = False
        CmbDisca.Visible = False
        CmbOcupa.Visible = False
        CmbProfe.Visible = False
        CmbOcupa.Text = String.Empty
        CmbProfe.Text = String.Empty
        If Not codefind.Trim = String.Empty Then Buscardatos()
    End Sub

    ''' <summary>
    ''' Reads a single row by code with one Read call. If no row matches, the first column read
    ''' throws, and the Catch shows the exception message.
    ''' </summary>
    Private Sub Buscardatos()
        Try
            Wikonex()
            textpaciente = "SELECT * FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdpaciente = Nothing
            cmdpaciente = New SqlCommand(textpaciente, mainframe)
            cmdpaciente.Parameters.AddWithValue("@pctcod", codefind.Trim)
            lectorpaciente = cmdpaciente.ExecuteReader()
            lectorpaciente.Read()
            TxtNom.Text = lectorpaciente("pctnom")
            TxtApel.Text = lectorpaciente("pctapel")
            ' Setting this raises TxtFecna_TextChanged, which runs CDate on the stored text. If
            ' the text cannot be parsed, the picker keeps its current value.
            TxtFecna.Text = lectorpaciente("pctfena")
            TxtCedu.Text = lectorpaciente("pctced")
            TxtCity.Text = lectorpaciente("pctciu")
            TxtProvi.Text = lectorpaciente("pctprov")
            TxtRegi.Text = lectorpaciente("pctreg")
            TxtEstado.Text = lectorpaciente("pctciv")
            TxtGene.Text = lectorpaciente("pctgen")
            TxtDisca.Text = lectorpaciente("pctdis")
            TxtOcupa.Text = lectorpaciente("pctocp")
            TxtProfe.Text = lectorpaciente("pctprf")
            TxtMail.Text = lectorpaciente("pctmail")
            TxtDire.Text = lectorpaciente("pctdir")
            TxtTeleA.Text = lectorpaciente("pcttela")
            TxtTeleC.Text = lectorpaciente("pcttelc")
            ' TxtCity is set before BtnActualiza's text becomes "Actualizar datos", so
            ' TxtCity_TextChanged skips its region lookup during this load unless the button
            ' already carries that text.
            TxtCode.Text = lectorpaciente("pctcod")
            TxtPrise.Text = lectorpaciente("pctemp")
            LblTipo.Text = lectorpaciente("pctestate")
            ' The patient reader is closed before Cargaocupas and Cargaprofes open their own
            ' readers on mainframe.
            lectorpaciente.Close()
            If TxtEstado.Text.Trim Is String.Empty Or TxtEstado.Text.Trim = "-" Then
                CmbEstado.Visible = True
            ElseIf Not TxtEstado.Text.Trim = String.Empty Then
                ' Each recognised stored value selects the combo item at a fixed index, so these
                ' indexes must follow CmbEstado's item order. For example, "CASAD@" selects index
                ' 1. Selecting raises CmbEstado_SelectedIndexChanged, which writes the item text
                ' back into TxtEstado. An unrecognised value leaves the selection unchanged.
                If TxtEstado.Text.Trim = "SOLTER@" Then CmbEstado.SelectedIndex = 0
                If TxtEstado.Text.Trim = "CASAD@" Then CmbEstado.SelectedIndex = 1
                If TxtEstado.Text.Trim = "DIVORCIAD@" Then CmbEstado.SelectedIndex = 2
                If TxtEstado.Text.Trim = "UNIÓN LIBRE" Then CmbEstado.SelectedIndex = 3
                If TxtEstado.Text.Trim = "VIUD@" Then CmbEstado.SelectedIndex = 4
                CmbEstado.Visible = True
            End If
            If Not TxtDisca.Text.Trim = String.Empty Then
                ' Same mapping for disability: "NINGUNA" is index 0 through "MOTRIZ" at index 4. A
                ' blank stored value leaves CmbDisca hidden.
                If TxtDisca.Text.Trim = "NINGUNA" Then CmbDisca.SelectedIndex = 0
                If TxtDisca.Text.Trim = "AUDITIVA" Then CmbDisca.SelectedIndex = 1
                If TxtDisca.Text.Trim = "VISUAL" Then CmbDisca.SelectedIndex = 2
                If TxtDisca.Text.Trim = "LENGUAJE" Then CmbDisca.SelectedIndex = 3
                If TxtDisca.Text.Trim = "MOTRIZ" Then CmbDisca.SelectedIndex = 4
                CmbDisca.Visible = True
            End If
            If TxtGene.Text.Trim Is String.Empty Or Not TxtGene.Text.Trim = String.Empty Then
                ' Gender values map to indexes 0 to 2 in CmbGenero's item order.
                If TxtGene.Text.Trim = "MASCULINO" Then CmbGenero.SelectedIndex = 0
                If TxtGene.Text.Trim = "FEMENINO" Then CmbGenero.SelectedIndex = 1
                If TxtGene.Text.Trim = "INDISTINTO" Then CmbGenero.SelectedIndex = 2
                CmbGenero.Visible = True
            End If
            ' The list is loaded before the stored occupation is applied, so the combo already
            ' holds the catalogue entries when its text is set.
            Cargaocupas()
            If TxtOcupa.Text.Trim Is String.Empty Or TxtOcupa.Text.Trim = "-" Then
                ' A blank or "-" occupation clears the selection. CmbOcupa_SelectedIndexChanged
                ' ignores blank text, so TxtOcupa keeps what was read.
                CmbOcupa.SelectedIndex = -1
                CmbOcupa.Visible = True
            Else
                CmbOcupa.Text = TxtOcupa.Text.Trim
                CmbOcupa.Visible = True
            End If
            Cargaprofes()
            If TxtProfe.Text.Trim Is String.Empty Or TxtProfe.Text.Trim = "-" Then
                CmbProfe.SelectedIndex = -1
                CmbProfe.Visible = True
            Else
                CmbProfe.Text = TxtProfe.Text.Trim
                CmbProfe.Visible = True
            End If
            TxtCity.Visible = True
            ' This text gates the city lookup in TxtCity_TextChanged. From here on, any edit to
            ' the city refills the region and province.
            BtnActualiza.Text = "Actualizar datos"
            BtnActualiza.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' Clears CmbOcupa before reloading it. The
    ''' 'OCP' filter must match the code that BtnOcupa_Click passes to sp_anexos.
    ''' </summary>
    Private Sub Cargaocupas()
        ' Items are cleared before the query, so a failed query leaves the combo empty rather than
        ' duplicated.
        textcombos = String.Empty
        CmbOcupa.Items.Clear()
        Try
            Wikonex()
            textcombos = "SELECT optnom FROM dbo.tbdsAnexos WHERE optsg='OCP' ORDER BY optnom"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textcombos, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            ' Names arrive ordered by optnom, and the combo keeps that order.
            While lectorauxiliar.Read
                CmbOcupa.Items.Add(lectorauxiliar("optnom"))
            End While
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' Like Cargaocupas, this clears CmbProfe itself before reloading. 'PRF' must match the code
    ''' that BtnProfe_Click passes to sp_anexos.
    ''' </summary>
    Private Sub Cargaprofes()
        ' Cleared first for the same reason as in Cargaocupas.
        textcombos = String.Empty
        CmbProfe.Items.Clear()
        Try
            Wikonex()
            textcombos = "SELECT optnom FROM dbo.tbdsAnexos WHERE optsg='PRF' ORDER BY optnom"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textcombos, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            While lectorauxiliar.Read
                CmbProfe.Items.Add(lectorauxiliar("optnom"))
            End While
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub


    ''' <summary>
    ''' Checks required fields in a fixed order and stops at the first blank one, calling Blanco.
    ''' Optional fields that are blank get "-", and a blank profession gets "NINGUNA", before the
    ''' stored procedure runs.
    ''' </summary>
    Private Sub BtnActualiza_Click(sender As Object, e As EventArgs) Handles BtnActualiza.Click
        If TxtNom.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtApel.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtFecna.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtCedu.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtCity.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtProvi.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtRegi.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        ' Marital status passes when either the text box or the combo holds text. Only TxtEstado
        ' is sent as @pctciv.
        If TxtEstado.Text.Trim Is String.Empty And CmbEstado.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtGene.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtDisca.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        ' A chosen occupation is copied into TxtOcupa before the blank check, so a combo pick
        ' alone satisfies the check below.
        If Not CmbOcupa.Text.Trim = String.Empty Then TxtOcupa.Text = CmbOcupa.Text.Trim
        If TxtOcupa.Text.Trim Is String.Empty And CmbOcupa.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtProfe.Text.Trim Is String.Empty And CmbProfe.Text.Trim Is String.Empty Then TxtProfe.Text = "NINGUNA"
        If TxtMail.Text.Trim Is String.Empty Then TxtMail.Text = "-"
        If TxtDire.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If TxtTeleA.Text.Trim Is String.Empty Then TxtTeleA.Text = "-"
        If TxtTeleC.Text.Trim Is String.Empty Then TxtTeleC.Text = "-"
        If TxtPrise.Text.Trim Is String.Empty Then TxtPrise.Text = "-"
        ' Defaults are written into the text boxes themselves, so the user sees "-" in any
        ' optional field that was left blank.
        Try
            Wikonex()
            cmdupdate = Nothing
            cmdupdate = New SqlCommand("sp_updatepaci", mainframe) With {.CommandType = CommandType.StoredProcedure}
            With cmdupdate.Parameters
                .AddWithValue("@pctcod", TxtCode.Text.Trim)
                .AddWithValue("@pctced", TxtCedu.Text.Trim)
                ' CDate throws on text it cannot read as a date. The Catch then shows the message
                ' and nothing is updated.
                .AddWithValue("@pctfena", CDate(TxtFecna.Text.Trim))
                .AddWithValue("@pctapel", TxtApel.Text.Trim)
                .AddWithValue("@pctnom", TxtNom.Text.Trim)
                ' The alias is the trimmed surname, one space, then the trimmed given name. For
                ' example, " X " and "Y" give "X Y".
                .AddWithValue("@pctalia", TxtApel.Text.Trim & " " & TxtNom.Text.Trim)
                .AddWithValue("@pctciv", TxtEstado.Text.Trim)
                .AddWithValue("@pctgen", TxtGene.Text.Trim)
                .AddWithValue("@pctmail", TxtMail.Text.Trim)
                .AddWithValue("@pctdis", TxtDisca.Text.Trim)
                .AddWithValue("@pctciu", TxtCity.Text.Trim)
                .AddWithValue("@pctprov", TxtProvi.Text.Trim)
                .AddWithValue("@pctreg", TxtRegi.Text.Trim)
                .AddWithValue("@pctocp", TxtOcupa.Text.Trim)
                .AddWithValue("@pctprf", TxtProfe.Text.Trim)
                .AddWithValue("@pctdir", TxtDire.Text.Trim)
                .AddWithValue("@pcttela", TxtTeleA.Text.Trim)
                .AddWithValue("@pcttelc", TxtTeleC.Text.Trim)
                .AddWithValue("@pctemp", TxtPrise.Text.Trim)
                cmdupdate.ExecuteNonQuery()
            End With
            ' BtnSalir is enabled and focused only after ExecuteNonQuery returns without an
            ' exception.
            Modificado() : BtnSalir.Enabled = True : BtnSalir.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        ' LblTipo holds pctestate from the loaded row. "NUEVO" opens FrmExamen on tab 1; any other
        ' value opens tab 0.
        If LblTipo.Text.Trim = "NUEVO" Then
            FrmExamen.tablero.SelectTab(1)
            FrmExamen.lblTitu.Text = "EXAMEN PACIENTE NUEVO"
            FrmExamen.TxtMpc.Focus()
        Else
            FrmExamen.tablero.SelectTab(0)
            FrmExamen.lblTitu.Text = "EXAMEN PACIENTE ANTIGUO"
        End If
        ' Clearing this text switches off the city lookup in TxtCity_TextChanged while the form
        ' closes.
        BtnActualiza.Text = String.Empty
        ' The search text is built as surname, given name, " / ", code. FrmExamen.Busquedapaciente
        ' is then called to find the saved record again.
        FrmExamen.TxtBuscapaci.Text = TxtApel.Text.Trim & " " & TxtNom.Text.Trim & " / " & TxtCode.Text.Trim
        FrmExamen.Busquedapaciente()
        Wikclose()
        Close()
    End Sub

    Private Sub TxtNom_GotFocus(sender As Object, e As EventArgs) Handles TxtNom.GotFocus
        ' Selecting the whole text on focus makes the next keystroke replace the field. The same
        ' pattern repeats for the other text boxes.
        TxtNom.SelectionStart = 0
        TxtNom.SelectionLength = TxtNom.TextLength
    End Sub

    Private Sub TxtNom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNom.KeyPress
        ' Keys are upper-cased first, then checked against the allowed set. InStr returns 0 when
        ' the key is not in the list, and the key is then swallowed. Chr(8) (backspace) and
        ' Chr(13) (Enter) are always allowed.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.Handled = True : Exit Sub
        ' Enter is consumed and moves focus to the next field: given name, surname, then birth
        ' date.
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtApel.Focus()
    End Sub

    Private Sub TxtApel_GotFocus(sender As Object, e As EventArgs) Handles TxtApel.GotFocus
        TxtApel.SelectionStart = 0
        TxtApel.SelectionLength = TxtApel.TextLength
    End Sub

    Private Sub TxtApel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtApel.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.Handled = True : Exit Sub
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtFecna.Focus()
    End Sub

    Private Sub TxtFecna_GotFocus(sender As Object, e As EventArgs) Handles TxtFecna.GotFocus
        TxtFecna.SelectionStart = 0
        TxtFecna.SelectionLength = TxtFecna.TextLength
    End Sub

    Private Sub TxtFecna_TextChanged(sender As Object, e As EventArgs) Handles TxtFecna.TextChanged
        ' A blank or "-" date enables BtnFecna and moves focus to it. Any other text that IsDate
        ' accepts moves the picker to that date.
        If TxtFecna.Text.Trim Is String.Empty Or TxtFecna.Text.Trim = "-" Then BtnFecna.Enabled = True : BtnFecna.Focus() : Exit Sub
        If IsDate(TxtFecna.Text.Trim) Then Dtpfecna.Value = CDate(TxtFecna.Text.Trim)
    End Sub

    Private Sub BtnFecna_Click(sender As Object, e As EventArgs) Handles BtnFecna.Click
        ' The button disables itself until the date text is cleared again. Setting the picker to
        ' Now can write back into TxtFecna through Dtpfecna_TextChanged.
        BtnFecna.Enabled = False
        Dtpfecna.Value = Now()
        Dtpfecna.Visible = True
    End Sub

    Private Sub TxtCedu_GotFocus(sender As Object, e As EventArgs) Handles TxtCedu.GotFocus
        TxtCedu.SelectionStart = 0
        TxtCedu.SelectionLength = TxtCedu.TextLength
    End Sub

    Private Sub TxtCedu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCedu.KeyPress
        ' Only digits, backspace and Enter pass. Any other key calls Numeros and replaces the key
        ' with character zero.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then Numeros() : e.KeyChar = ChrW(0) : Exit Sub
        ' Enter moves from the identity number to the city.
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtCity.Focus()
    End Sub

    Private Sub TxtCity_GotFocus(sender As Object, e As EventArgs) Handles TxtCity.GotFocus
        TxtCity.SelectionStart = 0
        TxtCity.SelectionLength = TxtCity.TextLength
    End Sub

    Private Sub TxtCity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCity.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.Handled = True : Exit Sub
    End Sub

    ''' <summary>
    ''' Looks up the exact trimmed city in tbdsPais on every text change once the record is loaded.
    ''' Each matching row overwrites region and province, so the last row read wins. With no match,
    ''' both fields keep their previous text.
    ''' </summary>
    Private Sub TxtCity_TextChanged(sender As Object, e As EventArgs) Handles TxtCity.TextChanged
        If BtnActualiza.Text.Trim = "Actualizar datos" Then
            Try
                Wikonex()
                textcity = "SELECT ecureg,ecupro,ecuciu FROM dbo.tbdsPais WHERE ecuciu=@ecuciu"
                cmdcity = Nothing
                cmdcity = New SqlCommand(textcity, mainframe)
                cmdcity.Parameters.AddWithValue("@ecuciu", TxtCity.Text.Trim)
                lectorcity = cmdcity.ExecuteReader()
                While (lectorcity.Read())
                    TxtRegi.Text = lectorcity("ecureg")
                    TxtProvi.Text = lectorcity("ecupro")
                End While
                lectorcity.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    Private Sub TxtEstado_GotFocus(sender As Object, e As EventArgs) Handles TxtEstado.GotFocus
        TxtEstado.SelectionStart = 0
        TxtEstado.SelectionLength = TxtEstado.TextLength
    End Sub

    Private Sub TxtEstado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEstado.KeyPress
        ' Estado, gender and disability boxes take any key; Enter only moves focus down the chain
        ' to occupation.
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtGene.Focus()
    End Sub

    Private Sub TxtGene_GotFocus(sender As Object, e As EventArgs) Handles TxtGene.GotFocus
        TxtGene.SelectionStart = 0
        TxtGene.SelectionLength = TxtGene.TextLength
    End Sub

    Private Sub TxtGene_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtGene.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtDisca.Focus()
    End Sub

    Private Sub TxtDisca_GotFocus(sender As Object, e As EventArgs) Handles TxtDisca.GotFocus
        TxtDisca.SelectionStart = 0
        TxtDisca.SelectionLength = TxtDisca.TextLength
    End Sub

    Private Sub TxtDisca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDisca.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtOcupa.Focus()
    End Sub

    Private Sub TxtOcupa_GotFocus(sender As Object, e As EventArgs) Handles TxtOcupa.GotFocus
        TxtOcupa.SelectionStart = 0
        TxtOcupa.SelectionLength = TxtOcupa.TextLength
    End Sub

    Private Sub TxtOcupa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOcupa.KeyPress
        ' Occupation and profession text is upper-cased without filtering, matching the upper-case
        ' names stored in the lists.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtProfe.Focus()
    End Sub

    Private Sub TxtProfe_GotFocus(sender As Object, e As EventArgs) Handles TxtProfe.GotFocus
        TxtProfe.SelectionStart = 0
        TxtProfe.SelectionLength = TxtProfe.TextLength
    End Sub

    Private Sub TxtProfe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProfe.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtMail.Focus()
    End Sub

    Private Sub TxtMail_GotFocus(sender As Object, e As EventArgs) Handles TxtMail.GotFocus
        TxtMail.SelectionStart = 0
        TxtMail.SelectionLength = TxtMail.TextLength
    End Sub

    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        ' Mail input is lower-cased and limited to letters, digits and the symbols listed.
        e.KeyChar = LCase(e.KeyChar)
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890@&.-_" & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.Handled = True : Exit Sub
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtDire.Focus()
    End Sub

    Private Sub TxtDire_GotFocus(sender As Object, e As EventArgs) Handles TxtDire.GotFocus
        ' Selects all text only when the caret is at the start. Otherwise the caret position is
        ' kept.
        If TxtDire.SelectionStart = 0 Then TxtDire.SelectionLength = TxtDire.TextLength
    End Sub

    Private Sub TxtDire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDire.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Address keys are upper-cased and limited to letters, digits, "&" and space.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ1234567890& " & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.Handled = True : Exit Sub
        If e.KeyChar = Chr(13) Then e.Handled = True : TxtTeleA.Focus()
    End Sub

    Private Sub TxtTeleA_GotFocus(sender As Object, e As EventArgs) Handles TxtTeleA.GotFocus
        TxtTeleA.SelectionStart = 0
        TxtTeleA.SelectionLength = TxtTeleA.TextLength
    End Sub

    Private Sub TxtTeleA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTeleA.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then Numeros() : e.KeyChar = ChrW(0) : Exit Sub
        ' On Enter, a non-blank number is handled by length. Nine characters pass Telefono the
        ' text from the third character on. Eleven characters are left as typed. Any other length,
        ' such as 10, passes Telefono the whole text. All three Telefono calls use the city as the
        ' second argument, and focus then goes to TxtTeleC.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If Not TxtTeleA.Text.Trim = String.Empty Then
                If Len(TxtTeleA.Text.Trim) = 9 Then
                    TxtTeleA.Text = mdlRutinas.Telefono(Mid(TxtTeleA.Text.Trim, 3, 9), TxtCity.Text.Trim)
                ElseIf Len(TxtTeleA.Text.Trim) = 11 Then
                    TxtTeleC.Focus()
                Else
                    TxtTeleA.Text = Telefono(TxtTeleA.Text.Trim, TxtCity.Text.Trim)
                End If
            End If
            TxtTeleC.Focus()
        End If
    End Sub

    Private Sub TxtTeleC_GotFocus(sender As Object, e As EventArgs) Handles TxtTeleC.GotFocus
        TxtTeleC.SelectionStart = 0
        TxtTeleC.SelectionLength = TxtTeleC.TextLength
    End Sub

    Private Sub TxtTeleC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTeleC.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then Numeros() : e.KeyChar = ChrW(0) : Exit Sub
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Twelve characters are kept as typed. Any other non-blank number is rewritten by
            ' Telefono with the city, and focus moves to TxtPrise either way.
            If Len(TxtTeleC.Text.Trim) = 12 Then
                TxtPrise.Focus()
            ElseIf Not TxtTeleC.Text.Trim = String.Empty Or Len(TxtTeleC.Text.Trim) = 10 Then
                TxtTeleC.Text = Telefono(TxtTeleC.Text.Trim, TxtCity.Text.Trim)
            End If
            TxtPrise.Focus()
        End If
    End Sub

    Private Sub TxtPrise_GotFocus(sender As Object, e As EventArgs) Handles TxtPrise.GotFocus
        TxtPrise.SelectionStart = 0
        TxtPrise.SelectionLength = TxtPrise.TextLength
    End Sub

    ''' <summary>
    ''' Locks the button, the name box and the combo while the insert runs. A blank name skips the
    ''' insert and only re-enables the combo.
    ''' </summary>
    Private Sub BtnOcupa_Click(sender As Object, e As EventArgs) Handles BtnOcupa.Click
        BtnOcupa.Enabled = False
        TxtNocupa.ReadOnly = True
        CmbOcupa.Enabled = False
        ' The typed name is inserted whenever it is not blank. Otherwise the combo is just
        ' re-enabled.
        If Not TxtNocupa.Text.Trim = String.Empty Then
            Try
                Wikonex()
                cmdanexos = Nothing
                cmdanexos = New SqlCommand("sp_anexos", mainframe) With {.CommandType = CommandType.StoredProcedure}
                With cmdanexos.Parameters
                    .AddWithValue("@codesg", "OCP")
                    .AddWithValue("@nomanex", TxtNocupa.Text.Trim)
                    cmdanexos.ExecuteNonQuery()
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
            ' The list is reloaded even after a failed insert, so the combo always reflects the
            ' table. Clearing TxtNocupa raises its TextChanged, which disables BtnOcupa again.
            Cargaocupas()
            CmbOcupa.SelectedIndex = -1 : CmbOcupa.Visible = True : CmbOcupa.Enabled = True : TxtNocupa.Clear() : TxtNocupa.ReadOnly = False
        Else
            CmbOcupa.Enabled = True
            CmbOcupa.Visible = True
        End If
        CmbOcupa.Focus()
    End Sub

    Private Sub TxtNocupa_TextChanged(sender As Object, e As EventArgs) Handles TxtNocupa.TextChanged
        ' The add button is enabled only while the new-name box holds non-blank text.
        If Not TxtNocupa.Text.Trim = String.Empty Then
            BtnOcupa.Enabled = True
        Else
            BtnOcupa.Enabled = False
        End If
    End Sub

    Private Sub BtnProfe_Click(sender As Object, e As EventArgs) Handles BtnProfe.Click
        BtnProfe.Enabled = False
        TxtNprofe.ReadOnly = True
        CmbProfe.Enabled = False
        ' Same rule as occupations: the new profession is inserted whenever its name is not blank.
        If Not TxtNprofe.Text.Trim = String.Empty Then
            Try
                Wikonex()
                cmdanexos = Nothing
                cmdanexos = New SqlCommand("sp_anexos", mainframe) With {.CommandType = CommandType.StoredProcedure}
                With cmdanexos.Parameters
                    .AddWithValue("@codesg", "PRF")
                    .AddWithValue("@nomanex", TxtNprofe.Text.Trim)
                    cmdanexos.ExecuteNonQuery()
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
            Cargaprofes()
            CmbProfe.SelectedIndex = -1 : TxtNprofe.Clear() : TxtNprofe.ReadOnly = False : CmbProfe.Visible = True : CmbProfe.Enabled = True
        Else
            CmbProfe.Visible = True
            CmbProfe.Enabled = True
        End If
        CmbProfe.Focus()
    End Sub

    Private Sub TxtPrise_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPrise.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Employer text is upper-cased and limited to letters, digits, "&", ".", "-", "_" and
        ' space.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ1234567890&.-_ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.Handled = True : Exit Sub
    End Sub

    Private Sub TxtNprofe_TextChanged(sender As Object, e As EventArgs) Handles TxtNprofe.TextChanged
        If Not TxtNprofe.Text.Trim = String.Empty Then
            BtnProfe.Enabled = True
        Else
            BtnProfe.Enabled = False
        End If
    End Sub

    Private Sub CmbEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEstado.SelectedIndexChanged
        ' Blank combo text is ignored, so clearing a selection never wipes the value in the text
        ' box that gets saved.
        If Not CmbEstado.Text.Trim = String.Empty Then TxtEstado.Text = CmbEstado.Text.Trim
    End Sub

    Private Sub CmbOcupa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbOcupa.SelectedIndexChanged
        ' Selecting -1 after a reload leaves TxtOcupa as it was, because the combo text is then
        ' blank.
        If Not CmbOcupa.Text.Trim = String.Empty Then TxtOcupa.Text = CmbOcupa.Text.Trim
    End Sub

    Private Sub CmbOcupa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbOcupa.KeyPress
        ' Upper-cases text typed into the combo so it matches the stored names.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub CmbProfe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbProfe.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub CmbProfe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProfe.SelectedIndexChanged
        If Not CmbProfe.Text.Trim = String.Empty Then TxtProfe.Text = CmbProfe.Text.Trim
    End Sub

    Private Sub CmbGenero_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGenero.SelectedIndexChanged
        If Not CmbGenero.Text.Trim = String.Empty Then TxtGene.Text = CmbGenero.Text.Trim
    End Sub

    Private Sub CmbDisca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDisca.SelectedIndexChanged
        If Not CmbDisca.Text.Trim = String.Empty Then TxtDisca.Text = CmbDisca.Text.Trim
    End Sub

    Private Sub Dtpfecna_TextChanged(sender As Object, e As EventArgs) Handles Dtpfecna.TextChanged
        ' Writes the picker's date back as a short date string. This raises TxtFecna_TextChanged,
        ' which sets the picker to that date again with the time part dropped.
        TxtFecna.Text = Dtpfecna.Value.ToShortDateString
    End Sub
End Class
