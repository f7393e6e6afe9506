' Registers a new patient through a data-entry form, sending every value through shared
' module-level variables such as mainframe, mesnumer and the command and reader fields. Typing an
' identity number looks it up in the patient table; a new number unlocks the data groups and
' prefills name and employer from a payroll join. Keystroke handlers filter characters and move
' focus from field to field, the date combos recompute the age, and the city box fills in province
' and region. Aceptar validates, puts "-" or "NINGUNA" in optional fields, calls the sp_patients
' procedure, then Funturno, and closes the form.
Imports System.Data.SqlClient
Partial Public Class FrmPacientes
    Inherits System.Windows.Forms.Form

    Dim nacimi As Date
    ''' <summary>
    ''' True once the employer lookup has written into the name and employer boxes, so the next new
    ''' identity number clears those values before looking up again.
    ''' </summary>
    Dim empresaprevia As Boolean

    ''' <summary>
    ''' Does nothing while TxtBuscar has text. Assigning TxtRuc.Text below raises this event again
    ''' when the formatted value differs, so the handler re-enters with the text that Ruc returned.
    ''' </summary>
    Private Sub TxtRuc_TextChanged(sender As Object, e As System.EventArgs) Handles TxtRuc.TextChanged
        If TxtBuscar.Text.Trim = String.Empty Then
            If OptCedul.Checked = True Or OptRuc.Checked = True Then
                TxtRuc.Text = mdlRutinas.Ruc(TxtRuc.Text.Trim)
            End If
            ' And binds tighter than Or, so this reads (cédula and exactly 10 chars) or (passport
            ' and at least 8 chars): a 9-char cédula skips the lookup, an 8-char passport runs it.
            If OptCedul.Checked = True And Len(TxtRuc.Text.Trim) = 10 Or OptPasapo.Checked = True And Len(TxtRuc.Text.Trim) >= 8 Then
                vercedruc = String.Empty
                vericonced = String.Empty
                Try
                    mdlConexion.Wikonex()
                    textidenty = "SELECT pctced FROM dbo.tbdsPacientes WHERE pctced=@pctced"
                    cmdidenty = Nothing
                    cmdidenty = New SqlCommand(textidenty, mainframe)
                    cmdidenty.Parameters.AddWithValue("@pctced", TxtRuc.Text.Trim)
                    lectoridenty = cmdidenty.ExecuteReader
                    ' Any matching row holds the same pctced, so the value left after the loop is
                    ' the typed number itself; with no row vercedruc stays empty.
                    While lectoridenty.Read
                        vercedruc = lectoridenty("pctced")
                    End While
                    lectoridenty.Close()
                    ' The typed text has at least 8 characters here, so an empty vercedruc never
                    ' equals it and an unknown number takes the Else branch.
                    If vercedruc.Trim = TxtRuc.Text.Trim Then
                        ImgVisto.BackgroundImage = Image.FromFile(mdlFormularios.Imgbad())
                        MdlMessage.Duplicado()
                        Me.ImgVisto.BackgroundImage = Nothing
                        grpdats.Enabled = False
                        grpLabores.Enabled = False
                        ' Clearing raises TextChanged again, but the empty text fails both length
                        ' tests, so no second lookup runs. Exit Sub still passes through the
                        ' Finally below.
                        TxtRuc.Clear()
                        TxtRuc.Focus()
                        Exit Sub
                    Else
                        grpdats.Enabled = True
                        grpLabores.Enabled = True
                        ImgVisto.BackgroundImage = Image.FromFile(mdlFormularios.Imgok())
                        ' Clears values from an earlier autofill, so a person missing from the
                        ' payroll join doesn't inherit the previous person's data.
                        If empresaprevia Then
                            TxtNomcli.Clear()
                            TxtApelcli.Clear()
                            TxtEmpresa.Clear()
                            empresaprevia = False
                        End If
                        textempresa = "SELECT nmcnom, nmcapel, nmcced, nmccod, nmcest, ecvcod, ecvemp FROM dbo.tbdsEmpConNom p INNER JOIN dbo.tbdsEmpCon e ON p.nmccod = e.ecvcod WHERE nmcced=@nmcced"
                        cmdempresa = Nothing
                        cmdempresa = New SqlCommand(textempresa, mainframe)
                        cmdempresa.Parameters.AddWithValue("@nmcced", TxtRuc.Text.Trim)
                        lectorempresa = cmdempresa.ExecuteReader
                        ' Each row overwrites the three boxes, so with several employer rows the
                        ' last one read wins; the employer box shows ecvemp, " / ", then nmcest.
                        While lectorempresa.Read
                            TxtNomcli.Text = lectorempresa("nmcnom")
                            TxtApelcli.Text = lectorempresa("nmcapel")
                            TxtEmpresa.Text = lectorempresa("ecvemp") & " / " & lectorempresa("nmcest")
                            empresaprevia = True
                        End While
                        lectorempresa.Close()
                        ' No payroll match leaves the employer box empty, so focus goes to the
                        ' surname for manual entry.
                        If TxtEmpresa.Text.Trim = String.Empty Then
                            TxtApelcli.Focus()
                        End If
                        ' Both loaders run before the Finally reaches Wikclose.
                        Cargaocupas()
                        Cargaprofes()
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    ' IsDBNull is True only for DBNull.Value, so this test passes for any
                    ' connection object and Wikclose runs here on every path, also after the Catch
                    ' has already called it.
                    If Not IsDBNull(mainframe) Then
                        mdlConexion.Wikclose()
                    End If
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keys are uppercased first; InStr returns 0 for any character outside letters, Ñ, space,
    ''' backspace (Chr(8)) and Enter, and Handled drops that key.
    ''' </summary>
    Private Sub TxtApelcli_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtApelcli.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        End If
        ' Enter is swallowed and moves focus to the name box, so surname and name are typed in
        ' that order.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            TxtNomcli.Focus()
        End If
    End Sub
    Private Sub TxtNomcli_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNomcli.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        End If
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            CmbDia.Focus()
        End If
    End Sub
    Private Sub CmbDia_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbDia.KeyPress
        ' Only digits, backspace and Enter reach the day combo.
        If InStr(1, "0123456789" & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Age is recomputed only when day, month and year all have text; Meses turns the month text
    ''' into the number string that Edades and the saved date use.
    ''' </summary>
    Private Sub CmbDia_TextChanged(sender As Object, e As System.EventArgs) Handles CmbDia.TextChanged
        If CmbDia.Text <> String.Empty And CmbMes.Text <> String.Empty And CmbAnio.Text <> String.Empty Then
            mesnumer = mdlRutinas.Meses(CmbMes.Text.Trim)
            TxtEdad.Clear()
            TxtEdad.Text = mdlRutinas.Edades(CmbDia.Text.Trim, mesnumer.Trim, CmbAnio.Text.Trim)
        End If
    End Sub
    Private Sub CmbAnio_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbAnio.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub CmbAnio_TextChanged(sender As Object, e As System.EventArgs) Handles CmbAnio.TextChanged
        If CmbDia.Text <> String.Empty And CmbMes.Text <> String.Empty And CmbAnio.Text <> String.Empty Then
            mesnumer = mdlRutinas.Meses(CmbMes.Text.Trim)
            TxtEdad.Clear()
            TxtEdad.Text = mdlRutinas.Edades(CmbDia.Text.Trim, mesnumer.Trim, CmbAnio.Text.Trim)
        End If
    End Sub
    Private Sub CmbMes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMes.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Month names can hold only the letters in this set, plus backspace and Enter.
        If InStr(1, "ABCDEFGIJLOMNOPRSTUVYZ" & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub CmbDia_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbDia.SelectedIndexChanged
        Me.CmbMes.Focus()
    End Sub
    ''' <summary>
    ''' Selecting a month updates the age when the other two combos are filled, then moves on to the
    ''' year.
    ''' </summary>
    Private Sub CmbMes_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbMes.SelectedIndexChanged
        If CmbDia.Text <> String.Empty And CmbMes.Text <> String.Empty And CmbAnio.Text <> String.Empty Then
            mesnumer = mdlRutinas.Meses(CmbMes.Text.Trim)
            TxtEdad.Clear()
            TxtEdad.Text = mdlRutinas.Edades(CmbDia.Text.Trim, mesnumer.Trim, CmbAnio.Text.Trim)
        End If
        CmbAnio.Focus()
    End Sub
    ''' <summary>
    ''' Unlike the other date handlers this one checks only that Meses gave a month number, and
    ''' moves to the city once the age is set.
    ''' </summary>
    Private Sub CmbAnio_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbAnio.SelectedIndexChanged
        mesnumer = mdlRutinas.Meses(CmbMes.Text.Trim)
        If mesnumer.Trim <> String.Empty Then
            TxtEdad.Clear()
            TxtEdad.Text = mdlRutinas.Edades(CmbDia.Text.Trim, mesnumer.Trim, CmbAnio.Text.Trim)
            Me.TxtCiudad.Focus()
        End If
    End Sub
    Private Sub TxtCiudad_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCiudad.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Runs a query on every change of the city text while TxtBuscar is empty; a match fills region
    ''' and province from the last row read, and no match leaves the earlier values in place.
    ''' </summary>
    Private Sub TxtCiudad_TextChanged(sender As Object, e As System.EventArgs) Handles TxtCiudad.TextChanged
        If TxtBuscar.Text.Trim = String.Empty Then
            Wikonex()
            textcity = "SELECT ecureg,ecupro,ecuciu FROM dbo.tbdsPais WHERE ecuciu=@ecuciu"
            cmdcity = Nothing
            cmdcity = New SqlCommand(textcity, mainframe)
            cmdcity.Parameters.AddWithValue("@ecuciu", TxtCiudad.Text.Trim)
            lectorcity = cmdcity.ExecuteReader
            While lectorcity.Read
                TxtRegion.Text = lectorcity("ecureg")
                TxtProvis.Text = lectorcity("ecupro")
            End While
            lectorcity.Close()
        End If
    End Sub
    ''' <summary>
    ''' Selecting in each combo hands focus to the next: estado, género, discapacidad, ocupación,
    ''' profesión, then the mail box.
    ''' </summary>
    Private Sub CmbEstado_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbEstado.SelectedIndexChanged
        Me.CmbGenero.Focus()
    End Sub
    Private Sub CmbGenero_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbGenero.SelectedIndexChanged
        Me.CmbDiscapa.Focus()
    End Sub
    Private Sub CmbGenero_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbGenero.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub CmbDiscapa_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbDiscapa.SelectedIndexChanged
        Me.CmbOcupa.Focus()
    End Sub
    Private Sub CmbOcupa_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbOcupa.SelectedIndexChanged
        Me.CmbProfe.Focus()
    End Sub
    Private Sub CmbOcupa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbOcupa.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub CmbProfe_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbProfe.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub CmbProfe_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbProfe.SelectedIndexChanged
        Me.TxtMail.Focus()
    End Sub
    ''' <summary>
    ''' The mail user part is lowercased and limited to letters, digits and &amp; . - _; Enter moves
    ''' on to the domain combo.
    ''' </summary>
    Private Sub TxtMail_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMail.KeyPress
        e.KeyChar = LCase(e.KeyChar)
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890&.-_" & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        End If
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            CmbMail.Focus()
        End If
    End Sub
    Private Sub CmbMail_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CmbMail.SelectedIndexChanged
        ' Choosing "otros" swaps the combo for a free-text domain box, seeded with "@" and with
        ' the caret placed after it.
        If CmbMail.Text.Trim = "otros" Then
            TxtMaild.Visible = True
            CmbMail.Visible = False
            TxtMaild.Text = "@"
            TxtMaild.Focus()
            TxtMaild.SelectionStart = 1
        Else
            TxtDircli.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The free domain box accepts lowercase letters, dots and @ only.
    ''' </summary>
    Private Sub TxtMaild_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMaild.KeyPress
        e.KeyChar = LCase(e.KeyChar)
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz.@" & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        End If
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            TxtDircli.Focus()
        End If
    End Sub
    Private Sub TxtMaild_TextChanged(sender As Object, e As System.EventArgs) Handles TxtMaild.TextChanged
        ' Deleting the whole domain text, including the seeded "@", brings back the combo with no
        ' selection; the "@" seed itself is non-empty and keeps the box shown.
        If TxtMaild.Text.Trim = String.Empty Then
            CmbMail.SelectedIndex = -1
            CmbMail.Visible = True
            TxtMaild.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Address keys are only uppercased, with no character filter. Enter turns Aceptar on once one
    ''' of the two document options is checked.
    ''' </summary>
    Private Sub TxtDircli_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDircli.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            If Me.OptSidoc.Checked = True Or Me.OptNodoc.Checked = True Then
                BtnAceptar.Enabled = True
            End If
            TxtTelef.Focus()
        End If
    End Sub
    Private Sub TxtTelef_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTelef.KeyPress
        ' A non-digit shows the Numeros message and is dropped by setting KeyChar to Nothing
        ' (Chr(0)) rather than Handled.
        If InStr(1, "0123456789" & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            MdlMessage.Numeros()
            e.KeyChar = Nothing
            Exit Sub
        End If
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            If TxtTelef.Text.Trim <> String.Empty Then
                ' A 9-digit number keeps only its last 7 digits for Telefono: "021234567" passes
                ' "1234567". Six or seven digits pass whole; other lengths stay as typed.
                If Len(TxtTelef.Text.Trim) = 9 Then
                    TxtTelef.Text = mdlRutinas.Telefono(Mid(TxtTelef.Text.Trim, 3, 9), TxtCiudad.Text.Trim)
                ElseIf Len(TxtTelef.Text.Trim) = 6 Or Len(TxtTelef.Text.Trim) = 7 Then
                    TxtTelef.Text = mdlRutinas.Telefono(TxtTelef.Text.Trim, TxtCiudad.Text.Trim)
                End If
            End If
            TxtCelu.Focus()
        End If
    End Sub
    Private Sub TxtCelu_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCelu.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            MdlMessage.Numeros()
            e.KeyChar = Nothing
            Exit Sub
        End If
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            If TxtCelu.Text.Trim <> String.Empty Then
                If Len(TxtCelu.Text.Trim) = 10 Then
                    TxtCelu.Text = mdlRutinas.Telefono(TxtCelu.Text.Trim, TxtCiudad.Text.Trim)
                End If
            End If
            ' Employer empty means the payroll lookup found nothing, so focus goes there for
            ' manual entry; otherwise straight to Aceptar.
            If TxtEmpresa.Text.Trim = String.Empty Then
                TxtEmpresa.Focus()
            Else
                BtnAceptar.Focus()
            End If
        End If
    End Sub
    Private Sub TxtEmpresa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEmpresa.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        End If
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            BtnAceptar.Focus()
        End If
    End Sub
    Private Sub BtnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles BtnAceptar.Click
        ' Disabled at once; the early validation exits below return with it still off, and it is
        ' turned back on by Enter in the address box or by the Catch.
        BtnAceptar.Enabled = False
        ' With the document option OptSidoc an identity number is required; with OptNodoc an empty
        ' one is saved as "-".
        If OptSidoc.Checked = True And TxtRuc.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        ElseIf OptNodoc.Checked = True And TxtRuc.Text.Trim = String.Empty Then
            TxtRuc.Text = "-"
        End If
        If TxtNomcli.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If TxtApelcli.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If TxtEdad.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If TxtCiudad.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If TxtProvis.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If TxtRegion.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If CmbEstado.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If CmbGenero.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If CmbDiscapa.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        ' A mail user part with no domain is rejected; both empty stores "-", which still reaches
        ' @pctmail as "-" because the empty combo text is appended.
        If TxtMail.Text.Trim <> String.Empty And CmbMail.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        ElseIf TxtMail.Text.Trim = String.Empty And CmbMail.Text.Trim = String.Empty Then
            TxtMail.Text = "-"
        End If
        If TxtDircli.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        ' Telephone, mobile and employer are optional and are stored as "-" when blank.
        If TxtTelef.Text.Trim = String.Empty Then
            TxtTelef.Text = "-"
        End If
        If TxtCelu.Text.Trim = String.Empty Then
            TxtCelu.Text = "-"
        End If
        If Me.TxtEmpresa.Text.Trim = String.Empty Then
            TxtEmpresa.Text = "-"
        End If
        ' Locks the form while saving. The Close at the end runs only when the insert
        ' succeeded.
        grpDatos.Enabled = False
        grpdats.Enabled = False
        grpLabores.Enabled = False
        BtnSalir.Enabled = False
        ' The history code is "PC:" followed by what Codpaciente returns for the current text.
        TxtHistoria.Text = "PC:" & mdlRutinas.Codpaciente(Me.TxtHistoria.Text.Trim)
        ' Builds a "yyyy/MM/dd" string that VB converts to Date implicitly. It relies on mesnumer
        ' from whichever date handler ran last, and runs inside the Try.
        Try
            nacimi = CmbAnio.Text.Trim & "/" & mesnumer.Trim & "/" & CmbDia.Text.Trim
            Wikonex()
            cmdpaciente = Nothing
            ' sp_patients is run as a stored procedure with its parameters matched by name.
            cmdpaciente = New SqlCommand("sp_patients", mainframe) With {
                .CommandType = CommandType.StoredProcedure
            }
            With cmdpaciente.Parameters
                ' Mid from position 4 skips the "PC:" prefix and keeps five characters: "PC:00012"
                ' gives "00012" as @pctid.
                .AddWithValue("@pctid", Mid(TxtHistoria.Text.Trim, 4, 5))
                .AddWithValue("@pctcod", TxtHistoria.Text.Trim)
                .AddWithValue("@pctced", TxtRuc.Text.Trim)
                .AddWithValue("@pctapel", TxtApelcli.Text.Trim)
                .AddWithValue("@pctnom", TxtNomcli.Text.Trim)
                ' The alias is the surname, a space and the name, matching the order in which they
                ' are typed.
                .AddWithValue("@pctalia", TxtApelcli.Text.Trim & " " & TxtNomcli.Text.Trim)
                .AddWithValue("@pctfena", nacimi)
                .AddWithValue("@pctciv", CmbEstado.Text.Trim)
                .AddWithValue("@pctgen", CmbGenero.Text.Trim)
                ' The user part is joined to the combo's domain text, or to the free domain box
                ' (which starts with "@") when "otros" was chosen.
                If CmbMail.Text.Trim <> "otros" Then
                    .AddWithValue("@pctmail", TxtMail.Text.Trim & CmbMail.Text.Trim)
                ElseIf CmbMail.Text.Trim = "otros" Then
                    .AddWithValue("@pctmail", TxtMail.Text.Trim & TxtMaild.Text.Trim)
                End If
                .AddWithValue("@pctdis", CmbDiscapa.Text.Trim)
                .AddWithValue("@pctciu", TxtCiudad.Text.Trim)
                .AddWithValue("@pctprov", TxtProvis.Text.Trim)
                .AddWithValue("@pctreg", TxtRegion.Text.Trim)
                ' Occupation defaults to "-" and profession to "NINGUNA" when their combos are
                ' empty.
                If CmbOcupa.Text.Trim = String.Empty Then
                    .AddWithValue("@pctocp", "-")
                Else
                    .AddWithValue("@pctocp", CmbOcupa.Text.Trim)
                End If
                If CmbProfe.Text.Trim = String.Empty Then
                    .AddWithValue("@pctprf", "NINGUNA")
                Else
                    .AddWithValue("@pctprf", CmbProfe.Text.Trim)
                End If
                .AddWithValue("@pctdir", TxtDircli.Text.Trim)
                .AddWithValue("@pcttela", TxtTelef.Text.Trim)
                .AddWithValue("@pcttelc", TxtCelu.Text.Trim)
                .AddWithValue("@pctvinc", "-")
                .AddWithValue("@pctemp", TxtEmpresa.Text.Trim)
                ' Stamps the local registration time and starts every new patient in state
                ' "NUEVO".
                .AddWithValue("@pctregpac", Now)
                .AddWithValue("@pctestate", "NUEVO")
            End With
            cmdpaciente.ExecuteNonQuery()
            MdlMessage.Ingresos()
            ' Funturno runs only after the insert and the Ingresos message succeed, using the new
            ' history code and the names.
            mdlFunciones.Funturno(TxtHistoria.Text.Trim, TxtApelcli.Text.Trim, TxtNomcli.Text.Trim)
        Catch ex As Exception
            ' On failure every group and both buttons are enabled again so the user can fix data
            ' and retry; Exit Sub skips Me.Close while the Finally still runs.
            MessageBox.Show(ex.Message)
            Wikclose()
            grpDatos.Enabled = True
            grpdats.Enabled = True
            grpLabores.Enabled = True
            BtnSalir.Enabled = True
            BtnAceptar.Enabled = True
            Exit Sub
        Finally
            If Not IsDBNull(mainframe) Then
                mdlConexion.Wikclose()
            End If
        End Try
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the form to its starting state: only grpDatos stays editable, TxtRuc is read-only
    ''' and Aceptar is off. Clearing TxtRuc and TxtCiudad raises their TextChanged handlers; with no
    ''' option checked the identity lookup is skipped, but the city query still runs when TxtBuscar
    ''' is empty.
    ''' </summary>
    Private Sub Nuevo()
        Me.OptSidoc.Checked = False
        Me.OptNodoc.Checked = False
        Me.OptCedul.Checked = False
        Me.OptRuc.Checked = False
        Me.TxtRuc.ReadOnly = True
        Me.TxtRuc.Clear()
        Me.ImgVisto.BackgroundImage = Nothing
        Me.TxtNomcli.Clear()
        Me.TxtApelcli.Clear()
        Me.CmbDia.SelectedIndex = -1
        Me.CmbMes.SelectedIndex = -1
        Me.CmbAnio.SelectedIndex = -1
        Me.TxtEdad.Clear()
        Me.TxtHistoria.Clear()
        Me.TxtCiudad.Clear()
        Me.TxtProvis.Clear()
        Me.TxtRegion.Clear()
        Me.TxtMail.Clear()
        Me.TxtDircli.Clear()
        Me.TxtTelef.Clear()
        Me.TxtCelu.Clear()
        Me.CmbOcupa.SelectedIndex = -1
        Me.CmbProfe.SelectedIndex = -1
        Me.CmbEstado.SelectedIndex = -1
        Me.CmbGenero.SelectedIndex = -1
        ' Discapacidad goes back to its first item instead of no selection, so it is never blank
        ' after a reset.
        Me.CmbDiscapa.SelectedIndex = 0
        Me.TxtEmpresa.Clear()
        Me.grpDatos.Enabled = True
        Me.grpdats.Enabled = False
        Me.grpLabores.Enabled = False
        Me.BtnAceptar.Enabled = False
    End Sub
    ''' <summary>
    ''' Resets the fields before closing the form.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As System.Object, e As System.EventArgs) Handles BtnSalir.Click
        Nuevo()
        Me.Close()
    End Sub
End Class
