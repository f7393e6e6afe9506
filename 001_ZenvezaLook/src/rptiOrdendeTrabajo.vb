''' <summary>
''' Sets the title to Titulos() plus a fixed caption and the logo icon on load, then refreshes
''' rptdOrdendeTrabajo1 followed by the viewer.
''' </summary>
Public Class rptiOrdendeTrabajo

    Private Sub rptiOrdendeTrabajo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION DE ORDEN DE TRABAJO DEL PACIENTE"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdOrdendeTrabajo1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
