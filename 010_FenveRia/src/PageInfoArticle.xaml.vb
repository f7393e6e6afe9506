' Keeps two lists of article codes, "TOP" and "OUT", in one table file and shows each in its own
' grid, picked by the selected tab. CargaDatos reads the current tab's rows sorted by article
' code, looks up each code's name in the article catalogue file and binds a new DataTable to that
' tab's grid. Adding goes through a search dialog that leaves a catalogue record number in
' DatosBasmovil.NumberReg, which SaveDatos then reads. Deleting asks for confirmation through the
' Metro dialog in MessageBox and then reloads, and each routine opens and closes its own NSFile
' handles.
Imports WelraNex
Imports MahApps.Metro.Controls
Imports MahApps.Metro.Controls.Dialogs
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media.Animation
Imports System.Windows.Threading

Partial Public Class PageInfoArticle
    Inherits Page

    Private Sub Busca_Articulo(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles AddArticle.Click
        Dim Abrir_Ventanita_Articulos As New ArticleShortSearch
        ' NumberReg is reset so a value left from an earlier search cannot cause a save when the
        ' dialog closes without a pick; only a positive value after ShowDialog leads to SaveDatos.
        DatosBasmovil.NumberReg = 0
        Abrir_Ventanita_Articulos.ShowDialog()
        If DatosBasmovil.NumberReg > 0 Then
            SaveDatos()
        End If
        ' The grid is reloaded whether or not an article was added.
        CargaDatos()
        Return
    End Sub

    ''' <summary>
    ''' Both grids share the one DeleteArticle button, which is enabled and fully opaque only while
    ''' the grid raising the event has a selection.
    ''' </summary>
    Private Sub articlesTopDataGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles articlesTopDataGrid.SelectionChanged
        If sender.SelectedItems.Count > 0 Then
            DeleteArticle.IsEnabled = True
            DeleteArticle.Opacity = 1
        Else
            DeleteArticle.IsEnabled = False
            DeleteArticle.Opacity = 0.2
        End If
    End Sub

    Private Sub articleOutletDataGrid_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles articleOutletDataGrid.SelectionChanged
        If sender.SelectedItems.Count > 0 Then
            DeleteArticle.IsEnabled = True
            DeleteArticle.Opacity = 1
        Else
            DeleteArticle.IsEnabled = False
            DeleteArticle.Opacity = 0.2
        End If
    End Sub

    Private Sub DeleteArticle_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles DeleteArticle.Click
        KillDatos()
    End Sub

    Private Sub PageInfoArticle_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        CargaDatos()
        Return
    End Sub

    Public Sub CargaDatos()
        ' The button starts disabled on every reload until a new selection enables it again.
        DeleteArticle.IsEnabled = False
        DeleteArticle.Opacity = 0.2
        Dim CodTipo As String = ""
        Dim DtGrid As New DataGrid

        ' With an index other than 0 or 1, CodTipo stays empty and DtGrid stays the new,
        ' unattached DataGrid, so the rows are bound to no visible grid.
        Select Case TabControlArticles.SelectedIndex
            Case 0
                CodTipo = "TOP"
                DtGrid = articlesTopDataGrid
            Case 1
                CodTipo = "OUT"
                DtGrid = articleOutletDataGrid
            Case Else
        End Select

        Dim consult As New WelraNex.NSFile
        Dim DtSource As New DataTable("DT")
        With DtSource
            .Columns.Add("codigo")
            .Columns.Add("nombre")
            .Columns.Add("precio")
        End With

        Dim consultO As New WelraNex.NSFile
        consult.OpenFile(DatosBasmovil.NameOfMyTable, DatosBasmovil.Direc)
        consultO.OpenFile(DatosBasmovil.Direc & "\artic" & DatosBasmovil.CoMun & ".nsd", DatosBasmovil.Direc)

        consult.Filter("tipo codigo = " & CodTipo)
        consult.MoveFirst()
        ' MoveFirst is called again after sorting so the loop starts at the first record in code
        ' order.
        consult.Sort("codigo articulo")
        consult.MoveFirst()
        While Not consult.Eof

            ' Each code is looked up in the catalogue; the name comes from KField(2, 0) when at
            ' least one record matches and is blank otherwise, while the price column is always
            ' left empty.
            consultO.Filter("\1\" + consult.Fields("codigo articulo"))
            Dim Dato = ""
            If consultO.RecordCount > 0 Then
                Dato = Trim(consultO.KField(2, 0))
            End If
            DtSource.Rows.Add(consult.Fields("codigo articulo").ToString, Dato, "")
            consult.MoveNext()
        End While
        consult.CloseDB()
        consultO.CloseDB()

        DtGrid.ItemsSource = DtSource.AsDataView

    End Sub

    Private Sub TabControlArticles_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles TabControlArticles.SelectionChanged
        Dim AuxCon2 As TabControl = sender
        ' The static value keeps the last tab index across events, so data is reloaded only when
        ' the index really changes; it starts at 0, so tab 0 gets its first load from the Loaded
        ' handler.
        Static ID_Mode As Integer
        If ID_Mode <> AuxCon2.SelectedIndex Then
            ID_Mode = AuxCon2.SelectedIndex
            CargaDatos()
        End If
    End Sub

    ''' <summary>
    ''' TipoMSG 0 shows a single CONTINUAR button, and 1 shows SI and NO buttons.
    ''' </summary>
    Public Async Function MessageBox(ByVal Title As String, ByVal Message As String, ByVal TipoMSG As Integer) As Task(Of MessageDialogResult)
        Dim mySettings As New MetroDialogSettings
        Dim Ventana As MetroWindow = TryCast(Window.GetWindow(Me), MetroWindow)
        Select Case TipoMSG
            Case 0
                mySettings.AffirmativeButtonText = "CONTINUAR"
                Return Await Ventana.ShowMessageAsync(Title, Message, MessageDialogStyle.Affirmative, mySettings)
            Case 1
                mySettings.AffirmativeButtonText = "SI"
                mySettings.NegativeButtonText = "NO"
                Return Await Ventana.ShowMessageAsync(Title, Message, MessageDialogStyle.AffirmativeAndNegative, mySettings)
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Adds the article picked in ArticleShortSearch (record NumberReg of the catalogue) to the
    ''' list of the selected tab.
    ''' </summary>
    Public Sub SaveDatos()
        Dim CodTipo As String = ""
        Select Case TabControlArticles.SelectedIndex
            Case 0
                CodTipo = "TOP"
            Case 1
                CodTipo = "OUT"
        End Select

        Dim consultO As New WelraNex.NSFile
        consultO.OpenFile(DatosBasmovil.Direc & "\artic" & DatosBasmovil.CoMun & ".nsd", DatosBasmovil.Direc)
        ' Clearing the filter makes BookMark position on record NumberReg of the whole catalogue,
        ' whose KField(1, 0) gives the code that is stored.
        consultO.Filter("")
        consultO.BookMark = DatosBasmovil.NumberReg
        Dim CodArt As String = Trim(consultO.KField(1, 0))
        consultO.CloseDB()

        Dim consult As New WelraNex.NSFile
        consult.OpenFile(DatosBasmovil.NameOfMyTable, DatosBasmovil.Direc)
        ' A new row is added with no check against existing rows, so picking the same article
        ' twice in one tab stores it twice.
        consult.AddNew()
        consult.Fields("codigo articulo") = CodArt
        consult.Fields("tipo codigo") = CodTipo
        consult.Update()
        consult.CloseDB()
    End Sub

    Public Async Sub KillDatos()
        Dim CodTipo As String = ""
        Dim DtGrid As New DataGrid

        Select Case TabControlArticles.SelectedIndex
            Case 0
                CodTipo = "TOP"
                DtGrid = articlesTopDataGrid
            Case 1
                CodTipo = "OUT"
                DtGrid = articleOutletDataGrid
        End Select

        If DtGrid.SelectedItems.Count < 0 Then Exit Sub

        Dim Fila As Object = DtGrid.SelectedItem
        ' The first column of the selected row, the article code, is kept in ReferenceToEdit for
        ' the filter below.
        DatosBasmovil.ReferenceToEdit = Fila(0).ToString
        Dim Respuesta As MessageDialogResult = Await MessageBox("Atención", "¿Desea Eliminar este registro?", 1)
        ' Only an explicit SI deletes the record.
        If Respuesta = MessageDialogResult.Affirmative Then
            Dim consult As New WelraNex.NSFile
            consult.OpenFile(DatosBasmovil.NameOfMyTable, DatosBasmovil.Direc)
            ' The filter matches both the code and the tab's type, so the same code in the other
            ' list is untouched; only the first matching record is removed.
            consult.Filter("codigo articulo = " & DatosBasmovil.ReferenceToEdit & " and tipo codigo = " & CodTipo)
            If consult.RecordCount > 0 Then
                consult.MoveFirst()
                consult.Delete(-1)
            End If
            consult.CloseDB()
            CargaDatos()
        End If
    End Sub
End Class
