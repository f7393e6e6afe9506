''' <summary>
''' The configuration page through its own code: its record of company 01 (cfm01 and cfm02) and
''' the regeneration of the clients' barcodes.
''' </summary>
Public Class PageConfigTests

    ''' <summary>
    ''' Header of clapp01.nsd with the account, name, user and active columns that the client row
    ''' below fills.
    ''' </summary>
    Private Const Clientes As String = "cuenta:K1" & vbTab & "nombre" & vbTab & "usuario:K2" & vbTab & "activo"

    ''' <summary>
    ''' Writes the lines joined by LF, with a final LF, into DatosBasMovil.Direc, so Direc must be
    ''' set before it is called.
    ''' </summary>
    Private Shared Sub Tabla(nombre As String, ParamArray lineas() As String)
        File.WriteAllText(Path.Combine(DatosBasMovil.Direc, nombre), String.Join(vbLf, lineas) & vbLf)
    End Sub

    ''' <summary>Closes the next message box (MsgBox) when it shows.</summary>
    Private Shared Sub Aceptar()
        ' A WinForms timer ticks on the UI thread's message loop, which keeps running while a
        ' modal MsgBox is up. Every 50 ms it looks for the first visible open form, closes it and
        ' stops; while no form is visible it keeps polling.
        Dim reloj As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   Dim f = System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Exit Sub
                                   reloj.Stop()
                                   f.Close()
                               End Sub
        ' Started before the click that shows the box, since that click only returns once the box
        ' is closed.
        reloj.Start()
    End Sub

    <Fact>
    Public Sub RegeneratingTheBarcodesLeavesTheConfigurationSavedInItsOwnFile()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fenveria-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "codebar"))
        DatosBasMovil.Direc = dir
        ' Shared company values that the page reads, so the test must set them before PageConfig
        ' loads.
        DatosBasMovil.CoMun = "01"
        ' as the menu's configuration item sets it
        DatosBasMovil.NameOfMyTable = dir & "\cfm01" & DatosBasMovil.CoMun & ".nsd"
        Tabla("cfm0101.nsd", "empresa:K1" & vbTab & "ruta imagen" & vbTab & "serie cuenta" & vbTab & "plantilla cuenta" & vbTab & "enlace empresas",
              "01" & vbTab & Path.Combine(dir, "codebar") & vbTab & "43" & vbTab & "4300000000" & vbTab)
        Tabla("cfm0201.nsd", "empresa:K1" & vbTab & "email" & vbTab & "usuario" & vbTab & "pass" & vbTab & "smtp" & vbTab & "puerto" & vbTab & "ssl" & vbTab & "email notificacion",
              "01" & vbTab & "envios@fenveria.es" & vbTab & "FenveRia" & vbTab & "clave" & vbTab & "127.0.0.1" & vbTab & "25" & vbTab & "0" & vbTab)
        Tabla("clapp01.nsd", Clientes, "4300000013" & vbTab & "Juan" & vbTab & "juanp" & vbTab & "1")
        File.Copy("/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", Path.Combine(dir, "c39hrp36dltt.ttf"))
        ' Snapshot taken before the page runs, compared at the end to show that regenerating
        ' barcodes leaves clapp01.nsd unchanged.
        Dim cuentas As String = File.ReadAllText(Path.Combine(dir, "clapp01.nsd"))
        Dim p As New PageConfig
        p.Cargar()

        Aceptar()
        p.BotonCodeBar.PerformClick()
        p.TextNewCounter.Text = "44"
        ' Saves the configuration with serie cuenta changed from 43 to 44.
        p.ButtonUpdateConfig.PerformClick()

        Assert.Single(Directory.GetFiles(dir, "*4300000013.png", SearchOption.AllDirectories))
        Assert.Equal(cuentas, File.ReadAllText(Path.Combine(dir, "clapp01.nsd")))
        ' Only the third field changes, from 43 to 44; the image path, the template and the empty
        ' last field stay as they were.
        Assert.Equal("01" & vbTab & Path.Combine(dir, "codebar") & vbTab & "44" & vbTab & "4300000000" & vbTab, File.ReadAllLines(Path.Combine(dir, "cfm0101.nsd"))(1))
        ' Loading again reads the saved 44 back into the box.
        p.Cargar()
        Assert.Equal("44", p.TextNewCounter.Text)
    End Sub

End Class
