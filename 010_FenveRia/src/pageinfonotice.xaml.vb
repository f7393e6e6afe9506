' Shows the records of a WelraNex.NSFile table as a grid on a WPF page, with buttons to add, edit
' and delete them. LoadEvents runs on page load and after each delete: it copies every record into
' a five-column DataTable and binds that to OrderSearch. Selecting a row enables the edit and
' delete buttons. Edit and delete both read the first column of the selected row into
' DatosBasMovil.ReferenceToEdit. Delete asks for confirmation through a MahApps dialog and then
' removes the matching record.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Windows.Controls
Imports Microsoft.Runtime.CompilerServices
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs

''' <summary>
''' Lógica de interacción para PageInfoNotice.xaml
''' </summary>
Public Class PageInfoNotice
    ''' <summary>
    ''' //Agregar Evento
    ''' </summary>
    Private Sub AddEvent_Click(sender As Object, e As RoutedEventArgs) Handles AddEvent.Click
        NavigationService.Navigate(New PageAddNotice, UriKind.Absolute)
    End Sub
    ''' <summary>
    ''' //Editar Evento
    ''' </summary>
    Private Sub EditEvent_Click(sender As Object, e As RoutedEventArgs) Handles EditEvent.Click
        GotoEditNotice()
    End Sub
    ''' <summary>
    ''' //Eliminar evento
    ''' </summary>
    Private Sub DeleteEvent_Click(sender As Object, e As RoutedEventArgs)
        KillDatos()
    End Sub
    ''' <summary>
    ''' //Cargar información de los evento
    ''' </summary>
    Public Sub LoadEvents()
        Dim Records As WelraNex.NSFile = New WelraNex.NSFile()
        Dim myDataTableF As DataTable = New DataTable("DT")
        ' Column order matters: GotoEditNotice and KillDatos read index 0, so "referencia" must
        ' stay first.
        myDataTableF.Columns.Add("referencia")
        myDataTableF.Columns.Add("nombre")
        myDataTableF.Columns.Add("fecha")
        myDataTableF.Columns.Add("categoria")
        myDataTableF.Columns.Add("enlace")

        Records.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        ' An empty filter selects every record, so the grid shows the whole table.
        Records.Filter("")
        Records.MoveFirst()

        While Records.Eof = False
            Dim tempRow As DataRow = myDataTableF.NewRow
            ' The values must follow the column order above; the record field "titulo" fills the
            ' "nombre" column.
            tempRow.ItemArray = New Object() {Records.Fields("referencia").ToString, Records.Fields("titulo").ToString, _
                                              Records.Fields("fecha").ToString, Records.Fields("categoria").ToString, _
                                              Records.Fields("enlace").ToString}
            myDataTableF.Rows.Add(tempRow)
            Records.MoveNext()
        End While
        Records.CloseDB()
        ' A DataView is bound, so SelectedItem is a DataRowView and indexing it by 0 returns the
        ' "referencia" value.
        Me.OrderSearch.ItemsSource = myDataTableF.AsDataView()
    End Sub
    ''' <summary>
    ''' Cargar el evento
    ''' </summary>
    Private Sub PageInfoNotice_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Call LoadEvents()
    End Sub
    ''' <summary>
    ''' Ir a editar los evento
    ''' </summary>
    Public Sub GotoEditNotice()
        Dim selectedItems As Object = Me.OrderSearch.SelectedItem
        ' With no row selected, SelectedItem is Nothing and indexing it raises an error; Resume
        ' Next records this in Err so the navigation below is skipped.
        On Error Resume Next
        DatosBasMovil.ReferenceToEdit = selectedItems(0).ToString()
        If Err.Number = 0 Then
            NavigationService.Navigate(New PageEditNotice, UriKind.Absolute)
        End If
        ' Restores normal error handling so later errors in this method are not silently ignored.
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' //Ir a la página editar el evento
    ''' </summary>
    Private Sub OrderSearch_MouseDoubleClick(sender As Object, e As Input.MouseButtonEventArgs) Handles OrderSearch.MouseDoubleClick
        Call GotoEditNotice()
    End Sub
    ''' <summary>
    ''' //Cambio de estado de los botones
    ''' </summary>
    Private Sub OrderSearch_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles OrderSearch.SelectionChanged
        ' With no selection both buttons are disabled and dimmed to 0.2 opacity; any selection
        ' restores full opacity.
        If OrderSearch.SelectedItems.Count > 0 Then
            EditEvent.IsEnabled = True
            DeleteEvent.IsEnabled = True
            EditEvent.Opacity = 1
            DeleteEvent.Opacity = 1
        Else
            EditEvent.IsEnabled = False
            DeleteEvent.IsEnabled = False
            EditEvent.Opacity = 0.2
            DeleteEvent.Opacity = 0.2
        End If
    End Sub

    Async Sub KillDatos()
        Dim selectedItem As Object = OrderSearch.SelectedItem
        ' The reference goes into DatosBasMovil.ReferenceToEdit, which the delete filter below
        ' reads.
        DatosBasMovil.ReferenceToEdit = selectedItem(0).ToString()
        If Err.Number = 0 Then
            ' TipoMSG 1 asks for the SI/NO dialog, so the result is Affirmative or Negative.
            Dim CONFIRMA As MessageDialogResult = Await Me.MessageBox("Atención", "¿Desea Eliminar este registro?", 1)
            ' Only an affirmative dialog result goes on to delete.
            If CONFIRMA = MessageDialogResult.Affirmative Then
                Dim Records As WelraNex.NSFile = New WelraNex.NSFile()
                Records.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
                ' The filter is built by appending the stored reference to "referencia = ", so
                ' only records with that reference remain.
                Records.Filter("referencia = " & DatosBasMovil.ReferenceToEdit)
                ' When no record matches, nothing is deleted, but the file is still closed and the
                ' grid reloaded.
                If (Records.RecordCount > 0) Then
                    Records.MoveFirst()
                    Records.Delete(-1)
                End If
                Records.CloseDB()
                ' Reloads the grid from the file so the deleted row disappears.
                Call LoadEvents()
            End If
        End If

    End Sub
    Async Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task(Of MessageDialogResult)
        Dim mySettings As MetroDialogSettings = New MetroDialogSettings()
        Dim mySettings2 As MetroDialogSettings = New MetroDialogSettings()
        ' ParentWindow is Nothing when the hosting window is not a MetroWindow.
        Dim ParentWindow As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)
        ' 0 gives a single CONTINUAR button; 1 gives SI and NO buttons mapped to Affirmative and
        ' Negative.
        Select Case TipoMSG
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Return Await DialogManager.ShowMessageAsync(ParentWindow, Title, Message, MessageDialogStyle.Affirmative, mySettings)
            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Return Await DialogManager.ShowMessageAsync(ParentWindow, Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)
            Case Else
                Return ""
        End Select
    End Function
End Class
