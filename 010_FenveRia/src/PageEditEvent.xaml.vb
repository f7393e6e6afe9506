' A WPF page for editing one stored event record, chosen by ReferenceToEdit. On Loaded it reads
' that record from NameOfMyTable under Direc into the text boxes and shows its image. Saving
' deletes the matched record and adds a new one built from the boxes, so the record is replaced.
' Each load or save opens its own NSFile and closes it before returning. Cancel, Escape and a
' finished save all leave through SalirFrame.
Imports System.Windows
Imports WelraNex
Imports MahApps.Metro.Controls
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports MahApps.Metro.Controls.Dialogs

Public Class PageEditEvent
    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' The form is refilled from storage on each Loaded event, not once in the constructor.
    ''' </summary>
    Private Sub PageEditEvent_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        CargarDatos()
    End Sub

    ''' <summary>
    ''' PreviewKeyDown reaches the page before the focused control, so these keys work from any box.
    ''' e.Handled is never set, so the control still gets the key after focus moves.
    ''' </summary>
    Private Sub PageEditEvent_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.PreviewKeyDown

        Dim uie As UIElement = TryCast(e.OriginalSource, UIElement)

        If uie Is Nothing Then

            Return

        End If

        If e.Key = Key.Escape Then

            SalirFrame()

        End If


        If e.Key = Key.Enter Or e.Key = Key.Down Then

            uie.MoveFocus(New TraversalRequest(FocusNavigationDirection.Next))

        End If

        If e.Key = Key.Up Then

            uie.MoveFocus(New TraversalRequest(FocusNavigationDirection.Up))

        End If


    End Sub

    Public Sub BottonCancel()

        SalirFrame()

    End Sub

    ''' <summary>
    ''' The lookup uses ReferenceToEdit, not TextReference. If the user changed the reference, the
    ''' old record is removed and the new one is stored under the new reference.
    ''' </summary>
    Public Sub BottonSave()


        Dim rs As New NSFile()


        rs.OpenFile(NameOfMyTable, Direc)
        rs.Filter("")


        rs.Filter("\1\" & ReferenceToEdit)
        rs.MoveFirst()
        If rs.RecordCount > 0 Then
            ' Only the first record matched by the loaded reference is deleted before a new one is added,
            ' so saving replaces the stored record instead of editing it in place.
            rs.Delete()
        End If

        ' The values are stored as typed, without trimming. CargarDatos trims each field when it
        ' reads it back.
        rs.AddNew()

        rs.Fields("referencia") = TextReference.Text
        rs.Fields("titulo") = TextName.Text
        rs.Fields("foto1") = TextImage.Text
        rs.Fields("desde fecha") = TextFrom.Text
        rs.Fields("hasta fecha") = TextTo.Text
        rs.Fields("direccion") = TextAdress.Text
        rs.Fields("provincia") = TextProvince.Text
        rs.Fields("poblacion") = TextCity.Text
        rs.Fields("isla") = TextIsland.Text
        rs.Fields("horario") = TextHour.Text
        rs.Fields("coordenadas") = TextMapX.Text
        rs.Fields("comentario") = TextComment.Text


        rs.Update()

        rs.CloseDB()

        ' The page navigates back only after CloseDB has run, so the file is closed before the
        ' previous page can read it.
        SalirFrame()


    End Sub

    ''' <summary>
    ''' Cancelling the dialog also clears the stored path and the preview. A save after a cancelled
    ''' browse therefore writes an empty foto1.
    ''' </summary>
    Public Sub BuscaFoto()

        Dim Ficheros As New Microsoft.Win32.OpenFileDialog()

        Ficheros.DefaultExt = "*.bmp;*.gif;*.png;*.tif;*.jpg"
        Ficheros.Filter = _
          "Ficheros Imagen|*.bmp;*.gif;*.png;*.tif;*.jpg"

        Dim result As Nullable(Of Boolean) = Ficheros.ShowDialog()

        If result.GetValueOrDefault() = True Then

            Dim Fichero As String = Ficheros.FileName

            Dim imgSource As New BitmapImage()

            ' UriSource may only be set between BeginInit and EndInit. The bitmap loads when
            ' EndInit is called.
            imgSource.BeginInit()

            imgSource.UriSource = New Uri(Ficheros.FileName)

            imgSource.EndInit()

            TextImage.Text = Fichero

            Me.Img.Background = New ImageBrush(imgSource)


        Else
            Dim objBc As New BrushConverter()
            Me.Img.Background = objBc.ConvertFrom("#FFF5F5F5")
            TextImage.Text = ""
        End If


    End Sub

    Private Sub Text_LostFocus(sender As Object, e As RoutedEventArgs)

        ' The sender is late-bound, and its name is lowercased, so the match does not depend on
        ' the casing of x:Name. Only the reference box is checked.
        Select Case LCase(sender.name)
            Case "textreference"
                '//////////////////////////////////////////////////////////////////////////
                'si escribe una referencia ya existente,borra el contenido del text
                '//////////////////////////////////////////////////////////////////////////
                ' The reference of the event being edited is its own, not another's, so it stays.
                If Trim(sender.Text) <> Trim(ReferenceToEdit) AndAlso IsOkReference(sender.Text) Then

                    sender.text = ""

                End If

        End Select

    End Sub

    Sub DesdeFechaText_keypress(sender As Object, e As KeyEventArgs)

        Dim Converter As New KeyConverter
        ' The last character of the key name is taken. For example, Key.D5 and Key.NumPad5 both
        ' give "5".
        Dim S As String = Trim(Right(Converter.ConvertToString(e.Key), 1))

        Select Case LCase(sender.name)

            Case "textfrom", "textto"
                pantX(sender, 5, 8, S)
                ' Marking the key handled stops the box from inserting the character itself, so
                ' pantX alone decides what the date box gets.
                e.Handled = True
        End Select


    End Sub

    Sub SalirFrame()

        ' Without navigation history the call does nothing, and the page stays visible.
        If Me.NavigationService.CanGoBack Then

            Me.NavigationService.GoBack()

        End If

    End Sub

    ''' <summary>
    ''' This also runs when CargarDatos fills the reference, so a loaded record enables saving. Text
    ''' made only of spaces keeps the button disabled and faded to 0.2.
    ''' </summary>
    Private Sub Text_Change(sender As Object, e As TextChangedEventArgs) Handles TextReference.TextChanged

        If TextReference.Text.Trim.Length > 0 Then

            ButtonUpdateEvent.IsEnabled = True
            ButtonUpdateEvent.Opacity = 1

        Else

            ButtonUpdateEvent.IsEnabled = False
            ButtonUpdateEvent.Opacity = 0.2

        End If

    End Sub


    Sub CargarDatos()


        Dim rs As New NSFile()


        rs.OpenFile(NameOfMyTable, Direc)
        rs.Filter("")

        rs.Filter("referencia= " & ReferenceToEdit)
        rs.MoveFirst()
        ' If no record matches, every box keeps the value it had before.
        If rs.RecordCount > 0 Then

            TextReference.Text = Trim(rs.Fields("referencia"))
            TextName.Text = Trim(rs.Fields("titulo"))
            TextImage.Text = Trim(rs.Fields("foto1"))
            TextFrom.Text = Trim(rs.Fields("desde fecha"))
            TextTo.Text = Trim(rs.Fields("hasta fecha"))
            TextAdress.Text = Trim(rs.Fields("direccion"))
            TextProvince.Text = Trim(rs.Fields("provincia"))
            TextCity.Text = Trim(rs.Fields("poblacion"))
            TextIsland.Text = Trim(rs.Fields("isla"))
            TextHour.Text = Trim(rs.Fields("horario"))
            TextMapX.Text = Trim(rs.Fields("coordenadas"))
            TextComment.Text = Trim(rs.Fields("comentario"))

        End If

        rs.CloseDB()

        '//////////////////////////////////////////////////////////////
        ' se tratan las imagenes 
        '//////////////////////////////////////////////////////////////
        Dim b As New BitmapImage

        b.BeginInit()

        ' This is a string comparison: an empty trimmed path sorts below " " and skips the image
        ' step.
        If Trim(TextImage.Text) > " " Then

            ' Dir returns "" when the file is missing. In that case EndInit is never called, and
            ' Img keeps its current background.
            If Dir(TextImage.Text, FileAttribute.Archive) <> "" Then
                b.UriSource = New Uri(TextImage.Text)

                b.EndInit()

                Img.Background = New ImageBrush(b)

            End If

        End If


    End Sub

    
    ''' <summary>
    ''' Type 0 shows a single CONTINUAR button, and type 1 shows SI/NO. Any other value shows
    ''' nothing. The dialog result is discarded, so awaiting only waits for the dialog to close.
    ''' </summary>
    Public Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task

        Dim mySettings As New MetroDialogSettings()
        Dim mySettings1 As New MetroDialogSettings()
        Dim ventanaMetro = TryCast(Window.GetWindow(Me), MetroWindow)

        Select Case TipoMSG
            Case 0
                '//////////////////////////////////////////////////////
                '                       ACEPTAR
                '//////////////////////////////////////////////////////
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Dim Result0 = Await DialogManager.ShowMessageAsync(ventanaMetro, Title, Message, MessageDialogStyle.Affirmative, mySettings)

            Case 1
                '//////////////////////////////////////////////////////
                '             DESEA CONTINUAR S/N
                '//////////////////////////////////////////////////////
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"

                Dim Result1 = Await DialogManager.ShowMessageAsync(ventanaMetro, Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)

        End Select

    End Function

End Class
