''' <summary>
''' On load, uses the same caption as rptiOrdendeTrabajo after Titulos(), sets the logo icon, then
''' refreshes rptdOrdendeTrabajo21 and the viewer.
''' </summary>
Public Class rptiOrdendeTrabajo2

    Private Sub rptiOrdendeTrabajo2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION DE ORDEN DE TRABAJO DEL PACIENTE"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdOrdendeTrabajo21.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
