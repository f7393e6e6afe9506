''' <summary>
''' Shows the visual exam certificate without measures: loading sets the title and icon, then
''' refreshes the form, the report and the viewer in turn.
''' </summary>
Public Class rptiCertificadoSinMed

    Private Sub rptiCertificadoSinMed_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION DE CERTIFICADO DE EXAMEN VISUAL SIN MEDIDAS"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdCertificadoSinMed1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
