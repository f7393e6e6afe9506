Imports System.Data.SqlClient
''' <summary>
''' Patient note (dbo.tbdsMensajes). FrmExamen opens it to write one: LblCode = code, LblDatos =
''' patient, TxtMensaje = note. FrmOrdenTrabajo opens it to show the note in lblMensaje.
''' </summary>
Public Class FrmObservar

    Private Sub FrmObservar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub TxtMensaje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMensaje.KeyPress
        ' Each typed key is converted to upper case before it enters the box, so the stored note
        ' is upper case when typed in.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtMensaje_TextChanged(sender As Object, e As EventArgs) Handles TxtMensaje.TextChanged
        ' The send button is enabled only while the note holds something other than spaces, so a
        ' blank note cannot be inserted.
        If TxtMensaje.Text.Trim <> String.Empty Then
            BtnMensaje.Enabled = True
        Else
            BtnMensaje.Enabled = False
        End If
    End Sub

    Private Sub BtnMensaje_Click(sender As Object, e As EventArgs) Handles BtnMensaje.Click
        ' The button is disabled before the insert so that a second click cannot add the same note
        ' twice. After a failure it stays disabled until the note text changes, because only
        ' TextChanged enables it again.
        BtnMensaje.Enabled = False
        Try
            Wikonex()
            textauxiliar = "INSERT INTO dbo.tbdsMensajes (msjcode, msjmesa, msjpacy) VALUES (@msjcode, @msjmesa, @msjpacy)"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@msjcode", LblCode.Text.Trim)
            cmdauxiliar.Parameters.AddWithValue("@msjmesa", TxtMensaje.Text.Trim)
            cmdauxiliar.Parameters.AddWithValue("@msjpacy", LblDatos.Text.Trim)
            cmdauxiliar.ExecuteNonQuery()
            ' Ingresos and Close run only after ExecuteNonQuery returns. If the insert fails, the
            ' message is shown and the form stays open with the typed note.
            Ingresos()
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Close()
    End Sub
End Class
