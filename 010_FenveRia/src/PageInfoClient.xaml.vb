' Lists the client records from the WelraNex.NSFile table named in DatosBasMovil, on two tabs: tab
' 0 shows rows with activo = 0 and tab 1 rows with activo = 1. CargaDatos fills the grid for the
' current tab, both when the page loads and when the tab changes. Selecting a row enables the
' shared edit and delete buttons. Editing and deleting both take the usuario column of the
' selected row: edit stores it in DatosBasMovil.ReferenceToEdit and opens PageEditClient. Delete
' asks for confirmation, removes the matching record and reloads the grid.
Imports System.Windows
Imports System.Windows.Controls
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs

Public Class PageInfoClient
    Inherits Page
    ''' <summary>
    ''' Starts at 0, which matches the first tab that the Loaded handler fills, so the first load is
    ''' not repeated.
    ''' </summary>
    Private TabCargada As Integer
    ''' <summary>
    ''' Both grids drive the same two buttons, and an opacity of 0.2 marks them as disabled. Because
    ''' sender is declared as Object, SelectedItems is resolved at run time.
    ''' </summary>
    Private Sub NewClientDataGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles NewClientDataGrid.SelectionChanged
        If sender.SelectedItems.Count > 0 Then
            DeleteClients.IsEnabled = True
            DeleteClients.Opacity = 1
            EditClient.Opacity = 1
            EditClient.IsEnabled = True
        Else
            DeleteClients.IsEnabled = False
            DeleteClients.Opacity = 0.2
            EditClient.Opacity = 0.2
            EditClient.IsEnabled = False
        End If
    End Sub

    Private Sub RegisteredClientDataGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles RegisteredClientDataGrid.SelectionChanged
        If sender.SelectedItems.Count > 0 Then
            DeleteClients.IsEnabled = True
            DeleteClients.Opacity = 1
            EditClient.IsEnabled = True
            EditClient.Opacity = 1
        Else
            DeleteClients.IsEnabled = False
            DeleteClients.Opacity = 0.2
            EditClient.IsEnabled = False
            EditClient.Opacity = 0.2
        End If
    End Sub

    Private Sub DeleteArticle_Click(sender As Object, e As RoutedEventArgs) Handles DeleteClients.Click
        KillDatos()
    End Sub

    Private Sub PageInfoClient_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        CargaDatos()
    End Sub

    ''' <summary>
    ''' Index 0 gives the filter "activo = 0" on NewClientDataGrid, and index 1 gives "activo = 1"
    ''' on RegisteredClientDataGrid. Any other index leaves dg as a new grid that is not on the
    ''' page.
    ''' </summary>
    Sub CargaDatos()
        DeleteClients.IsEnabled = False
        DeleteClients.Opacity = 0.2
        Dim condicion As String = ""
        Dim dg As New DataGrid

        Select Case TabControlClients.SelectedIndex

            Case 0
                condicion = "0"
                dg = NewClientDataGrid
            Case 1
                condicion = "1"
                dg = RegisteredClientDataGrid
        End Select

        Dim File As WelraNex.NSFile
        File = New WelraNex.NSFile

        Dim MiDataTable As New DataTable("DT")
        ' The column order matters: index 2 is usuario, which GotoEditClient and KillDatos read as
        ' a(2).
        MiDataTable.Columns.Add("codigo")
        MiDataTable.Columns.Add("nombre")
        MiDataTable.Columns.Add("usuario")

        File.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)

        File.Filter("activo = " & condicion)
        File.MoveFirst()
        ' MoveFirst is called again after Sort so that the loop starts at the first record in
        ' cuenta order.
        File.Sort("cuenta")
        File.MoveFirst()

        While Not (File.Eof)

            ' The stored cuenta field is shown under the codigo column, and Trim removes padding
            ' from each value.
            MiDataTable.Rows.Add(Trim(File.Fields("cuenta").ToString), _
                      Trim(File.Fields("nombre").ToString), _
                      Trim(File.Fields("usuario").ToString))

            File.MoveNext()
        End While

        File.CloseDB()
        ' Binding the DataView makes each grid item a DataRowView, which is why a(2) indexes the
        ' row by column position.
        dg.ItemsSource = MiDataTable.AsDataView

    End Sub

    Private Sub TabControlclients_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles TabControlClients.SelectionChanged

        Dim tc As TabControl = sender
        ' TabCargada holds the last loaded tab index. Row selections in either DataGrid raise
        ' SelectionChanged, which bubbles up to this handler, so without this check every row
        ' click would reload the grid.
        If TabCargada <> tc.SelectedIndex Then
            TabCargada = tc.SelectedIndex
            CargaDatos()
        End If

    End Sub

    Sub GotoEditClient()
        Dim condicion As String = ""
        Dim dg As New DataGrid

        Select Case TabControlClients.SelectedIndex

            Case 0
                condicion = "0"
                dg = NewClientDataGrid
            Case 1
                condicion = "1"
                dg = RegisteredClientDataGrid
        End Select
        ' With no selected row, nothing is stored and the page does not navigate.
        If dg.SelectedItems.Count = 0 Then Exit Sub
        Dim a = dg.SelectedItem
        If dg.SelectedItems.Count > 0 Then
            DatosBasMovil.ReferenceToEdit = a(2).ToString
        Else
            DatosBasMovil.ReferenceToEdit = ""
        End If

        NavigationService.Navigate(New PageEditClient, UriKind.Absolute)
    End Sub

    Private Sub Bot_Edit_Client(sender As Object, e As RoutedEventArgs) Handles EditClient.Click
        GotoEditClient()
    End Sub

    ''' <summary>
    ''' TipoMSG 0 shows one CONTINUAR button, and 1 shows SI and NO buttons. The dialog is shown on
    ''' the MetroWindow that hosts this page.
    ''' </summary>
    Async Public Function MessageBox(Title As String, Message As String, TipoMSG As Integer) As Task(Of MessageDialogResult)

        Dim MySettings As New MetroDialogSettings()
        Dim MySettings2 As New MetroDialogSettings()
        Dim Window As MetroWindow = TryCast(System.Windows.Window.GetWindow(Me), MetroWindow)

        Select Case TipoMSG

            Case 0 'msgnormal
                MySettings.AffirmativeButtonText = "CONTINUAR"
                Return Await Window.ShowMessageAsync(Title, Message, MessageDialogStyle.Affirmative, MySettings)
            Case 1 'MSG YES NOT
                MySettings.AffirmativeButtonText = "SI"
                MySettings.NegativeButtonText = "NO"
                Return Await Window.ShowMessageAsync(Title, Message, MessageDialogStyle.AffirmativeAndNegative, MySettings)
        End Select
        Return ""

    End Function

    ''' <summary>
    ''' This is Async Sub so the click handler can await the confirmation dialog without blocking
    ''' the UI.
    ''' </summary>
    Async Sub KillDatos()

        Dim condicion As String = ""
        Dim dg As New DataGrid

        Select Case TabControlClients.SelectedIndex

            Case 0
                condicion = "0"
                dg = NewClientDataGrid
            Case 1
                condicion = "1"
                dg = RegisteredClientDataGrid
        End Select
        If dg.SelectedItems.Count < 0 Then Exit Sub


        Dim a = dg.SelectedItem
        ' ReferenceToEdit is set here before the user confirms, so it keeps the value even if the
        ' delete is cancelled.
        DatosBasMovil.ReferenceToEdit = a(2).ToString
        Dim Fielddatos As String = a(2).ToString

        Dim Result As MessageDialogResult = Await MessageBox("Atención", "¿Desea Eliminar este registro?", 1)
        ' Only an explicit SI goes on to delete. Any other result cancels it.
        If Result <> MessageDialogResult.Affirmative Then
            Exit Sub
        End If


        Dim File As WelraNex.NSFile
        File = New WelraNex.NSFile
        File.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        ' Only the first record that matches the usuario filter is removed.
        File.Filter("usuario = " & Fielddatos)
        If File.RecordCount > 0 Then
            File.MoveFirst()
            File.Delete(-1)
        End If
        File.CloseDB()
        ' The grid for the current tab is reloaded so that the deleted row disappears.
        CargaDatos()
    End Sub

End Class
