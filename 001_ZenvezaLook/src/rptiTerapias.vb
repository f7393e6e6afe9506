' On load, titles the form with the shared prefix plus a fixed caption, sets the logo icon, then
' refreshes the form, report component and viewer.
Option Explicit On
Option Infer Off
Public Class rptiTerapias

    Private Sub rptiTerapias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mdlFormularios.Titulos & "TERAPIAS VISUALES"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        Me.rptdTerapias1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub

End Class
