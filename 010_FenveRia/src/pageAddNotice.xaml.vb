' A WPF page for entering a notice: reference, title, image path, date, category, link and
' comment. Saving opens the table through WelraNex.NSFile, removes any record found with the same
' reference, writes a new one from the text boxes and navigates back. The Save button is enabled
' only while the reference has non-blank text. When the reference box loses focus, a match from
' IsOkReference shows a MahApps dialog and clears the box.
Imports Microsoft.Win32
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports MahApps.Metro
Imports MahApps
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs

Partial Public Class PageAddNotice
Inherits System.Windows.Controls.Page
    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

    Private Sub PageAddNotice_Initialized(sender As Object, e As System.EventArgs) Handles Me.Initialized
        ' Focus starts on the reference field, since it gates saving and is checked for
        ' duplicates.
        TextReference.Focus()
    End Sub

    Private Sub PageAddNotice_PreviewKeyDown(sender As Object, e As System.Windows.Input.KeyEventArgs) Handles Me.PreviewKeyDown
        Dim FocusElement = TryCast(e.OriginalSource, UIElement)
        If FocusElement IsNot Nothing Then
            If e.Key = Key.Escape Then SalirFrame()
            ' Enter and Down both move to the next control, so the form can be filled from the
            ' keyboard; Up moves focus upward.
            If e.Key = Key.Enter Or e.Key = Key.Down Then FocusElement.MoveFocus(New TraversalRequest(FocusNavigationDirection.Next))
            If e.Key = Key.Up Then FocusElement.MoveFocus(New TraversalRequest(FocusNavigationDirection.Up))
        End If
    End Sub

    Public Sub BottonCancel()
        SalirFrame()
    End Sub

    Public Sub BottonSave()
        Dim NSFile = New WelraNex.NSFile
        NSFile.OpenFile(NameOfMyTable, Direc)
        ' The second filter string is built from the typed reference, so the record count below
        ' reflects existing entries with that reference.
        NSFile.Filter("")
        NSFile.Filter("\1\" + TextReference.Text)
        NSFile.MoveFirst()
        ' Delete is called once on the first record, so an existing entry with this reference is
        ' replaced rather than duplicated.
        If NSFile.RecordCount > 0 Then NSFile.Delete()

        NSFile.AddNew()
        NSFile.Fields("referencia") = TextReference.Text
        NSFile.Fields("titulo") = TextName.Text
        NSFile.Fields("foto1") = TextImage.Text
        NSFile.Fields("fecha") = TextDateNotice.Text
        NSFile.Fields("categoria") = TextCategory.Text
        NSFile.Fields("enlace") = TextEnlace.Text
        NSFile.Fields("comentario") = TextComment.Text
        ' The fields are written after AddNew and committed by Update before the file is closed
        ' and the page leaves.
        NSFile.Update()


        NSFile.CloseDB()
        SalirFrame()
    End Sub

    Public Sub BuscaFoto()
        Dim openfile As OpenFileDialog = New Microsoft.Win32.OpenFileDialog
        openfile.DefaultExt = "*.bmp;*.gif;*.png;*.tif;*.jpg"
        openfile.Filter = "Ficheros Imagen|*.bmp;*.gif;*.png;*.tif;*.jpg"

        Dim rst As Nullable(Of Boolean) = openfile.ShowDialog()

        ' Cancelling the dialog resets the preview to a light grey brush and clears the path, so a
        ' later save stores an empty foto1.
        If rst.GetValueOrDefault = True Then
            Dim imagepath As String = openfile.FileName
            Dim bmpImage As New BitmapImage
            bmpImage.BeginInit()
            bmpImage.UriSource = New Uri(openfile.FileName)
            bmpImage.EndInit()
            ' Only the path text is saved with the record; the bitmap is used just for the preview
            ' background.
            TextImage.Text = imagepath

            Me.img.Background = New ImageBrush(bmpImage)
        Else
            Dim brush As Brush
            Dim convertFromString As BrushConverter = New BrushConverter()
            brush = convertFromString.ConvertFrom("#FFF5F5F5")

            Me.img.Background = brush
            TextImage.Text = ""
        End If
    End Sub

    Public Sub DesdeFechaText_keypress(sender As Object, e As KeyEventArgs)
        Dim cod = New KeyConverter
        ' The key name's last character is taken, so for example Key.D5 and Key.NumPad5 both give
        ' "5".
        Dim FechaNKey As String = Trim(Right(cod.ConvertToString(e.Key), 1))
        Select Case LCase(sender.name)
            ' The key is marked handled, leaving pantX to update the date box.
            Case "textdatenotice" : pantX(sender, 5, 8, FechaNKey) : e.Handled = True
        End Select
    End Sub

    Public Sub SalirFrame()
        ' With no navigation history the page stays open.
        If NavigationService.CanGoBack Then NavigationService.GoBack()
    End Sub

    Private Sub Text_Change(sender As Object, e As TextChangedEventArgs) Handles TextReference.TextChanged
        ' Whitespace-only references count as empty, and the disabled button is dimmed to 0.2
        ' opacity.
        If TextReference.Text.Trim.Length > 0 Then
            ButtonSaveEvent.IsEnabled = True
            ButtonSaveEvent.Opacity = 1
        Else
            ButtonSaveEvent.IsEnabled = False
            ButtonSaveEvent.Opacity = 0.2
        End If

    End Sub

    Private Async Sub text_lostfocus(sender As Object, e As KeyboardFocusChangedEventArgs)
        Select Case LCase(sender.name)
            Case "textreference"
                Dim Referencia As String = sender.text
                ' On a match the user sees the dialog before the box is cleared and refocused for
                ' a new reference.
                If IsOkReference(Referencia) Then
                    Await MessageBox("Atención", "Existe ya ese documento", 0)
                    sender.text = ""
                    sender.Focus
                    e.Handled = True
                End If

        End Select
    End Sub

    Public Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task
        Dim mySettings As New MetroDialogSettings
        Dim mySettings2 As New MetroDialogSettings
        Dim ventana As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)

        ' Type 0 shows a single CONTINUAR button and type 1 shows SI and NO; the results are not
        ' returned, and other values show nothing. The page must be hosted in a MetroWindow.
        Select Case TipoMSG
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Dim result As MessageDialogResult = Await ventana.ShowMessageAsync(Title, Message, MessageDialogStyle.Affirmative, mySettings)
            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Dim result2 As MessageDialogResult = Await ventana.ShowMessageAsync(Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)
        End Select
    End Function

End Class
