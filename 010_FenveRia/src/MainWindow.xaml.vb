' Adds an empty handler that runs after each frame navigation.
Imports MahApps.Metro
Partial Public Class MainWindow

    Private Sub Frame_Navigated(sender As Object, e As System.Windows.Navigation.NavigationEventArgs) Handles Frame.Navigated

    End Sub
End Class
