''' <summary>
''' Load builds the title from Titulos() plus a fixed caption, sets the icon, then refreshes the
''' form, report and viewer in turn.
''' </summary>
Public Class rptiFactura

    Private Sub rptiFactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Me.Text = Titulos() & "IMPRESION DE FACTURA"

        Me.Icon = My.Resources.logo

        Me.Update()

        Me.Refresh()

        rptdFactura1.Refresh()
        CrystalReportViewer1.Refresh()

    End Sub
End Class
