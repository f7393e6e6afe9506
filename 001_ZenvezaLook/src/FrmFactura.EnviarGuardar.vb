' Saves an invoice from the billing form, then delivers it by email or opens it in a viewer.
' Savefactura stores it through sp_factura, sets capcodepacy and adds TxtDodt's amount to a
' running figure in tbdsCadenas. Verificayenviacorreo asks the user to confirm or supply the
' patient's address, saving any new one to tbdsPacientes by capcodepacy, so Savefactura must run
' first. Enviafactura builds an HTML message with the logo inline and attaches the files whose
' names start with keysri, while Visorpdf shows that key in FrmFactuVisor. The database routines
' call Wikonex before using mainframe and Wikclose on exit.
Imports System.Net.Mail

Partial Public Class FrmFactura
    Inherits System.Windows.Forms.Form

    Private Sub Verificayenviacorreo()
        Try
            ' Wikonex runs before any command on mainframe, and the Finally block calls Wikclose
            ' on every exit path, including the early Exit Sub branches.
            Wikonex()
            textmail = String.Empty
            capmail = String.Empty
            capmail = TxtMail.Text.Trim
            ' A lone "-" is treated the same as a blank field, meaning the patient has no address
            ' on file.
            If capmail.Trim <> "-" And capmail.Trim <> String.Empty Then
                resmens = MsgBox("El correo electrónico registrado es: " & capmail.Trim, MsgBoxStyle.YesNo, "Verificación del correo electrónico")
                If resmens = MsgBoxResult.Yes Then
                    Enviafactura()
                    Exit Sub
                ElseIf resmens = MsgBoxResult.No Then
                    resmens = MsgBox("¿Desea actualizar el correo electrónico?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Correo Electrónico")
                    If resmens = MsgBoxResult.Yes Then
                        ' The prompt's default text doubles as a sentinel: accepting it unchanged,
                        ' clearing it or pressing Cancel (an empty string) is taken as no entry.
                        newmail = InputBox("Ingrese el correo electrónico", "Correo Electrónico", "Escriba un correo electrónico válido")
                        ' With no usable entry the routine exits at the next Exit Sub, so neither
                        ' the email nor the viewer appears.
                        If Not newmail.Trim = String.Empty And newmail.Trim <> "Escriba un correo electrónico válido" Then
                            textmail = "UPDATE dbo.tbdsPacientes SET pctmail=@pctmail WHERE pctcod=@pctcod"
                            cmdmail = Nothing
                            cmdmail = New SqlClient.SqlCommand(textmail, mainframe)
                            cmdmail.Parameters.AddWithValue("@pctmail", newmail.Trim)
                            cmdmail.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                            cmdmail.ExecuteNonQuery()
                            ' TxtMail is refreshed because Enviafactura reads the recipient from
                            ' the text box, not from newmail.
                            TxtMail.Text = newmail.Trim
                            Enviafactura()
                        End If
                        Exit Sub
                    ElseIf resmens = MsgBoxResult.No Then
                        ' The user kept the shown address but declined to send to it, so the
                        ' invoice is only displayed.
                        Visorpdf()
                        Exit Sub
                    End If
                End If
            ElseIf (capmail.Trim = String.Empty Or capmail.Trim = "-") And TxtRuc.Text.Trim <> "9999999999" Then
                resmens = MsgBox("El Paciente no registra correo electrónico." & vbNewLine & " ¿Desea registrar el correo electrónico? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Correo Electrónico")
                If resmens = MsgBoxResult.Yes Then
                    newmail = InputBox("Ingrese el correo electrónico", "Correo Electrónico", "Escriba un correo electrónico válido")
                    ' If no usable address is entered here, control falls past every branch and
                    ' the routine ends without sending or showing anything.
                    If Not newmail.Trim = String.Empty And newmail.Trim <> "Escriba un correo electrónico válido" Then
                        textmail = "UPDATE dbo.tbdsPacientes SET pctmail=@pctmail WHERE pctcod=@pctcod"
                        cmdmail = Nothing
                        cmdmail = New SqlClient.SqlCommand(textmail, mainframe)
                        cmdmail.Parameters.AddWithValue("@pctmail", newmail.Trim)
                        cmdmail.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                        cmdmail.ExecuteNonQuery()
                        TxtMail.Text = newmail.Trim
                        Enviafactura()
                        Exit Sub
                    End If
                ElseIf resmens = MsgBoxResult.No Then
                    Visorpdf()
                    Exit Sub
                End If
            ElseIf (capmail.Trim = String.Empty Or capmail.Trim = "-") And TxtRuc.Text.Trim = "9999999999" Then
                Visorpdf()
                Exit Sub
            End If
        Catch ex As Exception
            ' Exceptions from Enviafactura, including a failed SMTP send, also land here, because
            ' it has no Catch of its own.
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub Enviafactura()
        Dim iptlanlocal As String
        ' With no address, the invoice is shown in the viewer and sp_delectro runs for codelectro;
        ' this is the only path in the file that calls Eliminardatoselectronicos.
        If TxtMail.Text.Trim Is String.Empty Or TxtMail.Text.Trim = "-" Then
            NoMail()
            Visorpdf()
            Eliminardatoselectronicos()
            Exit Sub
        Else
            iptlanlocal = String.Empty
            iptlanlocal = Logoempresa()
            notificar = "Envio de factura.<br>"
            ' The logo file returned by Logoempresa is embedded under a content ID that the cid:
            ' reference in the HTML body points to.
            Dim img As New LinkedResource(iptlanlocal, "image/jpeg")
            img.ContentId = "wbtestimagenbg"
            Dim av As AlternateView = Nothing
            ' The last nine characters of TxtPaciente are dropped, matching the 8-character code
            ' that Savefactura takes with Right: "ANA PEREZ 00001234" (18 characters) becomes
            ' Mid(…, 1, 9) = "ANA PEREZ".
            av = AlternateView.CreateAlternateViewFromString("<img src='cid:wbtestimagenbg' />" & "<p>Sr.Sra.Srita.</p>
                                <p>" & Mid(TxtPaciente.Text.Trim, 1, Len(TxtPaciente.Text.Trim) - 9) & "</p>
                                <p>              Por medio del presente, reciba un cordial saludo de " & nameprise.Trim & ".</p>
                                <p>" & notificar.Trim & "</p><br>
                                <p>Estimado Paciente, le informamos que su factura electrónica se ha generado con éxito.</p>
                                <p>Factura Nº: " & secuencia.Trim & "</p><br>
                                <p>Atentamente,</p>
                                <p>" & propiprise.Trim & "<br>Gerente General<br>" & direprise.Trim & "<br>" & teleprise.Trim & "<br>" & mailsprise.Trim & "<br>" & cityprise.Trim & "</p><br><br>
                                <p>Software Desarrollado por Orbita Sistemas</p>
                                <p>https://www.orbita.example</p>", System.Text.Encoding.UTF8, "text/html")

            e_mail.Priority = MailPriority.Normal
            With Smtp_Server
                .UseDefaultCredentials = False
                .Credentials = New System.Net.NetworkCredential(credusr.Trim, credkey.Trim)
                .EnableSsl = True
                .Port = puertomail
                .Host = dominiomail
            End With
            ' The image must be linked to the view, or the cid reference in the body finds nothing
            ' to display.
            av.LinkedResources.Add(img)
            e_mail = New MailMessage
            With e_mail
                .From = New MailAddress(credusr.Trim)
                .To.Add(TxtMail.Text.Trim)
                .Subject = nameprise.Trim & " - COMPROBANTES ELECTRONICOS FACTURA Nº " & secuencia.Trim
                .AlternateViews.Add(av)
                .IsBodyHtml = False
                Dim filepdf() As String
                filepdf = IO.Directory.GetFiles(ElectronicaMail)
                ' Every file of the folder whose name starts with the access key goes out (the
                ' PDF and the XML). keysri stays the bare key for Visorpdf.
                For Each archpdf In filepdf
                    If IO.Path.GetFileName(archpdf.Trim).StartsWith(keysri.Trim) Then
                        Dim file As New Attachment(archpdf)
                        e_mail.Attachments.Add(file)
                    End If
                Next
            End With
            ' Try/Finally without a Catch lets a send failure propagate to the caller, but the
            ' message is still cleared and disposed; disposing a MailMessage also disposes its
            ' attachments, which closes the attached files.
            Try
                Smtp_Server.Send(e_mail)
                ' enviomail is reached only after Send returns without throwing.
                enviomail()
            Finally
                e_mail.To.Clear()
                e_mail.Dispose()
            End Try
            Smtp_Server.Dispose()
        End If
    End Sub
    Private Sub Savefactura()
        Try
            Wikonex()
            ' The patient code is the last 8 characters of the patient text, the same part that
            ' Enviafactura strips off for the greeting.
            capcodepacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
            ' When the name being billed differs from the patient, the patient's own data is read
            ' from tbdsPacientes into the "p" fields and the form's data goes to the "u" fields.
            ' Otherwise the form's data is the patient's and every "u" field is "-".
            If TxtPaciente.Text.Trim <> TxtNombres.Text.Trim Then
                textpaciente = String.Empty
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail " &
                                       "FROM dbo.tbdsPacientes " &
                                       "WHERE pctcod=@pctcod"
                cmdfactura = Nothing
                cmdfactura = New SqlClient.SqlCommand(textpaciente, mainframe)
                cmdfactura.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorfactu = cmdfactura.ExecuteReader
                ' Read's result is not checked; with no matching row, the field reads throw and
                ' the Catch shows the message.
                lectorfactu.Read()
                fctpacientep = lectorfactu("pctalia")
                fctrucp = lectorfactu("pctced")
                fctdirep = lectorfactu("pctdir")
                fcttelefp = lectorfactu("pcttelc")
                fctmailp = lectorfactu("pctmail")
                fctpaciente = TxtNombres.Text.Trim
                fctruc = TxtRuc.Text.Trim
                fctdire = TxtDire.Text.Trim
                fcttelef = TxtTelef.Text.Trim
                fctmail = TxtMail.Text.Trim
                lectorfactu.Close()
            Else
                fctpacientep = TxtPaciente.Text.Trim
                fctrucp = TxtRuc.Text.Trim
                fctdirep = TxtDire.Text.Trim
                fcttelefp = TxtTelef.Text.Trim
                fctmailp = TxtMail.Text.Trim
                fctpaciente = "-"
                fctruc = "-"
                fctdire = "-"
                fcttelef = "-"
                fctmail = "-"
            End If
            cmdfactura = Nothing
            cmdfactura = New SqlClient.SqlCommand("sp_factura", mainframe)
            cmdfactura.CommandType = CommandType.StoredProcedure
            With cmdfactura.Parameters
                ' The invoice number is secuencia, which already starts with the header label text.
                .AddWithValue("@facnum", secuencia.Trim)
                .AddWithValue("@facnumsec", TxtFacturar.Text.Trim)
                .AddWithValue("@facfecha", TxtFecha.Text.Trim)
                .AddWithValue("@faccode", capcodepacy.Trim)
                .AddWithValue("@facorden", TxtDocum.Text.Trim)
                .AddWithValue("@facnom", fctpacientep.Trim)
                .AddWithValue("@facced", fctrucp.Trim)
                .AddWithValue("@facdir", fctdirep.Trim)
                .AddWithValue("@facfono", fcttelefp.Trim)
                .AddWithValue("@facmail", fctmailp.Trim)
                .AddWithValue("@facpago", CmbPagos.Text.Trim)
                .AddWithValue("@facusr", capcode.Trim)
                ' An insured invoice records "PCT: " plus the full patient text, code included; an
                ' uninsured one records "-".
                If chkSeguro.Checked = True Then
                    .AddWithValue("@facsegu", "PCT: " & TxtPaciente.Text.Trim)
                ElseIf chkSeguro.Checked = False Then
                    .AddWithValue("@facsegu", "-")
                End If
                .AddWithValue("@facnomu", fctpaciente.Trim)
                .AddWithValue("@faccedu", fctruc.Trim)
                .AddWithValue("@facdiru", fctdire.Trim)
                .AddWithValue("@facfonou", fcttelef.Trim)
                .AddWithValue("@facmailu", fctmail.Trim)
            End With
            cmdfactura.ExecuteNonQuery()
            ' The running total in tbdsCadenas is read, increased and written back, e.g. a stored
            ' 100.50 plus TxtDodt "20" gives 120.50, formatted by Puntos before the UPDATE.
            textpaciente = "SELECT xmesfactu FROM dbo.tbdsCadenas"
            cmdfactura = Nothing
            cmdfactura = New SqlClient.SqlCommand(textpaciente, mainframe)
            lectorfactu = cmdfactura.ExecuteReader
            lectorfactu.Read()
            capmesfactu = lectorfactu("xmesfactu")
            lectorfactu.Close()
            ' Text that Decimal.Parse rejects throws here after sp_factura has already run, so the
            ' invoice is saved but the total is not updated.
            capmesfactu += Decimal.Parse(TxtDodt.Text.Trim)
            textpaciente = String.Empty
            textpaciente = "UPDATE dbo.tbdsCadenas SET xmesfactu='" & Puntos(capmesfactu) & "'"
            cmdfactura = Nothing
            cmdfactura = New SqlClient.SqlCommand(textpaciente, mainframe)
            cmdfactura.ExecuteNonQuery()
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub Visorpdf()
        ' The viewer receives keysri, the bare access key.
        FrmFactuVisor.TxtVerfactura.Text = keysri.Trim
        FrmFactuVisor.Show()
    End Sub
    ''' <summary>
    ''' Runs sp_delectro for the record identified by codelectro, with the same open/close pattern
    ''' as the other database routines.
    ''' </summary>
    Private Sub Eliminardatoselectronicos()
        Try
            Wikonex()
            cmdelectro = Nothing
            cmdelectro = New SqlClient.SqlCommand("sp_delectro", mainframe)
            cmdelectro.CommandType = CommandType.StoredProcedure
            cmdelectro.Parameters.AddWithValue("@codelectro", codelectro)
            cmdelectro.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The button is disabled while FrmFactuMody opens as an MDI child of MdiPrincipal, and
    ''' tipobuscar is passed to it as the order to edit.
    ''' </summary>
    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click
        BtnModificar.Enabled = False
        FrmFactuMody.TxtOrden.Text = tipobuscar.Trim
        FrmFactuMody.MdiParent = MdiPrincipal
        FrmFactuMody.Show()
    End Sub
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
