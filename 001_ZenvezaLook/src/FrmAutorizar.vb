''' <summary>
''' Dialog that collects a key into autorizarkey: typed characters are lowercased, accept is enabled
''' only when the text is not blank, accept stores the trimmed text, and cancel leaves autorizarkey
''' empty.
''' </summary>
Public Class FrmAutorizar

    Private Sub FrmAutorizar_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.logo
        Me.TxtKey.Clear()
        Me.TxtKey.Focus()
    End Sub

    Private Sub TxtKey_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKey.KeyPress

        e.KeyChar = LCase(e.KeyChar)
        ' Enter only moves focus to accept, so a second Enter confirms.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Me.BtnAceptar.Focus()
        End If

    End Sub

    Private Sub TxtKey_TextChanged(sender As Object, e As EventArgs) Handles TxtKey.TextChanged

        If Me.TxtKey.Text.Trim <> String.Empty Then
            Me.BtnAceptar.Enabled = True
        Else
            Me.BtnAceptar.Enabled = False
        End If

    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        autorizarkey = String.Empty
        autorizarkey = Me.TxtKey.Text.Trim
        Me.Close()

    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        ' An empty autorizarkey is what a cancelled dialog leaves.
        autorizarkey = String.Empty
        Me.Close()

    End Sub
End Class
