' Lists the orders in dbo.tbdsOrdRetirosC that are still PENDIENTE and whose payment date has come
' due, then emails a payment reminder to the chosen order's patient and marks the order
' NOTIFICADO. Each activation reloads the list and reads the company's mail login, which the mail
' button later uses as the SMTP credentials and sender. A grid click loads the order, its date and
' the patient's details, and picks the reminder text that the mail button sends. Notificar writes
' the status change, so the order drops out of the list on the next activation.
Imports System.Data.SqlClient
Imports System.Net.Mail

Public Class FrmOrdenRetaler
    'CONSTRUCTOR DEL FORMULARIO
    Dim adpretiro As New SqlDataAdapter
    ''' <summary>
    ''' Holds the table filled by the activation query and bound to the grid; its first column
    ''' carries the order number that a cell click reads.
    ''' </summary>
    Dim tableretiro As New DataTable
    Private ReadOnly setretiro As New DataSet
    ''' <summary>
    ''' Reminder sentence chosen by the grid click from the payment date, and inserted into the mail
    ''' body.
    ''' </summary>
    Dim notificar As String
    ''' <summary>
    ''' credusr and credkey come from the first row of dbo.tbdsCompany on each activation; capordenr
    ''' is the order number from the clicked row.
    ''' </summary>
    Dim capordenr, textretiron, credusr, credkey, mailpacy As String
    Dim comparedate As Date
    Dim cmdretiron As New SqlCommand
    Dim lectoretiron As SqlDataReader
    Private ReadOnly Smtp_Server As New SmtpClient
    Private e_mail As New MailMessage
    Dim alerta As Integer
    '===>PROGRAMANDO EVENTOS
    Private Sub FrmOrdenRetaler_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            Call Wikonex()
            If iniciando = 0 Then
                textretiron = String.Empty
                ' Every order marked NOTIFICADO goes back to PENDIENTE once per start of the
                ' program, so a mark lasts for the session.
                textretiron = "UPDATE dbo.tbdsOrdRetirosC SET retesta='PENDIENTE' WHERE retesta='NOTIFICADO'"
                cmdretiron = Nothing
                cmdretiron = New SqlCommand(textretiron, mainframe)
                cmdretiron.ExecuteNonQuery()
                iniciando = 1
            End If
            textretiron = String.Empty
            adpretiro = Nothing
            setretiro.Clear()
            setretiro.Tables.Clear()
            DtgvOrden.DataSource = Nothing
            comparedate = Now()
            comparedate = comparedate.AddDays(1)
            ' Matches rows whose retfecp is at or before now, or equal to the moment exactly one
            ' day ahead, so payments due tomorrow are listed before they fall due.
            textretiron = "SELECT retord FROM dbo.tbdsOrdRetirosC WHERE (retfecp='" & comparedate & "' OR retfecp<='" & Now & "') " & " AND retesta='PENDIENTE' ORDER BY retord"
            adpretiro = New SqlDataAdapter(textretiron, mainframe)
            adpretiro.Fill(setretiro)
            tableretiro = setretiro.Tables(0)
            DtgvOrden.DataSource = tableretiro
            Call Grilla()
            alerta = 0
            alerta = DtgvOrden.RowCount
            ' With no rows to show, the close is posted through BeginInvoke, so it runs after this
            ' Activated handler has returned.
            If alerta = 0 Then
                Me.BeginInvoke(New MethodInvoker(AddressOf CloseIt))
            End If
            textauxiliar = Nothing
            ' Only the first row of dbo.tbdsCompany is read. If the table is empty, the column
            ' lookup throws and the Catch block shows the message.
            textauxiliar = "SELECT empmail, empkey FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            credusr = lectorauxiliar("empmail")
            credkey = lectorauxiliar("empkey")
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If IsDBNull(mainframe) Then

            Else
                Call Wikclose()
            End If
        End Try
    End Sub
    Private Sub CloseIt()
        Me.Close()
    End Sub
    Private Sub FrmOrdenRetaler_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load runs before the first Activated, so the title, background image and icon are set
        ' before any data is shown.
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub
    '===>FUNCIONES DEL FORMULARIO
    Private Sub Grilla()
        DtgvOrden.Columns(0).HeaderText = "Orden"
    End Sub
    Private Sub DtgvOrden_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvOrden.CellClick
        ' Clicking the header row gives RowIndex -1, which has no order to load.
        If e.RowIndex < 0 Then Exit Sub
        capordenr = String.Empty
        capordenr = Trim(DtgvOrden.Rows(e.RowIndex).Cells(0).Value)
        Try
            Call Wikonex()
            textretiron = String.Empty
            textretiron = "SELECT ordnum, ordsaldo, ordcodcli FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
            cmdretiron = Nothing
            cmdretiron = New SqlCommand(textretiron, mainframe)
            cmdretiron.Parameters.AddWithValue("@ordnum", capordenr.Trim)
            lectoretiron = cmdretiron.ExecuteReader
            ' If several rows match, the last one fills the boxes. If none match, the boxes keep
            ' the previous order's values.
            While lectoretiron.Read = True
                TxtOrden.Text = lectoretiron("ordnum")
                TxtSodt.Text = lectoretiron("ordsaldo")
                TxtCodigo.Text = lectoretiron("ordcodcli")
            End While
            lectoretiron.Close()
            textretiron = String.Empty
            textretiron = "SELECT retfecp FROM dbo.tbdsOrdRetirosC WHERE retord=@retord"
            cmdretiron = Nothing
            cmdretiron = New SqlCommand(textretiron, mainframe)
            cmdretiron.Parameters.AddWithValue("@retord", capordenr.Trim)
            lectoretiron = cmdretiron.ExecuteReader
            While lectoretiron.Read = True
                ' Formatting to yyyy-MM-dd and converting back drops the time of day, so the
                ' checks below compare whole days.
                comparedate = Format(lectoretiron("retfecp"), "yyyy-MM-dd")
            End While
            lectoretiron.Close()
            ' A payment date after today gives the "tomorrow" text, the same day gives "today",
            ' and an earlier day gives the late-payment text. For example, retfecp one day ahead
            ' takes the first branch.
            If Format(Now(), "yyyy-MM-dd") < comparedate Then
                LblNotificar.Text = "NOTIFICAR EL PAGO PARA MAÑANA"
                notificar = String.Empty
                notificar = "El motivo del correo electrónico, es para recordarle que el día de mañana se cumple la fecha de compromiso de pago de la Orden de trabajo de sus lentes."
            ElseIf comparedate = Format(Now(), "yyyy-MM-dd") Then
                LblNotificar.Text = "NOTIFICAR EL PAGO PARA HOY"
                notificar = String.Empty
                notificar = "El motivo del correo electrónico, es para recordarle que el día de hoy se cumple la fecha de compromiso de pago de la Orden de trabajo de sus lentes."
            ElseIf Format(Now(), "yyyy-MM-dd") > comparedate Then
                LblNotificar.Text = "NOTIFICAR EL RETRASO DE PAGO"
                notificar = String.Empty
                notificar = "El motivo del correo electrónico, es para recordarle que se encuentra en retraso de la fecha de compromiso de pago de la Orden de trabajo de sus lentes."
            End If
            textretiron = String.Empty
            textretiron = "SELECT pctalia, pctciu, pctmail, pcttela, pcttelc FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdretiron = Nothing
            cmdretiron = New SqlCommand(textretiron, mainframe)
            ' Looks up the patient by the client code just put in TxtCodigo, so this query must
            ' stay after the order query.
            cmdretiron.Parameters.AddWithValue("@pctcod", TxtCodigo.Text.Trim)
            lectoretiron = cmdretiron.ExecuteReader
            While lectoretiron.Read = True
                TxtPaciente.Text = lectoretiron("pctalia")
                TxtCity.Text = lectoretiron("pctciu")
                TxtMail.Text = lectoretiron("pctmail")
                TxtTelef.Text = lectoretiron("pcttela")
                TxtCelu.Text = lectoretiron("pcttelc")
            End While
            lectoretiron.Close()
            ' Called directly because TextChanged does not fire when the new address equals the
            ' old one, and the buttons must still be set for this order.
            Call TxtMail_TextChanged(TxtMail, EventArgs.Empty)
            BtnNotificar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If IsDBNull(mainframe) Then

            Else
                Call Wikclose()
            End If
        End Try
    End Sub
    Private Sub TxtMail_TextChanged(sender As Object, e As EventArgs) Handles TxtMail.TextChanged
        ' A mail value of "-" means the patient has no address. The mail button is then disabled
        ' and focus goes to Notificar.
        If TxtMail.Text.Trim <> "-" Then
            BtnMail.Enabled = True
            BtnMail.Focus()
        Else
            BtnMail.Enabled = False
            BtnNotificar.Enabled = True
            BtnNotificar.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Send is synchronous. Disabling the controls keeps the user from starting a second send or
    ''' changing the selection mid-send, and both the success and failure paths turn them back on.
    ''' </summary>
    Private Sub BtnMail_Click(sender As Object, e As EventArgs) Handles BtnMail.Click
        BtnMail.Enabled = False
        BtnNotificar.Enabled = False
        BtnSalir.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        Try
        mailpacy = String.Empty
        mailpacy = TxtMail.Text.Trim
        If mailpacy.Trim <> "-" Then
            With e_mail
                .Priority = MailPriority.Normal
            End With
            With Smtp_Server
                .UseDefaultCredentials = False
                ' Needs credusr and credkey from a successful activation. If they are Nothing,
                ' Trim throws and the Catch block restores the controls.
                .Credentials = New System.Net.NetworkCredential(credusr.Trim, credkey.Trim)
                .EnableSsl = True
                .Port = puertomail
                .Host = dominiomail
            End With
            e_mail = New MailMessage()
            With e_mail
                ' The company address from dbo.tbdsCompany is both the login and the sender.
                .From = New MailAddress(credusr.Trim)
                .To.Add(mailpacy.Trim)
                .Subject = "Notificación de Cuota Pendiente"
                ' The body joins the patient alias, the company name from Codigoprise() and the
                ' reminder chosen on the grid click into HTML, which IsBodyHtml below makes the
                ' client render.
                .Body = "<p>Sr.Sra.Srita.</p>
                                <p>" & TxtPaciente.Text.Trim & "</p>
                                <p>              Por medio del presente, reciba un cordial saludo de la Empresa " + Codigoprise() + "</p>
                                <p>" + notificar.Trim + "
                                   Para lo cual se puede acercar a la óptica en nuestro horario habitual de 9:00 de al mañana hasta las 07:00 de la noche.</p>                                
                                <p>Le recordamos también las formas de pago que puede realizar: </p>                          
                                <ul>
                                    <li>EFECTIVO</li>
                                    <li>TRANSFERENCIA BANCARIA</li>
                                    <li>TARJETA DE DEBITO</li>
                                    <li>TARJETA DE CREDITO:</li>
                                    <li>===>DIFERIDO A 3 MESES SIN INTERESES</li>
                                    <li>===>DIFERIDO A 6 HASTA 12 MESES CON INTERESES</li>
                                </ul><br>
                                <p>Estimado Paciente, cualquier inquietud de los detalles aquí presentados, puede acercarse a la óptica para poder atenderlo.</p><br>
                                <p>Atentamente,</p>
                                <p>O.D., B.A. MARTA SOLIS<br>Gerente General<br>Dirección: AV. PRINCIPAL Y CALLE SEGUNDA<br>Telf.: 000.000.000 / 00.0000.0000<br>CIUDAD - PAIS</p>"
                .IsBodyHtml = True
            End With
            Smtp_Server.Send(e_mail)
            ' Reached only when Send returned without an exception.
            Call Mailsend()
            BtnSalir.Enabled = True
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            BtnNotificar.Enabled = True
            BtnNotificar.Focus()
        End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            BtnSalir.Enabled = True
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            BtnMail.Enabled = True
            BtnNotificar.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' The button is disabled at once so one click writes one update. The next grid click enables
    ''' it again.
    ''' </summary>
    Private Sub BtnNotificar_Click(sender As Object, e As EventArgs) Handles BtnNotificar.Click
        BtnNotificar.Enabled = False
        Try
            Call Wikonex()
            textretiron = String.Empty
            textretiron = "UPDATE dbo.tbdsOrdRetirosC SET retesta='NOTIFICADO' WHERE retord=@retord"
            cmdretiron = Nothing
            cmdretiron = New SqlCommand(textretiron, mainframe)
            ' Uses the order number last loaded into TxtOrden, not the current grid row. Once the
            ' status is NOTIFICADO, the PENDIENTE filter on the next activation leaves the order
            ' out.
            cmdretiron.Parameters.AddWithValue("@retord", TxtOrden.Text.Trim)
            cmdretiron.ExecuteNonQuery()
            Call Modificado()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If IsDBNull(mainframe) Then

            Else
                Call Wikclose()
            End If
        End Try
    End Sub
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
