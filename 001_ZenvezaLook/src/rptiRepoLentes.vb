' On load, titles the form with the shared prefix plus a fixed caption, sets the logo icon, then
' refreshes the form, report component and viewer, in that order.
Option Explicit On
Option Infer Off
Public Class rptiRepoLentes
    Private Sub rptiRepoLentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mdlFormularios.Titulos & "IMPRESION REPOSICION DE LUNAS"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        Me.rptdRepoLentes1.Refresh()
        CrystalReportViewer1.Refresh()
    End Sub
End Class
