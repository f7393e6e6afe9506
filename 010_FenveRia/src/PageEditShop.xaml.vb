' A page for editing one shop record in a table file. On load, CargarDatos reads the record whose
' reference is held in DatosBasMovil into the text boxes and shows its image. BottonSave writes
' the form back to the same table, and both BottonSave and BottonCancel then call SalirFrame,
' which leaves the page. Each method that reads or writes the table opens its own WelraNex.NSFile
' with DatosBasMovil's table name and folder and closes it before returning. Key handling, the
' save button's enabled state and the reference check react to typing and focus changes.
Imports System.Windows.Controls.Primitives
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs
Partial Public Class PageEditShop
    Inherits Page

    ''' <summary>
    ''' This runs on every Loaded event, so coming back to the page reads the record from the table
    ''' again.
    ''' </summary>
    Private Sub PageEditShop_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        CargarDatos()
    End Sub
    ''' <summary>
    ''' PreviewKeyDown tunnels down before the focused box sees the key, so Escape leaves the page
    ''' from any field. Keys whose source is not a UIElement are ignored.
    ''' </summary>
    Private Sub PageEditShop_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.PreviewKeyDown
        Dim element As UIElement = TryCast(e.OriginalSource, UIElement)
        If element Is Nothing Then
            Exit Sub
        End If
        If e.Key = Key.Escape Then
            SalirFrame()
        End If
        ' Enter and Down both move focus to the next element in tab order. Up moves focus to the
        ' element above.
        If e.Key = Key.Enter Or e.Key = Key.Down Then
            element.MoveFocus(New TraversalRequest(FocusNavigationDirection.[Next]))
        End If
        If e.Key = Key.Up Then
            element.MoveFocus(New TraversalRequest(FocusNavigationDirection.Up))
        End If

    End Sub
    ''' <summary>
    ''' Nothing is written to the table here, so any edits made on the form are lost.
    ''' </summary>
    Public Sub BottonCancel()
        SalirFrame()
    End Sub
    Public Sub BottonSave()
        ' Saving deletes the record loaded, even when its reference was changed in the box, and
        ' then adds a fresh record built from every field on the form.
        Dim NS As New WelraNex.NSFile
        NS.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        NS.Filter("")
        NS.Filter("\1\" & DatosBasMovil.ReferenceToEdit)
        ' RecordCount is read after positioning on the first match, and any count above zero
        ' triggers one Delete.
        NS.MoveFirst()
        ' The delete runs only on a match, so with no record loaded it just adds one.
        If NS.RecordCount > 0 Then
            NS.Delete()
        End If
        NS.AddNew()
        NS.Fields("referencia") = Me.TextReference.Text
        NS.Fields("titulo") = Me.TextName.Text
        NS.Fields("foto1") = Me.TextImage.Text
        NS.Fields("direccion") = Me.TextAdress.Text
        NS.Fields("provincia") = Me.TextProvince.Text
        NS.Fields("poblacion") = Me.TextCity.Text
        NS.Fields("isla") = Me.TextIsland.Text
        NS.Fields("pais") = Me.TextCountry.Text
        NS.Fields("email") = Me.Textemail.Text
        NS.Fields("cpostal") = Me.TextPostCode.Text
        NS.Fields("web") = Me.TextWeb.Text
        NS.Fields("email") = Me.Textemail.Text
        NS.Fields("telefonos") = Me.TextPhone.Text
        NS.Fields("isla") = Me.TextIsland.Text
        NS.Fields("horario") = Me.TextHour.Text
        NS.Fields("coordenadas") = Me.TextMapX.Text
        NS.Fields("comentario") = Me.TextComment.Text
        ' Update commits the new record before the file is closed. SalirFrame then leaves the page
        ' straight after saving.
        NS.Update()
        NS.CloseDB()
        SalirFrame()
    End Sub
    ''' <summary>
    ''' If a file is picked, its path goes into TextImage and the picture becomes the frame's
    ''' background. If the dialog is cancelled, the path is cleared and the background becomes plain
    ''' light grey, so a later save stores an empty foto1 in place of the old image.
    ''' </summary>
    Public Sub BuscaFoto()
        Dim dlg As New Microsoft.Win32.OpenFileDialog()
        dlg.DefaultExt = "*.bmp;*.gif;*.png;*.tif;*.jpg"
        dlg.Filter = "Ficheros Imagen|*.bmp;*.gif;*.png;*.tif;*.jpg"
        Dim result = dlg.ShowDialog()
        If result = True Then
            Dim RutaImagenAntigua As String = dlg.FileName
            Dim bi As New BitmapImage()
            bi.BeginInit()
            bi.UriSource = New Uri(dlg.FileName)
            bi.EndInit()
            Me.TextImage.Text = RutaImagenAntigua
            Me.Img.Background = New ImageBrush(bi)
        Else
            Dim bc As New BrushConverter()
            Img.Background = CType(bc.ConvertFrom("#FFF5F5F5"), Brush)
            Me.TextImage.Text = ""
        End If
    End Sub
    Private Sub Text_LostFocus(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' Sender is late-bound, so any box wired to this handler is matched by its lower-cased
        ' Name. Emptying TextReference here also disables the save button through Text_Change.
        Select Case LCase(sender.name)
            ' The reference of the shop being edited is its own, not another's, so it stays.
            Case "textreference" : If Trim(sender.Text) <> Trim(DatosBasMovil.ReferenceToEdit) AndAlso DatosBasMovil.IsOkReference(sender.Text) Then sender.text = ""
        End Select
    End Sub
    Public Sub DesdeFechaText_keypress(ByVal sender As Object, ByVal e As KeyEventArgs)

        Dim converter As New KeyConverter()
        ' The last character of the key's name is taken; for example Key.D5 gives "D5", which
        ' becomes "5", and Key.NumPad7 gives "7".
        Dim MiChar As String = Trim(Right(converter.ConvertToString(e.Key), 1))

        Select Case LCase(sender.name)
            Case "textfrom", "textto"
                LKUtil.pantX(sender, 5, 8, MiChar)
                ' The key is marked handled, so the box never gets the raw keystroke, and pantX
                ' alone decides what changes in TextFrom or TextTo.
                e.Handled = True
        End Select
    End Sub
    Public Sub SalirFrame()
        ' With no journal entry behind this page, nothing happens and the page stays shown.
        If Me.NavigationService.CanGoBack Then
            Me.NavigationService.GoBack()
        End If
    End Sub
    ''' <summary>
    ''' The save button is usable only while the reference holds visible text. For example, "  "
    ''' trims to length 0, so the button is disabled and drawn at 0.2 opacity.
    ''' </summary>
    Private Sub Text_Change(sender As Object, e As TextChangedEventArgs) Handles TextReference.TextChanged

        If Me.TextReference.Text.Trim.Length > 0 Then
            ButtonUpdateEvent.IsEnabled = True
            ButtonUpdateEvent.Opacity = 1
        Else
            ButtonUpdateEvent.IsEnabled = False
            ButtonUpdateEvent.Opacity = 0.2
        End If
    End Sub
    ''' <summary>
    ''' This loads the record whose reference equals DatosBasMovil.ReferenceToEdit, trimmed; with no
    ''' match every field stays blank.
    ''' </summary>
    Public Sub CargarDatos()
        Dim NS As New WelraNex.NSFile
        NS.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        NS.Filter("")
        NS.Filter("referencia= " & DatosBasMovil.ReferenceToEdit)
        NS.MoveFirst()
        If NS.RecordCount > 0 Then
            Me.TextReference.Text = Trim(NS.Fields("referencia"))
            Me.TextName.Text = Trim(NS.Fields("titulo"))
            Me.TextImage.Text = Trim(NS.Fields("foto1"))
            Me.TextAdress.Text = Trim(NS.Fields("direccion"))
            Me.TextProvince.Text = Trim(NS.Fields("provincia"))
            Me.TextCity.Text = Trim(NS.Fields("poblacion"))
            Me.TextIsland.Text = Trim(NS.Fields("isla"))
            Me.TextPostCode.Text = Trim(NS.Fields("cpostal"))
            Me.TextCountry.Text = Trim(NS.Fields("pais"))
            Me.TextIsland.Text = Trim(NS.Fields("isla"))
            Me.Textemail.Text = Trim(NS.Fields("email"))
            Me.TextWeb.Text = Trim(NS.Fields("web"))
            Me.TextPhone.Text = Trim(NS.Fields("telefonos"))
            Me.TextHour.Text = Trim(NS.Fields("horario"))
            Me.TextMapX.Text = Trim(NS.Fields("coordenadas"))
            Me.TextComment.Text = Trim(NS.Fields("comentario"))
        End If
        NS.CloseDB()

        Dim bi As New BitmapImage()
        bi.BeginInit()
        ' Any non-empty trimmed path compares greater than a single space. Dir then checks that
        ' the file exists; if it does not, the frame keeps its existing background.
        If Trim(Me.TextImage.Text) > " " Then
            If Dir(Me.TextImage.Text, FileAttribute.Archive) <> "" Then
                bi.UriSource = New Uri(Me.TextImage.Text)
                bi.EndInit()
                Me.Img.Background = New ImageBrush(bi)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Type 0 shows one CONTINUAR button and type 1 shows SI and NO; any other value shows nothing.
    ''' The dialog result is not returned, so awaiting this only waits for the dialog to close. The
    ''' page must be hosted in a MetroWindow.
    ''' </summary>
    Public Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task
        Dim mySettings As New MetroDialogSettings()
        Dim mySettings2 As New MetroDialogSettings()
        Dim Ventana As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)
        Select Case TipoMSG
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Dim result As MessageDialogResult = Await Ventana.ShowMessageAsync(Title, Message, MessageDialogStyle.Affirmative, mySettings)
            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Dim result2 As MessageDialogResult = Await Ventana.ShowMessageAsync(Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)
        End Select
    End Function
End Class
