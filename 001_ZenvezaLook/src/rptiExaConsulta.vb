''' <summary>
''' Load handler prefixes the caption with Titulos(), applies the logo icon, then refreshes the form
''' before its report component and viewer.
''' </summary>
Public Class rptiExaConsulta

    Private Sub rptiExaConsulta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & "IMPRESION HISTORIAL DEL CLIENTE"

        Me.Icon = My.Resources.logo

        Me.Update()

        Me.Refresh()

        rptdExaConsulta1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub
End Class
