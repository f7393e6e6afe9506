' Hosts a navigation frame that starts on PageONe and swaps in a new page whenever a menu item is
' selected. Before each swap, the item's handler sets the shared DatosBasMovil.NameOfMyTable to a
' file path built from Direc, an item-specific prefix, CoMun and the .nsd extension. The
' constructor calls Configuracion_General after InitializeComponent, so CoMun is already set
' before any item can be selected.
Partial Public Class MainWindow
    Dim BeginFrame As Boolean = True
    Private Sub Frame_Initialized(sender As Object, e As EventArgs) Handles Frame.Initialized
        Frame.Navigate(New PageONe)
    End Sub
    Private Sub EvenItem_Selected(sender As Object, e As RoutedEventArgs) Handles EvenItem.Selected
        ' With Direc C:\Data and CoMun 01 this gives C:\Data\event01.nsd. The path is set before
        ' the page is created and navigated to.
        DatosBasMovil.NameOfMyTable = DatosBasMovil.Direc & "\event" & DatosBasMovil.CoMun & ".nsd"
        Frame.Navigate(New PageInfoEvent)
    End Sub

    Private Sub NoticeItem_Selected(sender As Object, e As RoutedEventArgs) Handles NoticeItem.Selected
        DatosBasMovil.NameOfMyTable = DatosBasMovil.Direc & "\notic" & DatosBasMovil.CoMun & ".nsd"
        Frame.Navigate(New PageInfoNotice)
    End Sub
    Public Sub Configuracion_General()
        Dim BMUti As New NSGUTIL.Util
        BMUti.LocalizaEMpresa(0, DatosBasMovil.Direc, DatosBasMovil.DirEX, DatosBasMovil.CoMun, DatosBasMovil.NamEM)
        ' Overwrites whatever CoMun held after the lookup, so later table names end in 01 until
        ' something else changes it.
        DatosBasMovil.CoMun = "01"
    End Sub
    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        Configuracion_General()
        ' Agregue cualquier inicialización después de la llamada de InitializeComponent().

    End Sub

    Private Sub ShopItem_Selected(sender As Object, e As RoutedEventArgs) Handles ShopItem.Selected
        DatosBasMovil.NameOfMyTable = DatosBasMovil.Direc & "\tiend" & DatosBasMovil.CoMun & ".nsd"
        Frame.Navigate(New PageInfoShop)
    End Sub

    Private Sub ArticleItem_Selected(sender As Object, e As RoutedEventArgs) Handles ArticleItem.Selected
        DatosBasMovil.NameOfMyTable = DatosBasMovil.Direc & "\arout" & DatosBasMovil.CoMun & ".nsd"
        Frame.Navigate(New PageInfoArticle)
    End Sub

    Private Sub ConfigItem_Selected(sender As Object, e As RoutedEventArgs) Handles ConfigItem.Selected
        DatosBasMovil.NameOfMyTable = DatosBasMovil.Direc & "\cfm01" & DatosBasMovil.CoMun & ".nsd"
        Frame.Navigate(New PageConfig)
    End Sub

    Private Sub ClientItem_Selected(sender As Object, e As RoutedEventArgs) Handles ClientItem.Selected
        DatosBasMovil.NameOfMyTable = DatosBasMovil.Direc & "\clapp" & DatosBasMovil.CoMun & ".nsd"
        Frame.Navigate(New PageInfoClient)
    End Sub
End Class
