' Lists the shop records in a grid and lets the user add, edit or delete one. LoadEvents reads
' every record of DatosBasMovil.NameOfMyTable into a four-column DataTable bound to OrderSearch.
' It runs on page load and again after each delete. Edit and delete both take the first column of
' the selected row as the reference. Delete asks for confirmation through a MahApps Metro dialog
' before it removes the matching record.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Controls.Primitives
Imports MahApps.Metro.Controls

Public Class PageInfoShop


    Private Sub AddEvent_Click(sender As Object, e As RoutedEventArgs) Handles AddEvent.Click
        NavigationService.Navigate(New PageAddShop, UriKind.Absolute)
    End Sub

    Private Sub EditEvent_Click(sender As Object, e As RoutedEventArgs) Handles EditEvent.Click
        GotoEditShop()

    End Sub
    Private Sub DeleteEvent_Click(sender As Object, e As RoutedEventArgs)
        KillDatos()
    End Sub
    Public Sub LoadEvents()
        Dim MyFileShop As New WelraNex.NSFile
        ' The grid column "nombre" is filled from the record field "titulo". The other three
        ' columns use fields of the same name.
        dim Tiendas as new datatable("DT")
        Tiendas.Columns.Add("referencia")
        Tiendas.Columns.Add("nombre")
        Tiendas.Columns.Add("direccion")
        Tiendas.Columns.Add("poblacion")
        MyFileShop.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
        MyFileShop.Filter("")
        
        MyFileShop.MoveFirst()
        ' The loop runs until Eof, so an empty table leaves the grid with no rows.
        Do While Not MyFileShop.Eof
            Tiendas.Rows.Add({ MyFileShop.Fields("referencia").ToString(),MyFileShop.Fields("titulo").ToString(),MyFileShop.Fields("direccion").ToString(),MyFileShop.Fields("poblacion").ToString()})
            MyFileShop.MoveNext()
        Loop
        MyFileShop.CloseDB()
        ' This replaces the grid's previous view, which is how a reload after a delete shows the
        ' change.
        OrderSearch.ItemsSource = Tiendas.AsDataView()
    End Sub

    Private Sub PageInfoShop_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        LoadEvents()
    End Sub
    Public Sub GotoEditShop()

        Dim objselected As Object = OrderSearch.SelectedItem
        ' With no selection, objselected is Nothing and the late-bound index raises an error. The
        ' error sets Err.Number, so navigation is skipped instead of the page crashing.
        On Error Resume Next
        DatosBasMovil.ReferenceToEdit = objselected(0).ToString

        ' The edit page gets the reference only through the shared ReferenceToEdit, so navigate
        ' only after it was read.
        If Err.Number = 0 Then
            NavigationService.Navigate(New PageEditShop, UriKind.Absolute)
        End If
        On Error GoTo 0
    End Sub
    Private Sub OrderSearch_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs) Handles OrderSearch.MouseDoubleClick
        GotoEditShop()

    End Sub
    Private Sub OrderSearch_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles OrderSearch.SelectionChanged
        ' Edit and delete work only on a selected row, so without one both buttons are disabled
        ' and dimmed to 20% opacity.
        If OrderSearch.SelectedItems.Count > 0 Then
            EditEvent.IsEnabled = True
            DeleteEvent.IsEnabled = True
            EditEvent.Opacity = 1
            DeleteEvent.Opacity = 1
        Else
            EditEvent.IsEnabled = False
            DeleteEvent.IsEnabled = False
            EditEvent.Opacity = 0.20
            DeleteEvent.Opacity = 0.20
        End If
    End Sub

    Public Async Sub KillDatos()
        Dim objselected As Object = OrderSearch.SelectedItem
        DatosBasMovil.ReferenceToEdit = objselected(0).ToString

        If Err.Number = 0 Then
            ' Type 1 shows SI/NO. Any answer but SI leaves before the file is opened.
            Dim respo As MahApps.Metro.Controls.Dialogs.MessageDialogResult = Await MessageBox("Atención", "¿Desea Eliminar este registro?", 1)
            If respo <> MahApps.Metro.Controls.Dialogs.MessageDialogResult.Affirmative Then
                Exit Sub
            End If
                
                    Dim HisKiller As New WelraNex.NSFile

                    HisKiller.OpenFile(DatosBasMovil.NameOfMyTable, DatosBasMovil.Direc)
                    ' The filter matches on the shared reference copied from the selected row.
                    ' Only the first matching record is reached before Delete is called.
                    HisKiller.Filter("referencia = " & DatosBasMovil.ReferenceToEdit)
                    If HisKiller.RecordCount > 0 Then
                        HisKiller.MoveFirst()
                        HisKiller.Delete(-1)

                    End If
                    HisKiller.CloseDB()

                    ' The grid is rebuilt from the file so that the removed record disappears.
                    Call LoadEvents()

        End If
    End Sub
    ''' <summary>
    ''' Type 0 shows a single CONTINUAR button and type 1 shows SI/NO. The result resolves when the
    ''' user answers. The dialog is shown on the MetroWindow that hosts this page.
    ''' </summary>
    Public Async Function MessageBox(ByVal Title As String, ByVal Message As String, ByVal TipoMSG As Integer) As Task(Of MahApps.Metro.Controls.Dialogs.MessageDialogResult)
        Dim settings = New MahApps.Metro.Controls.Dialogs.MetroDialogSettings()
        Dim settings2 = New MahApps.Metro.Controls.Dialogs.MetroDialogSettings()
        Dim MyWindow As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)
        Select Case TipoMSG
            Case 0
                settings.AffirmativeButtonText = "CONTINUAR"
                Return Await MahApps.Metro.Controls.Dialogs.DialogManager.ShowMessageAsync(MyWindow, Title, Message, MahApps.Metro.Controls.Dialogs.MessageDialogStyle.Affirmative, settings)

            Case 1
                settings.AffirmativeButtonText = "SI"
                settings.NegativeButtonText = "NO"

                Return Await MahApps.Metro.Controls.Dialogs.DialogManager.ShowMessageAsync(MyWindow, Title, Message, MahApps.Metro.Controls.Dialogs.MessageDialogStyle.AffirmativeAndNegative, settings)
            Case Else
                Return ""
        End Select
    End Function

End Class
