' Handles what happens after a credit note is issued: saving it, emailing it, showing it in the
' viewer and clearing its electronic data. Verificayenviacorreo confirms or asks for the patient's
' address, stores a new one in tbdsPacientes and then calls Enviafactura. Enviafactura either
' mails the HTML message with the files for the access key keysri attached, or, when there is no
' address, calls NoMail, Visorpdf and Eliminardatoselectronicos. Each database method calls
' Wikonex before it runs a command on mainframe and calls Wikclose in Finally, and keysri,
' secuencia, capcodepacy and codelectro must be set before these methods run.
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Text
Partial Public Class FrmNCredito
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The user chooses between sending the note, storing a new address first, or only viewing it.
    ''' Any exception, including one Enviafactura rethrows after a failed send, is shown in a
    ''' message box.
    ''' </summary>
    Private Sub Verificayenviacorreo()
        Try
            Wikonex()
            textmail = String.Empty
            capmail = String.Empty
            capmail = TxtMail.Text.Trim
            ' Only "-" counts as no address here. An empty TxtMail still reaches the confirmation
            ' box, and if the user answers Yes, Enviafactura sees the empty address and takes its
            ' no-mail path.
            If capmail.Trim <> "-" Then
                resmens = MsgBox("El correo electrónico registrado es: " & capmail.Trim, MsgBoxStyle.YesNo, "Verificación del correo electrónico")
                If resmens = MsgBoxResult.Yes Then
                    Enviafactura()
                Else
                    If resmens = MsgBoxResult.No Then
                        resmens = MsgBox("¿Desea actualizar el correo electrónico?", vbQuestion + vbYesNo, "Correo Electrónico")
                        If resmens = MsgBoxResult.Yes Then
                            newmail = InputBox("Ingrese el correo electrónico", "Correo Electrónico", "Escriba un correo electrónico válido")
                            ' The InputBox default prompt is treated like an empty answer, so the
                            ' address is stored only if the user typed something else.
                            If newmail.Trim <> String.Empty AndAlso newmail.Trim <> "Escriba un correo electrónico válido" Then
                                ' The row is matched on capcodepacy, the patient code that
                                ' SaveNotadeCredito takes from the last 8 characters of
                                ' TxtPaciente.
                                textmail = "UPDATE dbo.tbdsPacientes SET pctmail=@pctmail WHERE pctcod=@pctcod"
                                cmdmail = Nothing
                                cmdmail = New SqlClient.SqlCommand(textmail, mainframe)
                                cmdmail.Parameters.AddWithValue("@pctmail", newmail.Trim)
                                cmdmail.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                                cmdmail.ExecuteNonQuery()
                                ' TxtMail is updated before Enviafactura runs because that method
                                ' reads the address from TxtMail and not from newmail.
                                TxtMail.Text = newmail.Trim
                                Enviafactura()
                            End If
                        Else
                            If resmens = MsgBoxResult.No Then
                                Visorpdf()
                            End If
                        End If
                    End If
                End If
            Else
                ' In this branch capmail is always "-", so only the RUC decides the case. The
                ' value 9999999999 skips the offer to register an address and goes straight to the
                ' viewer.
                If (capmail.Trim = String.Empty Or capmail.Trim = "-") And TxtRuc.Text.Trim <> "9999999999" Then
                    resmens = MsgBox("El Paciente no registra correo electrónico." + vbCrLf + " ¿Desea registrar un correo electrónico? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Correo Electrónico")
                    If resmens = MsgBoxResult.Yes Then
                        newmail = InputBox("Ingrese el correo electrónico", "Correo Electrónico", "Escriba un correo electrónico válido")
                        If newmail.Trim <> String.Empty AndAlso newmail.Trim <> "Escriba un correo electrónico válido" Then
                            textmail = "UPDATE dbo.tbdsPacientes SET pctmail=@pctmail WHERE pctcod=@pctcod"
                            cmdmail = Nothing
                            cmdmail = New SqlClient.SqlCommand(textmail, mainframe)
                            cmdmail.Parameters.AddWithValue("@pctmail", newmail.Trim)
                            cmdmail.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                            cmdmail.ExecuteNonQuery()
                            TxtMail.Text = newmail.Trim
                            Enviafactura()
                        End If
                    Else
                        If resmens = MsgBoxResult.No Then
                            Visorpdf()
                        End If
                    End If
                ElseIf capmail.Trim = "-" And TxtRuc.Text.Trim = "9999999999" Then
                    Visorpdf()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub Enviafactura()
        ' With no usable address, the note is shown in the viewer, and its electronic data is
        ' removed through sp_delectro.
        If TxtMail.Text.Trim = String.Empty Or TxtMail.Text.Trim = "-" Then
            NoMail()
            Visorpdf()
            Eliminardatoselectronicos()
        Else
            Dim dir_logo As String = String.Empty
            dir_logo = Logoempresa()
            notificar = "Envio de Nota de Crédito." + "<br>"
            ' The ContentId must equal the cid in the img tag below so that mail clients show the
            ' logo inline.
            Dim logo_img As New LinkedResource(dir_logo, "image/jpeg") With {.ContentId = "wbtestimagenbg"}
            Dim logo_html As Net.Mail.AlternateView = AlternateView.CreateAlternateViewFromString("<img src='cid:wbtestimagenbg' /><p>Sr.Sra.Srita.</p>
                                <p>" + Mid(TxtPaciente.Text.Trim, 1, (Len(TxtPaciente.Text.Trim) - 9)) + "</p>
                                <p>              Por medio del presente, reciba un cordial saludo de la Empresa " + nameprise.Trim + ".</p>
                                <p>" + notificar.Trim + "</p><br>
                                <p>Estimado Paciente, le informamos que su Nota de Crédito electrónica se ha generado con éxito.</p>
                                <p>Nota de Crédito Nº: " + secuencia.Trim + "</p><br>
                                <p>Atentamente,</p>
                                <p>" + propiprise.Trim + "<br>Gerente General<br>" + direprise.Trim + "<br>" + teleprise.Trim + "<br>" + mailsprise.Trim + "<br>" + cityprise.Trim + "</p><br><br>
                                <p>Software Desarrollado por Nebula Works - Cedro Sistemas</p>", Encoding.UTF8, MediaTypeNames.Text.Html)
            e_mail.Priority = MailPriority.Normal
            With Smtp_Server
                .UseDefaultCredentials = False
                .Credentials = New System.Net.NetworkCredential(credusr.Trim, credkey.Trim)
                .EnableSsl = True
                .Port = puertomail
                .Host = dominiomail.Trim
            End With
            ' The logo has to be linked to the HTML view that the message carries.
            logo_html.LinkedResources.Add(logo_img)
            e_mail = New MailMessage()
            With e_mail
                .From = New MailAddress(credusr.Trim)
                .To.Add(TxtMail.Text.Trim)
                .Subject = nameprise.Trim + " - COMPROBANTES ELECTRONICOS NOTA DE CREDITO Nº " + secuencia.Trim
                .AlternateViews.Add(logo_html)
                ' The plain body stays empty; the text is carried only by the HTML alternate view
                ' added above.
                .IsBodyHtml = False
            End With
            ' Directory.GetFiles returns paths from the ElectronicaMail folder only, not its
            ' subfolders.
            Dim ficheros As String() = Directory.GetFiles(ElectronicaMail)
            For Each fichero In ficheros
                ' Directory.GetFiles returns full paths. Only files whose name starts with the
                ' access key are attached; keysri stays the bare key for Visorpdf.
                If Path.GetFileName(fichero.Trim).StartsWith(keysri.Trim) Then
                    Dim archivo As New Attachment(fichero)
                    e_mail.Attachments.Add(archivo)
                End If
            Next
            ' If sending fails, the message and its attachments are disposed and the exception
            ' goes up to Verificayenviacorreo. Ingresos and the print prompt then never run.
            Try
                Smtp_Server.Send(e_mail)
            Catch
                e_mail.Dispose()
                Throw
            End Try
            ' Ingresos runs only after Send returns without an exception.
            Ingresos()
            e_mail.To.Clear()
            e_mail.Dispose()
            ' Smtp_Server is disposed after each send, so the next send depends on how Smtp_Server
            ' is assigned again.
            Smtp_Server.Dispose()
            resmens = MsgBox("¿Desea imprimir la Nota de Crédito?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Imprimir Nota de Crédito")
            If resmens = MsgBoxResult.Yes Then
                Visorpdf()
            End If
        End If
    End Sub

    Private Sub SaveNotadeCredito()
        Try
            Wikonex()
            Dim thenombre As String
            Dim theruc As String
            Dim thedir As String
            Dim thetelef As String
            Dim themail As String
            ' The patient code is the last 8 characters of TxtPaciente, the same code
            ' Verificayenviacorreo uses to update the address.
            capcodepacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
            ' When the patient text differs from TxtNombres, the customer data comes from
            ' tbdsPacientes. Otherwise it comes from the form's own text boxes.
            If TxtPaciente.Text.Trim <> TxtNombres.Text.Trim Then
                textpaciente = String.Empty
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdfactura = Nothing
                cmdfactura = New SqlClient.SqlCommand(textpaciente, mainframe)
                cmdfactura.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorfactu = cmdfactura.ExecuteReader
                ' The result of Read is not checked. If no patient row matches, the Item calls
                ' raise an exception, and the Catch below shows it.
                lectorfactu.Read()
                thenombre = lectorfactu.Item("pctalia")
                theruc = lectorfactu.Item("pctced")
                thedir = lectorfactu.Item("pctdir")
                thetelef = lectorfactu.Item("pcttelc")
                themail = lectorfactu.Item("pctmail")
                lectorfactu.Close()
            Else
                thenombre = TxtPaciente.Text.Trim
                theruc = TxtRuc.Text.Trim
                thedir = TxtDire.Text.Trim
                thetelef = TxtTelef.Text.Trim
                themail = TxtMail.Text.Trim
            End If
            cmdfactura = Nothing
            ' sp_notacred receives the note number, made from the LblCabFactura prefix followed by
            ' the sequence in TxtFacturar, together with the sequence alone, date, patient, order,
            ' customer data and the user code in capcode.
            cmdfactura = New SqlClient.SqlCommand("sp_notacred", mainframe)
            With cmdfactura
                .CommandType = Data.CommandType.StoredProcedure
                With .Parameters
                    .AddWithValue("@ncrnum", LblCabFactura.Text + TxtFacturar.Text.Trim)
                    .AddWithValue("@ncrnumsec", TxtFacturar.Text.Trim)
                    .AddWithValue("@ncrfecha", TxtFecha.Text.Trim)
                    .AddWithValue("@ncrcode", capcodepacy.Trim)
                    .AddWithValue("@ncrorden", TxtDocum.Text.Trim)
                    .AddWithValue("@ncrnom", thenombre.Trim)
                    .AddWithValue("@ncrced", theruc.Trim)
                    .AddWithValue("@ncrdir", thedir.Trim)
                    .AddWithValue("@ncrfono", thetelef.Trim)
                    .AddWithValue("@ncrmail", themail.Trim)
                    .AddWithValue("@ncrusr", capcode.Trim)
                End With
            End With
            cmdfactura.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub Visorpdf()
        ' The viewer gets the access key keysri in its TxtVerfactura box before it is shown.
        FrmFactuVisor.TxtVerfactura.Text = keysri.Trim
        FrmFactuVisor.Show()
    End Sub

    ''' <summary>
    ''' Runs only from the no-mail path of Enviafactura, after the viewer is opened. sp_delectro
    ''' gets the codelectro value, which must already be set.
    ''' </summary>
    Private Sub Eliminardatoselectronicos()
        Try
            Wikonex()
            cmdelectro = Nothing
            cmdelectro = New SqlClient.SqlCommand("sp_delectro", mainframe)
            With cmdelectro
                .CommandType = Data.CommandType.StoredProcedure
                .Parameters.AddWithValue("@codelectro", codelectro)
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

End Class
