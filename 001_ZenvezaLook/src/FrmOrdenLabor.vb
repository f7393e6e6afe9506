' Marks an optical work order as finished and, when the patient has an email address, sends them
' an HTML notice. Activated loads the company's name, owner, address, phone and mail credentials
' into shared fields. The user can type a patient, and BtnFindpacy puts that patient's order
' number into TxtOrden. Any TxtOrden text of five or more characters loads the patient and order
' status and enables BtnCambiar. BtnCambiar then updates the order held in numord, mails or calls
' Modificado, and resets the inputs, so it depends on the TxtOrden lookup having run first.
Imports System.Net.Mail

Public Class FrmOrdenLabor
    ''' <summary>
    ''' Holds the full order key with its "ODT:" prefix; the TxtOrden lookup sets it and
    ''' BtnCambiar_Click uses it as the UPDATE key.
    ''' </summary>
    Dim numord As String
    Dim textordentre As String
    Dim cmdordentre As New SqlClient.SqlCommand
    Dim lectorordentre As SqlClient.SqlDataReader

    Dim ReadOnly Smtp_Server As New SmtpClient
    Dim ReadOnly mailpacy As String
    Dim e_mail As New MailMessage
    ''' <summary>
    ''' Filled from empmail and empkey in Activated; Enviamail uses them as the sender address and
    ''' the SMTP login.
    ''' </summary>
    Dim credusr As String
    Dim credkey As String
    Dim notificar As String
    ''' <summary>
    ''' Set when Activated shows an error, so that the next activation skips its queries once.
    ''' </summary>
    Dim errorMostrado As Boolean
    Private Sub FrmOrdenLabor_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Closing the message box reactivates the form and raises Activated again; returning here
        ' once stops the same failing query from being shown repeatedly.
        If errorMostrado Then
            errorMostrado = False
            Exit Sub
        End If
        Try
            Wikonex()
            'INFORMACION DE LA EMPRESA
            textauxiliar = String.Empty
            sloganprise = String.Empty
            tituloprise = String.Empty
            telaprise = String.Empty
            telcprise = String.Empty
            textauxiliar = "SELECT empname, empslogan, emptitulo, emppropi, empdire, empmail, empcity, emptela, emptelc FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            ' Only the first row of tbdsCompany is read; with no row, Item throws and the Catch
            ' shows the message.
            lectorauxiliar.Read()
            nameprise = lectorauxiliar.Item("empname")
            sloganprise = lectorauxiliar.Item("empslogan")
            tituloprise = lectorauxiliar.Item("emptitulo")
            propiprise = lectorauxiliar.Item("emppropi")
            direprise = lectorauxiliar.Item("empdire")
            mailsprise = "Correo Electrónico: " & lectorauxiliar.Item("empmail")
            cityprise = lectorauxiliar.Item("empcity")
            telaprise = lectorauxiliar.Item("emptela")
            telcprise = lectorauxiliar.Item("emptelc")
            lectorauxiliar.Close()
            ' In the company fields "-" stands for no value, so "OPTICA" with slogan "VISION"
            ' gives "OPTICA-VISION", while slogan "-" leaves the name alone.
            If sloganprise.Trim <> "-" Then
                nameprise = nameprise.Trim & "-" & sloganprise.Trim
            End If
            If tituloprise.Trim <> "-" Then
                propiprise = tituloprise.Trim & " " & propiprise.Trim
            End If
            ' For example, tela "2222" with telc "-" gives "Teléfono: 2222", and both set gives
            ' "Teléfono: 2222 / 0999"; when both are "-" none of these branches runs and teleprise
            ' keeps its earlier value.
            If telaprise.Trim <> "-" And telcprise.Trim = "-" Then
                teleprise = "Teléfono: " & telaprise.Trim
            End If
            If telaprise.Trim = "-" And telcprise.Trim <> "-" Then
                teleprise = "Teléfono: " & telcprise.Trim
            End If
            If telaprise.Trim <> "-" And telcprise.Trim <> "-" Then
                teleprise = "Teléfono: " & telaprise.Trim & " / " & telcprise.Trim
            End If
            textauxiliar = Nothing
            ' A second read of the same table picks up the mail login used later by Enviamail.
            textauxiliar = "SELECT empmail, empkey FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            credusr = lectorauxiliar.Item("empmail")
            credkey = lectorauxiliar.Item("empkey")
            lectorauxiliar.Close()
        Catch ex As Exception
            errorMostrado = True
            MessageBox.Show(ex.Message)
            WikClose()
        Finally
            If IsDBNull(mainframe) = False Then
                WikClose()
            End If
        End Try
    End Sub
    Private Sub FrmOrdenLabor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        With Me.TxtFindpacy
            ' Suggestions come from Autocompletar, so the patient box offers the stored entries as
            ' the user types.
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With
    End Sub
    Private Sub TxtOrden_GotFocus(sender As Object, e As EventArgs) Handles TxtOrden.Click, TxtOrden.GotFocus
        TxtOrden.SelectionStart = 0
        TxtOrden.SelectionLength = TxtOrden.TextLength
    End Sub
    Private Sub TxtFindpacy_GotFocus(sender As Object, e As EventArgs) Handles TxtFindpacy.Click, TxtFindpacy.GotFocus
        TxtFindpacy.SelectionStart = 0
        TxtFindpacy.SelectionLength = TxtFindpacy.TextLength
    End Sub
    Private Sub TxtFindpacy_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFindpacy.KeyPress
        ' Letters are uppercased before the check, so lowercase input is accepted as capitals.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            ' Any other character, digits included, calls Numeros and is replaced by Chr(0) so it
            ' never reaches the box.
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            ' Enter is swallowed and moves focus to the search button, which the TextChanged
            ' handler enables only for non-blank text.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnFindpacy.Focus()
            End If
        End If
    End Sub
    Private Sub TxtFindpacy_TextChanged(sender As Object, e As EventArgs) Handles TxtFindpacy.TextChanged
        If TxtFindpacy.Text.Trim <> String.Empty Then
            BtnFindpacy.Enabled = True
        Else
            BtnFindpacy.Enabled = False
        End If
    End Sub
    Private Sub BtnFindpacy_Click(sender As Object, e As EventArgs) Handles BtnFindpacy.Click
        BtnFindpacy.Enabled = False
        Try
            Wikonex()
            numord = String.Empty
            textordentre = String.Empty
            capcode = String.Empty
            TxtPacy.Clear()
            TxtEstado.Clear()
            ' The patient code is taken as the last eight characters of the typed text, for
            ' example "ANA LOPEZ 12345678" gives "12345678".
            capcode = Microsoft.VisualBasic.Right(TxtFindpacy.Text.Trim, 8)
            textordentre = "SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@ordcodcli"
            cmdordentre = Nothing
            cmdordentre = New SqlClient.SqlCommand(textordentre, mainframe)
            cmdordentre.Parameters.AddWithValue("@ordcodcli", capcode.Trim)
            lectorordentre = cmdordentre.ExecuteReader
            ' When a patient has several orders, each row overwrites numord, so the last row
            ' returned wins; with no rows numord stays empty.
            Do While lectorordentre.Read
                numord = lectorordentre.Item("ordnum")
            Loop
            lectorordentre.Close()
            ' Mid skips the four-character "ODT:" prefix, for example "ODT:00001234" gives
            ' "00001234"; setting the text raises TxtOrden_TextChanged, which loads the order
            ' details.
            TxtOrden.Text = Mid(numord, 5, 8)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            WikClose()
        Finally
            If IsDBNull(mainframe) = False Then
                WikClose()
            End If
        End Try
    End Sub
    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        ' Only digits, "." and ",", Backspace and Enter are allowed; a rejected key also clears
        ' whatever was already typed.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
            TxtOrden.Clear()
        End If
    End Sub
    Private Sub TxtOrden_TextChanged(sender As Object, e As EventArgs) Handles TxtOrden.TextChanged
        ' The lookup runs on each change once the trimmed text reaches five characters, so typing
        ' "00001234" queries four times.
        If Len(TxtOrden.Text.Trim) >= 5 Then
            Try
                Wikonex()
                numord = String.Empty
                textordentre = String.Empty
                TxtPacy.Clear()
                TxtEstado.Clear()
                ' The prefix is rebuilt here, giving the stored form that the SELECT and the later
                ' UPDATE both match on.
                numord = "ODT:" & TxtOrden.Text.Trim
                textordentre = "SELECT p.pctalia, p.pctcod, p.pctmail, o.ordtrabajo FROM dbo.tbdsOrdTrabajo o INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                            WHERE o.ordnum=@ordnum"
                cmdordentre = Nothing
                cmdordentre = New SqlClient.SqlCommand(textordentre, mainframe)
                cmdordentre.Parameters.AddWithValue("@ordnum", numord.Trim)
                lectorordentre = cmdordentre.ExecuteReader
                ' If no order matches, Read returns False, Item throws and BtnCambiar stays
                ' disabled.
                lectorordentre.Read()
                ' The patient box shows alias, " / " and code; Enviamail relies on this layout to
                ' cut the name back out.
                TxtPacy.Text = lectorordentre.Item("pctalia") & " / " & lectorordentre.Item("pctcod")
                TxtEstado.Text = lectorordentre.Item("ordtrabajo")
                txtMail.Text = lectorordentre.Item("pctmail")
                lectorordentre.Close()
                BtnCambiar.Enabled = True
                BtnCambiar.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                WikClose()
            Finally
                If IsDBNull(mainframe) = False Then
                    WikClose()
                End If
            End Try
        End If
    End Sub
    Private Sub BtnCambiar_Click(sender As Object, e As EventArgs) Handles BtnCambiar.Click
        BtnCambiar.Enabled = False
        Try
            Wikonex()
            textordentre = String.Empty
            ' The status change is committed before any mail is sent, so a mail failure leaves the
            ' order already marked TERMINADO.
            textordentre = "UPDATE dbo.tbdsOrdTrabajo SET ordestado='TERMINADO' WHERE ordnum=@ordnum"
            cmdordentre = Nothing
            cmdordentre = New SqlClient.SqlCommand(textordentre, mainframe)
            cmdordentre.Parameters.AddWithValue("@ordnum", numord.Trim)
            cmdordentre.ExecuteNonQuery()
            ' "-" or blank means the patient has no address; either way Modificado runs, directly
            ' here or after the send.
            If txtMail.Text.Trim <> "-" And txtMail.Text.Trim <> String.Empty Then
                Enviamail()
            ElseIf txtMail.Text.Trim = "-" Or txtMail.Text.Trim = String.Empty Then
                Modificado()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            WikClose()
        Finally
            If IsDBNull(mainframe) = False Then
                WikClose()
            End If
        End Try
        ' These resets run after the Try, whether or not the update or mail succeeded, ready for
        ' the next order.
        TxtEstado.Clear()
        TxtPacy.Clear()
        txtMail.Text = "-"
        TxtOrden.Clear()
        BtnSalir.Enabled = True
        TxtOrden.Focus()
    End Sub
    Private Sub Enviamail()
        ' The "<br>" ends the sentence inside the HTML body built below.
        notificar = "Le informamos que la Orden de Trabajo de sus Lentes, ya se encuentran listos para que pueda acercarce a retirarlos." & "<br>"
        e_mail.Priority = MailPriority.Normal
        With Smtp_Server
            .UseDefaultCredentials = False
            ' Credentials, SSL, port and host are set on the shared client on every call, from the
            ' login read in Activated and from puertomail and dominiomail.
            .Credentials = New Net.NetworkCredential(credusr.Trim, credkey.Trim)
            .EnableSsl = True
            .Port = puertomail
            .Host = dominiomail.Trim
        End With
        ' A new MailMessage is built for each send, so nothing from the previous one carries over.
        e_mail = New MailMessage
        With e_mail
            .From = New MailAddress(credusr.Trim)
            .To.Add(txtMail.Text.Trim)
            .Subject = "Notificación de Lente Terminado"
            ' TxtPacy holds the alias, " / " and the code. The name line keeps all but its last 11
            ' characters, and text shorter than 11 characters makes Mid throw.
            .Body = "<p>Sr.Sra.Srita.</p>
                                <p>" & Mid(TxtPacy.Text.Trim, 1, Len(TxtPacy.Text.Trim) - 11) & "</p>
                                <p>              Por medio del presente, reciba un cordial saludo de " & nameprise.Trim & ".</p>
                                <p>" & notificar.Trim & "
                                   Para lo cual se puede acercar a la óptica en nuestro horario habitual de 9:00 de la mañana hasta las 7:00 de la noche.</p>                                
                                <p>Le recordamos también las formas de pago que puede realizar: </p>                          
                                <ul>
                                    <li>EFECTIVO</li>
                                    <li>TARJETA DE DEBITO</li>
                                    <li>TARJETA DE CREDITO:</li>
                                    <li>===>DIFERIDO A 3 MESES SIN INTERESES</li>
                                    <li>===>DIFERIDO A 6 HASTA 12 MESES CON INTERESES</li>
                                    <li>TRANSFERENCIA BANCARIA BANCO PICHINCHA Nº CTA CORRIENTE 00000000-00</li>
                                    <li>===>DESDE MISMO BANCO ES INMEDIATO</li>
                                    <li>===>DESDE OTROS BANCOS LOCALES SON 24 A 48 HORAS DE EFECTIVIZACION SEGUN EL BANCO</li>
                                    <li>===>DESDE COOPERATIVAS SON 48 A 72 HORAS DE EFECTIVIZACION SEGUN LA COOPERATIVA</li>
                                </ul><br>
                                <p>Estimado Paciente, cualquier inquietud de los detalles aquí presentados, puede acercarse a la óptica para poder atenderlo.</p><br>
                                <p>Atentamente,</p>
                                <p>" & propiprise.Trim & "<br>Gerente General<br>" & direprise.Trim & "<br>" & teleprise.Trim & "<br>" & mailsprise.Trim & "<br>" & cityprise.Trim & "</p><br><br>
                                <p>Software Desarrollado por Estudio Ejemplo</p>
                                <p>https://www.estudio-ejemplo.example</p>"
            .IsBodyHtml = True
        End With
        ' Send blocks until the server accepts or throws; an exception skips the cleanup and
        ' Modificado and is shown by the caller's Catch.
        Smtp_Server.Send(e_mail)
        e_mail.To.Clear()
        e_mail.Dispose()
        Modificado()
    End Sub
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
