Imports System.Net
Imports System.Net.Sockets
Imports MahApps.Metro.Controls.Dialogs
Imports netDumbster.smtp

''' <summary>
''' The client page through its own code: the account proposed on activation, and the save of an
''' activated client (record, barcode, points unlock, accounts in the linked companies, e-mail).
''' </summary>
Public Class PageEditClientTests

    Private Const Cuentas As String = "codigo" & vbTab & "nombre" & vbTab & "nif" & vbTab & "fecha nacimiento" & vbTab & "direccion" & vbTab & "poblacion" & vbTab & "provincia" & vbTab & "pais" & vbTab & "email" & vbTab & "c.postal" & vbTab & "telefonos" & vbTab & "forma pago"

    Private Shared Function PuertoLibre() As Integer
        ' Port 0 lets the system pick a free loopback port; the listener is stopped at once, so
        ' the port is open for the SMTP server or a test case.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim puerto As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return puerto
    End Function

    Private Shared Sub Tabla(nombre As String, ParamArray lineas() As String)
        File.WriteAllText(Path.Combine(DatosBasMovil.Direc, nombre), String.Join(vbLf, lineas) & vbLf)
    End Sub

    ''' <summary>Company 01 with the pending client "juanp" and its configuration.</summary>
    Private Shared Function Empresa(serie As String, puerto As Integer) As String
        ' New folder on each call, so no test sees another's tables. The DatosBasMovil and
        ' DialogManager values are shared, so they are reset here.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fenveria-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "codebar"))
        DatosBasMovil.Direc = dir
        DatosBasMovil.CoMun = "01"
        DatosBasMovil.NameOfMyTable = dir & "\clapp01.nsd"
        ' The page finds the client by its user juanp, because its account field is still empty.
        DatosBasMovil.ReferenceToEdit = "juanp"
        DialogManager.Mostrados.Clear()
        ' Affirmative is the default answer to any question the page asks; a test may change it
        ' before saving.
        DialogManager.Respuesta = MessageDialogResult.Affirmative
        ' Client row with an empty account (first field) and activo 0.
        Tabla("clapp01.nsd", "cuenta:K1" & vbTab & "nombre" & vbTab & "apellidos" & vbTab & "nif" & vbTab & "fecha nacimiento" & vbTab & "direccion" & vbTab & "poblacion" & vbTab & "provincia" & vbTab & "c.postal" & vbTab & "pais" & vbTab & "email" & vbTab & "telefonos" & vbTab & "usuario:K2" & vbTab & "clave" & vbTab & "activo",
              vbTab & "Juan" & vbTab & "Pérez" & vbTab & "X1" & vbTab & "01/02/90" & vbTab & "C/ Mayor 1" & vbTab & "Arrecife" & vbTab & "Las Palmas" & vbTab & "35500" & vbTab & "España" & vbTab & "juan@correo.es" & vbTab & "600100200" & vbTab & "juanp" & vbTab & "secreto" & vbTab & "0")
        ' The series comes from the caller and the template is 4300000000. The enlace value
        ' "01.03." names companies 01 and 03, and both ges1001.nsd and ges1003.nsd receive the new
        ' account.
        Tabla("cfm0101.nsd", "empresa:K1" & vbTab & "ruta imagen" & vbTab & "serie cuenta" & vbTab & "plantilla cuenta" & vbTab & "enlace empresas",
              "01" & vbTab & Path.Combine(dir, "codebar") & vbTab & serie & vbTab & "4300000000" & vbTab & "01.03.")
        Tabla("cfm0201.nsd", "empresa:K1" & vbTab & "email" & vbTab & "usuario" & vbTab & "pass" & vbTab & "smtp" & vbTab & "puerto" & vbTab & "ssl" & vbTab & "email notificacion",
              "01" & vbTab & "envios@fenveria.es" & vbTab & "FenveRia" & vbTab & "clave" & vbTab & "127.0.0.1" & vbTab & puerto & vbTab & "0" & vbTab)
        ' The highest account of series 43 is 4300000012, so the next is 4300000013. FP30 on the
        ' template row is the payment method that new accounts take.
        Tabla("ges1001.nsd", Cuentas, "4300000000" & vbTab & "PLANTILLA" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FP30",
              "4300000007" & vbTab & "Siete" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FP00",
              "4300000012" & vbTab & "Doce" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "FP00")
        ' Header only: company 03 starts with no accounts.
        Tabla("ges1003.nsd", Cuentas)
        ' Points lock of 4300000013P is 1; saving the activated client sets it to 0.
        Tabla("cliex01.nsd", "codigo:K1" & vbTab & "lock puntos", "4300000013P" & vbTab & "1")
        File.Copy("/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", Path.Combine(dir, "c39hrp36dltt.ttf"))
        Return dir
    End Function

    ''' <summary>
    ''' Loads the page for DatosBasMovil.ReferenceToEdit; Empresa must have run first.
    ''' </summary>
    Private Shared Function Abrir() As PageEditClient
        Dim p As New PageEditClient
        p.Cargar()
        Return p
    End Function

    <Theory>
    <InlineData("43", "4300000013")>
    <InlineData("44", "4400000000")>
    Public Sub ActivatingAClientWithoutAccountProposesTheNextOfTheSeries(serie As String, cuenta As String)
        ' Port 25 is never used, because these cases do not save.
        Empresa(serie, 25)
        Dim p = Abrir()
        Assert.Equal("Juan", p.TextName.Text)

        p.OptActiveUser.IsChecked = True

        ' Series 43 gives 4300000013 (12 + 1); series 44 has no accounts in ges1001.nsd and gets
        ' 4400000000.
        Assert.Equal(cuenta, p.TextCode.Text)
    End Sub

    <Fact>
    Public Sub ActivatingWithoutConfigurationIsRefused()
        Empresa("43", 25)
        ' Rewrites cfm0101.nsd with only a header, leaving company 01 without a configuration row.
        Tabla("cfm0101.nsd", "empresa:K1" & vbTab & "serie cuenta")
        Dim p = Abrir()

        p.OptActiveUser.IsChecked = True

        ' Refused: no account proposed, the option reset, and exactly one message recorded.
        Assert.Equal("", p.TextCode.Text)
        Assert.False(p.OptActiveUser.IsChecked)
        Assert.Equal({"No se puede activar un cliente sin aplicar una cuenta "}, DialogManager.Mostrados)
    End Sub

    <Fact>
    Public Sub SavingAnActivatedClientOpensItsAccountsAndMailsItsAccess()
        ' Free port chosen first, so the configuration written by Empresa and the server use the
        ' same port.
        Dim puerto As Integer = PuertoLibre()
        Dim dir As String = Empresa("43", puerto)
        Dim servidor As SimpleSmtpServer = SimpleSmtpServer.Start(puerto)
        Try
            Dim p = Abrir()
            p.OptActiveUser.IsChecked = True

            p.ButtonUpdateClient.PerformClick()

            Dim clientes As String() = File.ReadAllLines(Path.Combine(dir, "clapp01.nsd"))
            ' Header plus one row: the saved client replaced its record instead of adding a new
            ' one.
            Assert.Equal(2, clientes.Length)
            Assert.StartsWith("4300000013" & vbTab & "Juan" & vbTab, clientes(1))
            Assert.EndsWith(vbTab & "juanp" & vbTab & "secreto" & vbTab & "1", clientes(1))
            Assert.Single(Directory.GetFiles(dir, "*4300000013.png", SearchOption.AllDirectories))
            Assert.Equal("4300000013P" & vbTab & "0", File.ReadAllLines(Path.Combine(dir, "cliex01.nsd"))(1))
            For Each ges In {"ges1001.nsd", "ges1003.nsd"}
                ' The last line of each linked company's table is the new account. Its name joins
                ' nombre and apellidos with a space, and FP30 comes from the template.
                Dim nueva As String = File.ReadAllLines(Path.Combine(dir, ges)).Last()
                Assert.Equal("4300000013" & vbTab & "Juan Pérez" & vbTab & "X1" & vbTab & "01/02/90" & vbTab & "C/ Mayor 1" & vbTab & "Arrecife" & vbTab & "Las Palmas" & vbTab & "España" & vbTab & "juan@correo.es" & vbTab & "35500" & vbTab & "600100200" & vbTab & "FP30", nueva)
            Next
            Assert.Equal(1, servidor.ReceivedEmailCount)
            Dim correo = servidor.ReceivedEmail(0)
            Assert.Equal("juan@correo.es", correo.ToAddresses(0).Address)
            Assert.Contains("Usuario: juanp", correo.MessageParts(0).BodyData)
            Assert.Contains("Password: secreto", correo.MessageParts(0).BodyData)
            ' After saving, the page navigated back.
            Assert.True(p.NavigationService.Volvio)
        Finally
            ' Stopped in Finally, so a failing assert does not leave the port taken.
            servidor.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SavingARenamedClientAnsweredNoReplacesItsRecordAndSendsNoMail()
        Dim puerto As Integer = PuertoLibre()
        Dim dir As String = Empresa("43", puerto)
        Dim servidor As SimpleSmtpServer = SimpleSmtpServer.Start(puerto)
        Try
            Dim p = Abrir()
            p.TextUser.Text = "juanperez"
            p.OptActiveUser.IsChecked = True
            ' Set only after activation, so the Negative answer applies to what the save asks.
            DialogManager.Respuesta = MessageDialogResult.Negative

            p.ButtonUpdateClient.PerformClick()

            Dim clientes As String() = File.ReadAllLines(Path.Combine(dir, "clapp01.nsd"))
            Assert.Equal(2, clientes.Length)
            ' Still two lines: the record loaded as juanp was replaced by the one with user
            ' juanperez.
            Assert.EndsWith(vbTab & "juanperez" & vbTab & "secreto" & vbTab & "1", clientes(1))
            Assert.Equal(0, servidor.ReceivedEmailCount)
            Assert.True(p.NavigationService.Volvio)
        Finally
            servidor.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub SendEmailtoPassReportsAMalformedAddressInsteadOfThrowing()
        Empresa("43", PuertoLibre())
        Dim p = Abrir()
        p.TextEmail.Text = "juan@@correo"

        ' A malformed address yields a non-zero return code rather than an exception.
        Assert.NotEqual(0, p.SendEmailtoPass())
    End Sub

    <Theory>
    <InlineData("", "-100")>
    <InlineData("01|||clave|127.0.0.1|{0}|0", "-102")>
    <InlineData("01|envios@fenveria.es|||127.0.0.1|{0}|0", "-103")>
    <InlineData("01|envios@fenveria.es||clave||{0}|0", "-104")>
    <InlineData("01|envios@fenveria.es||clave|127.0.0.1|{0}|0", "200")>
    Public Sub SendEmailtoPassReportsMissingSettingsAndAnUnreachableServer(cfm02 As String, codigo As String)
        Empresa("43", 25)
        ' This header has no email notificacion column; it replaces the cfm0201.nsd written by
        ' Empresa.
        Dim lineas As New List(Of String) From {"empresa:K1" & vbTab & "email" & vbTab & "usuario" & vbTab & "pass" & vbTab & "smtp" & vbTab & "puerto" & vbTab & "ssl"}
        ' Each "|" becomes a tab and {0} a free port where no server listens. An empty case leaves
        ' only the header, so company 01 has no mail settings.
        If cfm02 <> "" Then lineas.Add(String.Format(cfm02, PuertoLibre()).Replace("|", vbTab))
        Tabla("cfm0201.nsd", lineas.ToArray)
        Dim p = Abrir()

        ' No row gives -100; empty email and usuario give -102; empty usuario and pass give -103;
        ' empty smtp gives -104. With only usuario empty and the port unreachable, the result is
        ' 200.
        Assert.Equal(CInt(codigo), p.SendEmailtoPass())
        p.TextEmail.Text = ""
        ' Clearing the recipient gives -101 in every case except the one without settings, which
        ' still gives -100, so the missing-settings check comes first.
        Assert.Equal(If(codigo = "-100", -100, -101), p.SendEmailtoPass())
    End Sub

End Class
