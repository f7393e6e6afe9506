''' <summary>
''' On load, sets the caption after the Titulos() prefix and the logo icon, then refreshes
''' rptdExaGeneral1 and the viewer.
''' </summary>
Public Class rptiHistoria

    Private Sub rptiHistoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION HISTORIAL DEL CLIENTE"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdExaGeneral1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
