' Lets the user enter or edit a shop record and writes it through WelraNex.NSFile to the table
' named by DatosBasMovil, then navigates back. Keyboard handling walks focus through the fields
' and leaves the page on Escape. The save button is enabled only while the reference has non-blank
' text. Leaving the reference box shows a MahApps dialog and clears the box when
' DatosBasMovil.IsOkReference returns true.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs

Public Class PageAddShop
    Private Sub PageAddShop_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ' Focus starts in the reference box, which gates saving.
        TextReference.Focus()
    End Sub

    Private Sub PageAddShop_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.PreviewKeyDown
        Dim elementWithFocus As UIElement = TryCast(e.OriginalSource, UIElement)

        ' Keys whose source is not a UIElement are ignored entirely.
        If elementWithFocus Is Nothing Then
            Return
        End If
        ' Escape is not marked handled, so the checks below still run.
        If e.Key = Key.Escape Then
            SalirFrame()
        End If
        ' Enter and Down both advance to the next control in tab order.
        If e.Key = Key.Enter Or e.Key = Key.Down Then
            elementWithFocus.MoveFocus(New System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Next))
        End If
        If e.Key = Key.Up Then
            ' Up moves by screen direction, not back through tab order.
            elementWithFocus.MoveFocus(New System.Windows.Input.TraversalRequest(System.Windows.Input.FocusNavigationDirection.Up))
        End If
    End Sub
    Public Sub BottonCancel()
        SalirFrame()
    End Sub
    Public Sub BottonSave()
        Dim NS = New WelraNex.NSFile
        NS.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        ' The filter is reset before the reference filter is applied.
        NS.Filter("")
        NS.Filter("\1\" & TextReference.Text)
        NS.MoveFirst()


        ' When the reference already has records, they are deleted first, so saving acts as a
        ' replace.
        If NS.RecordCount > 0 Then
            NS.Delete(-1)
        End If


        NS.AddNew()
        NS.Fields("referencia") = TextReference.Text
        NS.Fields("titulo") = TextName.Text
        NS.Fields("foto1") = TextImage.Text
        NS.Fields("direccion") = TextAdress.Text
        NS.Fields("provincia") = TextProvince.Text
        NS.Fields("poblacion") = TextCity.Text
        NS.Fields("isla") = TextIsland.Text
        NS.Fields("cpostal") = TextPostCode.Text
        NS.Fields("email") = Textemail.Text
        NS.Fields("web") = TextWeb.Text
        NS.Fields("telefonos") = TextPhone.Text
        NS.Fields("horario") = TextHour.Text
        ' Coordinates come only from TextMapX.
        NS.Fields("coordenadas") = TextMapX.Text
        NS.Fields("comentario") = TextComment.Text
        NS.Update()
        ' The table is closed before leaving the page.
        NS.CloseDB()
        SalirFrame()
    End Sub

    Public Sub BuscaFoto()
        Dim dlg As Microsoft.Win32.OpenFileDialog = New Microsoft.Win32.OpenFileDialog
        dlg.DefaultExt = "*.bmp;*.gif;*.png;*.tif;*.jpg" ' Required file extension
        dlg.Filter = "Ficheros Imagen|*.bmp;*.gif;*.png;*.tif;*.jpg" ' Optional file extensions
        Dim result As Nullable(Of Boolean) = dlg.ShowDialog()
        ' Result is a Nullable(Of Boolean), so both False and Nothing take the Else branch.
        ' Cancelling therefore clears any photo already chosen.
        If result = True Then
            Dim imgName As String = dlg.FileName
            Dim bi As New BitmapImage()
            bi.BeginInit()
            ' BitmapImage only accepts UriSource between BeginInit and EndInit.
            bi.UriSource = New Uri(dlg.FileName)
            bi.EndInit()
            TextImage.Text = imgName
            img.Background = New ImageBrush(bi)
        Else
            Dim converter = New BrushConverter
            img.Background = DirectCast(converter.ConvertFrom("#FFF5F5F5"), Brush)
            TextImage.Text = ""
        End If
    End Sub
    Public Sub DesdeFechaText_keypress(ByVal sender As Object, ByVal e As System.Windows.Input.KeyEventArgs)
        Dim converter As New System.Windows.Input.KeyConverter()
        ' The key name's last character is taken, e.g. Key.D5 gives "D5" and then "5", and NumPad7
        ' gives "7".
        Dim valor As String = Trim(Right(converter.ConvertToString(e.Key), 1))
        ' Sender is late-bound, and only boxes named textfrom or textto are handled.
        Select Case LCase(sender.name)
            Case "textfrom", "textto"
                pantX(sender, 5, 8, valor)
                e.Handled = True
        End Select
    End Sub
    Public Sub SalirFrame()
        ' Checking CanGoBack avoids calling GoBack when the journal has no earlier page.
        If NavigationService.CanGoBack Then
            NavigationService.GoBack()
        End If
    End Sub
    Private Async Sub text_lostfocus(sender As Object, e As System.Windows.Input.KeyboardFocusChangedEventArgs)

        Select Case LCase(sender.name)
            Case "textreference"
                Dim Referencia As String = sender.text
                If DatosBasMovil.IsOkReference(Referencia) Then
                    ' The dialog is awaited before the box is cleared and refocused.
                    Await MessageBox("Atención", "Existe ya ese documento", 0)
                    sender.text = ""
                    sender.Focus()
                    e.Handled = True
                End If

        End Select
    End Sub
    Private Sub Text_Change(ByVal sender As Object, ByVal e As TextChangedEventArgs) Handles TextReference.TextChanged
        ' Trimming means whitespace-only references keep saving disabled.
        If TextReference.Text.Trim.Length > 0 Then
            ButtonSaveEvent.IsEnabled = True
            ButtonSaveEvent.Opacity = 1
        Else
            ButtonSaveEvent.IsEnabled = False
            ButtonSaveEvent.Opacity = 0.2
        End If
    End Sub
    Public Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task
        Dim mySettings As New MetroDialogSettings()
        Dim metroWin As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)
        ' 0 shows one CONTINUAR button and 1 shows SI/NO. Other values show nothing. The result is
        ' not returned, so callers only wait for the dialog to close.
        Select Case TipoMSG
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Dim result As MessageDialogResult = Await metroWin.ShowMessageAsync(Title, Message, MessageDialogStyle.Affirmative, mySettings)
            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Dim result As MessageDialogResult = Await metroWin.ShowMessageAsync(Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)
        End Select
    End Function
End Class
