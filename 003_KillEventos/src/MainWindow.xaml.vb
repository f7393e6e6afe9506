' Closes everything that holds a data folder's company files, then runs per-company maintenance
' tools, and keeps the operator's choices in the registry through ReadWriteRegistry. Company
' checkboxes come from totalNN.gnt files in the chosen folder. A run starts from the execute
' button after a key challenge, or at start-up when the command line is "lnks". It builds
' ForceClose.bat with taskkill and "net file /close" lines and runs it, then optionally runs
' backup, purge and recalculation executables per company. S_cerrar_ejecutables must run first
' because it sets the folder fields and recreates the batch, and the steps log their progress
' through AuditoriaSave.
Imports System.IO
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input

Class MainWindow

    ''' <summary>
    ''' Folder of this executable, taken from the current directory; the backup, purge and
    ''' recalculation tools are started from here.
    ''' </summary>
    Private v_CarpetaExe As String = ""
    ''' <summary>
    ''' Data folder copied from Cl_carpeta by S_cerrar_ejecutables; the tool log files are looked
    ''' for here.
    ''' </summary>
    Private v_CarpetaDatos As String = ""
    ''' <summary>
    ''' Full path of ForceClose.bat inside the data folder; S_save_in_file_bat writes to it.
    ''' </summary>
    Private v_FicheroBat As String = ""
    ''' <summary>
    ''' Failure flag shared by the maintenance steps; the loop in S_Cerrar_Todas_Empresas stops when
    ''' it becomes True.
    ''' </summary>
    Private v_StopKillEvents As Boolean = False
    Dim ComuN As String = ""

    ''' <summary>
    ''' Restores the form from the registry and lists companies if a folder was saved. A stored
    ''' recal_active of "1" also ticks both close options, matching what S_save_personalizacion
    ''' writes in that case.
    ''' </summary>
    Sub S_load_personalizacion()
        Dim l_personali As New ReadWriteRegistry

        Cl_carpeta.Text = Trim(l_personali.ReadRegistro("process_service_folder", ""))
        If l_personali.ReadRegistro("process_service_recal_active", "") = "1" Then
            Ch_recalculos.IsChecked = True
            Ch_cerrarFicheros.IsChecked = True
            Ch_cerrarSesiones.IsChecked = True
        Else
            Ch_recalculos.IsChecked = False
        End If
        Cl_recalculos.Text = Trim(l_personali.ReadRegistro("process_service_recal_todo", ""))
        If l_personali.ReadRegistro("process_service_close_sessions", "") = "1" Then Ch_cerrarSesiones.IsChecked = True
        If l_personali.ReadRegistro("process_service_close_files", "") = "1" Then Ch_cerrarFicheros.IsChecked = True

        If Cl_carpeta.Text.Length > 0 Then S_buscar_empresas()

    End Sub

    ''' <summary>
    ''' Kills executables before closing files, so ForceClose.bat is recreated before company lines
    ''' are appended. With no command-line argument the result is shown in a message box; otherwise
    ''' the window closes and the process ends, so an automatic run exits by itself.
    ''' </summary>
    Sub S_ejecutar_killevents()
        S_cerrar_ejecutables()
        S_Cerrar_Todas_Empresas()
        If v_StopKillEvents Then
            If Command().Trim < " " Then
                MsgBox("falló", vbInformation, "Nota")
            Else
                Close()
                End
            End If
        Else
            If Command().Trim < " " Then
                MsgBox("finalizado", vbInformation, "Nota")
            Else
                Close()
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works through each ticked company, using the first two characters of the checkbox text as
    ''' its code ("03 Name" gives "03"). The batch is only appended to here, so each run of it
    ''' repeats the taskkill lines and the earlier companies' close lines.
    ''' </summary>
    Public Sub S_Cerrar_Todas_Empresas()

        ' Cleared so a failure from an earlier run does not cancel this one.
        v_StopKillEvents = False
        AuditoriaSave("INICIO. INICIANDO SERVICIO ZALTERIO SERVICE")

        Dim Empresatoclose As String = ""

        For Each Lista As UIElement In lista_empresas.Children
            If LCase(Lista.GetType().Name) = "checkbox" Then
                Dim Checkemp As CheckBox = Lista
                If Checkemp.IsChecked() Then
                    S_cerrar_ficheros(Checkemp.Content.ToString.Substring(0, 2))
                    AuditoriaSave("Realizando Ejecución del Fichero Script. Bat de Cierre")
                    S_ejecutar_bat()
                    If Ch_recalculos.IsChecked Then
                        AuditoriaSave("Preparando Copia de Seguridad. Empresa" & Trim(Checkemp.Content.ToString))
                        S_ejecutar_copia_seguridad(Checkemp.Content.ToString.Substring(0, 2))
                        If v_StopKillEvents Then
                            AuditoriaSave("ERROR. Copia de Seguridad. No se ha podido realizar la copia de seguridad")
                            Exit For
                        End If
                        AuditoriaSave("Preparando Auditoría . Depuración de Registros")
                        S_ejecutar_auditoria(Checkemp.Content.ToString.Substring(0, 2))
                        If v_StopKillEvents Then
                            AuditoriaSave("ERROR. Autitoría. No se ha podido realizar la auditoría")
                            Exit For
                        End If
                        AuditoriaSave("Recálculos programados. Para Empresa. " & Trim(Checkemp.Content.ToString))
                        S_ejecutar_recalculos(Checkemp.Content.ToString.Substring(0, 2))
                        ' S_ejecutar_recalculos clears the flag on entry, so only a failed
                        ' recalculation can set it here.
                        If v_StopKillEvents Then Exit For
                    End If
                End If
            End If
        Next

        If v_StopKillEvents Then
            AuditoriaSave("FINAL. PROCESO FINALIZADO CON ERRORES")
        Else
            AuditoriaSave("FINAL. PROCESOS FINALIZADOS CON EXITO")
        End If

    End Sub

    Sub S_cerrar_ejecutables()
        v_CarpetaExe = My.Computer.FileSystem.CurrentDirectory
        v_CarpetaDatos = Cl_carpeta.Text
        v_FicheroBat = v_CarpetaDatos & "\ForceClose.bat"
        S_save_in_file_bat("@ECHO", True)
        Dim archivo As String = ""
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(v_CarpetaExe & "\", FileIO.SearchOption.SearchTopLevelOnly, "*.exe")
                archivo = My.Computer.FileSystem.GetName(foundFile)
                ' Drops the last four characters, the ".exe" extension, because GetProcessesByName
                ' expects a bare name: "recalc.exe" becomes "recalc".
                archivo = archivo.Substring(0, Len(archivo) - 4)

                Select Case LCase(archivo)
                    Case "zalterioremote40"
                    Case "lkservices"
                    Case Else
                        If S_if_exe_is_open(archivo) Then
                            S_save_in_file_bat("taskkill /IM """ & S_escape_bat(archivo) & ".exe"" /F", False)
                            AuditoriaSave("Cerrando Ejecutable " & archivo & ".exe")
                        End If
                End Select
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' True when at least one running process has this name.
    ''' </summary>
    Private Function S_if_exe_is_open(namefile As String) As Boolean
        Dim arrayProcess() As Process = Process.GetProcessesByName(namefile)
        If arrayProcess.Length > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' With overwrite the old file is removed first. Each call then appends one line plus a
    ''' newline, and WriteAllText in append mode creates the file when it is missing.
    ''' </summary>
    Private Sub S_save_in_file_bat(Lineatosave As String, Optional overwrite As Boolean = False)

        If overwrite Then
            If File.Exists(v_FicheroBat) Then
                File.Delete(v_FicheroBat)
            End If
        End If
        My.Computer.FileSystem.WriteAllText(v_FicheroBat, Lineatosave & vbNewLine, True)

    End Sub

    ''' <summary>
    ''' Doubles percent signs so cmd does not treat parts of a name as variables: "a%b" becomes
    ''' "a%%b".
    ''' </summary>
    Private Function S_escape_bat(texto As String) As String
        Return texto.Replace("%", "%%")
    End Function
    Sub S_kill_hung_process(processName As String)
        Dim StartInfo As New ProcessStartInfo()
        StartInfo.Arguments = "/im " & processName & " /f"
        StartInfo.FileName = "taskkill"
        Dim killProcess As New Process()
        killProcess.StartInfo = StartInfo
        killProcess.Start()
    End Sub
    ''' <summary>
    ''' Finds the company's files whose names end in its two-digit code before the extension, for
    ''' example total03.gnt for "03". Each one found locked gets a batch line that closes its
    ''' network handles.
    ''' </summary>
    Public Sub S_cerrar_ficheros(EmpresatoClose As String)

        Dim NameFileBlock As New List(Of String)
        Dim NeedToClose As Boolean = False
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Cl_carpeta.Text, FileIO.SearchOption.SearchTopLevelOnly, "?????" & EmpresatoClose & ".*")
                If IsFileOpen(foundFile) Then
                    NameFileBlock.Add(My.Computer.FileSystem.GetName(foundFile))
                    NeedToClose = True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try

        If NeedToClose Then
            For iii As Integer = 0 To (NameFileBlock.Count - 1)
                ' Inside a batch file %%a is the loop variable. Each line of "net file" output
                ' that mentions the file name gives its first token, the open-file id, to "net
                ' file id /close".
                Dim Queryclose As String = "for /f %%a in (' net file ^|find /i """ & S_escape_bat(NameFileBlock(iii)) & """ ') do net file %%a /close" & vbCrLf
                S_save_in_file_bat(Queryclose)
                ' The counter is zero-based, so the text reads "0 de 2" for the first of three
                ' files.
                AuditoriaSave("Cerrando " & NameFileBlock(iii) & "fichero " & Trim(iii) & " de " & Trim(NameFileBlock.Count - 1))
            Next
        End If

    End Sub
    ''' <summary>
    ''' Opening for write fails with IOException while another process holds the file, and that is
    ''' read as "open". Other exception types are not caught here.
    ''' </summary>
    Private Function IsFileOpen(filePath As String) As Boolean
        Dim result As Boolean = False
        Try
            Dim fs As FileStream
            fs = File.OpenWrite(filePath)
            fs.Close()
        Catch ex As IOException
            result = True
        End Try
        Return result
    End Function


    ''' <summary>
    ''' Removes a stale backup log, then runs the batch and waits for it (Shell with Wait True), so
    ''' files are released before the backup starts. Nothing runs if the batch does not exist.
    ''' </summary>
    Sub S_ejecutar_bat()
        If File.Exists(v_CarpetaDatos & "\tmp\autobackup.log") Then
            File.Delete(v_CarpetaDatos & "\tmp\autobackup.log")
        End If
        Dim Val_Path As String = """" & Cl_carpeta.Text & "\ForceClose.bat"""
        If File.Exists(Cl_carpeta.Text & "\ForceClose.bat") Then
            Interaction.Shell(Val_Path, AppWinStyle.NormalFocus, True)
            AuditoriaSave("Ejecutando cierre... Procesando... (forceclose)")
        End If

    End Sub

    ''' <summary>
    ''' Success is judged by the absence of autobackup.log after the tool exits. Deleting it first
    ''' ensures only this run's log counts.
    ''' </summary>
    Private Sub S_ejecutar_copia_seguridad(EmptoSave As String)
        ' Lanzar shell copia seguridad
        If File.Exists(v_CarpetaDatos & "\tmp\autobackup.log") Then
            File.Delete(v_CarpetaDatos & "\tmp\autobackup.log")
        End If
        Dim CmdSave As String = """" & v_CarpetaExe & "\segurnet.exe"" comun=" & EmptoSave & " folderor=""" & v_CarpetaDatos & """ folderdt=""" & v_CarpetaDatos & "\tmp"""
        Interaction.Shell(CmdSave, AppWinStyle.NormalFocus, True)
        If File.Exists(v_CarpetaDatos & "\tmp\autobackup.log") Then
            File.Delete(v_CarpetaDatos & "\tmp\autobackup.log")
            v_StopKillEvents = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the purge tool for one company and waits. If autodepur.log is present afterwards, it is
    ''' deleted and the run is marked as failed.
    ''' </summary>
    Public Sub S_ejecutar_auditoria(Emptosave As String)
        Dim CmdSave As String = """" & v_CarpetaExe & "\depurnet.exe"" comun=" & Emptosave & " folder=""" & v_CarpetaDatos & """"
        Interaction.Shell(CmdSave, AppWinStyle.NormalFocus, True)
        If File.Exists(v_CarpetaDatos & "\autodepur.log") Then
            File.Delete(v_CarpetaDatos & "\autodepur.log")
            v_StopKillEvents = True
        End If

    End Sub

    ''' <summary>
    ''' Runs each recalculation number typed in Cl_recalculos, separated by dots, waiting for each.
    ''' The first run that leaves autorecal.log stops the rest and sets the flag.
    ''' </summary>
    Public Sub S_ejecutar_recalculos(EMptosave As String)

        v_StopKillEvents = False
        If File.Exists(v_CarpetaDatos & "\autorecal.log") Then
            File.Delete(v_CarpetaDatos & "\autorecal.log")
        End If

        ' The extra dot ends the list with an empty entry. For example "3.12" becomes "3.12.",
        ' split into "3", "12" and "", and Val("") = 0 is skipped below, as is any non-positive
        ' entry.
        Dim ArrayRecalc() As String = Split(Cl_recalculos.Text & ".", ".")
        For iii As Integer = 0 To (ArrayRecalc.Count - 1)
            If Val(ArrayRecalc(iii)) > 0 Then
                Dim CmdSave As String = """" & v_CarpetaExe & "\recalc.exe"" comun=" & EMptosave & " r/" & Trim(ArrayRecalc(iii)) & " folder=""" & v_CarpetaDatos & """"
                AuditoriaSave("Recalculando .. Recalculando " & ArrayRecalc(iii))
                Interaction.Shell(CmdSave, AppWinStyle.NormalFocus, True)
                If File.Exists(v_CarpetaDatos & "\autorecal.log") Then
                    AuditoriaSave("Error. Recáculo " & ArrayRecalc(iii) & " . " & CmdSave)
                    v_StopKillEvents = True
                    Exit For
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' A cancelled dialog leaves SelectedPath empty, and then the company list is cleared instead
    ''' of rescanned.
    ''' </summary>
    Public Sub S_Buscar_Carpeta()

        Dim fbd As New System.Windows.Forms.FolderBrowserDialog()
        fbd.ShowDialog()
        Cl_carpeta.Text = fbd.SelectedPath
        If Trim(Cl_carpeta.Text) > " " Then
            S_buscar_empresas()
        Else
            lista_empresas.Children.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Tries codes 01 to 99 (Format(7,"00") gives "07") and adds a checkbox for each totalNN.gnt
    ''' found. The label is the code plus up to 40 characters of the file's first line, and the code
    ''' prefix is what later steps read back.
    ''' </summary>
    Public Sub S_buscar_empresas()
        Dim codComun As String = ""
        Dim FileComun As String = ""
        Dim DescComuN As String = ""
        Dim Icomun As Integer = 0
        lista_empresas.Children.Clear()

        For Icomun = 1 To 99
            codComun = Trim(Format(Icomun, "00"))
            FileComun = Cl_carpeta.Text & "\total" & codComun & ".gnt"
            If File.Exists(FileComun) Then
                Dim l_LeerComun As New StreamReader(FileComun)
                DescComuN = Mid(l_LeerComun.ReadLine, 1, 40)
                l_LeerComun.Close()
                Dim checkComuno As Boolean = False
                Dim l_personali As New ReadWriteRegistry
                ' The saved selection is a string such as "01.03."; looking for the code plus a
                ' dot ticks the company.
                If InStr(l_personali.ReadRegistro("process_service_company_sel", ""), codComun & ".") Then
                    checkComuno = True
                End If

                Dim emptolist As New CheckBox With {.Height = 20, .Name = "Emp" & Trim(codComun), .IsChecked = checkComuno, .Content = codComun & " " & DescComuN}
                lista_empresas.Children.Add(emptolist)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Appends a timestamped line to LKServices_&lt;year&gt;.con in the data folder, or to
    ''' FileToSave when given. Nothing is logged while no folder is set.
    ''' </summary>
    Sub AuditoriaSave(DatotoSave As String, Optional FileToSave As String = "")

        If Cl_carpeta.Text.Trim < " " Then
            Exit Sub
        End If

        Dim Stringtosavefile As String = ""
        If Trim(FileToSave) > " " Then
            Stringtosavefile = FileToSave
        Else
            Stringtosavefile = Cl_carpeta.Text & "\" & "LKServices_" & Trim(Date.Now.Year) & ".con"
        End If

        ' The text "lk_services" is joined directly to the message with no separator; tabs
        ' separate the other fields.
        Dim Line As String = Trim(Date.Now) & vbTab & Trim(DatotoSave) & "lk_services" & vbTab & FileToSave & vbNewLine
        My.Computer.FileSystem.WriteAllText(Stringtosavefile, Line, True)
    End Sub

    ''' <summary>
    ''' Writes the form state back under the same keys S_load_personalizacion reads. The
    ''' close-session and close-file values written for recal_active are then replaced by the two
    ''' checkbox states.
    ''' </summary>
    Sub S_save_personalizacion()

        Dim l_personali As New ReadWriteRegistry
        l_personali.WriteRegistro("process_service_folder", Trim(Cl_carpeta.Text), "")
        If Ch_recalculos.IsChecked Then
            l_personali.WriteRegistro("process_service_recal_active", "1", "")
            l_personali.WriteRegistro("process_service_close_sessions", "1", "")
            l_personali.WriteRegistro("process_service_close_files", "1", "")
        Else
            l_personali.WriteRegistro("process_service_recal_active", "0", "")
        End If

        l_personali.WriteRegistro("process_service_recal_todo", Trim(Cl_recalculos.Text), "")

        If Ch_cerrarSesiones.IsChecked Then
            l_personali.WriteRegistro("process_service_close_sessions", "1", "")
        Else
            l_personali.WriteRegistro("process_service_close_sessions", "0", "")
        End If
        If Ch_cerrarFicheros.IsChecked Then
            l_personali.WriteRegistro("process_service_close_files", "1", "")
        Else
            l_personali.WriteRegistro("process_service_close_files", "0", "")
        End If
        ' Empresas seleccionadas
        Dim ListEmpresasSelected As String = ""
        For Each Lista As UIElement In lista_empresas.Children
            If LCase(Lista.GetType().Name) = "checkbox" Then
                Dim Checkemp As CheckBox = Lista
                If Checkemp.IsChecked() Then
                    ' Builds "01.03." from ticked companies, the form S_buscar_empresas searches
                    ' with InStr.
                    ListEmpresasSelected &= Checkemp.Content.ToString.Substring(0, 2) & "."
                End If
            End If
        Next

        l_personali.WriteRegistro("process_service_company_sel", ListEmpresasSelected, "")

    End Sub

    ''' <summary>
    ''' Saves the settings and ends the whole process.
    ''' </summary>
    Private Sub Bot_guardar_Click(sender As Object, e As RoutedEventArgs) Handles Bot_guardar.Click
        S_save_personalizacion()
        End
    End Sub

    Private Sub Bot_carpeta_Click(sender As Object, e As RoutedEventArgs) Handles Bot_carpeta.Click
        S_Buscar_Carpeta()
    End Sub

    ''' <summary>
    ''' Settings load before the automatic run, because the run reads the folder, options and ticked
    ''' companies from the form.
    ''' </summary>
    Private Sub MainWindow_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        S_load_personalizacion()
        If Command() = "lnks" Then S_ejecutar_killevents()
    End Sub

    ''' <summary>
    ''' Shows the digits of Rnd with separators removed, and accepts the first five of them followed
    ''' by "999". For example, 0.7055475 shows "07055475" and needs "07055999".
    ''' </summary>
    Private Sub Bot_ejecutar_Click(sender As Object, e As RoutedEventArgs) Handles Bot_ejecutar.Click
        Dim keybot As String = Trim(Rnd)
        keybot = Replace(keybot, ",", "")
        keybot = Replace(keybot, ".", "")
        Dim respuesta As String = InputBox("Clave: " & Trim(keybot), "Indique Clave")
        If keybot.Trim.Substring(0, 5) & "999" = respuesta.Trim Then
            S_ejecutar_killevents()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the folder box rescans companies for the typed path.
    ''' </summary>
    Private Sub Cl_carpeta_keydown(sender As Object, e As KeyEventArgs)
        If e.Key = Key.Enter Then
            S_buscar_empresas()
        End If
    End Sub
End Class
