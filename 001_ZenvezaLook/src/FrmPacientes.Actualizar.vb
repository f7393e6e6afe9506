' Handles the patient edit form's save button and its two inline catalog additions. The save
' checks the required fields and fills placeholders for optional ones. It then sends the fields to
' the sp_updatepaci stored procedure and makes sure a tbdsHistonum row exists for the patient code
' before calling Funturno. The occupation and profession boxes uppercase each key, drop keys
' outside their letter set, and enable their add button only while non-blank. On click they pass
' the text to sp_anexos with a group code, OCP or PRF, then reload the matching combo. Each
' database step runs between Wikonex and Wikclose on the shared mainframe connection.
Imports System.Data.SqlClient

Partial Public Class FrmPacientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the codpaciente read back from tbdsHistonum; it stays empty when no row matches, and
    ''' that empty value is what triggers the insert.
    ''' </summary>
    Dim expedy As String
    ''' <summary>
    ''' Shared by both add buttons and rebuilt on every click, so no parameters carry over between
    ''' calls.
    ''' </summary>
    Dim cmdanexos As SqlCommand

    Private Sub BtnActualiza_Click(sender As Object, e As EventArgs) Handles BtnActualiza.Click
        ' Checks run in order and stop at the first blank required field with MdlMessage.Blanco,
        ' before the button is disabled, so it stays usable for another try.
        If Me.TxtCiudad.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If

        If Me.TxtProvis.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If Me.TxtRegion.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If Me.CmbEstado.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If Me.CmbGenero.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        If Me.CmbDiscapa.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        ' When the mail user part is blank or just "-" and no domain is chosen, the box is cleared
        ' so the parameter step below sends "-".
        If Me.TxtMail.Text.Trim = String.Empty And Me.CmbMail.Text.Trim = String.Empty Then
            Me.TxtMail.Text = String.Empty
        End If
        If Me.TxtMail.Text.Trim = "-" And Me.CmbMail.Text.Trim = String.Empty Then
            Me.TxtMail.Text = String.Empty
        End If
        If Me.TxtDircli.Text.Trim = String.Empty Then
            MdlMessage.Blanco()
            Exit Sub
        End If
        ' Optional phone, mobile and company fields get "-" written into the box itself, and that
        ' text is then sent unchanged as the parameter.
        If Me.TxtTelef.Text.Trim = String.Empty Then
            Me.TxtTelef.Text = "-"
        End If
        If Me.TxtCelu.Text.Trim = String.Empty Then
            Me.TxtCelu.Text = "-"
        End If
        If Me.TxtEmpresa.Text.Trim = String.Empty Then
            Me.TxtEmpresa.Text = "-"
        End If
        ' Builds year/month/day from the combos and mesnumer; for example 1985, "03" and 7 give
        ' "1985/03/7" for CDate. A value CDate cannot parse raises into the Catch.
        Me.TxtFecnac.Text = Me.CmbAnio.Text.Trim + "/" + Me.mesnumer.Trim + "/" + Me.CmbDia.Text.Trim
        ' Disabled before any database work; the Catch turns it back on, while a successful save
        ' closes the form.
        Me.BtnActualiza.Enabled = False
        Try
            Wikonex()

            cmdupdate = Nothing
            cmdupdate = New SqlCommand("sp_updatepaci", mainframe)
            cmdupdate.CommandType = CommandType.StoredProcedure
            With cmdupdate.Parameters
                .AddWithValue("@pctcod", Me.TxtHistoria.Text.Trim)
                .AddWithValue("@pctced", Me.TxtRuc.Text.Trim)
                .AddWithValue("@pctfena", CDate(Me.TxtFecnac.Text.Trim))
                .AddWithValue("@pctapel", Me.TxtApelcli.Text.Trim)
                .AddWithValue("@pctnom", Me.TxtNomcli.Text.Trim)
                ' The alias is surname then given names joined by one space, for example "PEREZ"
                ' and "ANA" give "PEREZ ANA".
                .AddWithValue("@pctalia", (Me.TxtApelcli.Text.Trim + " " + Me.TxtNomcli.Text.Trim))
                .AddWithValue("@pctciv", Me.CmbEstado.Text.Trim)

                .AddWithValue("@pctgen", Me.CmbGenero.Text.Trim)
                ' The mail is the user part plus the combo's domain text. When the combo says
                ' "otros" or is empty, the free-text TxtMaild supplies the domain instead.
                If Me.TxtMail.Text.Trim = String.Empty Then
                    .AddWithValue("@pctmail", "-")
                ElseIf Me.TxtMail.Text.Trim <> String.Empty Then
                    If Me.CmbMail.Text.Trim <> "otros" And Me.CmbMail.Text.Trim <> String.Empty Then
                        .AddWithValue("@pctmail", (Me.TxtMail.Text.Trim + Me.CmbMail.Text.Trim))
                    ElseIf Me.CmbMail.Text.Trim = "otros" Then
                        .AddWithValue("@pctmail", (Me.TxtMail.Text.Trim + Me.TxtMaild.Text.Trim))
                    Else
                        .AddWithValue("@pctmail", (Me.TxtMail.Text.Trim + Me.TxtMaild.Text.Trim))
                    End If
                End If
                .AddWithValue("@pctdis", Me.CmbDiscapa.Text.Trim)
                .AddWithValue("@pctciu", Me.TxtCiudad.Text.Trim)
                .AddWithValue("@pctprov", Me.TxtProvis.Text.Trim)
                .AddWithValue("@pctreg", Me.TxtRegion.Text.Trim)
                .AddWithValue("@pctocp", Me.CmbOcupa.Text.Trim)
                ' An unselected profession is stored as NINGUNA rather than an empty string.
                If Me.CmbProfe.Text.Trim = String.Empty Then
                    .AddWithValue("@pctprf", "NINGUNA")
                Else
                    .AddWithValue("@pctprf", Me.CmbProfe.Text.Trim)
                End If

                .AddWithValue("@pctdir", Me.TxtDircli.Text.Trim)
                .AddWithValue("@pcttela", Me.TxtTelef.Text.Trim)
                .AddWithValue("@pcttelc", Me.TxtCelu.Text.Trim)
                .AddWithValue("@pctemp", Me.TxtEmpresa.Text.Trim)
            End With
            cmdupdate.ExecuteNonQuery()
            textauxiliar = String.Empty
            expedy = String.Empty
            ' After the update, looks up the patient code in tbdsHistonum; if several rows came
            ' back, the loop keeps the last one.
            textauxiliar = "SELECT codpaciente FROM dbo.tbdsHistonum WHERE codpaciente=@codpaciente"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@codpaciente", Me.TxtHistoria.Text.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            While lectorauxiliar.Read()
                expedy = CStr(lectorauxiliar.Item("codpaciente"))
            End While
            lectorauxiliar.Close()
            ' Inserts only when the lookup found nothing, starting numhistoria at '1'. A later
            ' save of the same patient finds the row and skips the insert.
            If expedy = String.Empty Then
                textauxiliar = String.Empty
                textauxiliar = "INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES (@codpaciente,'1')"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@codpaciente", Me.TxtHistoria.Text.Trim)
                cmdauxiliar.ExecuteNonQuery()
            End If

            ' Runs only after both database writes succeed, receiving the code, surname and given
            ' names, and is followed by the modified message.
            Funturno(Me.TxtHistoria.Text.Trim, Me.TxtApelcli.Text.Trim, Me.TxtNomcli.Text.Trim)
            MdlMessage.Modificado()
        Catch ex As Exception
            ' Any failure in the update, lookup, insert or Funturno lands here. The button is
            ' re-enabled so the user can correct the input and save again.
            MessageBox.Show(ex.Message)
            Wikclose()
            Me.BtnActualiza.Enabled = True
            Exit Sub
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' The form closes only when the save succeeded. A failed save and the validation exits
        ' above leave it open.
        Me.Close()
    End Sub
    Private Sub TxtNocupa_GotFocus(sender As Object, e As EventArgs) Handles _
             TxtNocupa.Click, TxtNocupa.GotFocus
        ' Click and focus both select the whole text, so typing replaces the previous entry.
        TxtNocupa.SelectionStart = 0
        TxtNocupa.SelectionLength = TxtNocupa.TextLength
    End Sub

    Private Sub TxtNocupa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
             TxtNocupa.KeyPress
        ' The key is uppercased before the whitelist test, so "a" becomes "A" while "5" is
        ' dropped. Chr(8) keeps backspace working, and Enter is swallowed and moves focus to
        ' BtnOcupa.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ@ " + Chr(08) + Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf (Asc(e.KeyChar) = 13) Then
            e.Handled = True
            BtnOcupa.Focus()
        End If
    End Sub

    Private Sub TxtNocupa_TextChanged(sender As Object, e As EventArgs) Handles _
             TxtNocupa.TextChanged
        ' The add button is enabled only while the box holds non-blank text.
        If Not TxtNocupa.Text.Trim = String.Empty Then
            BtnOcupa.Enabled = True
        Else
            BtnOcupa.Enabled = False
        End If
    End Sub

    Private Sub BtnOcupa_Click(sender As Object, e As EventArgs) Handles BtnOcupa.Click
        ' The button, box and combo are locked during the insert. They are unlocked after the Try,
        ' so this happens whether or not the insert failed.
        BtnOcupa.Enabled = False
        TxtNocupa.ReadOnly = True
        CmbOcupa.Enabled = False
        Try
            Wikonex()
            cmdanexos = Nothing
            cmdanexos = New SqlCommand("sp_anexos", mainframe)
            cmdanexos.CommandType = CommandType.StoredProcedure
            With cmdanexos.Parameters
                .AddWithValue("@codesg", "OCP")
                .AddWithValue("@nomanex", TxtNocupa.Text.Trim)
            End With
            cmdanexos.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' The combo is reloaded even when the insert failed. SelectedIndex -1 clears any selection
        ' so the user picks the new entry.
        Call Cargaocupas()
        CmbOcupa.SelectedIndex = -1
        CmbOcupa.Enabled = True
        TxtNocupa.Clear()
        TxtNocupa.ReadOnly = False
        CmbOcupa.Focus()
    End Sub

    Private Sub TxtNprofe_GotFocus(sender As Object, e As EventArgs) Handles _
             TxtNprofe.Click, TxtNprofe.GotFocus
        TxtNprofe.SelectionStart = 0
        TxtNprofe.SelectionLength = TxtNprofe.TextLength
    End Sub


    Private Sub TxtNprofe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
         TxtNprofe.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Same filter as the occupation box, but Enter moves focus to BtnProfe.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ@ " + Chr(08) + Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf (Asc(e.KeyChar) = 13) Then
            e.Handled = True
            BtnProfe.Focus()
        End If
    End Sub

    Private Sub TxtNprofe_TextChanged(sender As Object, e As EventArgs) Handles _
             TxtNprofe.TextChanged
        If Not TxtNprofe.Text.Trim = String.Empty Then
            BtnProfe.Enabled = True
        Else
            BtnProfe.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors BtnOcupa_Click with group code PRF, reloading the profession combo through
    ''' Cargaprofes.
    ''' </summary>
    Private Sub BtnProfe_Click(sender As Object, e As EventArgs) Handles BtnProfe.Click
        BtnProfe.Enabled = False
        TxtNprofe.ReadOnly = True
        CmbProfe.Enabled = False
        Try
            Wikonex()
            cmdanexos = Nothing
            cmdanexos = New SqlCommand("sp_anexos", mainframe)
            cmdanexos.CommandType = CommandType.StoredProcedure
            With cmdanexos.Parameters
                .AddWithValue("@codesg", "PRF")
                .AddWithValue("@nomanex", TxtNprofe.Text.Trim)
            End With
            cmdanexos.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Call Cargaprofes()
        CmbProfe.SelectedIndex = -1
        TxtNprofe.Clear()
        TxtNprofe.ReadOnly = False
        CmbProfe.Enabled = True
        CmbProfe.Focus()
    End Sub

End Class
