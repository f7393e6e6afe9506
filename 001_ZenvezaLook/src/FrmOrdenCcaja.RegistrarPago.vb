' Records a cash-desk payment against the work orders ticked in DtgvOrdenes and then emails the
' customer. BtnPagar_Click gets a receipt number from a stored procedure and spends the received
' amount across the ticked rows in grid order. For each of those orders it updates the paid
' amount, balance, payment code, status and any tbdsOrdRetirosC row, then writes one receipt row
' and calls Genpaymentinc and sp_updpaydetodt. While walking the orders it raises the shared flags
' ymailgarantias and ymailprogresivos, which afterwards decide whether Mailprogresivos and then
' Mailgarantia run, in that order. It ends by enabling printing or offering FrmFactura, depending
' on opcfactu.
Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Mail
Imports System.Text
Partial Public Class FrmOrdenCcaja
    Inherits System.Windows.Forms.Form

    Dim captotal As String
    ''' <summary>
    ''' Set to "CANCELADO" when an order's balance reaches zero. Nothing in this file reads it.
    ''' </summary>
    Dim condiodt As String
    ''' <summary>
    ''' Order number found in tbdsOrdRetirosC for the current order. It stays empty when no such row
    ''' exists.
    ''' </summary>
    Dim odtretiro As String
    ''' <summary>
    ''' Intro sentence placed into the HTML of whichever mail method ran last.
    ''' </summary>
    Dim notificar As String
    ''' <summary>
    ''' First 11 characters of the order's LENTES detail description, used to detect progressive
    ''' lenses.
    ''' </summary>
    Dim tipolente As String

    ''' <summary>
    ''' Disables the payment inputs first, and nothing in this method enables BtnPagar, BtnSalir or
    ''' the group boxes again, so one click runs the payment once. Every statement runs on mainframe
    ''' with no SqlTransaction. An exception partway, such as Decimal.Parse failing on bad text,
    ''' leaves the orders already processed updated but inserts no receipt row.
    ''' </summary>
    Private Sub BtnPagar_Click(sender As Object, e As EventArgs) Handles BtnPagar.Click
        BtnPagar.Enabled = False
        BtnSalir.Enabled = False
        GroupBox11.Enabled = False
        GroupBox12.Enabled = False
        GroupBox5.Enabled = False
        GroupBox2.Enabled = False
        Try
            Call Wikonex()
            cmdauxiliar = Nothing
            ' sp_numerodecmp returns the next receipt number through the @caporden output
            ' parameter, which is readable only after ExecuteNonQuery. A result of 1520 makes
            ' TxtComprobante "CMP:1520", the key for the receipt row and every payment call below.
            caporden = New SqlParameter("@caporden", SqlDbType.Int, 0)
            cmdauxiliar = New SqlCommand("sp_numerodecmp", mainframe)
            cmdauxiliar.CommandType = CommandType.StoredProcedure
            caporden.Direction = ParameterDirection.Output
            cmdauxiliar.Parameters.Add(caporden)
            cmdauxiliar.ExecuteNonQuery()
            LblNumorden.Text = caporden.Value.ToString
            TxtComprobante.Text = "CMP:" & LblNumorden.Text.Trim
            ' numfila indexes the grid alongside the For Each and is incremented in both branches,
            ' so it always matches myrow's position. recibo is the amount still left to spend.
            numfila = 0
            nuevosaldo = 0
            recibo = Decimal.Parse(TxtRecibe.Text.Trim)
            For Each myrow As DataGridViewRow In DtgvOrdenes.Rows
                ' Commits any pending cell edit so that a checkbox the user has just ticked reads
                ' as True.
                DtgvOrdenes.EndEdit()
                If DtgvOrdenes.Rows(numfila).Cells("Column1").Value = True Then
                    With DtgvOrdenes.Rows(numfila)
                        ' Cells by position: 1 is the order number, 6 the status compared with "NO
                        ' SOLICITAR" below, and 9 the amount owed, which must parse as Decimal.
                        ' LblOrden is overwritten for each ticked row, so after the loop it holds
                        ' the last one.
                        LblOrden.Text = Trim(.Cells(1).Value)
                        estaodt = Trim(.Cells(6).Value)
                        valorder = Decimal.Parse(.Cells(9).Value)
                    End With
                    ' The payment is spent on ticked orders in grid order. For example, with 100
                    ' received and orders of 60 and 70, the first is fully paid (saldo 0, recibo
                    ' drops to 40). The second gets 40 applied and keeps a saldo of 30, and recibo
                    ' drops to 0 for any later order.
                    If recibo >= valorder Then
                        recibo -= valorder
                        nuevosaldo = 0
                    Else
                        nuevosaldo = valorder - recibo
                        valorder = recibo
                        recibo = 0
                    End If
                    textcmpabo = String.Empty
                    ' Read() is called without checking its result, so an order number missing
                    ' from tbdsOrdTrabajo makes the column access throw, and the whole payment
                    ' stops in the Catch.
                    textcmpabo = "SELECT ordnum, ordabono FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                    cmdcmpabo = Nothing
                    cmdcmpabo = New SqlCommand(textcmpabo, mainframe)
                    cmdcmpabo.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                    lectorcmpabo = cmdcmpabo.ExecuteReader
                    lectorcmpabo.Read()
                    totabonos = Decimal.Parse(CStr(lectorcmpabo("ordabono")))
                    lectorcmpabo.Close()
                    ' valorder is now the amount applied, not the row value. The new ordabono is
                    ' the old one plus that amount: 30 already paid plus 40 applied writes 70.
                    totrecibe = valorder
                    totrecibe = totrecibe + totabonos
                    newabonos = Puntos(totrecibe)
                    textcmpabo = "UPDATE dbo.tbdsOrdTrabajo SET ordabono=@ordabono WHERE ordnum=@ordnum"
                    cmdcmpabo = Nothing
                    cmdcmpabo = New SqlCommand(textcmpabo, mainframe)
                    cmdcmpabo.Parameters.AddWithValue("@ordabono", newabonos)
                    cmdcmpabo.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                    cmdcmpabo.ExecuteNonQuery()
                    ' ordsaldo becomes the remainder from the split, which is 0 when the order was
                    ' fully covered.
                    newabonos = Puntos(nuevosaldo)
                    textcmpabo = "UPDATE dbo.tbdsOrdTrabajo SET ordsaldo=@ordsaldo WHERE ordnum=@ordnum"
                    cmdcmpabo = Nothing
                    cmdcmpabo = New SqlCommand(textcmpabo, mainframe)
                    cmdcmpabo.Parameters.AddWithValue("@ordsaldo", newabonos)
                    cmdcmpabo.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                    cmdcmpabo.ExecuteNonQuery()
                    ' When TxtDiferencia reads exactly "0,00", the first non-zero box decides the
                    ' code, checked in the order cash, cheque or transfer, credit card, debit
                    ' card. Otherwise the code is "01". Only the exact text "0,00" counts as zero.
                    ' If every box reads "0,00", no branch assigns a value and fpagos keeps its
                    ' previous one.
                    If TxtDiferencia.Text.Trim = "0,00" Then
                        If TxtEfectivo.Text.Trim <> "0,00" Then
                            fpagos = "01"
                        ElseIf TxtCheque.Text.Trim <> "0,00" Or TxtTransfer.Text.Trim <> "0,00" Then
                            fpagos = "20"
                        ElseIf TxtTarCred.Text.Trim <> "0,00" Then
                            fpagos = "19"
                        ElseIf TxtTarDeb.Text.Trim <> "0,00" Then
                            fpagos = "16"
                        End If
                    Else
                        fpagos = "01"
                    End If
                    textcmpabo = "UPDATE dbo.tbdsOrdTrabajo SET ordfpago=@ordfpago WHERE ordnum=@ordnum"
                    cmdcmpabo = Nothing
                    cmdcmpabo = New SqlCommand(textcmpabo, mainframe)
                    cmdcmpabo.Parameters.AddWithValue("@ordfpago", fpagos.Trim)
                    cmdcmpabo.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                    cmdcmpabo.ExecuteNonQuery()
                    ' Fully paid branch. It marks the order CANCELADO and sets opcfactu to 1,
                    ' which later triggers the invoice prompt. This method only ever sets opcfactu
                    ' to 1, never back to 0.
                    If nuevosaldo <= 0 Then
                        condiodt = "CANCELADO"
                        textauxiliar = String.Empty
                        textauxiliar = "UPDATE dbo.tbdsOrdTrabajo SET ordcondi='CANCELADO' WHERE ordnum=@ordnum"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                        cmdauxiliar.ExecuteNonQuery()
                        opcfactu = 1
                        ' The order is marked ENTREGADO, and the mail flags are considered, only
                        ' when LblUsuario reads TERMINADO or LLEGADO.
                        If LblUsuario.Text.Trim = "TERMINADO" Or LblUsuario.Text.Trim = "LLEGADO" Then
                            textauxiliar = "UPDATE dbo.tbdsOrdTrabajo SET ordtrabajo='ENTREGADO' WHERE ordnum=@ordnum"
                            cmdauxiliar = Nothing
                            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                            cmdauxiliar.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                            cmdauxiliar.ExecuteNonQuery()
                            textauxiliar = "UPDATE dbo.tbdsOrdTrabajo SET ordestado='ENTREGADO' WHERE ordnum=@ordnum"
                            cmdauxiliar = Nothing
                            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                            cmdauxiliar.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                            cmdauxiliar.ExecuteNonQuery()
                            ' ymailgarantias needs an address that is neither empty nor "-".
                            If TxtMail.Text.Trim <> "-" And TxtMail.Text.Trim <> String.Empty Then
                                ymailgarantias = 1
                            End If
                            tipolente = String.Empty
                            textauxiliar = String.Empty
                            textauxiliar = "SELECT odtdetdescrip FROM dbo.tbdsOrdDetalle WHERE odtdetord=@odtdetord AND odtdetcate='LENTES'"
                            cmdauxiliar = Nothing
                            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                            cmdauxiliar.Parameters.AddWithValue("@odtdetord", LblOrden.Text.Trim)
                            lectorauxiliar = cmdauxiliar.ExecuteReader
                            ' Takes the first LENTES detail row. An order with no such row keeps
                            ' tipolente empty. The first 11 characters are compared, which is the
                            ' exact length of "PROGRESIVOS".
                            If lectorauxiliar.Read() Then
                                tipolente = Mid(CStr(lectorauxiliar("odtdetdescrip")), 1, 11)
                            End If
                            lectorauxiliar.Close()
                            ' ymailprogresivos is raised even when there is no address. It is
                            ' cleared after the loop whether or not any mail goes out.
                            If tipolente.Trim = "PROGRESIVOS" Then
                                ymailprogresivos = 1
                            End If
                        End If
                        textauxiliar = String.Empty
                        odtretiro = String.Empty
                        ' When several rows match, the While keeps the last retord read. Any match
                        ' means a row exists, and that row is marked CANCELADO, which also sets
                        ' opcfactu.
                        textauxiliar = "SELECT retord FROM tbdsOrdRetirosC WHERE retord=@retord"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@retord", LblOrden.Text.Trim)
                        lectorauxiliar = cmdauxiliar.ExecuteReader
                        While lectorauxiliar.Read()
                            odtretiro = CStr(lectorauxiliar("retord"))
                        End While
                        lectorauxiliar.Close()
                        If odtretiro.Trim <> String.Empty Then
                            textauxiliar = String.Empty
                            textauxiliar = "UPDATE dbo.tbdsOrdRetirosC SET retesta='CANCELADO' WHERE retord=@retord"
                            cmdauxiliar = Nothing
                            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                            cmdauxiliar.Parameters.AddWithValue("@retord", odtretiro.Trim)
                            cmdauxiliar.ExecuteNonQuery()
                            opcfactu = 1
                        End If
                    Else
                        ' Partly paid branch. A matching tbdsOrdRetirosC row gets its stored
                        ' retfecp moved 30 days later, counted from that stored date rather than
                        ' from today. The new date is written as CStr text, so its format follows
                        ' the current culture.
                        textauxiliar = String.Empty
                        odtretiro = String.Empty
                        textauxiliar = "SELECT retord, retfecp FROM tbdsOrdRetirosC WHERE retord=@retord"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@retord", LblOrden.Text.Trim)
                        lectorauxiliar = cmdauxiliar.ExecuteReader
                        While lectorauxiliar.Read()
                            odtretiro = CStr(lectorauxiliar("retord"))
                            newfecharet = CDate(lectorauxiliar("retfecp"))
                        End While
                        lectorauxiliar.Close()
                        If odtretiro.Trim <> String.Empty Then
                            textauxiliar = String.Empty
                            newfecharet = newfecharet.AddDays(30)
                            textauxiliar = "UPDATE dbo.tbdsOrdRetirosC SET retfecp=@retfecp WHERE retord=@retord"
                            cmdauxiliar = Nothing
                            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                            cmdauxiliar.Parameters.AddWithValue("@retfecp", CStr(newfecharet))
                            cmdauxiliar.Parameters.AddWithValue("@retord", odtretiro.Trim)
                            cmdauxiliar.ExecuteNonQuery()
                        End If
                    End If

                    ' Orders whose status cell reads "NO SOLICITAR" switch to SOLICITAR and get a
                    ' delivery date. LblEntrega is filled with Now only when empty, so every such
                    ' order in one payment shares that date. CDate must be able to parse the
                    ' label's text.
                    If estaodt = "NO SOLICITAR" Then
                        textauxiliar = String.Empty
                        textauxiliar = "UPDATE dbo.tbdsOrdTrabajo SET ordestado='SOLICITAR' WHERE ordnum=@ordnum"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                        cmdauxiliar.ExecuteNonQuery()
                        If LblEntrega.Text.Trim Is String.Empty Then
                            LblEntrega.Text = Now()
                        End If
                        textauxiliar = "UPDATE dbo.tbdsOrdTrabajo SET ordfecent=@ordfecent WHERE ordnum=@ordnum"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@ordfecent", CStr(CDate(LblEntrega.Text.Trim)))
                        cmdauxiliar.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                        cmdauxiliar.ExecuteNonQuery()
                    End If
                    numfila = numfila + 1
                Else
                    numfila = numfila + 1
                End If
            Next

            ' The receipt amounts come from the text boxes, not from the loop: TxtValodt for
            ' @cmpsaldo, TxtRecibe for @cmpabo and TxtSaldo for @cmptotal. Each is parsed to
            ' Decimal and turned back into text before Puntos.
            capsaldo = Puntos(CStr(Decimal.Parse(TxtValodt.Text.Trim)))
            newabonos = Puntos(CStr(Decimal.Parse(TxtRecibe.Text.Trim)))
            captotal = Puntos(CStr(Decimal.Parse(TxtSaldo.Text.Trim)))
            If TxtUsuario.Text.Trim = "OPERADOR1" Then
                TxtUsuario.Text = "OPERADOR01"
            End If
            ' The receipt, payment calls and mails run only when TxtUsuario is not empty. The
            ' order updates above have already been written either way.
            If TxtUsuario.Text.Trim <> String.Empty Then
                textcomprobante = String.Empty
                ' One receipt row is written per click. cmpodt holds only the last ticked order
                ' taken from LblOrden, even when several orders were paid. cmpfec and cmphora are
                ' stored as culture-formatted strings.
                textcomprobante = "INSERT INTO dbo.tbdsCmpCaja (cmpnum,cmptip,cmpusr,cmpfec,cmphora,cmpodt,cmpcodcli,cmpcedcli,cmpsaldo,cmpabo,cmptotal)VALUES(@cmpnum,'Compr. Caja',@cmpusr,@cmpfec,@cmphora,@cmpodt,@cmpcodcli,@cmpcedcli,@cmpsaldo,@cmpabo,@cmptotal)"
                cmdcomprobante = Nothing
                cmdcomprobante = New SqlCommand(textcomprobante, mainframe)
                With cmdcomprobante.Parameters
                    .AddWithValue("@cmpnum", TxtComprobante.Text.Trim)
                    .AddWithValue("@cmpusr", TxtUsuario.Text.Trim)
                    .AddWithValue("@cmpfec", CStr(Now()))
                    .AddWithValue("@cmphora", CStr(TimeOfDay()))
                    .AddWithValue("@cmpodt", LblOrden.Text.Trim)
                    .AddWithValue("@cmpcodcli", codipacyc.Trim)
                    .AddWithValue("@cmpcedcli", TxtCedpat.Text.Trim)
                    .AddWithValue("@cmpsaldo", capsaldo)
                    .AddWithValue("@cmpabo", newabonos)
                    .AddWithValue("@cmptotal", captotal)
                End With
                Call cmdcomprobante.ExecuteNonQuery()
                ' Genpaymentinc is called once for each payment box that does not read "0,00", all
                ' under the same receipt number.
                If TxtEfectivo.Text.Trim <> "0,00" Then Call Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtComprobante.Text.Trim, "EFECTIVO", TxtEfectivo.Text.Trim)
                If TxtCheque.Text.Trim <> "0,00" Then Call Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtComprobante.Text.Trim, "CHEQUES", TxtCheque.Text.Trim)
                If TxtTarCred.Text.Trim <> "0,00" Then Call Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtComprobante.Text.Trim, "TAR. CREDITO", TxtTarCred.Text.Trim)
                If TxtTarDeb.Text.Trim <> "0,00" Then Call Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtComprobante.Text.Trim, "TAR. DEBITO", TxtTarDeb.Text.Trim)
                If TxtTransfer.Text.Trim <> "0,00" Then Call Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtComprobante.Text.Trim, "TRANSFERENCIA", TxtTransfer.Text.Trim)
                cmdordenpgd = Nothing
                ' sp_updpaydetodt receives @tdetpgfecha as a DateTime value, unlike the string
                ' dates passed above.
                cmdordenpgd = New SqlCommand("sp_updpaydetodt", mainframe)
                cmdordenpgd.CommandType = CommandType.StoredProcedure
                With cmdordenpgd.Parameters
                    .AddWithValue("@tdetpgdoc", acrom.Trim)
                    .AddWithValue("@tdetpgdocu", TxtComprobante.Text.Trim)
                    .AddWithValue("@tdetpgpacy", codipacyc.Trim)
                    .AddWithValue("@tdetpgusr", TxtUsuario.Text.Trim)
                    .AddWithValue("@tdetpgfecha", Now)
                End With
                cmdordenpgd.ExecuteNonQuery()
                ' Progressive-lens instructions go first: Mailgarantia disposes the SMTP client.
                If ymailgarantias = 1 Then
                    If ymailprogresivos = 1 Then Call Mailprogresivos()
                    Call Mailgarantia()
                    ymailgarantias = 0
                End If
                If ymailprogresivos = 1 Then
                    ymailprogresivos = 0
                End If
                Call MdlMessage.Ingresos()
            End If
        Catch ex As Exception
            ' Shows the error text. The order updates done before the failure stay in the
            ' database.
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            ' IsDBNull is never true for the connection object given to SqlCommand, so Wikclose
            ' runs here on every path, including after the Catch has already called it.
            If IsDBNull(mainframe) Then
            Else
                Call Wikclose()
            End If
        End Try
        ' This block runs even after an exception. opcfactu 0 means no order or tbdsOrdRetirosC
        ' row was cancelled, so only printing is offered. With 1, answering Yes opens FrmFactura
        ' as an MDI child, with cappass and "patient / id" filled in, and closes this form.
        ' Answering No enables printing.
        If opcfactu = 0 Then
            BtnPrinter.Enabled = True
            BtnPrinter.Focus()
        ElseIf opcfactu = 1 Then
            resmens = MsgBox("¿ DESEA REALIZAR LA FACTURA ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Realizar la Factura")
            If resmens = MsgBoxResult.Yes Then
                FrmFactura.TxtPass.Text = cappass.Trim
                FrmFactura.TxtPaciente.Text = TxtPaciente.Text.Trim & " / " & TxtIdpacient.Text.Trim
                FrmFactura.MdiParent = MdiPrincipal
                FrmFactura.Show()
                Me.Close()
            ElseIf resmens = MsgBoxResult.No Then
                BtnPrinter.Enabled = True
                BtnPrinter.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the lens and frame care and warranty guide to TxtMail. The image path is whatever
    ''' Saludos() returns followed by "Garantias.jpg". The same file is shown inline, through
    ''' ContentId matching cid:wbtestimagenbg in the HTML, and is also attached.
    ''' </summary>
    Private Sub Mailgarantia()
        Dim laimagen As String = "" & Saludos() & "Garantias.jpg"
        notificar = "Este es un instructivo para dar a conocer el cómo debe cuidar sus lentes (armazón y lunas).<br>"
        Dim src As New LinkedResource(laimagen, "image/jpeg")
        src.ContentId = "wbtestimagenbg"
        Dim Views As AlternateView
        ' The greeting uses TxtPaciente without its last 9 characters, so a 25-character text
        ' keeps its first 16. Text shorter than 9 characters gives Mid a negative length, which
        ' throws ArgumentException into BtnPagar_Click's Catch.
        Views = AlternateView.CreateAlternateViewFromString("<img src='cid:wbtestimagenbg' /><p>Sr.Sra.Srita.</p>
                                <p>" & Mid(TxtPaciente.Text.Trim, 1, Len(TxtPaciente.Text.Trim) - 9) & "</p>
                                <p>              Por medio del presente, reciba un cordial saludo de " & nameprise.Trim & "</p>
                                <p>" & notificar.Trim & "
                                   Las GARANTIAS vienen especificadas en este instructivo. .</p><br>
                                <p>Su Orden de Trabajo es la número: " & LblOrden.Text.Trim & "</p>
                                <p>El control visual es en un año, por lo que será notificado por medio de mensaje de texto y/o correo electrónico,
                                   el control anual es importante que asista para revisar y mantener el cuidado de su salud visual.</p><br>
                                <p>Estimado Paciente, cualquier inquietud de los detalles aquí presentados, puede acercarse a la óptica para poder atenderlo.</p><br>
                                <p>Atentamente,</p>
                                <p>" & propiprise.Trim & "<br>Gerente General<br>" & direprise.Trim & "<br>" & teleprise.Trim & "<br>" & mailsprise.Trim & "<br>" & cityprise.Trim & "</p><br><br>
                                <p>Software Desarrollado por Nova Sistemas</p>
                                <p>https://www.novasistemas.example</p>", Encoding.UTF8, "text/html")
        ' The SMTP host, port and credentials come from dominiomail, puertomail, credusr and
        ' credkey, with SSL on. credusr is also the sender address.
        e_mail.Priority = MailPriority.Normal
        With Smtp_Server
            .UseDefaultCredentials = False
            .Credentials = New NetworkCredential(credusr.Trim, credkey.Trim)
            .EnableSsl = True
            .Port = puertomail
            .Host = dominiomail.Trim
            Views.LinkedResources.Add(src)
        End With
        e_mail = New MailMessage()
        With e_mail
            .From = New MailAddress(credusr.Trim)
            .To.Add(TxtMail.Text.Trim)
            .Subject = "GARANTIA Y CUIDADO DE LENTES Y ARMAZONES"
            .AlternateViews.Add(Views)
            ' IsBodyHtml stays False because the HTML travels in the text/html alternate view, not
            ' in Body.
            .IsBodyHtml = False
            Dim AttachedFile As New Attachment("" & Saludos() & "Garantias.jpg")
            e_mail.Attachments.Add(AttachedFile)
        End With
        Smtp_Server.Send(e_mail)
        ' Disposing the MailMessage also disposes its attachment and alternate view, which frees
        ' the image files. Smtp_Server is disposed here too, so this method must be the last mail
        ' sent.
        e_mail.To.Clear()
        e_mail.Dispose()
        Smtp_Server.Dispose()
    End Sub
    ''' <summary>
    ''' Sends the progressive-lens usage guide in the same way as Mailgarantia. The inline image is
    ''' read from "Progresivo.jpg" and the attachment from "Progresivos.jpg".
    ''' </summary>
    Private Sub Mailprogresivos()
        Dim laimagen As String = "" & Saludos() & "Progresivo.jpg"
        notificar = "Este es un instructivo para dar a conocer el cómo debe utilizar el lente Progresivo.<br>"
        Dim src As New LinkedResource(laimagen, "image/jpeg")
        src.ContentId = "wbtestimagenbg"
        Dim Views As AlternateView
        ' The greeting drops the last 9 characters of TxtPaciente and fails the same way on text
        ' shorter than 9 characters.
        Views = AlternateView.CreateAlternateViewFromString("<img src='cid:wbtestimagenbg' /><p>Sr.Sra.Srita.</p>
                                <p>" & Mid(TxtPaciente.Text.Trim, 1, Len(TxtPaciente.Text.Trim) - 9) & "</p>
                                <p>              Por medio del presente, reciba un cordial saludo de la Empresa " & nameprise.Trim & ".</p>
                                <p>" & notificar.Trim & "
                                   El cuidado de Lentes Progresivos vienen especificadas en este instructivo. .</p><br>
                                <p>Su Orden de Trabajo es la número: " & LblOrden.Text.Trim & "</p>
                                <p>Estimado Paciente, cualquier inquietud de los detalles aquí presentados, puede acercarse a la óptica para poder atenderlo.</p><br>
                                <p>Atentamente,</p>
                                <p>" & propiprise.Trim & "<br>Gerente General<br>" & direprise.Trim & "<br>" & teleprise.Trim & "<br>" & cityprise.Trim & "</p>", Encoding.UTF8, "text/html")
        e_mail.Priority = MailPriority.Normal
        With Smtp_Server
            .UseDefaultCredentials = False
            .Credentials = New NetworkCredential(credusr.Trim, credkey.Trim)
            .EnableSsl = True
            .Port = puertomail
            .Host = dominiomail.Trim
            Views.LinkedResources.Add(src)
        End With
        e_mail = New MailMessage()
        With e_mail
            .From = New MailAddress(credusr.Trim)
            .To.Add(TxtMail.Text.Trim)
            .Subject = "MANUAL DE USO DE LENTE PROGRESIVO"
            .AlternateViews.Add(Views)
            .IsBodyHtml = False
            Dim AttachedFile As New Attachment("" & Saludos() & "Progresivos.jpg")
            e_mail.Attachments.Add(AttachedFile)
        End With
        ' Nothing is disposed after sending, which leaves Smtp_Server usable for Mailgarantia
        ' right afterwards.
        Smtp_Server.Send(e_mail)
    End Sub
End Class
