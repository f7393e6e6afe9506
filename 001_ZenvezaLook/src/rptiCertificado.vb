''' <summary>
''' Shows the visual exam certificate: loading sets the title and icon, then refreshes the form, the
''' report and the viewer.
''' </summary>
Public Class rptiCertificado

    Private Sub rptiCertificado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION DE CERTIFICADO DE EXAMEN VISUAL"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdCertificado1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
