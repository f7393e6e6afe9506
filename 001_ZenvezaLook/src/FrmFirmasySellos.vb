' Lets a user link a signature image and a stamp image to an employee and store both in the
' database. The employee is found by entering a code in TxtPaciente, which is encrypted and passed
' to Keyuser; a match fills the name fields and unlocks the entry group. BtnFirma and BtnSello
' each pick a PNG and set valfir or valsel to 1, and these flags, together with a non-empty name
' and title, gate BtnRegistrar. Registering deletes the employee's existing row in tbdsSignaPrint,
' sends both pictures as PNG bytes to sp_firsel, and then closes the form.
Imports System.Data.SqlClient
Public Class FrmFirmasySellos

    Dim fotoiden As String
    ''' <summary>
    ''' Both pick buttons share this one dialog, so each sets its own title and filter before
    ''' showing it.
    ''' </summary>
    ReadOnly ftsinstala As OpenFileDialog = New OpenFileDialog
    ''' <summary>
    ''' Guards Activated so the placeholders load only once per form instance.
    ''' </summary>
    Dim cargado As Boolean

    Private Sub FrmFirmasySellos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, for instance when a file dialog
        ' closes, but both boxes get the FirSel.jpg placeholder on the first activation only.
        If cargado Then Exit Sub
        cargado = True
        PtbFirma.Image = Image.FromFile(pathfotosemploy.Trim & "FirSel.jpg")
        PtbSello.Image = Image.FromFile(pathfotosemploy.Trim & "FirSel.jpg")
        PtbFirma.SizeMode = PictureBoxSizeMode.StretchImage
        PtbSello.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    Private Sub FrmFirmasySellos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        ' Both flags start at 0, so BtnRegistrar refuses to save until both pictures have been
        ' chosen on this form.
        valfir = 0
        valsel = 0
    End Sub

    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The typed code is replaced in the box by its Encriptar form, and Keyuser looks up
            ' that encrypted text; an empty capcode means no employee matched.
            TxtPaciente.Text = Encriptar(TxtPaciente.Text.Trim) : capcode = String.Empty
            capcode = Keyuser(TxtPaciente.Text.Trim)
            If capcode <> String.Empty Then
                dataemploy = Dataemployers(capcode)
                ' dataemploy(1) fills LblUsuario, which becomes the rfsUsr key for the delete and
                ' the stored procedure; dataemploy(0) prefills the editable name.
                LblUsuario.Text = dataemploy(1) : TxtUsuario.Text = dataemploy(0)
                GroupBox4.Enabled = True : TxtUsuario.ReadOnly = False : TxtTitulo.ReadOnly = False
                TxtUsuario.Focus()
            Else
                Noempleado()
                ' Clearing and locking the fields on a miss keeps a previous employee's data from
                ' being registered.
                LblUsuario.Text = "-" : TxtUsuario.Clear() : TxtPaciente.Clear() : TxtTitulo.Clear()
                GroupBox4.Enabled = False : TxtUsuario.ReadOnly = True : TxtTitulo.ReadOnly = True
                TxtPaciente.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each flag is 1 when its picture box holds a file the user chose, and 0 when it shows the
    ''' placeholder.
    ''' </summary>
    Dim valfir, valsel As Integer
    Private Sub BtnFirma_Click(sender As Object, e As EventArgs) Handles BtnFirma.Click
        ' Disposing the previous Image releases it, because an Image loaded with FromFile keeps
        ' its file open until it is disposed.
        PtbFirma.Image.Dispose()
        PtbFirma.Image = Image.FromFile(pathfotosemploy.Trim & "FirSel.jpg")
        PtbFirma.SizeMode = PictureBoxSizeMode.StretchImage

        ftsinstala.InitialDirectory = Mainpathimg() : ftsinstala.Filter = "(*.png)|*.png"
        ftsinstala.Title = "Fotos de Firma"
        If (ftsinstala.ShowDialog() = DialogResult.OK) Then
            ' The picture is read from the file picked, in whichever folder and with whatever
            ' dots in its name, e.g. C:\img\ana.firma.png.
            fotoiden = ftsinstala.FileName
            valfir = 1
            PtbFirma.Image = Image.FromFile(fotoiden)
            PtbFirma.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ' Cancelling drops any earlier pick, so the flag returns to 0 and registration is
            ' refused until a signature is picked again.
            valfir = 0
            PtbFirma.Image = Image.FromFile(Rutaphotos() & "FirSel.jpg")
            PtbFirma.SizeMode = PictureBoxSizeMode.StretchImage
            GroupBox1.Enabled = True
        End If

    End Sub

    Private Sub BtnSello_Click(sender As Object, e As EventArgs) Handles BtnSello.Click
        fotoiden = String.Empty
        PtbSello.Image.Dispose()
        PtbSello.Image = Image.FromFile(pathfotosemploy.Trim & "FirSel.jpg")
        PtbSello.SizeMode = PictureBoxSizeMode.StretchImage

        ftsinstala.InitialDirectory = Mainpathimg() : ftsinstala.Filter = "(*.png)|*.png"
        ftsinstala.Title = "Fotos de Sello"
        If (ftsinstala.ShowDialog() = DialogResult.OK) Then
            fotoiden = ftsinstala.FileName
            valsel = 1
            PtbSello.Image = Image.FromFile(fotoiden)
            PtbSello.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            valsel = 0
            PtbSello.Image = Image.FromFile(Rutaphotos() & "FirSel.jpg")
            PtbSello.SizeMode = PictureBoxSizeMode.StretchImage
            GroupBox1.Enabled = True
        End If
    End Sub

    Private Sub TxtUsuario_GotFocus(sender As Object, e As EventArgs) Handles TxtUsuario.GotFocus, TxtUsuario.Click
        TxtUsuario.SelectionStart = 0 : TxtUsuario.SelectionLength = TxtUsuario.TextLength
    End Sub

    Private Sub TxtUsuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtUsuario.KeyPress
        ' Input is upper-cased before the filter, so 'ñ' becomes 'Ñ' and passes, while '5' is
        ' absent from the allowed string, InStr returns 0 and the key is swallowed.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ., " & Chr(Keys.Back) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            ' Enter passes the filter only to move focus to the title box, and it is marked
            ' handled so no character is inserted.
            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True : TxtTitulo.Focus()
            End If
        End If
    End Sub

    Private Sub TxtTitulo_GotFocus(sender As Object, e As EventArgs) Handles TxtTitulo.GotFocus, TxtTitulo.Click
        TxtTitulo.SelectionStart = 0 : TxtTitulo.SelectionLength = TxtTitulo.TextLength
    End Sub

    Private Sub TxtTitulo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTitulo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ., " & Chr(Keys.Back) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(Keys.Enter) Then
                ' Enter in the title jumps to the register button, completing the code, name,
                ' title, save order.
                e.Handled = True : BtnRegistrar.Focus()
            End If
        End If
    End Sub

    Private Sub TxtTitulo_TextChanged(sender As Object, e As EventArgs) Handles TxtTitulo.TextChanged
        If TxtTitulo.Text.Trim = String.Empty Then
            ' Keeps the button unusable while the title is blank; BtnRegistrar_Click repeats the
            ' same check.
            BtnRegistrar.Enabled = False
        Else
            BtnRegistrar.Enabled = True
        End If
    End Sub

    Dim cmdfirsel As New SqlCommand
    Dim textfirsel As String
    Private Sub BtnRegistrar_Click(sender As Object, e As EventArgs) Handles BtnRegistrar.Click
        Dim MSfir As New System.IO.MemoryStream, MSsel As New System.IO.MemoryStream
        ' The button is disabled at once to stop a second click while the save runs; after a
        ' failed check it is enabled again once TxtTitulo's text changes to non-blank.
        BtnRegistrar.Enabled = False
        If TxtUsuario.Text.Trim = String.Empty Then
            Blanco() : Exit Sub
        End If

        If TxtTitulo.Text.Trim = String.Empty Then
            Blanco() : Exit Sub
        End If

        ' A 0 flag means the box holds only the placeholder, so nothing is saved.
        If valfir = 0 Then
            Blanco() : Exit Sub
        End If

        If valsel = 0 Then
            Blanco() : Exit Sub
        End If

        Try
            Wikonex() : textfirsel = String.Empty
            ' Any existing row for this user is removed first, so sp_firsel writes the only record
            ' for rfsUsr.
            textfirsel = "DELETE FROM dbo.tbdsSignaPrint WHERE rfsUsr=@rfsUsr"
            cmdfirsel = Nothing : cmdfirsel = New SqlCommand(textfirsel, mainframe)
            cmdfirsel.Parameters.AddWithValue("@rfsUsr", LblUsuario.Text.Trim)
            cmdfirsel.ExecuteNonQuery()

            ' Both pictures are re-encoded as PNG whatever their source format, and ToArray passes
            ' the bytes as Image-typed parameters.
            PtbFirma.Image.Save(MSfir, System.Drawing.Imaging.ImageFormat.Png)
            PtbSello.Image.Save(MSsel, System.Drawing.Imaging.ImageFormat.Png)
            cmdfirsel = Nothing : cmdfirsel = New SqlCommand("sp_firsel", mainframe) With {.CommandType = CommandType.StoredProcedure}
            With cmdfirsel.Parameters
                .AddWithValue("@rfsUsr", LblUsuario.Text.Trim)
                .AddWithValue("@rfsNomi", TxtUsuario.Text.Trim)
                .AddWithValue("@rfsTitu", TxtTitulo.Text.Trim)
                .Add("@rfsSigna", SqlDbType.Image).Value = MSfir.ToArray() : .Add("@rfsPrint", SqlDbType.Image).Value = MSsel.ToArray()
                cmdfirsel.ExecuteNonQuery()
            End With
            Ingresos()
        Catch ex As Exception
            ' On an error the message is shown and Wikclose is called, and the Finally block below
            ' then runs as well.
            MessageBox.Show(ex.Message) : Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
        ' The form closes after the Try whether the save succeeded or failed.
        Me.Close()
    End Sub

End Class
