''' <summary>
''' Sets the form icon and fills the title, company and city labels on load; the exit button closes
''' the form.
''' </summary>
Public Class FrmAcerca

    Private Sub FrmAcerca_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.logo
        ' The two title pieces are joined with no separator between them.
        LblTitulo.Text = Titulos() & Titulodos()
        LblEmpresa.Text = Codigoprise()
        LblCiudad.Text = Localcity()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
