' Edits one notice record, chosen by DatosBasMovil.ReferenceToEdit, in the table named by
' DatosBasMovil.NameOfMyTable, through WelraNex.NSFile. On load, CargarDatos fills the text boxes
' and the image preview from that record. BottonSave then replaces the record with the boxes'
' contents and goes back to the previous page, while BottonCancel and Escape go back without
' saving. The reference box controls whether ButtonUpdateEvent is enabled, and BuscaFoto sets both
' the image path box and its preview.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports MahApps.Metro.Controls.Dialogs
Imports MahApps.Metro.Controls
Imports MahApps.Metro
Public Class PageEditNotice
    Private Sub PageEditNotice_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        CargarDatos()
    End Sub

    Private Sub PageEditNotice_PreviewKeyDown(sender As Object, e As System.Windows.Input.KeyEventArgs) Handles Me.PreviewKeyDown
        Dim element As UIElement = TryCast(e.OriginalSource, UIElement)
        ' Keys whose source isn't a UIElement are ignored entirely, Escape included.
        If element Is Nothing Then Return
        If e.Key = Key.Escape Then SalirFrame()
        ' Enter and Down both move focus to the next control and Up moves it upward; other keys
        ' pass through unhandled.
        If e.Key = Key.Enter Or e.Key = Key.Down Then
            element.MoveFocus(New TraversalRequest(FocusNavigationDirection.[Next]))
        ElseIf e.Key = Key.Up Then
            element.MoveFocus(New TraversalRequest(FocusNavigationDirection.Up))
        End If
    End Sub

    Public Sub BottonCancel()
        SalirFrame()
    End Sub

    ''' <summary>
    ''' Saving deletes the record loaded, even when its reference was changed, and then adds a new
    ''' one. If none matches, it only adds.
    ''' </summary>
    Public Sub BottonSave()
        Dim Rst As New WelraNex.NSFile
        Rst.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        Rst.Filter("")
        Rst.Filter("\1\" + DatosBasMovil.ReferenceToEdit)
        Rst.MoveFirst()
        ' Delete is called at most once, on the first record after MoveFirst, and the new record
        ' is added only after it.
        If Rst.RecordCount > 0 Then Rst.Delete()
        Rst.AddNew()
        ' Values are stored untrimmed, whereas CargarDatos trims them when reading.
        Rst.Fields("referencia") = TextReference.Text
        Rst.Fields("titulo") = TextName.Text
        Rst.Fields("foto1") = TextImage.Text
        Rst.Fields("fecha") = TextDateNotice.Text
        Rst.Fields("categoria") = TextCategory.Text
        Rst.Fields("enlace") = TextEnlace.Text
        Rst.Fields("comentario") = TextComment.Text
        Rst.Update()
        ' The file is closed before navigating back, so a page that has left doesn't keep it open.
        Rst.CloseDB()
        SalirFrame()
    End Sub

    Public Sub BuscaFoto()
        Dim Op As New Microsoft.Win32.OpenFileDialog
        Op.DefaultExt = "*.bmp;*.gif;*.png;*.tif;*.jpg"
        Op.Filter = "Ficheros Imagen|*.bmp;*.gif;*.png;*.tif;*.jpg"
        ' ShowDialog returns a nullable Boolean; only an explicit True counts as a chosen file, so
        ' closing the dialog takes the Else branch.
        Dim resultado? As Boolean = Op.ShowDialog()
        If resultado = True Then
            Dim Files As String = Op.FileName
            Dim image As New BitmapImage
            image.BeginInit()
            image.UriSource = New Uri(Op.FileName)
            image.EndInit()
            TextImage.Text = Files
            Img.Background = New ImageBrush(image)
        Else
            ' Cancelling clears both the path and the preview, so a later save stores an empty
            ' image path.
            Dim bc As System.Windows.Media.BrushConverter
            bc = New System.Windows.Media.BrushConverter()
            Img.Background = bc.ConvertFrom("#FFF5F5F5")
            TextImage.Text = ""
        End If
    End Sub

    Private Sub Text_LostFocus(sender As Object, e As RoutedEventArgs)
        ' sender is late-bound, so Name and Text are looked up at run time; only the reference box
        ' is acted on.
        Select Case LCase(sender.name)
            Case "textreference"
                ' The reference of the notice being edited is its own, not another's, so it stays.
                If Trim(sender.Text) <> Trim(DatosBasMovil.ReferenceToEdit) AndAlso DatosBasMovil.IsOkReference(sender.Text) Then
                    sender.text = ""
                End If
        End Select
    End Sub

    Public Sub DesdeFechaText_keypress(ByVal sender As Object, ByVal e As System.Windows.Input.KeyEventArgs)
        Dim converter As New KeyConverter()
        ' The key's name is converted to text and only its last character is kept, so D5 or
        ' NumPad5 both give 5.
        Dim Key As String = Trim(Microsoft.VisualBasic.Right(converter.ConvertToString(e.Key), 1))
        Select Case LCase(sender.name)
            Case "textdatenotice"
                pantX(sender, 5, 8, Key)
                ' Marking the key handled stops the box from inserting it itself, so pantX alone
                ' decides the text.
                e.Handled = True
        End Select
    End Sub

    Public Sub SalirFrame()
        ' With no back history nothing happens and the page stays shown.
        If NavigationService.CanGoBack Then NavigationService.GoBack()
    End Sub

    Private Sub Text_Change(sender As Object, e As TextChangedEventArgs) Handles TextReference.TextChanged
        ' Blank or whitespace-only references both disable the button and dim it to 0.2 opacity.
        If TextReference.Text.Trim.Length > 0 Then
            ButtonUpdateEvent.IsEnabled = True
            ButtonUpdateEvent.Opacity = 1
        Else
            ButtonUpdateEvent.IsEnabled = False
            ButtonUpdateEvent.Opacity = 0.2
        End If
    End Sub

    Public Sub CargarDatos()
        Dim Rst As New WelraNex.NSFile
        Rst.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        Rst.Filter("")
        Rst.Filter("referencia= " + DatosBasMovil.ReferenceToEdit)
        Rst.MoveFirst()
        ' When no record matches, the boxes keep whatever they already hold.
        If Rst.RecordCount > 0 Then
            ' Appending an empty string before Trim turns a Nothing field into an empty string.
            TextReference.Text = Trim(Rst.Fields("referencia") + "")
            TextName.Text = Trim(Rst.Fields("titulo") + "")
            TextImage.Text = Trim(Rst.Fields("foto1") + "")
            TextDateNotice.Text = Trim(Rst.Fields("fecha") + "")
            TextCategory.Text = Trim(Rst.Fields("categoria") + "")
            TextEnlace.Text = Trim(Rst.Fields("enlace") + "")
            TextComment.Text = Trim(Rst.Fields("comentario") + "")
        End If
        Rst.CloseDB()
        Dim image As New BitmapImage
        image.BeginInit()
        ' Comparing with a space is a string comparison, false for an empty path, and Dir with
        ' Archive returns a name only for a file it finds, so the preview is set only for an
        ' existing file.
        If Trim(TextImage.Text) > " " Then
            If Dir(TextImage.Text, FileAttribute.Archive) <> "" Then
                image.UriSource = New Uri(TextImage.Text)
                image.EndInit()
                Img.Background = New ImageBrush(image)
            End If
        End If
    End Sub

    Public Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task
        Dim settings As New MetroDialogSettings()
        Dim settings2 As New MetroDialogSettings()
        Dim win = TryCast(Window.GetWindow(Me), MetroWindow)
        Dim res As MessageDialogResult
        Dim res2 As MessageDialogResult

        ' TipoMSG 0 shows a single CONTINUAR button and 1 shows SI and NO; any other value shows
        ' no dialog.
        Select Case TipoMSG
            Case 0
                settings.AffirmativeButtonText = "CONTINUAR"
                res = Await DialogManager.ShowMessageAsync(win, Title, Message, MessageDialogStyle.Affirmative, settings)
            Case 1
                settings.AffirmativeButtonText = "SI"
                settings.NegativeButtonText = "NO"
                res2 = Await DialogManager.ShowMessageAsync(win, Title, Message, MessageDialogStyle.AffirmativeAndNegative, settings)
        End Select
    End Function

End Class
