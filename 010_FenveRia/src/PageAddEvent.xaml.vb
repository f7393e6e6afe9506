' Lets the user enter one event record and save it, with keyboard navigation, an image picker with
' a preview, and Metro-style message dialogs. The Save button stays disabled until the reference
' field holds non-blank text. When focus leaves the reference field, IsOkReference is checked, and
' on True the user is warned and the field is cleared. Saving filters the table by the reference,
' deletes a record if any remain, writes every form field as a new record, closes the table and
' navigates back.
Imports System.Windows
Imports System.Windows.Controls
Imports MahApps.Metro
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs
Imports System.Windows.Media
Imports System.Windows.Media.Animation
Imports System.Data.OleDb
Imports System.Windows.Input
Imports System.Windows.Media.Imaging
Imports Microsoft.Win32

Public Class PageAddEvent


    Private Sub PageAddEvent_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        Me.TextReference.Focus()
    End Sub

    ''' <summary>
    ''' PreviewKeyDown tunnels down before the focused control handles the key. Escape leaves the
    ''' page, Enter or Down moves focus to the next element, and Up moves it upward. Keys whose
    ''' source is not a UIElement are ignored.
    ''' </summary>
    Private Sub PageAddEvent_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.PreviewKeyDown

        Dim moveFocus As UIElement

        moveFocus = TryCast(e.OriginalSource, UIElement)
        If moveFocus Is Nothing Then
            Exit Sub
        End If

        If e.Key = Key.Escape Then
            Call SalirFrame()
        End If

        If e.Key = Key.Enter Or e.Key = Key.Down Then
            moveFocus.MoveFocus(New TraversalRequest(FocusNavigationDirection.Next))
        End If

        If e.Key = Key.Up Then
            moveFocus.MoveFocus(New TraversalRequest(FocusNavigationDirection.Up))
        End If

    End Sub

    Public Sub BottonCancel()
        SalirFrame()
    End Sub
    Public Sub BottonSave()

        Dim Rs As New WelraNex.NSFile

        Rs.OpenFile(NameOfMyTable, Direc)
        Rs.Filter("")
        Rs.Filter("\1\" & TextReference.Text)
        Rs.MoveFirst()
        ' At most one record is deleted here, and only when the filter leaves at least one record.
        ' Saving an existing reference then re-adds it with the current form values.
        If Rs.RecordCount > 0 Then Rs.Delete()
        Rs.AddNew()
        Rs.Fields("referencia") = TextReference.Text
        Rs.Fields("titulo") = TextName.Text
        ' Only the chosen file path is stored, not the image data.
        Rs.Fields("foto1") = TextImage.Text
        Rs.Fields("desde fecha") = TextFrom.Text
        Rs.Fields("hasta fecha") = TextTo.Text
        Rs.Fields("direccion") = TextAdress.Text
        Rs.Fields("provincia") = TextProvince.Text
        Rs.Fields("poblacion") = TextCity.Text
        Rs.Fields("isla") = TextIsland.Text
        Rs.Fields("horario") = TextHour.Text
        Rs.Fields("coordenadas") = TextMapX.Text
        Rs.Fields("comentario") = TextComment.Text
        Rs.Update()
        Rs.CloseDB()
        ' Runs only after the table is closed, so the page is left after the write completes.
        Call SalirFrame()

    End Sub

    Public Sub BuscaFoto()

        Dim dlg As New Microsoft.Win32.OpenFileDialog
        dlg.DefaultExt = "*.bmp;*.gif;*.png;*.tif;*.jpg"
        dlg.Filter = "Ficheros Imagen|*.bmp;*.gif;*.png;*.tif;*.jpg"
        ' ShowDialog returns a nullable Boolean. A cancelled dialog gives False and takes the Else
        ' branch, which resets the preview to light grey and clears the stored path.
        Dim result? As Boolean = dlg.ShowDialog()

        If result = True Then
            Dim ruta As String
            ruta = dlg.FileName
            Dim bitImage As New BitmapImage()
            bitImage.BeginInit()
            bitImage.UriSource = New Uri(dlg.FileName)
            bitImage.EndInit()
            TextImage.Text = ruta
            img.Background = New ImageBrush(bitImage)

        Else
            Dim bc As New BrushConverter
            img.Background = bc.ConvertFrom("#FFF5F5F5")
            TextImage.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Keeps the trimmed last character of the key name: D5 gives "5", NumPad7 gives "7", and A
    ''' gives "A". For the two date boxes that character goes to pantX, and the key is marked
    ''' handled so it is not processed further.
    ''' </summary>
    Public Sub DesdeFechaText_keypress(sender As Object, e As KeyEventArgs)

        Dim KeyConverter As New System.Windows.Input.KeyConverter

        Dim vletra As String = Trim(Right(KeyConverter.ConvertToString(e.Key), 1))

        ' sender is late-bound, so its Name is compared in lower case.
        Select Case LCase(sender.name)
            Case "textfrom", "textto"
                pantX(sender, 5, 8, vletra)
                e.Handled = True
        End Select

    End Sub

    Public Sub SalirFrame()
        ' The CanGoBack guard keeps a page shown without navigation history from throwing. In that
        ' case nothing happens.
        If Me.NavigationService.CanGoBack Then Me.NavigationService.GoBack()
    End Sub

    ''' <summary>
    ''' A whitespace-only reference counts as empty. The 0.2 opacity shows the disabled state.
    ''' </summary>
    Private Sub Text_Change(sender As Object, e As TextChangedEventArgs) Handles TextReference.TextChanged
        If TextReference.Text.Trim.Length > 0 Then
            ButtonSaveEvent.IsEnabled = True
            ButtonSaveEvent.Opacity = 1

        Else
            ButtonSaveEvent.IsEnabled = False
            ButtonSaveEvent.Opacity = 0.2

        End If

    End Sub

    ''' <summary>
    ''' The dialog is awaited before the field is cleared and refocused, so the user confirms first.
    ''' </summary>
    Private Async Sub text_lostfocus(ByVal sender As Object, ByVal e As KeyboardFocusChangedEventArgs)

        Select Case LCase(sender.name)

            Case "textreference"

                Dim vcodigo As String = sender.text
                If IsOkReference(vcodigo) Then
                    Await MessageBox("Atención", "Existe ya ese documento", 0)
                    sender.text = ""
                    sender.Focus()
                    e.Handled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' TipoMSG 0 shows a single CONTINUAR button and 1 shows SI/NO. Any other value shows nothing,
    ''' and the dialog results are discarded, so callers cannot learn which button was pressed.
    ''' </summary>
    Public Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task

        Dim mySettings As New MetroDialogSettings()
        Dim mySettings2 As New MetroDialogSettings()
        Dim metroWin As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)

        Select Case TipoMSG
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Dim result As MessageDialogResult = Await DialogManager.ShowMessageAsync(metroWin, Title, Message, MessageDialogStyle.Affirmative, mySettings)
            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Dim result2 As MessageDialogResult = Await DialogManager.ShowMessageAsync(metroWin, Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)
        End Select

    End Function


End Class
