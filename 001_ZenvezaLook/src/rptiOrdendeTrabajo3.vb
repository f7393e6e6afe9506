''' <summary>
''' Shows the workshop copy of the work order: loading sets the title and icon, then refreshes the
''' form, the report and the viewer.
''' </summary>
Public Class rptiOrdendeTrabajo3

    Private Sub rptiOrdendeTrabajo3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION DE ORDEN DE TRABAJO PARA TALLER"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdOrdendeTrabajo31.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
