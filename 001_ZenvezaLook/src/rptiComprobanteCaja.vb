''' <summary>
''' On load, sets the window title to the Titulos() result followed by a fixed caption, sets the
''' logo icon, and refreshes the form, its report and the Crystal viewer.
''' </summary>
Public Class rptiComprobanteCaja

    Private Sub rptiComprobanteCaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & "IMPRESION DE COMPROBANTE DE CAJA"

        Me.Icon = My.Resources.logo

        Me.Update()

        Me.Refresh()

        rptdComprobanteBox1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub
End Class
