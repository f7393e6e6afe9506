Imports System.Data.SqlClient

Public Class FrmEmpresa
    ''' <summary>
    ''' The four header fields hold HTML fragments that BtnRegistrar_Click builds from the typed
    ''' company data. They are saved in the mlt* columns next to the plain values.
    ''' </summary>
    Dim cabezera As String
    Dim cabeprise As String
    Dim cabedire As String
    Dim cabefono As String

    ''' <summary>
    ''' A single dialog instance is reused for every signature load, so the settings made in
    ''' BtnCargar_Click stay in place between clicks.
    ''' </summary>
    ReadOnly cargarfirma As OpenFileDialog = New OpenFileDialog

    ''' <summary>
    ''' Activated fires every time the form regains focus, not only the first time. So the fields
    ''' are reloaded from the company table, and their lock state is worked out again, on each
    ''' activation.
    ''' </summary>
    Private Sub FrmEmpresa_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            'Conexion
            Wikonex()

            textemprise = "SELECT * FROM dbo.tbdsCompany"
            cmdemprise = Nothing
            cmdemprise = New SqlCommand(textemprise, mainframe)
            ' Each row read overwrites the text boxes, so with several rows the last row read is
            ' what stays shown. With no rows, the boxes keep whatever they already held.
            lectoremprise = cmdemprise.ExecuteReader()
            While lectoremprise.Read = True
                TxtEmpresa.Text = lectoremprise.Item("empname")
                TxtGerente.Text = lectoremprise.Item("emppropi")
                TxtRuc.Text = lectoremprise.Item("empruc")
                TxtDireccion.Text = lectoremprise.Item("empdire")
                TxtMail.Text = lectoremprise.Item("empmail")
                TxtCiudad.Text = lectoremprise.Item("empcity")
                TxtFonoa.Text = lectoremprise.Item("emptela")
                TxtFonoc.Text = lectoremprise.Item("emptelc")
            End While
            lectoremprise.Close()

            ''Visualizar Controles
            If TxtEmpresa.Text.Trim <> String.Empty Then
                TxtCiudad.Visible = True
                TxtEmpresa.ReadOnly = True
                TxtGerente.ReadOnly = True
                TxtRuc.ReadOnly = True
                TxtRuc.TextAlign = HorizontalAlignment.Center
                TxtDireccion.ReadOnly = True
                TxtMail.ReadOnly = True
                TxtCiudad.ReadOnly = True
                TxtFonoa.ReadOnly = True
                TxtFonoa.TextAlign = HorizontalAlignment.Center
                TxtFonoc.ReadOnly = True
                TxtFonoc.TextAlign = HorizontalAlignment.Center
                OptCedula.Enabled = False
                OptRuc.Enabled = False
                BtnRegistrar.Enabled = False
            Else
                TxtCiudad.Visible = False
                BtnRegistrar.Enabled = False
                TxtEmpresa.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' The Finally block closes the connection whether the read succeeded or threw.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmEmpresa_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Titulos()
        Me.Height = Altura()
        Me.Width = Anchura()
        ' Image.FromFile needs Base to be the path of an existing image file; this Load handler
        ' has no Try around it.
        Me.BackgroundImage = Image.FromFile(Base)
        Me.Icon = My.Resources.logo

        ' The city suggestion list is set once at load; later activations do not refresh it.
        TxtCiudad.AutoCompleteCustomSource = Buscacitys()

    End Sub

#Region "1.- GOTFOCUS; 2.- KEYPRESS; 3.- TEXTCHANGE"
#Region "DATOS PRINCIPALES"

    'Atraer Texto'NOMBRE DE LA EMPRESA
    Private Sub TxtEmpresa_GotFocus(sender As Object, e As EventArgs) Handles TxtEmpresa.GotFocus
        ' Selecting all text on focus lets the next keystrokes replace the old value. The same
        ' pattern repeats for each text box below.
        TxtEmpresa.SelectionStart = 0
        TxtEmpresa.SelectionLength = TxtEmpresa.TextLength
    End Sub
    Private Sub TxtEmpresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEmpresa.KeyPress
        ' The key is upper-cased before the check, so lowercase letters are accepted and stored as
        ' capitals. InStr returns 0 for a character outside the allowed list, and setting Handled
        ' drops that key. For example, "ñ" becomes "Ñ" and passes, while "5" gives 0 and is
        ' discarded. Backspace is in the list so editing still works. Enter is allowed only so it
        ' can be swallowed and turned into a move to the next field.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ.-/&# " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtGerente.Focus()
            End If
        End If

    End Sub
    'Atraer texto'REPRESENTANTE LEGAL
    Private Sub TxtGerente_GotFocus(sender As Object, e As EventArgs) Handles TxtGerente.GotFocus
        TxtGerente.SelectionStart = 0
        TxtGerente.SelectionLength = TxtGerente.TextLength
    End Sub
    Private Sub TxtGerente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtGerente.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' This is the same rule as the company name but narrower: only letters, period and space.
        ' Digits and symbols in the representative's name are rejected.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtRuc.Focus()
            End If
        End If
    End Sub
    'Atraer texto 'RADIOBOTON'
    Private Sub OptCedula_Click(sender As Object, e As EventArgs) Handles OptCedula.Click
        ' Both radio buttons clear the ID box and unlock it, so switching ID type always restarts
        ' entry. The checked button decides whether TxtRuc_TextChanged formats the value with Ruc
        ' or with Jruc.
        If OptCedula.Checked = True Then
            TxtRuc.Clear()
            TxtRuc.ReadOnly = False
            TxtRuc.Focus()
        End If
    End Sub
    Private Sub OptRuc_Click(sender As Object, e As EventArgs) Handles OptRuc.Click
        If OptRuc.Checked = True Then
            TxtRuc.Clear()
            TxtRuc.ReadOnly = False
            TxtRuc.Focus()
        End If
    End Sub
    'Atraer Texto 'RUC'
    Private Sub TxtRuc_GotFocus(sender As Object, e As EventArgs) Handles TxtRuc.GotFocus
        TxtRuc.SelectionStart = 0
        TxtRuc.SelectionLength = TxtRuc.TextLength
    End Sub
    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        ' No case conversion is needed here, because only digits, space, Backspace and Enter are
        ' allowed.
        If InStr(1, "1234567890 " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtDireccion.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' This runs on every change, including the changes it makes itself. Assigning TxtRuc.Text here
    ''' raises TextChanged again when the value differs, so Ruc or Jruc also receives its own output
    ''' on the nested call.
    ''' </summary>
    Private Sub TxtRuc_TextChanged(sender As Object, e As EventArgs) Handles TxtRuc.TextChanged
        'Selecionar Ruc
        If OptCedula.Checked = True Then
            TxtRuc.Text = Ruc(TxtRuc.Text)
        End If
        'Setear Ruc jurdico
        If OptRuc.Checked = True Then
            TxtRuc.Text = Jruc(TxtRuc.Text)
        End If

        'opcion
        If Len(TxtRuc.Text.Trim) = 10 Then
            ' The 10 characters are kept in opcionru because Clear() empties the box before the
            ' suffixed value is written. Clear() also raises TextChanged with empty text.
            opcionru = TxtRuc.Text
            TxtRuc.Clear()
            TxtRuc.Text = opcionru & "001"
            TxtCiudad.Visible = True
            TxtDireccion.Focus()
        End If
    End Sub

#End Region
#Region "DATOS DE UBICACION"
    Private Sub TxtDireccion_GotFocus(sender As Object, e As EventArgs) Handles TxtDireccion.GotFocus
        TxtDireccion.SelectionStart = 0
        TxtDireccion.SelectionLength = TxtDireccion.TextLength
    End Sub
    Private Sub TxtDireccion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDireccion.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' The address accepts upper-cased letters, digits and the punctuation used in street
        ' addresses.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ1234567890.-#&/|\ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtCiudad.Focus()
            End If
        End If
    End Sub

    Private Sub TxtCiudad_GotFocus(sender As Object, e As EventArgs) Handles TxtCiudad.GotFocus
        TxtCiudad.SelectionStart = 0
        TxtCiudad.SelectionLength = TxtCiudad.TextLength
    End Sub
    Private Sub TxtCiudad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCiudad.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtMail.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The register button depends only on the city box being non-empty. The other required fields
    ''' are checked later, in BtnRegistrar_Click.
    ''' </summary>
    Private Sub TxtCiudad_TextChanged(sender As Object, e As EventArgs) Handles TxtCiudad.TextChanged
        If TxtCiudad.Text.Trim <> String.Empty Then
            BtnRegistrar.Enabled = True
        Else
            BtnRegistrar.Enabled = False
        End If
    End Sub


    Private Sub TxtMail_GotFocus(sender As Object, e As EventArgs) Handles TxtMail.GotFocus
        TxtMail.SelectionStart = 0
        TxtMail.SelectionLength = TxtMail.TextLength
    End Sub
    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        ' The mail box is lower-cased rather than upper-cased, and its allowed set adds @, dot,
        ' hyphen and underscore.
        e.KeyChar = LCase(e.KeyChar)
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890@.-_ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtKey.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' TxtKey has no character filter; only Enter is intercepted, to move on. Its value is later
    ''' stored as empkey.
    ''' </summary>
    Private Sub TxtKey_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKey.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtFonoa.Focus()
        End If
    End Sub

    Private Sub TxtFonoa_GotFocus(sender As Object, e As EventArgs) Handles TxtFonoa.GotFocus
        TxtFonoa.SelectionStart = 0
        TxtFonoa.SelectionLength = TxtFonoa.TextLength
    End Sub
    Private Sub TxtFonoa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFonoa.KeyPress
        ' Upper-casing has no effect on digits here; only digits, Backspace and Enter pass.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                'Llamar Rutina
                If TxtFonoa.Text <> String.Empty Then
                    TxtFonoa.Text = Telefono(TxtFonoa.Text.Trim, TxtCiudad.Text.Trim)
                End If
                TxtFonoc.Focus()
            End If
        End If
    End Sub
    Private Sub TxtFonoc_GotFocus(sender As Object, e As EventArgs) Handles TxtFonoc.GotFocus
        TxtFonoc.SelectionStart = 0
        TxtFonoc.SelectionLength = TxtFonoc.TextLength
    End Sub
    Private Sub TxtFonoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFonoc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                'Llamar Rutina
                If TxtFonoc.Text <> String.Empty Then
                    TxtFonoc.Text = Telefono(TxtFonoc.Text.Trim, TxtCiudad.Text.Trim)
                End If
                ' Enter in the second phone box ends the entry chain on the register button.
                BtnRegistrar.Focus()
            End If
        End If
    End Sub

#End Region

#End Region


#Region "4.- DE BOTONES"
    'Boton Registrar
    Private Sub BtnRegistrar_Click(sender As Object, e As EventArgs) Handles BtnRegistrar.Click
        ' The button is disabled before validation. If a required field is blank, it stays off
        ' until a change in the city box re-enables it through TxtCiudad_TextChanged. BtnCargar is
        ' enabled even when validation then aborts.
        BtnRegistrar.Enabled = False
        BtnCargar.Enabled = True

        'Datos Obligatorios
        If TxtEmpresa.Text.Trim Is String.Empty Then
            Blanco() : Exit Sub
        End If

        If TxtGerente.Text.Trim Is String.Empty Then
            Blanco() : Exit Sub
        End If

        If TxtRuc.Text.Trim Is String.Empty Then
            Blanco() : Exit Sub
        End If

        If TxtDireccion.Text.Trim Is String.Empty Then
            Blanco() : Exit Sub
        End If

        If TxtCiudad.Text.Trim Is String.Empty Then
            Blanco() : Exit Sub
        End If

        ' Optional fields get placeholders so the insert does not send empty values: "0" for
        ' TxtCode8, and "-" for mail, key and phones further down.
        If TxtCode8.Text.Trim Is String.Empty Then
            TxtCode8.Text = "0"
        End If

        ' A mail address requires its key: mail without a key aborts the save. When both are
        ' blank, each is stored as "-".
        If TxtKey.Text.Trim Is String.Empty And TxtMail.Text.Trim <> String.Empty Then
            Blanco() : Exit Sub
        End If
        If TxtKey.Text.Trim Is String.Empty And TxtMail.Text.Trim Is String.Empty Then
            TxtKey.Text = "-"
        End If

        If TxtMail.Text.Trim Is String.Empty Then
            TxtMail.Text = "-"
        End If

        If TxtFonoa.Text.Trim Is String.Empty Then
            TxtFonoa.Text = "-"
        End If
        If TxtFonoc.Text.Trim Is String.Empty Then
            TxtFonoc.Text = "-"
        End If

        ' Every field is locked before the insert, so the saved values match what stays on screen.
        TxtEmpresa.ReadOnly = True
        TxtGerente.ReadOnly = True
        OptCedula.Enabled = False
        OptRuc.Enabled = False

        TxtRuc.ReadOnly = True
        TxtDireccion.ReadOnly = True
        TxtCiudad.ReadOnly = True
        TxtMail.ReadOnly = True
        TxtKey.ReadOnly = True
        TxtFonoa.ReadOnly = True
        TxtFonoc.ReadOnly = True
        '' ********** VALORES DE CABEZERA **********

        ' 1.- NOMBRE GERENTE
        ' 2.- TITULO GERENTE
        ' 3.- EMPRESA CIUDAD
        ' 4.- DIRECCION
        ' 5.- TELEFONO ; CELULAR

        ''OJO ESCRIBIR EN CODIGO HTML

        ''*************************************************

        cabezera = String.Empty
        cabeprise = String.Empty
        cabedire = String.Empty
        cabefono = String.Empty

        ' The headers are HTML paragraphs, as the note above requires. For example, company "ABC"
        ' in city "QUITO" gives "<p>ABC - QUITO</p><br>".
        cabezera = "<p>" & TxtGerente.Text.Trim & "</p><p>Gerente General</p>"
        cabeprise = "<p>" & TxtEmpresa.Text.Trim & " - " & TxtCiudad.Text.Trim & "</p><br>"
        cabedire = "<p>" & TxtDireccion.Text.Trim & "</p>"
        ' With both phones blank, this yields "<p>Telf.:- / -</p>" because of the placeholders set
        ' earlier.
        cabefono = "<p>Telf.:" & TxtFonoa.Text.Trim & " / " & TxtFonoc.Text.Trim & "</p>"

        Try
            Wikonex()
            ' Named parameters carry every typed value, so no text box content is concatenated
            ' into the SQL string.
            textemprise = "INSERT INTO dbo.tbdsCompany (empname,emppropi,empruc,empdig8,empdire,empmail,empkey,empcity,emptela,emptelc,mltchief,mltprise,mltdire,mltfono)" &
                          "VALUES(@empname,@emppropi,@empruc,@empdig8,@empdire,@empmail,@empkey,@empcity,@emptela,@emptelc,@mltchief,@mltprise,@mltdire,@mltfono)"
            cmdemprise = Nothing
            cmdemprise = New SqlCommand(textemprise, mainframe)
            cmdemprise.Parameters.AddWithValue("@empname", TxtEmpresa.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@emppropi", TxtGerente.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@empruc", TxtRuc.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@empdig8", TxtCode8.Text.Trim)
            ' The stored address gets a "Dirección: " prefix and the stored city gets a " -
            ' ECUADOR " suffix. The HTML headers were built from the raw text boxes, so they lack
            ' these additions.
            cmdemprise.Parameters.AddWithValue("@empdire", "Dirección: " & TxtDireccion.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@empmail", TxtMail.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@empkey", TxtKey.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@empcity", TxtCiudad.Text.Trim & " - ECUADOR ")
            cmdemprise.Parameters.AddWithValue("@emptela", TxtFonoa.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@emptelc", TxtFonoc.Text.Trim)
            cmdemprise.Parameters.AddWithValue("@mltchief", cabezera.Trim)
            cmdemprise.Parameters.AddWithValue("@mltprise", cabeprise.Trim)
            cmdemprise.Parameters.AddWithValue("@mltdire", cabedire.Trim)
            cmdemprise.Parameters.AddWithValue("@mltfono", cabefono.Trim)
            cmdemprise.ExecuteNonQuery()
            ' Ingresos runs only after ExecuteNonQuery succeeds. An exception skips it, along with
            ' enabling the load button, and shows the message instead.
            Ingresos()

            BtnCargar.Enabled = True
            BtnCargar.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

    End Sub
    'Boton Cargar
    Private Sub BtnCargar_Click(sender As Object, e As EventArgs) Handles BtnCargar.Click
        ' The dialog starts in pathfotosemploy and offers only .png files.
        cargarfirma.InitialDirectory = pathfotosemploy
        cargarfirma.Filter = "Archivo de Firma|*.png"
        cargarfirma.Title = "Cargar firma empresarial"
        rutaimg = String.Empty

        ' Cancelling still loads a picture, Blanco.jpg from the same folder. So BtnSignature
        ' always has an image to save, provided that file exists.
        If cargarfirma.ShowDialog = Windows.Forms.DialogResult.OK Then
            CargarImagen(cargarfirma.FileName)
            PicSignatu.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            rutaimg = pathfotosemploy + "Blanco.jpg"
            CargarImagen(rutaimg)
            PicSignatu.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        BtnSignature.Enabled = True
    End Sub
    ''' <summary>
    ''' The file is copied into a new Bitmap and the loaded image is disposed right away, so the
    ''' picture box does not keep the file open. The previous image is disposed only after the new
    ''' one is in place.
    ''' </summary>
    Private Sub CargarImagen(ruta As String)
        Dim anterior As Image = PicSignatu.Image
        Using img As Image = Image.FromFile(ruta)
            PicSignatu.Image = New Bitmap(img)
        End Using
        If anterior IsNot Nothing Then
            anterior.Dispose()
        End If
    End Sub
    'Boton Registro de Firma
    Private Sub BtnSignature_Click(sender As Object, e As EventArgs) Handles BtnSignature.Click
        Dim MS As New System.IO.MemoryStream
        Try
            Wikonex()
            ' Whatever its source format, the signature is re-encoded as JPEG into memory, and its
            ' bytes are sent as an Image-typed parameter.
            PicSignatu.Image.Save(MS, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' The UPDATE has no WHERE clause, so the same signature is written to every row of
            ' tbdsCompany.
            textemprise = "UPDATE dbo.tbdsCompany SET empsigna =@empsigna"
            cmdemprise = Nothing
            cmdemprise = New SqlCommand(textemprise, mainframe)
            cmdemprise.Parameters.Add("@empsigna", SqlDbType.Image).Value = MS.ToArray
            cmdemprise.ExecuteNonQuery()

            Ingresos()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    'Boton Salir
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        ' Closing the form saves nothing; only the Registrar and signature buttons write to the
        ' database.
        Me.Close()
    End Sub
#End Region


End Class
