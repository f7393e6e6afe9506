''' <summary>
''' Titles the window as Titulos() plus a fixed caption, sets the logo icon, then refreshes
''' rptdFichaPaciente1 before the viewer.
''' </summary>
Public Class rptiFichaPacientes

    Private Sub rptiFichaPacientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & "IMPRESION FICHA DEL PACIENTE"
        Me.Icon = My.Resources.logo
        Update()
        Refresh()
        rptdFichaPaciente1.Refresh()
        CrystalReportViewer1.Refresh()

    End Sub

End Class
