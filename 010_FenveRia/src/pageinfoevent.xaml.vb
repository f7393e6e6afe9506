' Lists stored events in a grid and lets the user add, edit or delete them. LoadEvents reads every
' record through an NSFile cursor into a DataTable bound to OrderSearch. It runs when the page
' loads and again after each deletion. Editing and deleting both take the first column of the
' selected row, the reference, and store it in the shared ReferenceToEdit before navigating or
' deleting. Deletion first asks for confirmation through the MessageBox helper, which shows a
' MahApps Metro dialog on the hosting window.
Imports System.IO
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports MahApps.Metro.Controls.Dialogs
Imports System.Data

Public Class PageInfoEvent
    Private Sub AddEvent_Click(sender As Object, e As RoutedEventArgs) Handles AddEvent.Click
        '//CLICK EN BOTON PARA AÑADIR UN NUEVO EVENTO//
        NavigationService.Navigate(New PageAddEvent, UriKind.Absolute)
    End Sub

    Private Sub EditEvent_Click(sender As Object, e As RoutedEventArgs) Handles EditEvent.Click
        GotoEditEvent()
    End Sub

    Private Sub DeleteEvent_Click(sender As Object, e As RoutedEventArgs)
        KillDatos()
    End Sub

    Sub LoadEvents()
        Dim file As WelraNex.NSFile
        file = New WelraNex.NSFile()

        ' Grid column names differ from the store's field names. Column order matters because
        ' GotoEditEvent and KillDatos read the reference as index 0.
        Dim Eventos As New DataTable("DT")
        Eventos.Columns.Add("referencia")
        Eventos.Columns.Add("nombre")
        Eventos.Columns.Add("desde")
        Eventos.Columns.Add("hasta")
        Eventos.Columns.Add("direccion")
        Eventos.Columns.Add("isla")
        file.OpenFile(NameOfMyTable, Direc)
        file.Filter("")
        file.MoveFirst()
        ' Each pass copies the current record's fields as strings into a new row, then advances
        ' the cursor until Eof.
        While file.Eof = False
            Eventos.Rows.Add({file.Fields("referencia").ToString, file.Fields("titulo").ToString, file.Fields("desde fecha").ToString, file.Fields("hasta fecha").ToString, file.Fields("direccion").ToString, file.Fields("isla").ToString})
            file.MoveNext()
        End While
        file.CloseDB()
        OrderSearch.ItemsSource = Eventos.AsDataView()
    End Sub

    Private Sub PageInfoEvent_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded

        LoadEvents()

    End Sub


    Sub GotoEditEvent()
        Dim Carga = OrderSearch.SelectedItem
        ' With no selection, Carga is Nothing and indexing it raises an error. Resume Next plus
        ' the Err.Number check then skips navigation instead of failing.
        On Error Resume Next
        ReferenceToEdit = Carga(0).ToString
        If Err.Number = 0 Then
            NavigationService.Navigate(New PageEditEvent, UriKind.Absolute)
        End If
        On Error GoTo 0
    End Sub


    Private Sub OrderSearch_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs) Handles OrderSearch.MouseDoubleClick
        GotoEditEvent()
    End Sub


    Private Sub OrderSearch_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles OrderSearch.SelectionChanged
        ' Edit and delete are enabled only while a row is selected, and the lowered opacity shows
        ' when they are unavailable.
        If OrderSearch.SelectedItems.Count > 0 Then

            EditEvent.IsEnabled = True
            DeleteEvent.IsEnabled = True

            EditEvent.Opacity = 1.0
            DeleteEvent.Opacity = 1.0
        Else

            EditEvent.IsEnabled = False
            DeleteEvent.IsEnabled = False

            EditEvent.Opacity = 0.2
            DeleteEvent.Opacity = 0.2
        End If
    End Sub

    Async Sub KillDatos()
        Dim Carga = OrderSearch.SelectedItem
        ReferenceToEdit = Carga(0).ToString


        If Err.Number = 0 Then
            Dim resultQuestion As MessageDialogResult = Await MessageBox("Atención", "¿Desea Eliminar este registro?", 1)

            ' Only an Affirmative result counts as confirmation.
            If resultQuestion = MessageDialogResult.Affirmative Then
                Dim file As New WelraNex.NSFile
                file.OpenFile(NameOfMyTable, Direc)
                ' Only the first matching record is deleted, and the grid is then rebuilt from the
                ' store.
                file.Filter("referencia = " & ReferenceToEdit)
                If file.RecordCount > 0 Then
                    file.MoveFirst()
                    file.Delete()
                End If
                file.CloseDB()
                LoadEvents()

            End If
        End If
    End Sub


    Public Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task(Of MessageDialogResult)

        Dim mySettings As New MetroDialogSettings()
        Dim mySettings2 As New MetroDialogSettings()
        Dim ParentWindow = TryCast(Window.GetWindow(Me), MahApps.Metro.Controls.MetroWindow)

        ' TipoMSG 0 shows a single-button notice, and 1 shows a yes/no question in which
        ' Affirmative means yes.
        Select Case TipoMSG
            '//MENSAJE DE ATENCION
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Return Await MahApps.Metro.Controls.Dialogs.DialogManager.ShowMessageAsync(ParentWindow, Title, Message, MessageDialogStyle.Affirmative, mySettings)

            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Return Await MahApps.Metro.Controls.Dialogs.DialogManager.ShowMessageAsync(ParentWindow, Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)

            Case Else
                Return ""
        End Select
    End Function
End Class
