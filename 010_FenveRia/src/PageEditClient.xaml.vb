Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs

''' <summary>
''' Lógica de interacción para PageEditClient.xaml
''' </summary>
Partial Public Class PageEditClient

    ''' <summary>
    ''' Filling the form on load means every control shows the stored record before the user can
    ''' edit or save it.
    ''' </summary>
    Private Sub PageEditClient_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Call CargarDatos()
    End Sub


    ''' <summary>
    ''' PreviewKeyDown reaches the page before the focused control sees the key. Escape leaves
    ''' through SalirFrame, Enter and Down move focus to the next element, and Up moves it upward.
    ''' The event is never marked handled, so the control still receives the key afterwards.
    ''' </summary>
    Private Sub PageEditClient_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.PreviewKeyDown
        Dim FocusElement = TryCast(e.OriginalSource, UIElement)

        ' Key events whose original source is not a UIElement are ignored, because MoveFocus is
        ' only available on UIElement.
        If FocusElement Is Nothing Then Exit Sub
        If e.Key = Key.Escape Then Call SalirFrame()
        If e.Key = Key.Enter Or e.Key = Key.Down Then
            FocusElement.MoveFocus(New TraversalRequest(FocusNavigationDirection.Next))
        End If
        If e.Key = Key.Up Then
            FocusElement.MoveFocus(New TraversalRequest(FocusNavigationDirection.Up))
        End If
    End Sub

    Private Sub Text_LostFocus(sender As Object, e As RoutedEventArgs)

        ' The sender is late-bound and its name is lower-cased, so the match ignores case. Only
        ' TextUser has a rule: its text is cleared whenever IsOkReference returns True for it.
        Select Case LCase(sender.name)
            Case "textuser"
                If IsOkReference(sender.Text) = True Then
                    sender.text = ""
                End If
        End Select

    End Sub


    Public Sub DesdeFechaText_keypress(ByVal sender As Object, ByVal e As System.Windows.Input.KeyEventArgs) Handles TextDate.KeyDown

        Dim c As New KeyConverter
        Dim key As String
        ' KeyConverter gives a display name for the key, and only its last character is kept after
        ' trimming. For example, a key named NumPad7 yields "7".
        key = Trim(Right(c.ConvertToString(e.Key), 1))
        Select Case LCase(sender.name)

            Case "textdate"
                pantX(sender, 5, 8, key)
                ' Marking the key handled stops TextDate from inserting the character itself, so
                ' pantX with the arguments 5 and 8 is what changes the text.
                e.Handled = True

        End Select

    End Sub


    ''' <summary>
    ''' The page navigates back only when the journal has an entry. Otherwise nothing happens and
    ''' the page stays on screen.
    ''' </summary>
    Public Sub SalirFrame()
        If Me.NavigationService.CanGoBack Then
            Me.NavigationService.GoBack()
        End If
    End Sub


    ''' <summary>
    ''' The save button is enabled at full opacity only while TextUser holds non-blank text, and is
    ''' dimmed to 0.2 otherwise. Blanking TextCode also unchecks OptActiveUser, so the active flag
    ''' is never left on without an account code.
    ''' </summary>
    Private Sub Text_Change(sender As Object, e As TextChangedEventArgs)
        If TextUser.Text.Trim.Length > 0 Then
            ButtonUpdateClient.IsEnabled = True
            ButtonUpdateClient.Opacity = 1
        Else
            ButtonUpdateClient.IsEnabled = False
            ButtonUpdateClient.Opacity = 0.2
        End If
        If TextCode.Text.Trim.Length <= 0 Then
            OptActiveUser.IsChecked = False
        End If

    End Sub
    ''' <summary>
    ''' CargarDatos reads only the first record of NameOfMyTable whose usuario equals
    ''' ReferenceToEdit. If no record matches, the controls keep whatever they already held.
    ''' </summary>
    Public Sub CargarDatos()
        Dim Dbf As New WelraNex.NSFile
        Call Dbf.OpenFile(NameOfMyTable, Direc)
        ' The empty filter clears any earlier filter before the filter on the user is applied.
        Dbf.Filter("")
        Dbf.Filter("usuario = '" & ReferenceToEdit & "'")
        Dbf.MoveFirst()
        If Dbf.RecordCount > 0 Then
            TextCode.Text = Trim(Dbf.Fields("cuenta"))
            TextName.Text = Trim(Dbf.Fields("nombre"))
            TextLastName.Text = Trim(Dbf.Fields("apellidos"))
            TextNif.Text = Trim(Dbf.Fields("nif"))
            TextDate.Text = Trim(Dbf.Fields("fecha nacimiento"))
            TextAddress.Text = Trim(Dbf.Fields("direccion"))
            TextCity.Text = Trim(Dbf.Fields("poblacion"))
            TextProvince.Text = Trim(Dbf.Fields("provincia"))
            TextCP.Text = Trim(Dbf.Fields("c.postal"))
            TextCountry.Text = Trim(Dbf.Fields("pais"))
            TextEmail.Text = Trim(Dbf.Fields("email"))
            Textphone.Text = Trim(Dbf.Fields("telefonos"))

            TextUser.Text = Trim(Dbf.Fields("usuario"))
            TextPassword.Password = Trim(Dbf.Fields("clave"))
            ' lblclv shows the same trimmed clave value that is loaded into the PasswordBox.
            lblclv.Content = Trim(Dbf.Fields("clave"))
            ' Only the exact value "1" checks the active option; any other stored value leaves it
            ' unchecked.
            If Dbf.Fields("activo") = "1" Then
                OptActiveUser.IsChecked = True
            Else
                OptActiveUser.IsChecked = False
            End If
        End If
        Dbf.CloseDB()

    End Sub


    ''' <summary>
    ''' Cancel navigates back without writing anything to the table.
    ''' </summary>
    Private Sub Bot_CanCel(sender As Object, e As RoutedEventArgs) Handles ButtonCancelClient.Click

        Call SalirFrame()

    End Sub

    Private Sub EditClient_Click(sender As Object, e As RoutedEventArgs) Handles EditClient.Click

    End Sub

    ''' <summary>
    ''' SendEmailtoPass returns a status code. It gives -100 when no configuration record exists for
    ''' CoMun, and -101 to -104 when the recipient, sender address, password or SMTP host is blank.
    ''' It gives 200 on SmtpException, the exception's HResult on any other failure, and 0 after
    ''' Send returns.
    ''' </summary>
    Public Function SendEmailtoPass() As Integer
        Dim Nsfile As New WelraNex.NSFile

        Call Nsfile.OpenFile(Direc & "\cfm02" & CoMun & ".nsd", Direc)
        Nsfile.Filter("")
        Call Nsfile.Filter("\1\" & CoMun)
        If Nsfile.RecordCount = 0 Then
            Nsfile.CloseDB()
            Return -100
        End If

        Dim _ToEmail As String
        Dim _FromEmail As String
        Dim _SMTP As String
        Dim _Puerto As String
        Dim _SSL As Boolean
        Dim _UsuarioE As String
        Dim _PassE As String
        Dim _FromEmailName As String
        Dim _Menssage As String
        Dim _Subject As String

        ' The recipient is the address currently typed in TextEmail, not the one stored in the
        ' table.
        _ToEmail = Trim(TextEmail.Text)
        _FromEmailName = Trim(Nsfile.Fields("usuario"))
        _SMTP = Trim(Nsfile.Fields("smtp"))
        _Puerto = Trim(Nsfile.Fields("puerto"))
        _SSL = False
        ' SSL is enabled only when the ssl field is exactly "1".
        If Nsfile.Fields("ssl") = "1" Then _SSL = True
        _FromEmail = Trim(Nsfile.Fields("email"))
        _PassE = Trim(Nsfile.Fields("pass"))
        _Subject = "FenveRia. Activación del Servicio."
        ' The body carries the user name and the password exactly as they currently stand in the
        ' form's controls.
        _Menssage = "Hemos activado su usuario y cuenta para usar completamente la aplicación móvil." & vbCrLf _
        & "A partir de este momento usted podrá disponer de grandes ventajas en compras, puntos descuentos, información de eventos, noticias de interés, etc." & vbCrLf _
        & vbCrLf & "Los datos de acceso son:" & vbCrLf & "Usuario: " & Trim(TextUser.Text) & vbCrLf _
        & "Password: " & Trim(TextPassword.Password) & vbCrLf & vbCrLf _
        & "Muchas gracias por usar este servicio" & vbCrLf & "Ate. Dirección Talvavia"

        ' Every setting is copied into locals first, so the file is closed before validation and
        ' before any network call.
        Nsfile.CloseDB()

        If Trim(_ToEmail) < " " Then Return -101
        If Trim(_FromEmail) < " " Then Return -102
        If Trim(_PassE) < " " Then Return -103
        If Trim(_SMTP) < " " Then Return -104

        '/////////////////////////envio email
        Dim correo As New System.Net.Mail.MailMessage()
        Dim smtp As New System.Net.Mail.SmtpClient()
        Try
            smtp.Credentials = New Net.NetworkCredential(_FromEmail, _PassE)     ' propio
            smtp.Host = _SMTP
            ' Port is an Integer, so the string in _Puerto is converted implicitly. A non-numeric
            ' value throws inside the Try block and its HResult is returned.
            smtp.Port = _Puerto
            smtp.EnableSsl = _SSL
            smtp.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network

            correo.To.Add(_ToEmail)
            correo.From = New System.Net.Mail.MailAddress(_FromEmail, _FromEmailName, System.Text.Encoding.UTF8)
            correo.Subject = _Subject
            correo.SubjectEncoding = System.Text.Encoding.UTF8
            correo.Body = _Menssage
            correo.BodyEncoding = System.Text.Encoding.UTF8
            correo.Priority = System.Net.Mail.MailPriority.Normal
            correo.IsBodyHtml = False

            ' Send is synchronous, so the caller waits until the server answers or an exception is
            ' raised.
            smtp.Send(correo)
        Catch exs As System.Net.Mail.SmtpException
            'si llega al server smtp se responde con 200
            Return 200
        Catch ex As Exception
            Return ex.HResult
        End Try

        Return 0

    End Function


    ''' <summary>
    ''' UnLockPuntos opens the cliex file for CoMun and filters it using CodigoCli followed by "P".
    ''' It sets "lock puntos" to "0" on the first match; when nothing matches, nothing is written.
    ''' </summary>
    Public Sub UnLockPuntos(ByVal CodigoCli As String)
        Dim Dbf As New WelraNex.NSFile
        Call Dbf.OpenFile(Direc & "\cliex" & CoMun & ".nsd", Direc)
        Dbf.Filter("\1\" & CodigoCli & "P")
        Dbf.MoveFirst()
        If Dbf.RecordCount > 0 Then
            Dbf.Edit()
            Dbf.Fields("lock puntos") = "0"
            Dbf.Update()
        End If

        Dbf.CloseDB()
    End Sub


    ''' <summary>
    ''' MessageBox shows its dialog on the MetroWindow that hosts this page. TipoMSG 0 shows a
    ''' single CONTINUAR button, and 1 shows SI/NO and returns the choice. Callers only read the
    ''' result for type 1.
    ''' </summary>
    Public Async Function MessageBox(ByVal Title As String, ByVal Message As String, ByVal TipoMSG As Integer) As Task(Of MessageDialogResult)
        Dim mySettings As New MetroDialogSettings()
        Dim otherSettings As New MetroDialogSettings()
        Dim metroWin As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)
        Select Case TipoMSG
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Dim result As MessageDialogResult = Await DialogManager.ShowMessageAsync(metroWin, Title, Message, MessageDialogStyle.Affirmative, mySettings)
            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Return Await DialogManager.ShowMessageAsync(metroWin, Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)
        End Select
    End Function


    ''' <summary>
    ''' Bot_Save first rewrites the main record from the form. Only for an active user does it then
    ''' generate the code bar, unlock points, copy the data into each linked ges10 file and offer to
    ''' send the access email.
    ''' </summary>
    Private Async Sub Bot_Save(sender As Object, e As RoutedEventArgs) Handles ButtonUpdateClient.Click

        Dim Dbf As New WelraNex.NSFile
        Call Dbf.OpenFile(NameOfMyTable, Direc)
        Dbf.Filter("")
        Call Dbf.Filter("\2\" & ReferenceToEdit)
        Dbf.MoveFirst()
        ' The matched record is deleted before AddNew, so saving replaces it rather than editing
        ' it. When nothing matches, a new record is simply added.
        If Dbf.RecordCount > 0 Then Dbf.Delete(-1)
        Call Dbf.AddNew()
        Dbf.Fields("cuenta") = Trim(TextCode.Text)
        Dbf.Fields("nombre") = Trim(TextName.Text)
        Dbf.Fields("apellidos") = Trim(TextLastName.Text)
        Dbf.Fields("nif") = Trim(TextNif.Text)
        Dbf.Fields("fecha nacimiento") = Trim(TextDate.Text)
        Dbf.Fields("direccion") = Trim(TextAddress.Text)
        Dbf.Fields("poblacion") = Trim(TextCity.Text)
        Dbf.Fields("provincia") = Trim(TextProvince.Text)
        Dbf.Fields("pais") = Trim(TextCountry.Text)
        Dbf.Fields("email") = Trim(TextEmail.Text)
        Dbf.Fields("c.postal") = Trim(TextCP.Text)
        Dbf.Fields("telefonos") = Trim(Textphone.Text)
        Dbf.Fields("usuario") = Trim(TextUser.Text)
        Dbf.Fields("clave") = Trim(TextPassword.Password)
        If OptActiveUser.IsChecked = True Then
            Dbf.Fields("activo") = "1"
        Else
            Dbf.Fields("activo") = "0"
        End If
        Dbf.Update()
        Dbf.CloseDB()
        ' For an inactive user the save ends here without navigating back, so the page stays open.
        If OptActiveUser.IsChecked = True Then
            CodeBar.GenerarCodeBar(TextCode.Text)
            UnLockPuntos(TextCode.Text)

        Else
            Exit Sub
        End If

        Dim planCta As String
        planCta = ""
        ' Template field values are stored by field number starting at 1, which leaves slots 1 to
        ' 100 for them.
        Dim Registros(100) As String
        Dim letraEnlace As String = ""
        Dim DbfEnlace As New WelraNex.NSFile
        Call DbfEnlace.OpenFile(Direc & "\cfm01" & CoMun & ".nsd", Direc)
        DbfEnlace.Filter("empresa = " & CoMun)
        DbfEnlace.MoveFirst()
        ' When no configuration record exists, planCta and letraEnlace both stay empty. The
        ' template read is then skipped and no linked file is updated.
        If DbfEnlace.RecordCount = 0 Then
            MsgBox("No existe configuración apropiada para realizar estos ajustes") : DbfEnlace.CloseDB()
        Else
            planCta = DbfEnlace.Fields("plantilla cuenta")
            letraEnlace = DbfEnlace.Fields("enlace empresas")
            DbfEnlace.CloseDB()
        End If

        Dim DbfEjercicio As New WelraNex.NSFile
        ' Every field of the ges10 record for CoMun whose codigo equals the template code is
        ' copied into Registros. New records created below start from these values.
        If Trim(planCta) > " " Then
            Call DbfEjercicio.OpenFile(Direc & "\ges10" & CoMun & ".nsd", Direc)
            DbfEjercicio.Filter("")
            Call DbfEjercicio.Filter("codigo = " & planCta)
            If DbfEjercicio.RecordCount > 0 Then
                For inde = 1 To DbfEjercicio.FieldCount
                    Registros(inde) = Trim(DbfEjercicio.Fields(inde))
                Next

            End If
        End If

        DbfEjercicio.CloseDB()

        Dim EjerCierre As String
        Dim index As Integer
        EjerCierre = "01"
        ' Each two-digit code from 01 to 99 counts as linked when "NN." occurs in letraEnlace with
        ' a dot appended. For example, "01.03" becomes "01.03.", which updates ges1001 and
        ' ges1003.
        For index = 1 To 99

            If InStr(letraEnlace & ".", Format(index, "00") & ".") > 0 Then
                EjerCierre = Format(index, "00")
                DbfEjercicio.CloseDB()
                Call DbfEjercicio.OpenFile(Direc & "\ges10" & EjerCierre & ".nsd", Direc)

                Call DbfEjercicio.Filter("codigo = " & TextCode.Text)
                ' An existing record with this code is edited in place. Otherwise a new record is
                ' first filled with the template values, and the form fields below then overwrite
                ' the shared columns.
                If DbfEjercicio.RecordCount > 0 Then
                    Call DbfEjercicio.Edit()
                Else
                    Call DbfEjercicio.AddNew()
                    For inse = 1 To DbfEjercicio.FieldCount
                        DbfEjercicio.Fields(inse) = Registros(inse)
                    Next
                End If

                DbfEjercicio.Fields("codigo") = Trim(TextCode.Text)
                ' Here nombre holds the name and the surname joined by a single space, unlike the
                ' main table, which keeps them in separate fields.
                DbfEjercicio.Fields("nombre") = Trim(TextName.Text) & " " & Trim(TextLastName.Text)
                DbfEjercicio.Fields("nif") = Trim(TextNif.Text)
                DbfEjercicio.Fields("fecha nacimiento") = Trim(TextDate.Text)
                DbfEjercicio.Fields("direccion") = Trim(TextAddress.Text)
                DbfEjercicio.Fields("poblacion") = Trim(TextCity.Text)
                DbfEjercicio.Fields("provincia") = Trim(TextProvince.Text)
                DbfEjercicio.Fields("pais") = Trim(TextCountry.Text)
                DbfEjercicio.Fields("email") = Trim(TextEmail.Text)
                DbfEjercicio.Fields("c.postal") = Trim(TextCP.Text)
                DbfEjercicio.Fields("telefonos") = Trim(Textphone.Text)

                DbfEjercicio.Update()
                DbfEjercicio.CloseDB()
            End If

        Next

        ' Choosing anything other than the affirmative button navigates back without sending an
        ' email.
        Dim Respuesta As MessageDialogResult = Await MessageBox("Envio de Email", "¿Desea Notificar al Usuario en este momento la Activación del Servicio de Móvil?", 1)


        Dim Anwser As Boolean = (Respuesta = MessageDialogResult.Affirmative)
        If Not Anwser Then
            SalirFrame()
            Exit Sub
        End If
        Dim Lastnum As Integer
        Lastnum = SendEmailtoPass()
        ' Any non-zero code, 200 included, shows the error dialog and keeps the page open so the
        ' user can correct the data and save again. Only 0 navigates back.
        If Lastnum <> 0 Then
            Await MessageBox("ERROR", "No se ha podido realizar envío. Repase el email, su cuenta de envío. Error N." & Trim(Lastnum), 0)
        Else
            SalirFrame()
        End If
    End Sub

    ''' <summary>
    ''' The handler proposes an account code, but only when the option is checked and TextCode is
    ''' blank. It reads the code prefix from "serie cuenta" in the cfm01 configuration.
    ''' </summary>
    Private Async Sub OptActiveUser_Checked(sender As Object, e As RoutedEventArgs) Handles OptActiveUser.Checked
        'llamada para opcion Define un Identificador de Web

        Dim activeUser As Boolean?
        activeUser = OptActiveUser.IsChecked
        If Trim(TextCode.Text) < " " And activeUser = True Then
            Dim cplanCta As String
            Dim ccodigoF As String
            cplanCta = ""
            ccodigoF = ""

            Dim cconfig As New WelraNex.NSFile
            Call cconfig.OpenFile(Direc & "\cfm01" & CoMun & ".nsd", Direc)
            cconfig.Filter("")
            cconfig.Filter("empresa = " & CoMun)
            If cconfig.RecordCount > 0 Then
                cplanCta = Trim(
                cconfig.Fields("serie cuenta").ToString)

            Else
                cconfig.CloseDB()
                Await MessageBox("Atención", "No se puede activar un cliente sin aplicar una cuenta ", 0)
                TextCode.Focus()
                ' When there is no configuration, the option is unchecked and focus moves to
                ' TextCode, so activation cannot go ahead without a code.
                OptActiveUser.IsChecked = False
                e.Handled = True
                Exit Sub
            End If
            Dim cclien As New WelraNex.NSFile
            Call cclien.OpenFile(Direc & "\ges10" & CoMun & ".nsd", Direc)
            ' The filter selects the ges10 codes that start with the prefix. With no match, the
            ' prefix is padded with zeros to ten characters, so "4300" gives "4300000000".
            ' Otherwise the codigo of the last filtered record plus one is formatted to ten
            ' digits, so "4300000007" gives "4300000008".
            cclien.Filter("codigo like " & cplanCta & "*")
            If cclien.RecordCount = 0 Then
                ccodigoF = Left(cplanCta & "0000000000", 10)
            Else
                cclien.MoveLast()
                ccodigoF = Format(Val(cclien.Fields("codigo")) + 1, "0000000000")
            End If
            TextCode.Text = Trim(ccodigoF)

            cclien.CloseDB()

            cconfig.CloseDB()
        End If
    End Sub

End Class
