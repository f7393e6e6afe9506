Imports System.Collections.Concurrent
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Zenveza.Look

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as the user runs it: es-EC culture, one UI thread, the working folder of
''' prepare-run.sh, and three users of the database (one per role) that the tests log in with.
''' Message boxes are answered with OK and their texts kept in Mensajes.
''' </summary>
Public Class Entorno
    Implements IDisposable

    Public Shared ReadOnly Usuarios As String(,) = {
        {"PRUEBAADM", "0990000011", "CARLOS", "PRUEBA", "Masculino", "Administrador", "adm2024"},
        {"PRUEBAOPT", "0990000012", "LAURA", "PRUEBA", "Femenino", "Optómetra", "opt2024"},
        {"PRUEBAVEN", "0990000013", "JUAN", "PRUEBA", "Masculino", "Vendedor", "ven2024"}}
    Public Shared ReadOnly Mensajes As New List(Of String)
    ''' <summary>Button a message box is answered with (OK closes it); EnPantalla resets it to OK.</summary>
    Public Shared Respuesta As DialogResult = DialogResult.OK
    ''' <summary>When set, the next open-file dialog gets this file (a full path, or a name in the folder it shows) and Open is pressed; then it is cleared.</summary>
    Public Shared Archivo As String
    Private Shared contestado As Form
    ''' <summary>When set, the next modal window (not a message box) is handed to this action instead of being closed; then it is cleared. Assert after EnPantalla's action, not in it.</summary>
    Public Shared EnVentana As Action(Of Form)
    Private Shared enUso As Form
    Private Shared ReadOnly trabajos As New BlockingCollection(Of Action)
    Private Shared hilo As Thread
    Private ReadOnly carpeta As String

    Public Sub New()
        Sql("DELETE FROM dbo.tbdsUsuarios WHERE usremp LIKE 'PRUEBA%'")
        Sql("DELETE FROM dbo.tbdsEmpresa WHERE emplog LIKE 'PRUEBA%'")
        Sql("DELETE FROM dbo.tbdsEmpleados WHERE trbusr LIKE 'PRUEBA%'")
        For u As Integer = 0 To Usuarios.GetUpperBound(0)
            Sql("INSERT INTO dbo.tbdsEmpleados (trbusr,trbced,trbnom,trbapel,trbgen) VALUES (@a,@b,@c,@d,@e)",
                Usuarios(u, 0), Usuarios(u, 1), Usuarios(u, 2), Usuarios(u, 3), Usuarios(u, 4))
            Sql("INSERT INTO dbo.tbdsEmpresa (emplog,empced,empcrg) VALUES (@a,@b,@c)", Usuarios(u, 0), Usuarios(u, 1), Usuarios(u, 5))
            Sql("INSERT INTO dbo.tbdsUsuarios (usremp,usrswt,usraut) VALUES (@a,@b,0)", Usuarios(u, 0), mdlRutinas.Encriptar(Usuarios(u, 6)))
        Next
        carpeta = Path.Combine(Path.GetTempPath(), "zenveza-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Directory.SetCurrentDirectory(carpeta)
        Preparar()
    End Sub

    ''' <summary>Runs prepare-run.sh on the working folder, as start.sh does at every start.</summary>
    Public Shared Sub Preparar()
        Dim dir As New DirectoryInfo(AppContext.BaseDirectory)
        Do Until File.Exists(Path.Combine(dir.FullName, "001_ZenvezaLook", "src", "prepare-run.sh"))
            dir = dir.Parent
        Loop
        Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(dir.FullName, "001_ZenvezaLook", "src", "prepare-run.sh") & """ """ & Directory.GetCurrentDirectory() & """") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM dbo.tbdsUsuarios WHERE usremp LIKE 'PRUEBA%'")
        Sql("DELETE FROM dbo.tbdsEmpresa WHERE emplog LIKE 'PRUEBA%'")
        Sql("DELETE FROM dbo.tbdsEmpleados WHERE trbusr LIKE 'PRUEBA%'")
        Directory.SetCurrentDirectory(Path.GetTempPath())
        ' rm, not Directory.Delete: under MONO_IOMAP the names holding "\" are read as paths.
        Process.Start("rm", "-rf """ & carpeta & """").WaitForExit()
    End Sub

    ''' <summary>Runs a statement on the program's database, values as @a, @b, @c ...</summary>
    Public Shared Function Sql(texto As String, ParamArray valores() As Object) As Object
        Using cn As New SqlConnection(Global.Zenveza.Look.My.MySettings.Default.SyvonoKloud)
            cn.Open()
            Using cmd As New SqlCommand(texto, cn)
                For i As Integer = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@" & ChrW(AscW("a"c) + i), valores(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs the action on the UI thread while a timer closes every message box and modal window it
    ''' opens (their texts go to Mensajes, cleared first).
    ''' </summary>
    Public Shared Sub EnPantalla(accion As Action)
        If hilo Is Nothing Then
            hilo = New Thread(Sub()
                                  For Each trabajo As Action In trabajos.GetConsumingEnumerable()
                                      trabajo()
                                  Next
                              End Sub)
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.IsBackground = True
            hilo.Start()
        End If
        Dim fallo As ExceptionDispatchInfo = Nothing
        Using hecho As New ManualResetEventSlim()
            trabajos.Add(Sub()
                             Thread.CurrentThread.CurrentCulture = New CultureInfo("es-EC")
                             Thread.CurrentThread.CurrentUICulture = Thread.CurrentThread.CurrentCulture
                             Mensajes.Clear()
                             Respuesta = DialogResult.OK
                             Archivo = Nothing
                             EnVentana = Nothing
                             Dim reloj As New System.Windows.Forms.Timer With {.Interval = 50}
                             AddHandler reloj.Tick, AddressOf CerrarMensajes
                             reloj.Start()
                             Try
                                 accion()
                             Catch ex As Exception
                                 fallo = ExceptionDispatchInfo.Capture(ex)
                             Finally
                                 reloj.Stop()
                                 reloj.Dispose()
                                 hecho.Set()
                             End Try
                         End Sub)
            hecho.Wait()
        End Using
        If fallo IsNot Nothing Then fallo.Throw()
    End Sub

    Private Shared Sub CerrarMensajes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim texto As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Mensajes.Add(If(texto Is Nothing, f.Text, CStr(texto.GetValue(f))))
                Dim boton As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = Respuesta OrElse b.Text = Respuesta.ToString())
                If Respuesta <> DialogResult.OK AndAlso boton IsNot Nothing Then boton.PerformClick() Else f.Close()
                contestado = Nothing
            ElseIf f Is contestado Then
                ' Open was pressed on this file dialog: it closes by itself.
            ElseIf f.Modal AndAlso f.Controls.Cast(Of Control)().Any(Function(c) c.GetType().Name = "MWFFileView") AndAlso Not SinMiniaturas(f) Then
                ' A file dialog still making thumbnails is answered or closed at the next tick.
            ElseIf f.Modal AndAlso Archivo IsNot Nothing AndAlso f.Controls.OfType(Of Button)().Any(Function(b) b.Text = "Open") Then
                f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Archivo
                Archivo = Nothing
                contestado = f
                ' Pressed after this tick, so a message box the dialog opens is closed by the next one.
                Dim abrir As Button = f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open")
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    abrir.PerformClick()
                                                    contestado = Nothing
                                                End Sub))
            ElseIf f Is enUso Then
                ' the action is still working in this window (its message boxes are closed by these nested ticks)
            ElseIf f.Modal AndAlso EnVentana IsNot Nothing Then
                Dim accion As Action(Of Form) = EnVentana
                EnVentana = Nothing
                enUso = f
                ' Posted, so the ticks go on closing the message boxes the action raises.
                f.BeginInvoke(Sub()
                                  Try
                                      accion(f)
                                  Finally
                                      enUso = Nothing
                                  End Try
                              End Sub)
            ElseIf f.Modal Then
                Mensajes.Add("ventana " & f.Name)
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mono's file dialog makes its thumbnails on a thread that holds a lock while it calls the UI thread,
    ''' and closing the dialog waits for that lock for ever. The thumbnails are stopped first (False while
    ''' that thread is busy: the next tick tries again).
    ''' </summary>
    Private Shared Function SinMiniaturas(f As Form) As Boolean
        Const campos As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim vista As Control = f.Controls.Cast(Of Control)().First(Function(c) c.GetType().Name = "MWFFileView")
        Dim creador As Object = vista.GetType().GetField("thumbCreator", campos).GetValue(vista)
        If creador Is Nothing Then Return True
        Dim cerrojo As Object = creador.GetType().GetField("lockobject", campos).GetValue(creador)
        If Not Monitor.TryEnter(cerrojo) Then Return False
        Try
            creador.GetType().GetField("stopped", campos).SetValue(creador, True)
        Finally
            Monitor.Exit(cerrojo)
        End Try
        Return True
    End Function

    ''' <summary>Raises KeyPress on a box as the keyboard does (Enter = ChrW(13)).</summary>
    Public Shared Sub Teclear(caja As Control, tecla As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(caja, New Object() {New KeyPressEventArgs(tecla)})
    End Sub

    ''' <summary>Raises Activated on a screen as Windows does when a message box or file dialog over it closes (Mono's do not).</summary>
    Public Shared Sub Activar(pantalla As Form)
        GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pantalla, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Types into the box with the focus as the keyboard does: what is pending runs first, then each character
    ''' reaches the box as WM_CHAR (KeyPress, then the box inserts it at the caret unless handled) and what that posts
    ''' runs before the next key.</summary>
    Public Shared Sub Teclear(caja As Control, texto As String)
        Application.DoEvents()
        For Each tecla As Char In texto
            GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(caja, New Object() {Message.Create(caja.Handle, &H102, New IntPtr(AscW(tecla)), IntPtr.Zero)})
            Application.DoEvents()
        Next
    End Sub
End Class

<CollectionDefinition("Programa")>
Public Class ProgramaCollection
    Implements ICollectionFixture(Of Entorno)
End Class
