''' <summary>
''' At load, the form takes the Titulos() prefix plus its caption and the logo icon, then repaints
''' before refreshing rptdNotacredito1.
''' </summary>
Public Class rptiNotacredito

    Private Sub rptiNotacredito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION DE NOTA DE CREDITO"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdNotacredito1.Refresh()
        CrystalReportViewer1.Refresh()

    End Sub

End Class
