''' <summary>
''' Edits two stored message texts, a control message and a birthday message, kept in columns of
''' dbo.tbdsMensajesPer. Each time the form is activated it reads both texts into fields. Picking
''' OptControl or OptCumples copies the matching text into TxtTexto. BtnRegis is enabled only while
''' TxtTexto holds non-blank text, and it writes that text back to the column of the checked option,
''' then closes the form.
''' </summary>
Public Class FrmPerMensajes
    ''' <summary>
    ''' textControl and textCumple hold the texts read on activation, and the option click handlers
    ''' use them to fill TxtTexto.
    ''' </summary>
    Dim textControl As String
    Dim textCumple As String
    Dim textopciones As String
    Dim cmdopciones As New System.Data.SqlClient.SqlCommand
    Dim lectoropcion As System.Data.SqlClient.SqlDataReader

    Private Sub FrmPerMensajes_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Try
            ' Wikonex is called before the command is built on mainframe, and Finally calls
            ' Wikclose after both success and failure.
            Call Wikonex()
            textopciones = String.Empty
            textControl = String.Empty
            textCumple = String.Empty
            textopciones = "SELECT msjcontrol, msjcumples " &
                           "FROM dbo.tbdsMensajesPer"
            cmdopciones = Nothing
            cmdopciones = New System.Data.SqlClient.SqlCommand(textopciones, mainframe)
            lectoropcion = cmdopciones.ExecuteReader()
            ' Only the first row is read. If the table is empty, both texts stay empty and the
            ' options fill nothing.
            If lectoropcion.Read() Then
                textControl = lectoropcion("msjcontrol").ToString()
                textCumple = lectoropcion("msjcumples").ToString()
            End If
            lectoropcion.Close()
            ' The options are enabled only after the read succeeds.
            OptControl.Enabled = True
            OptCumples.Enabled = True
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmPerMensajes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
    End Sub

    Private Sub OptControl_Click(sender As Object, e As System.EventArgs) Handles OptControl.Click
        ' A blank stored text leaves TxtTexto unchanged. For example, "   " trims to empty, so the
        ' box keeps its previous content.
        If OptControl.Checked = True And Not textControl.Trim = String.Empty Then
            TxtTexto.Clear()
            TxtTexto.Text = textControl.Trim
        End If
    End Sub

    Private Sub OptCumples_Click(sender As Object, e As System.EventArgs) Handles OptCumples.Click
        If OptCumples.Checked = True And Not textCumple.Trim = String.Empty Then
            TxtTexto.Clear()
            TxtTexto.Text = textCumple.Trim
        End If
    End Sub

    Private Sub TxtTexto_TextChanged(sender As Object, e As System.EventArgs) Handles TxtTexto.TextChanged
        ' Whitespace-only text counts as empty, so BtnRegis stays disabled.
        If Not TxtTexto.Text.Trim = String.Empty Then
            BtnRegis.Enabled = True
        Else
            BtnRegis.Enabled = False
        End If
    End Sub

    Private Sub BtnRegis_Click(sender As System.Object, e As System.EventArgs) Handles BtnRegis.Click
        ' These controls stay disabled while the update runs, so it cannot be sent twice.
        GroupBox1.Enabled = False
        TxtTexto.Enabled = False
        BtnRegis.Enabled = False
        Try
            Call Wikonex()
            textopciones = String.Empty
            If OptControl.Checked = True Then
                ' There is no WHERE clause, so the column is set on every row of the table.
                textopciones = "UPDATE dbo.tbdsMensajesPer " &
                               "SET msjcontrol=@texto"
            Else
                If OptCumples.Checked = True Then
                    textopciones = "UPDATE dbo.tbdsMensajesPer " &
                                   "SET msjcumples=@texto"
                Else
                    'sin opcion elegida: habilitar de nuevo y salir
                    GroupBox1.Enabled = True
                    TxtTexto.Enabled = True
                    BtnRegis.Enabled = True
                    ' Exit Sub inside Try still runs Finally, so Wikclose is called on this path
                    ' too.
                    Exit Sub
                End If
            End If
            cmdopciones = Nothing
            cmdopciones = New System.Data.SqlClient.SqlCommand(textopciones, mainframe)
            cmdopciones.Parameters.AddWithValue("@texto", TxtTexto.Text.Trim)
            cmdopciones.ExecuteNonQuery()
            MdlMessage.Modificado()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
        ' The form closes after a successful save and also after a displayed error.
        Me.Close()
    End Sub
End Class
