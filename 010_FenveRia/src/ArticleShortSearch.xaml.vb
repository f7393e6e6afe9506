Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input

''' <summary>
''' Lists the catalogue (artic) so one article can be picked. The record number of the chosen
''' article goes to DatosBasMovil.NumberReg; closing without a choice leaves it at 0.
''' </summary>
Public Class ArticleShortSearch

    Dim Articulos As New DataTable("DT")

    Private Sub ArticleShortSearch_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim consultO As New WelraNex.NSFile
        ' Column 0 keeps the record number that the selection hands back.
        Articulos.Columns.Add("registro")
        Articulos.Columns.Add("codigo")
        Articulos.Columns.Add("nombre")
        consultO.OpenFile(DatosBasMovil.Direc & "\artic" & DatosBasMovil.CoMun & ".nsd", DatosBasMovil.Direc)
        consultO.Filter("")
        consultO.MoveFirst()
        While Not consultO.Eof
            Articulos.Rows.Add(consultO.BookMark, Trim(consultO.KField(1, 0)), Trim(consultO.KField(2, 0)))
            consultO.MoveNext()
        End While
        consultO.CloseDB()
        ArticleSearch.ItemsSource = Articulos.AsDataView
        TextSearch.Focus()
    End Sub

    Private Sub TextSearch_TextChanged(sender As Object, e As TextChangedEventArgs) Handles TextSearch.TextChanged
        ' Narrows the list to the codes or names that hold the text typed.
        Dim Buscado As String = Replace(Replace(Replace(TextSearch.Text, "'", "''"), "[", "[[]"), "*", "[*]")
        Articulos.DefaultView.RowFilter = "codigo LIKE '*" & Buscado & "*' OR nombre LIKE '*" & Buscado & "*'"
    End Sub

    Sub SeleccionaArticulo()
        Dim Fila = ArticleSearch.SelectedItem
        If Fila Is Nothing Then Exit Sub
        DatosBasMovil.NumberReg = CLng(Fila(0).ToString)
        Close()
    End Sub

    Private Sub ButtonSelectArticle_Click(sender As Object, e As RoutedEventArgs) Handles ButtonSelectArticle.Click
        SeleccionaArticulo()
    End Sub

    Private Sub ArticleSearch_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs) Handles ArticleSearch.MouseDoubleClick
        SeleccionaArticulo()
    End Sub

    Private Sub ButtonCancelArticle_Click(sender As Object, e As RoutedEventArgs) Handles ButtonCancelArticle.Click
        Close()
    End Sub

    Private Sub ArticleShortSearch_PreviewKeyDown(sender As Object, e As KeyEventArgs) Handles Me.PreviewKeyDown
        If e.Key = Key.Escape Then Close()
    End Sub

End Class
