Imports System.Windows.Controls
Imports Microsoft.Win32

''' <summary>
''' LKServices' jobs through MainWindow's own code: the company list of the data folder, the
''' saved settings, the close batch and the recalculation runs with their audit log.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Each call makes a new empty folder under the temp path, named with a GUID in "N" format, so
    ''' no two tests share files; the tests here never delete these folders.
    ''' </summary>
    Private Shared Function Carpeta() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "lkservices-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Opens or creates the current user's settings key and writes one string value; Using closes
    ''' the key. The value stays in the registry after the test, so any later MainWindow in this
    ''' process can see it.
    ''' </summary>
    Private Shared Sub Registro(clave As String, valor As String)
        Using rk As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\TELROLIA\Contanet_Gestion\Settings")
            rk.SetValue(clave, valor)
        End Using
    End Sub

    ''' <summary>
    ''' Writes a shell script under a program file name in the exe folder and marks it executable,
    ''' so the window's launches run it on this Unix host. WaitForExit makes sure chmod has finished
    ''' before the test starts the script. The appended "exit 0" means the script always ends with
    ''' code zero, so it can report a failure only through the files it touches.
    ''' </summary>
    Private Shared Sub Programa(exe As String, nombre As String, cuerpo As String)
        File.WriteAllText(Path.Combine(exe, nombre), "#!/bin/sh" & vbLf & cuerpo & vbLf & "exit 0" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(exe, nombre)).WaitForExit()
    End Sub

    ''' <summary>
    ''' The company boxes, in the order the window added them to lista_empresas; Cast throws if any
    ''' child is not a CheckBox.
    ''' </summary>
    Private Shared Function Empresas(w As MainWindow) As List(Of CheckBox)
        Return w.lista_empresas.Children.Cast(Of CheckBox).ToList()
    End Function

    <Fact>
    Public Sub CompanyListShowsEachTotalFileAndTicksTheSavedOnes()
        Dim dir As String = Carpeta()
        ' The caption takes the two-digit code, a space and the first 40 characters of the file's
        ' first line. Here that yields "EMPRESA TRES CON UN NOMBRE MUY LARGO PAR", which is
        ' exactly 40 characters.
        File.WriteAllText(Path.Combine(dir, "total03.gnt"), "EMPRESA TRES CON UN NOMBRE MUY LARGO PARA LA LISTA" & vbCrLf & "resto")
        File.WriteAllText(Path.Combine(dir, "total07.gnt"), "Siete" & vbCrLf)
        ' A file with a one-digit code is not listed; the expected list holds only 03 and 07.
        File.WriteAllText(Path.Combine(dir, "total7.gnt"), "no es una empresa")
        ' The saved selection "07." leads to only company 07 being ticked; 03 stays unticked.
        Registro("process_service_company_sel", "07.")
        Dim w As New MainWindow
        w.Cl_carpeta.Text = dir

        w.S_buscar_empresas()

        Dim lista = Empresas(w)
        Assert.Equal({"03 EMPRESA TRES CON UN NOMBRE MUY LARGO PAR", "07 Siete"}, lista.Select(Function(c) CStr(c.Content)))
        Assert.Equal({False, True}, lista.Select(Function(c) c.IsChecked.Value))
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackInTheNextWindow()
        Dim dir As String = Carpeta()
        File.WriteAllText(Path.Combine(dir, "total02.gnt"), "Dos")
        File.WriteAllText(Path.Combine(dir, "total05.gnt"), "Cinco")
        Dim w As New MainWindow
        w.Cl_carpeta.Text = dir
        w.S_buscar_empresas()
        ' Index 1 is company 05, the second box in the list's order.
        Empresas(w)(1).IsChecked = True
        w.Ch_recalculos.IsChecked = True
        w.Cl_recalculos.Text = "3.7"

        ' The second window is built only after the save, so its constructor (which raises
        ' Initialized) reads what was just stored.
        w.S_save_personalizacion()
        Dim otra As New MainWindow

        Assert.Equal(dir, otra.Cl_carpeta.Text)
        Assert.Equal("3.7", otra.Cl_recalculos.Text)
        Assert.True(otra.Ch_recalculos.IsChecked)
        ' This test never touched Ch_cerrarFicheros, yet the new window shows it ticked.
        Assert.True(otra.Ch_cerrarFicheros.IsChecked)
        Assert.Equal({False, True}, Empresas(otra).Select(Function(c) c.IsChecked.Value))
    End Sub

    <Fact>
    Public Sub CloseBatchKillsRunningProgramsAndClosesOpenCompanyFiles()
        Dim exe As String = Carpeta()
        Dim dir As String = Carpeta()
        ' The running test process's own name stands for a program that is open. "parado.exe"
        ' matches no running process and gets no taskkill line.
        Dim enMarcha As String = Process.GetCurrentProcess().ProcessName
        File.WriteAllText(Path.Combine(exe, enMarcha & ".exe"), "")
        File.WriteAllText(Path.Combine(exe, "parado.exe"), "")
        File.WriteAllText(Path.Combine(dir, "ges0003.nsd"), "")
        File.WriteAllText(Path.Combine(dir, "ges0004.nsd"), "")
        File.WriteAllText(Path.Combine(dir, "total03.gnt"), "Tres")
        Dim w As New MainWindow
        w.Cl_carpeta.Text = dir
        ' The close batch is built from the .exe files of the current directory, so exe is made
        ' current first.
        Directory.SetCurrentDirectory(exe)

        w.S_cerrar_ejecutables()
        ' The exclusive lock keeps ges0003.nsd busy while company 03's files are closed.
        ' ges0004.nsd is neither locked nor of company 03, and the batch gets no line for it.
        Using abierto As New FileStream(Path.Combine(dir, "ges0003.nsd"), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            w.S_cerrar_ficheros("03")
        End Using

        Dim bat As String() = File.ReadAllLines(Path.Combine(dir, "ForceClose.bat"))
        Assert.Equal("@ECHO", bat(0))
        Assert.Equal("taskkill /IM """ & enMarcha & ".exe"" /F", bat(1))
        Assert.Equal("for /f %%a in (' net file ^|find /i ""ges0003.nsd"" ') do net file %%a /close", bat(2))
        ' Exactly three non-blank lines: the header, one taskkill and one net file line.
        Assert.Equal(3, bat.Count(Function(l) l <> ""))
        Dim log As String = File.ReadAllText(Path.Combine(dir, "LKServices_" & Date.Now.Year & ".con"))
        ' Log entries are tab-separated, and "lk_services" follows each message with no space.
        Assert.Contains(vbTab & "Cerrando Ejecutable " & enMarcha & ".exelk_services" & vbTab, log)
        Assert.Contains("Cerrando ges0003.nsdfichero 0 de 0lk_services", log)
    End Sub

    <Fact>
    Public Sub RecalculationsRunEachCodeAndStopAtTheFirstFailure()
        Dim exe As String = Carpeta()
        Dim dir As String = Carpeta()
        ' recalc.exe stands for the recalculation program: it notes its arguments and, for code 7,
        ' leaves the failure log.
        Programa(exe, "recalc.exe", "printf '%s\n' ""$*"" >> """ & dir & "/llamadas.txt""" & vbLf & "[ ""$2"" = ""r/7"" ] && touch """ & dir & "/autorecal.log""")
        Dim w As New MainWindow
        w.Cl_carpeta.Text = dir
        ' Codes are dot-separated. 3 runs, "x" produces no call, and 7 leaves autorecal.log, so 9
        ' is never run.
        w.Cl_recalculos.Text = "3.x.7.9"
        Directory.SetCurrentDirectory(exe)
        w.S_cerrar_ejecutables()

        w.S_ejecutar_recalculos("03")

        ' $* joins the arguments with spaces, giving "comun=<company> r/<code> folder=<data
        ' folder>" once per code that ran.
        Assert.Equal({"comun=03 r/3 folder=" & dir, "comun=03 r/7 folder=" & dir}, File.ReadAllLines(Path.Combine(dir, "llamadas.txt")))
        ' The logged program path joins the exe folder and recalc.exe with a backslash, even on
        ' this host.
        Assert.Contains("Error. Recáculo 7 . """ & exe & "\recalc.exe"" comun=03 r/7", File.ReadAllText(Path.Combine(dir, "LKServices_" & Date.Now.Year & ".con")))
    End Sub


    <Fact>
    Public Sub AuditGetsADataFolderWithASpaceAsOneArgument()
        Dim exe As String = Carpeta()
        ' The data folder's name contains a space.
        Dim dir As String = Path.Combine(Carpeta(), "mis datos")
        Directory.CreateDirectory(dir)
        ' depurnet.exe notes each argument it gets on a line of its own.
        Programa(exe, "depurnet.exe", "printf '%s\n' ""$@"" > """ & dir & "/llamadas.txt""")
        Dim w As New MainWindow
        w.Cl_carpeta.Text = dir
        Directory.SetCurrentDirectory(exe)
        w.S_cerrar_ejecutables()

        w.S_ejecutar_auditoria("03")

        ' Two lines mean "folder=" and the path came as a single argument, space included.
        Assert.Equal({"comun=03", "folder=" & dir}, File.ReadAllLines(Path.Combine(dir, "llamadas.txt")))
    End Sub

    <Fact>
    Public Sub FailedBackupStopsTheRunBeforeAuditAndLaterCompanies()
        Dim exe As String = Carpeta()
        Dim dir As String = Carpeta()
        ' The backup's destination is this tmp subfolder, passed as folderdt.
        Directory.CreateDirectory(Path.Combine(dir, "tmp"))
        File.WriteAllText(Path.Combine(dir, "total03.gnt"), "Tres")
        File.WriteAllText(Path.Combine(dir, "total05.gnt"), "Cinco")
        ' segurnet.exe and depurnet.exe stand for the backup and audit programs: they note their
        ' arguments; the backup of company 03 leaves its failure log.
        Programa(exe, "segurnet.exe", "printf 'segurnet %s\n' ""$*"" >> """ & dir & "/llamadas.txt""" & vbLf & "[ ""$1"" = ""comun=03"" ] && touch """ & dir & "/tmp/autobackup.log""")
        Programa(exe, "depurnet.exe", "printf 'depurnet %s\n' ""$*"" >> """ & dir & "/llamadas.txt""")
        Dim w As New MainWindow
        w.Cl_carpeta.Text = dir
        w.S_buscar_empresas()
        ' Both companies are ticked and recalculations are on, though Cl_recalculos stays empty.
        Empresas(w).ForEach(Sub(c) c.IsChecked = True)
        w.Ch_recalculos.IsChecked = True
        Directory.SetCurrentDirectory(exe)
        w.S_cerrar_ejecutables()
        ' Here the close batch runs through /bin/sh, as a script.
        Process.Start("chmod", "+x " & Path.Combine(dir, "ForceClose.bat")).WaitForExit()

        w.S_Cerrar_Todas_Empresas()

        ' Only the backup of 03 ran. Its failure stopped the audit of 03 and everything for 05.
        Assert.Equal({"segurnet comun=03 folderor=" & dir & " folderdt=" & dir & "\tmp"}, File.ReadAllLines(Path.Combine(dir, "llamadas.txt")))
        ' The failure log that the backup left is gone once the run ends.
        Assert.False(File.Exists(Path.Combine(dir, "tmp", "autobackup.log")))
        Dim log As String() = File.ReadAllLines(Path.Combine(dir, "LKServices_" & Date.Now.Year & ".con"))
        Assert.Contains(log, Function(l) l.Contains(vbTab & "ERROR. Copia de Seguridad. No se ha podido realizar la copia de seguridadlk_services"))
        ' The run's last log line is the summary of a run that finished with errors.
        Assert.Contains(vbTab & "FINAL. PROCESO FINALIZADO CON ERRORESlk_services", log.Last())
    End Sub

End Class
