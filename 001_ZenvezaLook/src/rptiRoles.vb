' On load, titles the form with the shared prefix plus a fixed caption, sets the logo icon, then
' refreshes the form and the viewer.
Option Explicit On
Option Infer Off
Public Class rptiRoles
    Private Sub rptiRoles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mdlFormularios.Titulos & "ROLES DE PAGO"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        CrystalReportViewer1.Refresh()
    End Sub
End Class
