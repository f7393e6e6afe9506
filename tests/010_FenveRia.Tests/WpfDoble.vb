' Test double of the WPF and MahApps.Metro types that 010's modules, PageEditClient, PageConfig,
' PageEditEvent, PageEditShop and PageEditNotice use (WPF does not load under Mono), and of the part of those pages that the
' XAML compiler generates: their named controls and their event wiring. The Metro dialog notes each message and answers
' with Respuesta.
Imports System.Windows.Controls

Namespace Global.System.Windows
    Public Class RoutedEventArgs
        Inherits EventArgs
        Public Property Handled As Boolean
        ''' <summary>
        ''' Filled only by TextBox.PierdeFoco; for every other event raised here it stays Nothing.
        ''' </summary>
        Public Property OriginalSource As Object
    End Class

    Public Delegate Sub RoutedEventHandler(sender As Object, e As RoutedEventArgs)

    Public Class UIElement
        ''' <summary>
        ''' Moves nothing and always reports success, so code that tabs onward runs its whole path
        ''' with no change of focus.
        ''' </summary>
        Public Function MoveFocus(r As Input.TraversalRequest) As Boolean
            Return True
        End Function
    End Class

    Public Class FrameworkElement
        Inherits UIElement
        Public Property Name As String = ""
        Public Property Opacity As Double = 1
        Public Property IsEnabled As Boolean = True
        ''' <summary>
        ''' Only Cargar raises Loaded; Initialized and PreviewKeyDown are declared so that handlers
        ''' can bind, but nothing here raises them.
        ''' </summary>
        Public Event Loaded As RoutedEventHandler
        Public Event Initialized As EventHandler
        Public Event PreviewKeyDown As Input.KeyEventHandler

        ''' <summary>
        ''' Always True, with no effect on which control has focus.
        ''' </summary>
        Public Function Focus() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Raises Loaded at the point WPF would, with fresh arguments on each call, so calling it
        ''' twice runs the Loaded handlers twice.
        ''' </summary>
        Public Sub Cargar()
            RaiseEvent Loaded(Me, New RoutedEventArgs)
        End Sub
    End Class

    Public Class Window
        Inherits FrameworkElement
        ''' <summary>
        ''' Ignores its argument and returns a new MetroWindow on every call, which is the type the
        ''' ShowMessageAsync extension below takes.
        ''' </summary>
        Public Shared Function GetWindow(o As Object) As Window
            Return New MahApps.Metro.Controls.MetroWindow
        End Function
    End Class
End Namespace

Namespace Global.System.Windows.Input
    ''' <summary>
    ''' Only these keys exist, so handlers that compare e.Key can be driven only with them.
    ''' </summary>
    Public Enum Key
        None
        Enter
        Escape
        Down
        Up
    End Enum

    Public Enum FocusNavigationDirection
        ''' <summary>
        ''' Bracketed because Next is a Visual Basic keyword.
        ''' </summary>
        [Next]
        Up
    End Enum

    Public Class TraversalRequest
        ''' <summary>
        ''' The direction is discarded; MoveFocus never reads the request.
        ''' </summary>
        Public Sub New(d As FocusNavigationDirection)
        End Sub
    End Class

    Public Class KeyEventArgs
        Inherits RoutedEventArgs
        Public Property Key As Key
    End Class

    Public Delegate Sub KeyEventHandler(sender As Object, e As KeyEventArgs)

    Public Class KeyConverter
        ''' <summary>
        ''' Returns the enum member's name: Key.Enter gives "Enter".
        ''' </summary>
        Public Function ConvertToString(k As Key) As String
            Return k.ToString
        End Function
    End Class
End Namespace

Namespace Global.System.Windows.Navigation
    Public Class NavigationService
        ''' <summary>
        ''' GoBack sets it and nothing resets it, so a test can read whether the page navigated
        ''' back.
        ''' </summary>
        Public Property Volvio As Boolean
        ''' <summary>
        ''' Always True, so a guard on CanGoBack never skips GoBack.
        ''' </summary>
        Public ReadOnly Property CanGoBack As Boolean = True
        Public Sub GoBack()
            Volvio = True
        End Sub
    End Class
End Namespace

Namespace Global.System.Windows.Controls
    Public Class TextChangedEventArgs
        Inherits RoutedEventArgs
    End Class

    Public Delegate Sub TextChangedEventHandler(sender As Object, e As TextChangedEventArgs)

    Public Class Page
        Inherits FrameworkElement
        ''' <summary>
        ''' Created once with the page and returned on every read, so Volvio set through one read is
        ''' seen through the next.
        ''' </summary>
        Public ReadOnly Property NavigationService As New Navigation.NavigationService
    End Class

    ''' <summary>Setting another Text raises TextChanged, as a WPF TextBox does.</summary>
    Public Class TextBox
        Inherits FrameworkElement
        ''' <summary>
        ''' Starts as "" rather than Nothing.
        ''' </summary>
        Private texto As String = ""
        ''' <summary>
        ''' Only stored; changing Text does not move it.
        ''' </summary>
        Public Property SelectionStart As Integer
        ''' <summary>
        ''' Declared so that handlers can bind; nothing here raises KeyDown.
        ''' </summary>
        Public Event KeyDown As Input.KeyEventHandler
        Public Event TextChanged As TextChangedEventHandler
        Public Event LostFocus As RoutedEventHandler
        Public Property Text As String
            Get
                Return texto
            End Get
            Set(value As String)
                ' An unchanged value raises nothing. The Visual Basic string "=" counts Nothing
                ' equal to "", so setting Nothing on an empty box is ignored too and Text stays
                ' "". Changing "TI1" to "TI2" raises TextChanged once.
                If value = texto Then Exit Property
                texto = value
                RaiseEvent TextChanged(Me, New TextChangedEventArgs)
            End Set
        End Property

        Public Sub PierdeFoco()
            ' OriginalSource is the box itself, for handlers that read the source from the
            ' arguments rather than from the sender.
            RaiseEvent LostFocus(Me, New RoutedEventArgs With {.OriginalSource = Me})
        End Sub
    End Class

    Public Class Border
        Inherits FrameworkElement
        ''' <summary>
        ''' Typed Object, so it takes whatever BrushConverter.ConvertFrom or an ImageBrush yields.
        ''' </summary>
        Public Property Background As Object
    End Class

    Public Class PasswordBox
        Inherits FrameworkElement
        Public Property Password As String = ""
    End Class

    Public Class Label
        Inherits FrameworkElement
        Public Property Content As Object
    End Class

    Public Class ListBox
        Inherits FrameworkElement
        ''' <summary>
        ''' Two separate lists: adding to SelectedItems does not check that the item is in Items.
        ''' </summary>
        Public ReadOnly Property Items As New List(Of Object)
        Public ReadOnly Property SelectedItems As New List(Of Object)
    End Class

    Public Class Button
        Inherits FrameworkElement
        Public Event Click As RoutedEventHandler
        Public Sub PerformClick()
            ' The sender is the button, and the Click handlers run at once, in the order they were
            ' added.
            RaiseEvent Click(Me, New RoutedEventArgs)
        End Sub
    End Class
End Namespace

Namespace Global.System.Windows.Media
    Public Class ImageSource
    End Class

    Public Class Brush
    End Class

    Public Class ImageBrush
        Inherits Brush
        ''' <summary>
        ''' The image is not kept.
        ''' </summary>
        Public Sub New(imagen As ImageSource)
        End Sub
    End Class

    Public Class BrushConverter
        Public Function ConvertFrom(valor As Object) As Object
            ' Returns its argument unchanged, so a colour string given here reaches Background
            ' still as a string.
            Return valor
        End Function
    End Class
End Namespace

Namespace Global.System.Windows.Media.Imaging
    Public Class BitmapImage
        Inherits ImageSource
        ''' <summary>
        ''' Kept as set; BeginInit and EndInit do nothing, and no file is read.
        ''' </summary>
        Public Property UriSource As Uri
        Public Sub BeginInit()
        End Sub
        Public Sub EndInit()
        End Sub
    End Class
End Namespace

Namespace Global.Microsoft.Win32
    ''' <summary>Answers as a cancelled dialog.</summary>
    Public Class OpenFileDialog
        Public Property DefaultExt As String
        Public Property Filter As String
        Public Property FileName As String = ""
        Public Function ShowDialog() As Boolean?
            ' Always False, and FileName stays "", so code that goes on only when the result is
            ' True takes the cancelled branch.
            Return False
        End Function
    End Class
End Namespace

Namespace Global.MahApps.Metro.Controls
    Public Class MetroWindow
        Inherits System.Windows.Window
    End Class

    ''' <summary>Setting IsChecked to True raises Checked, as the switch does.</summary>
    Public Class ToggleSwitch
        Inherits System.Windows.FrameworkElement
        Private valor As Boolean?
        Public Event Checked As RoutedEventHandler
        Public Property IsChecked As Boolean?
            Get
                Return valor
            End Get
            Set(value As Boolean?)
                valor = value
                ' Raised on every set to True, even when the value is already True; False or
                ' Nothing is only stored. With Nothing, "value = True" gives Nothing, which If
                ' treats as False.
                If value = True Then RaiseEvent Checked(Me, New RoutedEventArgs)
            End Set
        End Property
    End Class
End Namespace

Namespace Global.MahApps.Metro.Controls.Dialogs
    Public Enum MessageDialogStyle
        Affirmative
        AffirmativeAndNegative
    End Enum

    Public Enum MessageDialogResult
        Negative = 0
        Affirmative = 1
    End Enum

    Public Class MetroDialogSettings
        ''' <summary>
        ''' Only stored; ShowMessageAsync ignores both button texts.
        ''' </summary>
        Public Property AffirmativeButtonText As String
        Public Property NegativeButtonText As String
    End Class

    Public Module DialogManager
        ''' <summary>
        ''' Every message shown, in order, across the whole test process; nothing here clears it, so
        ''' a test compares against its count before acting.
        ''' </summary>
        Public ReadOnly Mostrados As New List(Of String)
        ''' <summary>
        ''' Shared by all callers and Affirmative by default; a test that sets Negative leaves it
        ''' that way for later tests unless it sets it back.
        ''' </summary>
        Public Respuesta As MessageDialogResult = MessageDialogResult.Affirmative

        ''' <summary>
        ''' Marked as an extension so the pages can call it on a MetroWindow as if it were a member.
        ''' </summary>
        <Runtime.CompilerServices.Extension>
        Public Function ShowMessageAsync(w As MetroWindow, titulo As String, mensaje As String, estilo As MessageDialogStyle, ajustes As MetroDialogSettings) As Task(Of MessageDialogResult)
            ' Only the message is recorded; title, style and settings are dropped.
            Mostrados.Add(mensaje)
            ' An already completed task, so code awaiting it resumes at once, with no dialog in
            ' between.
            Return Task.FromResult(Respuesta)
        End Function
    End Module
End Namespace

Partial Public Class PageEditClient
    Inherits Page

    ''' <summary>
    ''' The fields are WithEvents so that Handles clauses in the page's other partial part bind to
    ''' them; their initializers run before any constructor body.
    ''' </summary>
    Friend WithEvents ButtonUpdateClient As New Button
    Friend WithEvents ButtonCancelClient As New Button
    ''' <summary>
    ''' Only some boxes get a Name; a handler that tells boxes apart by the sender's Name sees ""
    ''' for the rest.
    ''' </summary>
    Friend WithEvents TextCode As New TextBox With {.Name = "TextCode"}
    Friend WithEvents EditClient As New Button
    Friend WithEvents TextName As New TextBox
    Friend WithEvents TextNif As New TextBox
    Friend WithEvents TextLastName As New TextBox
    Friend WithEvents TextDate As New TextBox With {.Name = "TextDate"}
    Friend WithEvents TextAddress As New TextBox
    Friend WithEvents TextCP As New TextBox
    Friend WithEvents TextCity As New TextBox
    Friend WithEvents TextProvince As New TextBox
    Friend WithEvents TextCountry As New TextBox
    Friend WithEvents TextEmail As New TextBox
    Friend WithEvents Textphone As New TextBox
    Friend WithEvents TextUser As New TextBox With {.Name = "TextUser"}
    Friend WithEvents TextPassword As New PasswordBox
    Friend WithEvents lblclv As New Label
    ''' <summary>
    ''' Setting IsChecked to True raises Checked, which runs any handler bound to it through
    ''' Handles.
    ''' </summary>
    Friend WithEvents OptActiveUser As New MahApps.Metro.Controls.ToggleSwitch
End Class

Partial Public Class PageConfig
    Inherits Page

    Friend WithEvents ButtonUpdateConfig As New Button
    Friend WithEvents ButtonCancelConfig As New Button
    Friend WithEvents TextPathImages As New TextBox
    Friend WithEvents TextNewCounter As New TextBox
    Friend WithEvents TextNewTemplate As New TextBox
    Friend WithEvents BotonCodeBar As New Button
    Friend WithEvents LblProcesoCodigoBarras As New Label
    Friend WithEvents listEmp As New ListBox
    Friend WithEvents ClEmailCorreo As New TextBox
    Friend WithEvents ClEmailPassWord As New PasswordBox
    Friend WithEvents ClEmailUsuario As New TextBox
    Friend WithEvents ClEmailPuerto As New TextBox
    Friend WithEvents ClEmailSMTP As New TextBox
    Friend WithEvents ClEmailNotif As New TextBox
    Friend WithEvents OptActiveSSL As New MahApps.Metro.Controls.ToggleSwitch
End Class

Partial Public Class PageEditEvent
    Inherits Page

    ''' <summary>
    ''' This page has no constructor here, so its LostFocus and Click handlers are attached only
    ''' when InitializeComponent below runs, and each call attaches them again.
    ''' </summary>
    Friend WithEvents ButtonUpdateEvent As New Button
    Friend WithEvents ButtonCancelEvent As New Button
    Friend WithEvents Img As New Border
    Friend WithEvents ButtonUpdateImageEvent As New Button
    Friend WithEvents TextReference As New TextBox With {.Name = "TextReference"}
    Friend WithEvents TextName As New TextBox With {.Name = "TextName"}
    Friend WithEvents TextImage As New TextBox With {.Name = "TextImage"}
    Friend WithEvents TextFrom As New TextBox With {.Name = "TextFrom"}
    Friend WithEvents TextTo As New TextBox With {.Name = "TextTo"}
    Friend WithEvents TextAdress As New TextBox With {.Name = "TextAdress"}
    Friend WithEvents TextProvince As New TextBox With {.Name = "TextProvince"}
    Friend WithEvents TextCity As New TextBox With {.Name = "TextCity"}
    Friend WithEvents TextIsland As New TextBox With {.Name = "TextIsland"}
    Friend WithEvents TextHour As New TextBox With {.Name = "TextHour"}
    Friend WithEvents TextMapX As New TextBox With {.Name = "TextMapX"}
    Friend WithEvents TextComment As New TextBox With {.Name = "TextComment"}

    ''' <summary>The events PageEditEvent.xaml wires by attribute (the buttons' Click handlers take no arguments).</summary>
    Public Sub InitializeComponent()
        AddHandler TextReference.LostFocus, AddressOf Text_LostFocus
        AddHandler ButtonUpdateEvent.Click, Sub(o, e) BottonSave()
    End Sub
End Class

Partial Public Class PageEditShop
    Inherits Page

    ''' <summary>
    ''' Keeps the name ButtonUpdateEvent on the shop page, and the constructor below wires the save
    ''' to it.
    ''' </summary>
    Friend WithEvents ButtonUpdateEvent As New Button
    Friend WithEvents Img As New Border
    Friend WithEvents TextReference As New TextBox With {.Name = "TextReference"}
    Friend WithEvents TextName As New TextBox With {.Name = "TextName"}
    Friend WithEvents TextImage As New TextBox With {.Name = "TextImage"}
    Friend WithEvents TextAdress As New TextBox With {.Name = "TextAdress"}
    Friend WithEvents TextProvince As New TextBox With {.Name = "TextProvince"}
    Friend WithEvents TextCity As New TextBox With {.Name = "TextCity"}
    Friend WithEvents TextIsland As New TextBox With {.Name = "TextIsland"}
    Friend WithEvents TextCountry As New TextBox With {.Name = "TextCountry"}
    Friend WithEvents Textemail As New TextBox With {.Name = "Textemail"}
    Friend WithEvents TextPostCode As New TextBox With {.Name = "TextPostCode"}
    Friend WithEvents TextWeb As New TextBox With {.Name = "TextWeb"}
    Friend WithEvents TextPhone As New TextBox With {.Name = "TextPhone"}
    Friend WithEvents TextHour As New TextBox With {.Name = "TextHour"}
    Friend WithEvents TextMapX As New TextBox With {.Name = "TextMapX"}
    Friend WithEvents TextComment As New TextBox With {.Name = "TextComment"}

    ''' <summary>The constructor the XAML compiler gives a page without one, with the events PageEditShop.xaml wires by attribute.</summary>
    Public Sub New()
        ' Field initializers have already run at this point, so TextReference and
        ' ButtonUpdateEvent exist when the handlers are added.
        AddHandler TextReference.LostFocus, AddressOf Text_LostFocus
        ' The lambda drops the sender and the arguments because BottonSave takes none.
        AddHandler ButtonUpdateEvent.Click, Sub(o, e) BottonSave()
    End Sub
End Class

Partial Public Class PageEditNotice
    Inherits Page

    Friend WithEvents ButtonUpdateEvent As New Button
    Friend WithEvents Img As New Border
    Friend WithEvents TextReference As New TextBox With {.Name = "TextReference"}
    Friend WithEvents TextName As New TextBox With {.Name = "TextName"}
    Friend WithEvents TextImage As New TextBox With {.Name = "TextImage"}
    Friend WithEvents TextDateNotice As New TextBox With {.Name = "TextDateNotice"}
    Friend WithEvents TextCategory As New TextBox With {.Name = "TextCategory"}
    Friend WithEvents TextEnlace As New TextBox With {.Name = "TextEnlace"}
    Friend WithEvents TextComment As New TextBox With {.Name = "TextComment"}

    ''' <summary>The constructor the XAML compiler gives a page without one, with the events PageEditNotice.xaml wires by attribute.</summary>
    Public Sub New()
        ' Wired the same way as the shop page: leaving the reference box runs Text_LostFocus, and
        ' the button runs BottonSave.
        AddHandler TextReference.LostFocus, AddressOf Text_LostFocus
        AddHandler ButtonUpdateEvent.Click, Sub(o, e) BottonSave()
    End Sub
End Class
