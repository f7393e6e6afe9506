' Button handlers either reset entry, by disabling the measurements group and clearing the name,
' or close the form.
Partial Public Class FrmProdLentes
    Inherits System.Windows.Forms.Form

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        Me.grpMedidas.Enabled = False
        TxtNombre.Clear()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

End Class
