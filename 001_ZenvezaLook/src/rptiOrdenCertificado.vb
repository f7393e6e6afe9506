''' <summary>
''' Load builds the title from Titulos() and a long fixed caption, applies the logo icon, then
''' refreshes rptdOrdenCertificado2 and finally the viewer.
''' </summary>
Public Class rptiOrdenCertificado

    Private Sub rptiOrdenCertificado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION DE ORDEN DE TRABAJO DE CERTIFICADO DE EXAMEN VISUAL"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdOrdenCertificado2.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
