' Registers a new employee in three tab stages: personal data and photo, then children and an
' emergency contact, then login and pay terms. The Enter key moves focus from field to field and
' turns on the next button, so the steps must be taken in order. Every database step opens the
' shared connection with Wikonex, uses the shared command, reader and text variables, and closes
' with Wikclose in Finally. The cédula checked for duplicates on the first tab is the key for
' every later write, which is why that field is locked once the first tab is saved. Nuevo puts
' every tab back to its starting state for the next employee.
Imports System.Data.SqlClient

Imports Zenveza.Look.mdlConexion
Imports Zenveza.Look.mdlVariables
Public Class FrmEmpleados
    ''' <summary>
    ''' Children still to enter. It is set from TxtHijos when Enter is pressed and goes down by one
    ''' for each child saved in BtnHijos_Click.
    ''' </summary>
    Dim conhijo As Integer
    ''' <summary>
    ''' Social-security contribution worked out from the salary and the Porceiess percentage when
    ''' Enter is pressed in TxtSueldo.
    ''' </summary>
    Dim seguro As Decimal
    ''' <summary>
    ''' Purchase deduction: the TxtCompra percentage of the salary left after the contribution.
    ''' </summary>
    Dim porcompra As Decimal
    ''' <summary>
    ''' Salary and purchase amount as strings after Puntos, ready to send to sp_employprise.
    ''' </summary>
    Dim sueldo As String
    Dim compra As String
    ''' <summary>
    ''' Each flag holds "SI" or "NO", taken from its check box when the terms are saved.
    ''' </summary>
    Dim opcdcua As String
    Dim opcdter As String
    Dim opcfon As String
    ''' <summary>
    ''' Holds one character at a time while the alias is built from the names.
    ''' </summary>
    Dim auxi As String
    Dim codelectro As Integer
    Private ReadOnly aliasploy As String
    ''' <summary>
    ''' A single dialog is kept for the form's lifetime; BtnAceptar_Click reads its FileName to
    ''' decide whether the photo must still be written to disk.
    ''' </summary>
    ReadOnly cargarfotos As OpenFileDialog = New OpenFileDialog
    ''' <summary>
    ''' Working values used only by Decimos.
    ''' </summary>
    Dim salario As Decimal
    Dim aporteseg As Decimal
    Dim decuarto As Decimal
    Dim detercero As Decimal
    Dim fonreser As Decimal
    ''' <summary>
    ''' Runs each time the form becomes active, so codelectro is reread every time. Only the first
    ''' row is read. On an empty table or a null value, the read or the CInt throws, and the message
    ''' is shown.
    ''' </summary>
    Private Sub FrmEmpleados_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Try
            Wikonex()
            textauxiliar = String.Empty
            textauxiliar = "SELECT xfelec FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            codelectro = CInt(lectorauxiliar("xfelec"))
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (Not (IsDBNull(mainframe))) Then
                Wikclose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Birth date starts at the current time, and the photo starts as the generic blank picture.
    ''' City autocomplete comes from Buscacitys.
    ''' </summary>
    Private Sub FrmEmpleados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        DtpFechaNac.Value = Now
        PtbFoto.Image = Image.FromFile(pathfotosemploy & "Blanco.jpg")
        TxtCiudad.AutoCompleteCustomSource = Buscacitys()
        TxtCedula.Focus()
    End Sub

    ''' <summary>
    ''' Accepts only digits, Backspace and Enter. Any other key calls Numeros and is replaced by
    ''' Chr(0). Enter is swallowed, so focus moves on only once TextChanged sees ten digits.
    ''' </summary>
    Private Sub TxtCedula_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCedula.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TxtCedula_TextChanged(sender As Object, e As EventArgs) Handles TxtCedula.TextChanged
        ' The text is passed through Ruc and cut to its first ten characters before anything is
        ' checked.
        TxtCedula.Text = Mid(Ruc(TxtCedula.Text.Trim), 1, 10)
        ' When the tenth digit arrives, tbdsEmpleados is searched for that cédula. A match calls
        ' Duplicado and clears the field; no match moves focus to the surnames.
        If Len(TxtCedula.Text.Trim()) = 10 Then
            Try
                Wikonex()
                vercedruc = String.Empty
                textidenty = "SELECT trbced FROM dbo.tbdsEmpleados WHERE trbced=@trbced"
                cmdidenty = Nothing
                cmdidenty = New SqlCommand(textidenty, mainframe)
                cmdidenty.Parameters.AddWithValue("@trbced", TxtCedula.Text.Trim())
                lectoridenty = cmdidenty.ExecuteReader
                ' vercedruc stays empty when no row comes back, and that is the test below.
                While (lectoridenty.Read())
                    vercedruc = lectoridenty("trbced")
                End While
                lectoridenty.Close()
                If vercedruc.Trim() = String.Empty Then
                    TxtApellidos.Focus()
                Else
                    Duplicado()
                    TxtCedula.Clear()
                    TxtCedula.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If (Not (IsDBNull(mainframe))) Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Letters are upper-cased first and checked afterwards. Only A–Z, Ñ, space, Backspace and
    ''' Enter pass, so an accented vowel such as Á is rejected. Enter moves to the first names.
    ''' </summary>
    Private Sub TxtApellidos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtApellidos.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtNombres.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the surnames. Enter moves to the birth date.
    ''' </summary>
    Private Sub TxtNombres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNombres.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                DtpFechaNac.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the birth date to marital status, and from there (CmbEstado_KeyPress) to
    ''' sex.
    ''' </summary>
    Private Sub DtpFechaNac_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DtpFechaNac.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            CmbEstado.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The placeholder photo changes only for "Femenino" or "Masculino"; any other value keeps the
    ''' current image. Focus then goes to the spouse field when it is editable, otherwise to the
    ''' city.
    ''' </summary>
    Private Sub CmbSexo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbSexo.SelectedIndexChanged
        If (CmbSexo.Text.Trim = "Femenino") Then
            PtbFoto.Image = Image.FromFile(pathfotosemploy & "BlancoWoman.jpg")
        ElseIf (CmbSexo.Text.Trim = "Masculino") Then
            PtbFoto.Image = Image.FromFile(pathfotosemploy & "BlancoMan.jpg")
        End If
        PtbFoto.SizeMode = PictureBoxSizeMode.StretchImage
        If TxtConyugue.ReadOnly = False Then
            TxtConyugue.Focus()
        Else
            TxtCiudad.Focus()
        End If

    End Sub
    Private Sub CmbEstado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbEstado.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            CmbSexo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Handles both typed and picked changes. The spouse field is editable only for "CASAD@" or
    ''' "UNIÓN LIBRE", and BtnAceptar_Click applies the same rule.
    ''' </summary>
    Private Sub CmbEstado_TextChanged(sender As Object, e As EventArgs) Handles CmbEstado.TextChanged, CmbEstado.SelectedIndexChanged
        If (CmbEstado.Text.Trim = "CASAD@") Or (CmbEstado.Text.Trim = "UNIÓN LIBRE") Then
            TxtConyugue.ReadOnly = False
        Else
            TxtConyugue.ReadOnly = True
        End If
    End Sub

    Private Sub TxtConyugue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtConyugue.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtCiudad.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same letter filter as the names. Enter passes the filter but is not handled here, so it does
    ''' not move focus.
    ''' </summary>
    Private Sub TxtCiudad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCiudad.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Lower-cases first, then allows letters, digits and the characters @ . - _ and space. Enter
    ''' moves to the address.
    ''' </summary>
    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        e.KeyChar = LCase(e.KeyChar)
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890@.-_ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If (e.KeyChar = Chr(13)) Then
                e.Handled = True
                TxtDireccion.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The address is only upper-cased, with no character filter. Enter moves to the landline.
    ''' </summary>
    Private Sub TxtDireccion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDireccion.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            TxtTelef.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Digits only. On Enter, a non-empty number is rewritten by Telefono using the employee's
    ''' city, and focus moves to the mobile.
    ''' </summary>
    Private Sub TxtTelef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelef.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If TxtTelef.Text <> String.Empty Then
                    TxtTelef.Text = Telefono(TxtTelef.Text, TxtCiudad.Text)
                End If
                TxtCelu.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the landline. On Enter, focus moves to the photo button, the last step before
    ''' saving.
    ''' </summary>
    Private Sub TxtCelu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCelu.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If TxtCelu.Text <> String.Empty Then
                    TxtCelu.Text = Telefono(TxtCelu.Text, TxtCiudad.Text)
                End If
                BtnFoto.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Whether the user picks a photo or cancels, this is the only place that enables BtnAceptar.
    ''' On OK, rutaimg points to the cédula-named file; on cancel, the blank picture is shown again.
    ''' </summary>
    Private Sub BtnFoto_Click(sender As Object, e As EventArgs) Handles BtnFoto.Click
        cargarfotos.InitialDirectory = pathfotosemploy
        cargarfotos.Filter = "Archivo de fotos|*.jpg"
        cargarfotos.Title = "Cargar fotos personal"
        rutaimg = String.Empty
        If cargarfotos.ShowDialog() = DialogResult.OK Then
            PtbFoto.Image = Image.FromFile(cargarfotos.FileName)
            rutaimg = pathfotosemploy & TxtCedula.Text.Trim() & ".jpg"
            PtbFoto.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            rutaimg = pathfotosemploy & "Blanco.jpg"
            PtbFoto.Image = Image.FromFile(rutaimg)
            PtbFoto.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        BtnAceptar.Enabled = True
    End Sub

    ''' <summary>
    ''' The button is disabled first. Each check that fails returns with it still disabled, so the
    ''' user must press BtnFoto again to retry. Required fields are cédula, surnames, names, marital
    ''' status, sex, city and address.
    ''' </summary>
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        BtnAceptar.Enabled = False
        If TxtCedula.Text.Trim() = String.Empty Then
            Blanco()
            Return
        End If
        If TxtApellidos.Text.Trim() = String.Empty Then
            Blanco()
            Return
        End If
        If TxtNombres.Text.Trim() = String.Empty Then
            Blanco()
            Return
        End If
        If DtpFechaNac.Value = Now Then
            Fechaerror()
            Return
        End If
        If CmbEstado.Text.Trim() = String.Empty Then
            Blanco()
            Return
        End If
        If CmbSexo.Text.Trim() = String.Empty Then
            Blanco()
            Return
        End If

        ' Married or common-law status requires a spouse name. Any other status with an empty
        ' spouse name stores "-".
        If (CmbEstado.Text.Trim() = "CASAD@" Or CmbEstado.Text.Trim() = "UNIÓN LIBRE") And TxtConyugue.Text.Trim() = String.Empty Then
            Blanco()
            Return
        Else
            If CmbEstado.Text.Trim() <> "CASAD@" And CmbEstado.Text.Trim() <> "UNIÓN LIBRE" And TxtConyugue.Text.Trim() = String.Empty Then
                TxtConyugue.Text = "-"
            End If
        End If

        If TxtCiudad.Text.Trim() = String.Empty Then
            Blanco()
            Return
        End If
        ' Mail, landline and mobile are optional and are stored as "-" when empty.
        If TxtMail.Text.Trim() = String.Empty Then
            TxtMail.Text = "-"
        End If
        If TxtDireccion.Text.Trim() = String.Empty Then
            Blanco()
            Return
        End If
        If TxtTelef.Text.Trim() = String.Empty Then
            TxtTelef.Text = "-"
        End If
        If TxtCelu.Text.Trim() = String.Empty Then
            TxtCelu.Text = "-"
        End If

        ' Locks the first tab so the cédula cannot change after the insert, because the children,
        ' the contact and the terms are all keyed on it.
        BtnFoto.Enabled = False
        TxtCedula.ReadOnly = True
        TxtApellidos.ReadOnly = True
        TxtNombres.ReadOnly = True
        ' The full name shown on the later tab is surnames followed by first names.
        TxtEmpleado.Text = TxtApellidos.Text.Trim() & " " & TxtNombres.Text.Trim()
        DtpFechaNac.Enabled = False
        CmbEstado.Enabled = False
        CmbSexo.Enabled = False
        TxtConyugue.ReadOnly = True
        TxtCiudad.ReadOnly = True
        TxtMail.ReadOnly = True
        TxtDireccion.ReadOnly = True
        TxtTelef.ReadOnly = True
        TxtCelu.ReadOnly = True

        ' The alias is the first word of the names, a space, then the first word of the surnames.
        ' For names "MARIA JOSE" and surnames "PEREZ LOPEZ", the first loop adds MARIA and a
        ' space, then stops at the space; the second adds PEREZ and stops, giving "MARIA PEREZ".
        aliascli = String.Empty
        auxi = String.Empty
        For c As Integer = 1 To Len(TxtNombres.Text.Trim())
            auxi = Mid(TxtNombres.Text.Trim(), c, 1)
            If auxi <> " " Then
                aliascli = aliascli & auxi
            Else
                aliascli = aliascli & " "
                Exit For
            End If
        Next
        For c As Integer = 1 To Len(TxtApellidos.Text.Trim())
            auxi = Mid(TxtApellidos.Text.Trim(), c, 1)
            If auxi <> " " Then
                aliascli = aliascli & auxi
            Else
                aliascli = aliascli
                Exit For
            End If
        Next
        ' A username is generated by Username only when none has been entered, and is copied to
        ' TxtUsr on the last tab.
        If TxtUsuario.Text.Trim() = String.Empty Then
            TxtUsuario.Text = Username(TxtApellidos.Text.Trim(), TxtNombres.Text.Trim())
        End If
        TxtUsr.Text = TxtUsuario.Text.Trim()

        Try
            Wikonex()
            cmdemploy = Nothing
            ' Inserts the personal data. The four emergency-contact fields are sent as "-"
            ' placeholders, and BtnEmer_Click later overwrites them with an UPDATE. @trbfoto is
            ' always the cédula plus ".jpg".
            cmdemploy = New SqlCommand("sp_employes", mainframe) With {
                .CommandType = CommandType.StoredProcedure
            }
            With cmdemploy.Parameters
                .AddWithValue("@trbapel", TxtApellidos.Text.Trim)
                .AddWithValue("@trbnom", TxtNombres.Text.Trim)
                .AddWithValue("@trbced", TxtCedula.Text.Trim)
                .AddWithValue("@trbusr", TxtUsuario.Text.Trim)
                .AddWithValue("@trbalis", aliascli.Trim)
                .AddWithValue("@trbfecna", DtpFechaNac.Value)
                .AddWithValue("@trbcivil", CmbEstado.Text.Trim)
                .AddWithValue("@trbgen", CmbSexo.Text.Trim)
                .AddWithValue("@trbdom", TxtDireccion.Text.Trim)
                .AddWithValue("@trbciu", TxtCiudad.Text.Trim)
                .AddWithValue("@trbmail", TxtMail.Text.Trim)
                .AddWithValue("@trbconyu", TxtConyugue.Text.Trim)
                .AddWithValue("@trbfonoa", TxtTelef.Text.Trim)
                .AddWithValue("@trbfonob", TxtCelu.Text.Trim)
                .AddWithValue("@trbfoto", TxtCedula.Text.Trim & ".jpg")
                .AddWithValue("@trbemer", "-")
                .AddWithValue("@trbpare", "-")
                .AddWithValue("@trbfonoea", "-")
                .AddWithValue("@trbfonoeb", "-")
            End With
            cmdemploy.ExecuteNonQuery()
            ' The picture shown (the photo picked in BtnFoto, or the blank one) is saved under the
            ' trbfoto name in pathfotosemploy, where the other forms read the employee's photo; a
            ' photo picked there under that name already is.
            If cargarfotos.FileName <> pathfotosemploy & TxtCedula.Text.Trim & ".jpg" Then
                PtbFoto.Image.Save(pathfotosemploy & TxtCedula.Text.Trim & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (Not (IsDBNull(mainframe))) Then
                Wikclose()
            End If
        End Try
        ' This runs after the Try block whether or not the insert raised, so the children tab
        ' opens either way.
        TabControl1.SelectTab(1)
        TxtHijos.Focus()
    End Sub
    ''' <summary>
    ''' Selecting the whole count on click or focus lets a typed digit replace it.
    ''' </summary>
    Private Sub TxtHijos_GotFocus(sender As Object, e As EventArgs) Handles TxtHijos.Click, TxtHijos.GotFocus
        TxtHijos.SelectionStart = 0
        TxtHijos.SelectionLength = TxtHijos.TextLength
    End Sub
    ''' <summary>
    ''' Enter with "0" skips the children and opens the emergency-contact group. Any other count is
    ''' stored in conhijo, for example "3" gives 3, and the child-name field is opened. The add
    ''' button stays off until a name and a date are entered.
    ''' </summary>
    Private Sub TxtHijos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHijos.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If TxtHijos.Text.Trim() = "0" Then
                    conhijo = 0
                    Label21.Enabled = False
                    Label16.Enabled = False
                    TxtNomhijos.ReadOnly = True
                    DtpHijos.Enabled = False
                    BtnHijos.Enabled = False
                    GroupBox2.Enabled = True
                    TxtNomerge.Focus()
                ElseIf TxtHijos.Text.Trim() <> "0" Then
                    conhijo = CInt(Val(TxtHijos.Text.Trim))
                    GroupBox2.Enabled = False
                    Label21.Enabled = True
                    Label16.Enabled = True
                    TxtNomhijos.ReadOnly = False
                    DtpHijos.Value = Now
                    BtnHijos.Enabled = False
                    TxtNomhijos.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The count never stays blank: emptying it puts back "0", selected so the next digit replaces
    ''' it.
    ''' </summary>
    Private Sub TxtHijos_TextChanged(sender As Object, e As EventArgs) Handles TxtHijos.TextChanged
        If TxtHijos.Text.Trim() = String.Empty Then
            TxtHijos.Text = "0"
            TxtHijos.SelectionStart = 0
            TxtHijos.SelectionLength = TxtHijos.TextLength
            TxtHijos.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same letter filter as the other names. Enter enables the child's birth date and moves to it.
    ''' </summary>
    Private Sub TxtNomhijos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNomhijos.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                DtpHijos.Enabled = True
                DtpHijos.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter on the child's date is what enables the add button.
    ''' </summary>
    Private Sub DtpHijos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DtpHijos.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnHijos.Enabled = True
            BtnHijos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The count is locked and lowered before the insert, so it drops even if sp_employchild fails.
    ''' With a count of 2, the first save leaves 1 and clears the fields for another child; the
    ''' second leaves 0 and moves to the emergency contact.
    ''' </summary>
    Private Sub BtnHijos_Click(sender As Object, e As EventArgs) Handles BtnHijos.Click
        BtnHijos.Enabled = False
        TxtHijos.ReadOnly = True
        conhijo -= 1
        Try
            Wikonex()
            cmdemploy = Nothing
            cmdemploy = New SqlCommand("sp_employchild", mainframe) With {
                .CommandType = CommandType.StoredProcedure
            }
            With cmdemploy.Parameters
                ' Each child is linked to the employee by the cédula from the first tab.
                .AddWithValue("@hjecedu", TxtCedula.Text.Trim)
                .AddWithValue("@hjenombres", TxtNomhijos.Text.Trim)
                .AddWithValue("@hjefechas", DtpHijos.Value)
            End With
            cmdemploy.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (Not (IsDBNull(mainframe))) Then
                Wikclose()
            End If
        End Try
        If conhijo > 0 Then
            TxtNomhijos.Clear()
            DtpHijos.Value = Now
            TxtNomhijos.Focus()
        Else
            TxtNomhijos.ReadOnly = True
            Label15.Enabled = False
            Label16.Enabled = False
            DtpHijos.Value = Now
            DtpHijos.Enabled = False
            GroupBox2.Enabled = True
            TxtNomerge.Focus()
        End If
    End Sub
    Private Sub TxtNomerge_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNomerge.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                CmbParen.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The contact button is enabled only when both the contact name and the relationship are
    ''' filled in. This handler and the relationship handler below keep that state in step.
    ''' </summary>
    Private Sub TxtNomerge_TextChanged(sender As Object, e As EventArgs) Handles TxtNomerge.TextChanged
        If CmbParen.Text.Trim() <> String.Empty And TxtNomerge.Text.Trim() <> String.Empty Then
            BtnEmer.Enabled = True
        Else
            BtnEmer.Enabled = False
        End If
    End Sub

    Private Sub CmbParent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbParen.SelectedIndexChanged
        If CmbParen.Text.Trim() <> String.Empty And TxtNomerge.Text.Trim() <> String.Empty Then
            TxtTelefe.Focus()
            BtnEmer.Enabled = True
        Else
            BtnEmer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Digits only. On Enter, the number is formatted by Telefono with the employee's city, and the
    ''' contact button depends only on the contact name being filled.
    ''' </summary>
    Private Sub TxtTelefe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelefe.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If TxtTelefe.Text <> String.Empty Then
                    TxtTelefe.Text = Telefono(TxtTelefe.Text, TxtCiudad.Text)
                End If

                If TxtNomerge.Text.Trim() <> String.Empty Then
                    BtnEmer.Enabled = True
                Else
                    BtnEmer.Enabled = False
                End If
                TxtCelue.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the contact's landline, except that Enter moves focus to the contact button.
    ''' </summary>
    Private Sub TxtCelue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCelue.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If TxtCelue.Text <> "" Then
                    TxtCelue.Text = Telefono(TxtCelue.Text, TxtCiudad.Text)
                End If
                If TxtNomerge.Text.Trim() <> "" Then
                    BtnEmer.Enabled = True
                Else
                    BtnEmer.Enabled = False
                End If
                BtnEmer.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Locks the contact fields, stores "-" for empty phones, and replaces the placeholders
    ''' sp_employes wrote for this cédula. The password tab then opens.
    ''' </summary>
    Private Sub BtnEmer_Click(sender As Object, e As EventArgs) Handles BtnEmer.Click
        BtnEmer.Enabled = False
        TxtNomerge.ReadOnly = True
        TxtTelefe.ReadOnly = True
        TxtCelue.ReadOnly = True

        If TxtTelefe.Text.Trim() = String.Empty Then
            TxtTelefe.Text = "-"
        End If
        If TxtCelue.Text.Trim() = String.Empty Then
            TxtCelue.Text = "-"
        End If

        Try
            Wikonex()
            textemploy = "UPDATE dbo.tbdsEmpleados SET trbemer=@trbemer, trbpare=@trbpare, trbfonoea=@trbfonoea, trbfonoeb=@trbfonoeb WHERE trbced=@trbced"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            With cmdemploy.Parameters
                .AddWithValue("@trbemer", TxtNomerge.Text.Trim())
                .AddWithValue("@trbpare", CmbParen.Text.Trim())
                .AddWithValue("@trbfonoea", TxtTelefe.Text.Trim())
                .AddWithValue("@trbfonoeb", TxtCelue.Text.Trim())
                .AddWithValue("@trbced", TxtCedula.Text.Trim())
            End With
            cmdemploy.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (Not (IsDBNull(mainframe))) Then
                Wikclose()
            End If
        End Try
        TabControl1.SelectTab(2)
        TxtPsw.ReadOnly = False
        TxtPsw.Focus()
    End Sub
    ''' <summary>
    ''' Only letters and digits are accepted. On Enter, the text is replaced by Encriptar's result
    ''' and locked, so it is encrypted once, and that result is what sp_employprise stores. The
    ''' pay-terms group is enabled at the same time.
    ''' </summary>
    Private Sub TxtPsw_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPsw.KeyPress
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZabcdefghijklmnñopqrstuvwxyz0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtPsw.Text = Encriptar(TxtPsw.Text.Trim())
                TxtPsw.ReadOnly = True
                GroupBox3.Enabled = True
                CmbCargo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing a position moves to the contract type, and choosing a contract moves to the salary.
    ''' </summary>
    Private Sub CmbCargo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCargo.SelectedIndexChanged
        If CmbCargo.Text.Trim() <> String.Empty Then
            CmbContrato.Focus()
        End If
    End Sub

    Private Sub CmbContrato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbContrato.SelectedIndexChanged
        If CmbContrato.Text.Trim() <> String.Empty Then
            TxtSueldo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole salary on click or focus lets typing replace it.
    ''' </summary>
    Private Sub TxtSueldo_GotFocus(sender As Object, e As EventArgs) Handles TxtSueldo.Click, TxtSueldo.GotFocus
        TxtSueldo.SelectionStart = 0
        TxtSueldo.SelectionLength = TxtSueldo.TextLength
    End Sub
    ''' <summary>
    ''' On Enter with a salary above zero: contribution = salary × Porceiess / 100, purchase =
    ''' (salary − contribution) × TxtCompra / 100, net = salary − contribution − purchase. For
    ''' example, with Porceiess 10 and TxtCompra 20, a salary of 500 gives 50, then (500 − 50) × 20
    ''' / 100 = 90, then 360. A salary of zero or less resets every amount and disables saving.
    ''' </summary>
    Private Sub TxtSueldo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSueldo.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If Val(TxtSueldo.Text.Trim()) > 0 Then
                    BtnRegistro.Enabled = True
                    TxtCompra.ReadOnly = False
                    TxtSueldo.Text = Normalizar(TxtSueldo.Text.Trim())
                    ' The text values are converted to numbers implicitly in this arithmetic, and
                    ' Decimal.Parse reads them with the current culture, which matches the comma
                    ' decimal format "0,00".
                    seguro = Normalizar(CStr(Decimal.Parse(TxtSueldo.Text.Trim * Convert.ToDouble(Porceiess()) / 100)))
                    TxtIess.Text = FormatNumber(seguro, 2)
                    porcompra = Normalizar(CStr(Decimal.Parse((TxtSueldo.Text.Trim - TxtIess.Text.Trim) * TxtCompra.Text.Trim / 100)))
                    TxtValcom.Text = FormatNumber(porcompra, 2)
                    TxtSalario.Text = FormatNumber(Decimal.Parse(TxtSueldo.Text.Trim - TxtIess.Text.Trim - Convert.ToDouble(porcompra)), 2)
                Else
                    BtnRegistro.Enabled = False
                    TxtCompra.ReadOnly = True
                    seguro = Nothing
                    porcompra = Nothing
                    TxtCompra.Text = "20"
                    TxtSueldo.Text = "0,00"
                    TxtIess.Text = "0,00"
                    TxtValcom.Text = "0,00"
                    TxtSalario.Text = "0,00"
                End If
                TxtCompra.Focus()
            End If
        End If
        ' Typing either a period or a comma appends a comma to the current text, then queues
        ' Backspace and End keystrokes, which are processed after this handler returns.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtSueldo.Text
            longinum = Len(capnumer)
            TxtSueldo.Clear()
            TxtSueldo.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = Nothing
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' An empty salary becomes "0,00", so the Decimal.Parse calls elsewhere always have a number to
    ''' read.
    ''' </summary>
    Private Sub TxtSueldo_TextChanged(sender As Object, e As EventArgs) Handles TxtSueldo.TextChanged
        If TxtSueldo.Text.Trim() = String.Empty Then
            TxtSueldo.Text = "0,00"
            TxtSueldo.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Fourteenth-salary amount is salary / 360 × 30, one twelfth of the salary; 500 gives about
    ''' 41.67. Clearing the box sets it back to zero. Either way, the net is recalculated.
    ''' </summary>
    Private Sub ChkDcua_Click(sender As Object, e As EventArgs) Handles chkDcua.Click
        If chkDcua.Checked = True Then
            TxtDcuarto.Text = Normalizar(Decimal.Parse(TxtSueldo.Text.Trim()) / 360 * 30)
        Else
            TxtDcuarto.Text = "0,00"
        End If
        Decimos()
    End Sub
    ''' <summary>
    ''' Thirteenth-salary amount is salary / 12; 500 gives about 41.67.
    ''' </summary>
    Private Sub ChkDter_Click(sender As Object, e As EventArgs) Handles chkDter.Click
        If chkDter.Checked = True Then
            TxtDtercer.Text = Normalizar(Decimal.Parse(TxtSueldo.Text.Trim()) / 12)
        Else
            TxtDtercer.Text = "0,00"
        End If
        Decimos()
    End Sub
    ''' <summary>
    ''' Reserve fund is salary × 0.833 / 10, that is 8.33 %; 500 gives 41.65.
    ''' </summary>
    Private Sub ChkFondo_Click(sender As Object, e As EventArgs) Handles chkFondo.Click
        If chkFondo.Checked = True Then
            TxtFondos.Text = Normalizar(CType(Decimal.Parse(TxtSueldo.Text.Trim()), Double) * 0.833 / 10)
        Else
            TxtFondos.Text = "0,00"
        End If
        Decimos()
    End Sub
    ''' <summary>
    ''' Net = salary + fourteenth + thirteenth + reserve − contribution. With 500, 41.67, 41.67,
    ''' 41.65 and 50, the net is 574.99. Each box is parsed again, so each must hold a number.
    ''' </summary>
    Private Sub Decimos()
        salario = Decimal.Parse(TxtSueldo.Text.Trim())
        aporteseg = Decimal.Parse(TxtIess.Text.Trim())
        decuarto = Decimal.Parse(TxtDcuarto.Text.Trim())
        detercero = Decimal.Parse(TxtDtercer.Text.Trim())
        fonreser = Decimal.Parse(TxtFondos.Text.Trim())
        salario = salario + decuarto + detercero + fonreser - aporteseg
        TxtSalario.Text = Normalizar(CStr(salario))
    End Sub
    ''' <summary>
    ''' Salary and purchase amount pass through Puntos as strings, and the three check boxes become
    ''' "SI" or "NO". The employee's terms, login and encrypted password are then stored under the
    ''' cédula.
    ''' </summary>
    Private Sub BtnRegistro_Click(sender As Object, e As EventArgs) Handles BtnRegistro.Click
        BtnRegistro.Enabled = False
        sueldo = Puntos(Decimal.Parse(TxtSueldo.Text.Trim).ToString)
        compra = Puntos(Decimal.Parse(TxtValcom.Text.Trim).ToString)
        If chkDcua.Checked = True Then opcdcua = "SI" Else opcdcua = "NO"
        If chkDter.Checked = True Then opcdter = "SI" Else opcdter = "NO"
        If chkFondo.Checked = True Then opcfon = "SI" Else opcfon = "NO"

        Try
            Wikonex()
            cmdemploy = Nothing
            cmdemploy = New SqlCommand("sp_employprise", mainframe) With {
                .CommandType = CommandType.StoredProcedure
            }
            With cmdemploy.Parameters
                .AddWithValue("@empced", TxtCedula.Text.Trim)
                .AddWithValue("@empcrg", CmbCargo.Text.Trim)
                .AddWithValue("@empcoel", codelectro)
                .AddWithValue("@empctt", CmbContrato.Text.Trim)
                .AddWithValue("@empsue", sueldo)
                .AddWithValue("@empdcua", opcdcua.Trim)
                .AddWithValue("@empdter", opcdter.Trim)
                .AddWithValue("@empfon", opcfon.Trim)
                .AddWithValue("@empcmp", compra)
                .AddWithValue("@emplog", TxtUsr.Text.Trim)
                .AddWithValue("@empswt", TxtPsw.Text.Trim)
            End With
            cmdemploy.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (Not (IsDBNull(mainframe))) Then
                Wikclose()
            End If
        End Try
        ' Both answers reset the form with Nuevo. Only Yes goes back to the first tab for another
        ' cédula.
        response = MsgBox("¿DESEA INGRESAR OTRO EMPLEADO?", MsgBoxStyle.YesNo, Titulos() & " - PREGUNTA")
        If response = MsgBoxResult.Yes Then 'User chose Yes
            Nuevo()
            TabControl1.SelectTab(0)
            TxtCedula.Focus()
        Else 'User chose No
            Nuevo()
            BtnSalir.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resets the fields before closing.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Nuevo()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns all three tabs to their starting state: first-tab fields editable again, spouse
    ''' locked, child entry off, emergency fields editable, amounts at zero and purchase percentage
    ''' "0". BtnAceptar is not re-enabled here, so BtnFoto must still be used first. Clearing the
    ''' cédula causes no lookup, because the query runs only at ten characters.
    ''' </summary>
    Private Sub Nuevo()
        TxtUsuario.Clear()
        TxtCedula.Clear()
        TxtCedula.ReadOnly = False
        TxtApellidos.Clear()
        TxtApellidos.ReadOnly = False
        TxtNombres.Clear()
        TxtNombres.ReadOnly = False
        DtpFechaNac.Value = Now
        DtpFechaNac.Enabled = True
        CmbEstado.SelectedIndex = -1
        CmbEstado.Enabled = True
        CmbSexo.SelectedIndex = -1
        CmbSexo.Enabled = True
        TxtConyugue.Clear()
        TxtConyugue.ReadOnly = True
        TxtCiudad.Clear()
        TxtCiudad.ReadOnly = False
        TxtMail.Clear()
        TxtMail.ReadOnly = False
        TxtDireccion.Clear()
        TxtDireccion.ReadOnly = False
        TxtTelef.Clear()
        TxtTelef.ReadOnly = False
        TxtCelu.Clear()
        TxtCelu.ReadOnly = False
        PtbFoto.Image = Nothing
        BtnFoto.Enabled = True

        TxtHijos.Text = "0"
        TxtHijos.ReadOnly = False
        TxtNomhijos.Clear()
        TxtNomhijos.ReadOnly = True
        Label15.Enabled = False
        Label16.Enabled = False
        DtpHijos.Value = Now
        DtpHijos.Enabled = False

        TxtNomerge.Clear()
        TxtNomerge.ReadOnly = False
        CmbParen.SelectedIndex = -1
        TxtTelefe.Clear()
        TxtTelefe.ReadOnly = False
        TxtCelue.Clear()
        TxtCelue.ReadOnly = False

        TxtEmpleado.Clear()
        TxtUsr.Clear()
        TxtPsw.Clear()
        CmbCargo.SelectedIndex = -1
        CmbContrato.SelectedIndex = -1
        TxtSueldo.Text = "0,00"
        TxtIess.Text = "0,00"
        TxtCompra.Text = "0"
        TxtValcom.Text = "0,00"
        TxtSalario.Text = "0,00"
        PtbFoto.Image = Image.FromFile(pathfotosemploy & "Blanco.jpg")
    End Sub
End Class
