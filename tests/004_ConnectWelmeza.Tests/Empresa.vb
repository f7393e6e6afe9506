Imports System.IO
Imports System.Windows.Forms
Imports System.Xml
Imports Microsoft.Win32

''' <summary>
''' Shared by the tests of the .nsd programs (linked into each test project): a company data folder
''' laid out from the parts' data folders, the registry pointing NSGUTIL's LocalizaEMpresa at it, and
''' answers to the dialogs the jobs open.
''' </summary>
Module Empresa

    Private Clave As RegistryKey

    ''' <summary>Copies the given data folders (copied beside the tests) into a new company folder.</summary>
    Function Prepara(ByVal ParamArray datos() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "nsn-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "salida"))
        For Each d As String In datos
            For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, d))
                File.Copy(f, Path.Combine(dir, Path.GetFileName(f)), True)
            Next
        Next
        ' The key stays open: Mono then keeps these values for this process, whatever other test
        ' processes write to the registry meanwhile.
        If Clave Is Nothing Then Clave = Registry.CurrentUser.CreateSubKey("SOFTWARE\NSN\Contanet_Gestion\Settings")
        Clave.SetValue("DATOS_DIR", dir)
        Clave.SetValue("Active", "total01.gnt")
        Clave.SetValue("Exe_Dir", AppDomain.CurrentDomain.BaseDirectory)
        Return dir
    End Function

    ''' <summary>Sets one key of a program's XML settings file.</summary>
    Sub Parametro(ByVal fichero As String, ByVal clave As String, ByVal valor As String)
        Dim doc As New XmlDocument
        doc.Load(fichero)
        doc.SelectSingleNode("/GBSetup/" & clave).InnerText = valor
        doc.Save(fichero)
    End Sub

    ''' <summary>Shows the form as the program does and lets its Load run.</summary>
    Function Abre(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Control(Of T As Control)(ByVal f As Control, ByVal nombre As String) As T
        Return CType(f.Controls.Find(nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Runs accion on the next form that opens (a MsgBox, a dialog, a pick list) while the job
    ''' waits for it.
    ''' </summary>
    Sub Responde(ByVal accion As Action(Of Form))
        Dim antes As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim nuevo As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not antes.Contains(f))
                               If nuevo Is Nothing Then Exit Sub
                               t.Stop()
                               accion(nuevo)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers a message box (Yes, No, OK).</summary>
    Sub Contesta(ByVal respuesta As DialogResult)
        Responde(Sub(f) f.DialogResult = respuesta)
    End Sub

    ''' <summary>Picks the first row showing texto in the next pick list (NSGUTIL's ListaSeleccion).</summary>
    Sub Elige(ByVal texto As String)
        Responde(Sub(f)
                     Control(Of TextBox)(f, "Buscar").Text = texto
                     Control(Of Button)(f, "BotAceptar").PerformClick()
                 End Sub)
    End Sub

    ''' <summary>A key pressed on a control as Mono's message loop passes it: key down, then its character.</summary>
    Sub Tecla(ByVal c As Control, ByVal tecla As Keys)
        For Each mensaje As Integer In {&H100, &H102}
            Dim m As Message = Message.Create(c.Handle, mensaje, New IntPtr(tecla), IntPtr.Zero)
            If c.PreProcessControlMessage(m) <> PreProcessControlState.MessageProcessed Then
                GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {m})
            End If
        Next
    End Sub

    ''' <summary>The fields of one exported line.</summary>
    Function Columnas(ByVal linea As String) As String()
        Return linea.Split(New String() {"|#|"}, StringSplitOptions.None)
    End Function

End Module
