' Test double of the WPF types that 003's MainWindow.xaml.vb uses (WPF does not load under
' Mono), and of the part of MainWindow that the XAML compiler generates: its named controls.
Namespace Global.System.Windows
    Public Class UIElement
    End Class

    Public Class FrameworkElement
        Inherits UIElement
        Public Property Name As String
        Public Property Height As Double
    End Class

    Public Class RoutedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub RoutedEventHandler(sender As Object, e As RoutedEventArgs)

    Public Class Window
        Inherits FrameworkElement
        Public Event Initialized As EventHandler
        Public Property Cerrada As Boolean

        Public Sub Close()
            Cerrada = True
        End Sub

        Protected Sub OnInitialized()
            RaiseEvent Initialized(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace Global.System.Windows.Controls
    Public Class ContentControl
        Inherits FrameworkElement
        Public Property Content As Object
    End Class

    Public Class CheckBox
        Inherits ContentControl
        Public Property IsChecked As Boolean? = False
    End Class

    Public Class Button
        Inherits ContentControl
        Public Event Click As RoutedEventHandler
    End Class

    Public Class TextBox
        Inherits FrameworkElement
        Public Property Text As String = ""
    End Class

    Public Class StackPanel
        Inherits FrameworkElement
        Public ReadOnly Property Children As New List(Of UIElement)
    End Class
End Namespace

Namespace Global.System.Windows.Input
    Public Enum Key
        None
        Enter
    End Enum

    Public Class KeyEventArgs
        Inherits RoutedEventArgs
        Public Property Key As Key
    End Class
End Namespace

Partial Class MainWindow
    Inherits System.Windows.Window

    Friend WithEvents Bot_ejecutar As New System.Windows.Controls.Button
    Friend WithEvents Bot_guardar As New System.Windows.Controls.Button
    Friend WithEvents Bot_carpeta As New System.Windows.Controls.Button
    Friend WithEvents Cl_carpeta As New System.Windows.Controls.TextBox
    Friend WithEvents lista_empresas As New System.Windows.Controls.StackPanel
    Friend WithEvents Ch_recalculos As New System.Windows.Controls.CheckBox
    Friend WithEvents Cl_recalculos As New System.Windows.Controls.TextBox
    Friend WithEvents Ch_cerrarSesiones As New System.Windows.Controls.CheckBox
    Friend WithEvents Ch_cerrarFicheros As New System.Windows.Controls.CheckBox

    ''' <summary>As WPF does when the window is built: Initialized once the controls exist.</summary>
    Public Sub New()
        OnInitialized()
    End Sub
End Class

' The test assembly is an Exe only so that MainWindow's "End" statements compile.
Module Programa
    Sub Main()
    End Sub
End Module
