Imports System.Windows
Imports System.Windows.Threading
Imports MahApps.Metro.Controls
''' <summary>
''' Shows the current company code and name, joined by a comma, in the NameEmp label when the page
''' loads.
''' </summary>
Class PageONe
    Public Sub CargaDatosEmpresa()
        NameEmp.Content = DatosBasMovil.CoMun.ToString & ", " & DatosBasMovil.NamEM.ToString
    End Sub
    Private Sub PageONe_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Call CargaDatosEmpresa()
    End Sub
End Class
