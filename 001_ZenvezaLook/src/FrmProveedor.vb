' Captures a new supplier record in a Windows form and saves it through the stored procedure
' sp_proveedor. The user first picks natural or legal person, then an identification type, which
' sets how long TxtRuc may be. When the identifier is complete, TxtRuc_TextChanged looks it up in
' tbdsProvee. A match is rejected as a duplicate; otherwise the data group is unlocked. KeyPress
' handlers filter characters and move focus from field to field on Enter, and BtnAceptar_Click
' validates, fills defaults, derives code, alias and preferred phone, then inserts. Each query
' calls Wikonex before building its command on the shared connection mainframe and Wikclose
' afterwards, and Nuevo resets every control between records.
Imports System.Data
Imports System.Data.SqlClient
Imports AxAcroPDFLib
Imports CrystalDecisions.Shared
Public Class FrmProveedor
    Dim aliaspro As String
    Private Sub FrmProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() : BackgroundImage = Image.FromFile(Base()) : Icon = My.Resources.logo
        '===== INGRESO DE INFORMACION DEL SISTEMA
        LblFecha.Text = Localcity() & ", " & Fechactual()
        '==== LLAMADA DE AUTOCOMPLETADO DE TEXTBOX
        TxtCiudad.AutoCompleteCustomSource = Buscacitys()
    End Sub
    '==== RADIOBUTTON OPTNATURAL
    Private Sub OptNatural_Click(sender As Object, e As EventArgs) Handles OptNatural.Click
        ' Natural person: both cédula and RUC are allowed and the international option is
        ' disabled. TxtRuc is emptied and stays read-only until OptCedul or OptRuc is clicked,
        ' because only their handlers unlock it.
        If OptNatural.Checked = True Then
            GroupBox2.Enabled = True
            OptCedul.Enabled = True : OptCedul.Checked = False
            OptRuc.Enabled = True : OptRuc.Checked = False
            OptInter.Enabled = False
            TxtRuc.Clear() : TxtRuc.ReadOnly = True
        End If
    End Sub
    '==== PROCESO OPTJURIDICO
    Private Sub OptJuridico_Click(sender As Object, e As EventArgs) Handles OptJuridico.Click
        ' Legal person: cédula is disabled. Checking OptRuc here raises its CheckedChanged, which
        ' runs OptRuc_Click, so TxtRuc becomes editable with a 13-character limit without the user
        ' clicking it.
        If OptJuridico.Checked = True Then
            GroupBox2.Enabled = True
            OptCedul.Enabled = False : OptCedul.Checked = False
            OptInter.Enabled = True
            TxtRuc.Clear() : OptRuc.Checked = True : TxtRuc.Focus()
        End If
    End Sub
    '==== BOTON OPTCEDUL
    Private Sub OptCedul_Click(sender As Object, e As EventArgs) Handles OptCedul.Click
        ' Cédula limits input to 10 characters and cuts existing text to its first ten, e.g.
        ' "1712345678001" becomes "1712345678". Both the Clear and the assignment raise
        ' TxtRuc_TextChanged.
        opcionru = String.Empty
        TxtRuc.MaxLength = 10 : TxtRuc.ReadOnly = False : TxtRuc.Focus()
        If OptCedul.Checked = True And TxtRuc.Text.Trim <> String.Empty Then
            opcionru = TxtRuc.Text
            TxtRuc.Clear() : TxtRuc.Text = Mid(opcionru, 1, 10)
        End If
    End Sub
    '==== BOTON OPTRUC
    Private Sub OptRuc_Click(sender As Object, e As EventArgs) Handles OptRuc.Click,
                                                                       OptRuc.CheckedChanged
        ' Because this also handles CheckedChanged, it runs whenever OptRuc is checked or
        ' unchecked from code, as in OptJuridico_Click and Nuevo. Existing text becomes its first
        ' ten characters plus "001", e.g. "1712345678" becomes "1712345678001".
        opcionru = String.Empty
        TxtRuc.MaxLength = 13 : TxtRuc.ReadOnly = False : TxtRuc.Focus()
        If OptRuc.Checked = True And TxtRuc.Text.Trim <> String.Empty Then
            opcionru = TxtRuc.Text
            TxtRuc.Clear() : TxtRuc.Text = Mid(opcionru, 1, 10) & "001"
        End If
    End Sub
    Private Sub OptInter_Click(sender As Object, e As EventArgs) Handles OptInter.Click
        If OptInter.Checked = True Then
            ' International identifiers may have up to 30 characters of any kind; the duplicate
            ' lookup in TxtRuc_TextChanged never runs for them, since it only tests cédula and RUC
            ' lengths.
            TxtRuc.MaxLength = 30
        End If
    End Sub
    '==== INGRESO DE RUC - TRANSACCION IMPORTANTE
    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        ' Converting to uppercase first keeps international identifiers uppercase. In
        ' international mode, Enter alone unlocks the data group without any duplicate lookup.
        e.KeyChar = UCase(e.KeyChar)
        If OptInter.Checked = True Then
            '----
            If e.KeyChar = Chr(13) Then
                e.Handled = True : GroupBox1.Enabled = False : GroupBox2.Enabled = False
                grpDatos.Enabled = True : TxtEmpresa.ReadOnly = False : TxtEmpresa.Focus()
            End If
        ElseIf OptInter.Checked = False Then
            ' InStr returns 0 when the key is not a digit, backspace (8) or Enter (13); replacing
            ' KeyChar with ChrW(0) drops the key after Numeros runs.
            If InStr(1, "0123456789" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
                Numeros() : e.KeyChar = ChrW(0)
            ElseIf e.KeyChar = Chr(13) Then
                e.Handled = True : TxtEmpresa.Focus()
            End If
        End If
    End Sub
    Private Sub TxtRuc_TextChanged(sender As Object, e As EventArgs) Handles TxtRuc.TextChanged
        '----- PROCESO RUC NATURAL
        If OptNatural.Checked = True And (OptCedul.Checked = True Or OptRuc.Checked = True) Then
            ' Assigning Text inside this handler raises TextChanged again, so a nested run sees
            ' the value Ruc or Jruc returned before this run reaches the checks below.
            TxtRuc.Text = Ruc(TxtRuc.Text)
        End If
        '----- PROCESO RUC JURIDICO
        If OptJuridico.Checked = True And OptRuc.Checked = True Then
            TxtRuc.Text = Jruc(TxtRuc.Text)
        End If
        ' A ten-character value under RUC is completed with "001". The Clear and the 13-character
        ' assignment each re-enter this handler, and the nested run with 13 characters performs
        ' the lookup.
        If OptRuc.Checked = True And Len(TxtRuc.Text.Trim) = 10 Then
            opcionru = TxtRuc.Text : TxtRuc.Clear()
            TxtRuc.Text = opcionru & "001"
        End If
        ' And binds tighter than Or, so this reads as cédula with 10 characters, or RUC with 13;
        ' partial identifiers are never looked up.
        If OptCedul.Checked = True And Len(TxtRuc.Text.Trim) = 10 Or
           OptRuc.Checked = True And Len(TxtRuc.Text.Trim) = 13 Then
            vercedruc = String.Empty
            Try
                ' vercedruc was emptied just before, so when no row comes back it stays empty and
                ' cannot equal the complete identifier tested below.
                Wikonex() : textidenty = "SELECT prvruc FROM dbo.tbdsProvee WHERE prvruc=@prvruc"
                cmdidenty = Nothing : cmdidenty = New SqlCommand(textidenty, mainframe)
                cmdidenty.Parameters.AddWithValue("@prvruc", TxtRuc.Text.Trim)
                lectoridenty = cmdidenty.ExecuteReader
                While lectoridenty.Read
                    vercedruc = lectoridenty("prvruc")
                End While
                lectoridenty.Close()
                '----
                If vercedruc = TxtRuc.Text.Trim Then : Duplicado()
                    GroupBox1.Enabled = True : GroupBox2.Enabled = True : grpDatos.Enabled = False
                    TxtRuc.Clear() : TxtRuc.Focus()
                Else
                    GroupBox1.Enabled = False : GroupBox2.Enabled = False : grpDatos.Enabled = True
                    TxtEmpresa.ReadOnly = False : TxtEmpresa.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message) : Wikclose()
            Finally
                ' Finally runs on both paths, so after an exception Wikclose runs a second time.
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub
    Private Sub TxtEmpresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEmpresa.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Company names accept letters including Ñ, space, period, hyphen, ampersand, hash and
        ' double quote (Chr 34); digits and other symbols are swallowed by Handled.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ.-&# " + Chr(34) + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True : TxtRepre.Focus()
        End If
    End Sub
    Private Sub TxtRepre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRepre.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Representative names allow only letters, space and period; Enter moves on to the city.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True : TxtCiudad.Focus()
        End If
    End Sub
    '=== BOTON PARA DESACTIVAR CIUDAD
    Private Sub ChkInter_Click(sender As Object, e As EventArgs) Handles ChkInter.Click
        ' Checking marks a foreign location: TxtCiudad is locked and country and other city are
        ' opened. Unchecking restores "ECUADOR" and clears the other city, which is the
        ' combination BtnAceptar accepts without other-city data.
        If ChkInter.Checked = True Then
            TxtCiudad.ReadOnly = True : TxtOtracity.ReadOnly = False : TxtPais.ReadOnly = False
            Label15.Enabled = True : TxtPais.Focus()
        ElseIf ChkInter.Checked = False Then
            TxtCiudad.ReadOnly = False : Label15.Enabled = False
            TxtOtracity.Clear() : TxtOtracity.ReadOnly = True : TxtPais.ReadOnly = True
            TxtPais.Clear() : TxtPais.Text = "ECUADOR" : TxtCiudad.Focus()
        End If
    End Sub
    '==== KEYPRESS PARA PAIS
    Private Sub TxtPais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPais.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True : TxtOtracity.Focus()
        End If
    End Sub
    Private Sub TxtOtracity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOtracity.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True : TxtMail.Focus()
        End If
    End Sub
    '=== KEYPRESS PARA CIUDAD
    Private Sub TxtCiudad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCiudad.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' City accepts only letters and space. No Enter handling exists here, so focus does not
        ' move on from this field by keyboard.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxtCiudad_TextChanged(sender As Object, e As EventArgs) Handles TxtCiudad.TextChanged
        Try
            ' Runs on every text change, so each keystroke queries tbdsPais for an exact city
            ' match. Region stays empty until the text matches, and an empty region blocks saving
            ' unless an other city is filled in.
            Wikonex() : textcity = "SELECT ecureg,ecupro,ecuciu FROM dbo.tbdsPais WHERE ecuciu=@ecuciu"
            cmdcity = Nothing : cmdcity = New SqlCommand(textcity, mainframe)
            cmdcity.Parameters.AddWithValue("@ecuciu", TxtCiudad.Text.Trim)
            lectorcity = cmdcity.ExecuteReader
            TxtRegion.Clear() : TxtProvis.Clear()
            While lectorcity.Read
                ' Region and province are cleared first and only filled on a match. With several
                ' rows the last one wins.
                TxtRegion.Text = lectorcity("ecureg") : TxtProvis.Text = lectorcity("ecupro")
            End While
            lectorcity.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message) : Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub
    '=== KEYPRESS PARA CORREO ELECTRONICO
    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        e.KeyChar = LCase(e.KeyChar)
        ' Lowercasing before the filter keeps typed capitals as lowercase letters instead of
        ' rejecting them.
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890@.-_ " + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True : TxtCasilla.Focus()
        End If
    End Sub
    Private Sub TxtCasilla_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCasilla.KeyPress
        ' Mailbox numbers allow digits and hyphen only.
        If InStr(1, "0123456789-" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ChrW(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True : TxtDiremp.Focus()
        End If
    End Sub
    Private Sub TxtDiremp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDiremp.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            ' This is the only place BtnAceptar is enabled. Since saving disables it first, the
            ' user comes back here and presses Enter again after a failed validation.
            e.Handled = True : BtnAceptar.Enabled = True : TxtTelef.Focus()
        End If
    End Sub
    Private Sub TxtTelef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelef.KeyPress
        If InStr(1, "0123456789" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ChrW(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            If TxtTelef.Text <> String.Empty AndAlso TxtTelef.Text <> String.Empty Then
                ' For a nine-character entry, Mid(text, 3, 9) drops the first two characters, e.g.
                ' "042345678" gives "2345678", which is passed with the city to Telefono. Other
                ' lengths are passed whole.
                If Len(TxtTelef.Text.Trim) = 9 Then
                    TxtTelef.Text = Telefono(Mid(TxtTelef.Text, 3, 9), TxtCiudad.Text)
                Else
                    TxtTelef.Text = Telefono(TxtTelef.Text, TxtCiudad.Text)
                End If
            End If
            TxtTelefb.Focus()
        End If
    End Sub
    Private Sub TxtTelefb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelefb.KeyPress
        If InStr(1, "0123456789" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ChrW(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            If TxtTelefb.Text <> String.Empty Then
                If Len(TxtTelefb.Text.Trim) = 9 Then
                    TxtTelefb.Text = Telefono(Mid(TxtTelefb.Text, 3, 9), TxtCiudad.Text)
                Else
                    TxtTelefb.Text = Telefono(TxtTelefb.Text, TxtCiudad.Text)
                End If
            End If
            TxtCelu.Focus()
        End If
    End Sub
    Private Sub TxtCelu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCelu.KeyPress
        If InStr(1, "0123456789" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ChrW(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            If TxtCelu.Text <> String.Empty Then
                ' The cell number goes to Telefono whole, with no prefix dropped.
                TxtCelu.Text = Telefono(TxtCelu.Text, TxtCiudad.Text)
            End If
            TxtSecu.Focus()
        End If
    End Sub
    Private Sub TxtSecu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSecu.KeyPress
        If InStr(1, "0123456789" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ChrW(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True : TxtObs.Focus()
        End If
    End Sub
    Private Sub TxtObs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtObs.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True : BtnAceptar.Focus()
        End If
    End Sub
    '==== BOTON BTNACEPTAR
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        ' Disabled at once so that a second click cannot start another save. Each failed check
        ' below returns after Blanco with the button still disabled.
        BtnAceptar.Enabled = False
        '======== CORRECCIONES
        If TxtEmpresa.Text.Trim Is String.Empty Then : Blanco() : Return
        End If
        If TxtRepre.Text.Trim Is String.Empty Then : Blanco() : Return
        End If
        ' The identifier needs at least 10 characters, so shorter international identifiers are
        ' rejected here too.
        If TxtRuc.Text.Trim Is String.Empty Or Len(TxtRuc.Text.Trim) < 10 Then : Blanco() : Return
        End If
        ' A location needs either the region filled by the city lookup or an other city.
        If TxtRegion.Text.Trim Is String.Empty And TxtOtracity.Text.Trim Is String.Empty Then : Blanco() : Return
        End If
        ' Optional fields are stored as "-" rather than empty; the preferred-phone choice below
        ' relies on that marker.
        If TxtMail.Text.Trim Is String.Empty Then : TxtMail.Text = "-"
        End If
        If TxtCasilla.Text.Trim Is String.Empty Then : TxtCasilla.Text = "-"
        End If
        If TxtDiremp.Text.Trim Is String.Empty Then : Blanco() : Return
        End If
        If TxtTelef.Text.Trim Is String.Empty Then : TxtTelef.Text = "-"
        End If
        If TxtTelefb.Text.Trim Is String.Empty Then : TxtTelefb.Text = "-"
        End If
        If TxtCelu.Text.Trim Is String.Empty Then : TxtCelu.Text = "-"
        End If
        If TxtSecu.Text.Trim Is String.Empty Then : TxtSecu.Text = "-"
        End If
        If TxtObs.Text.Trim Is String.Empty Then : TxtObs.Text = "-"
        End If
        ' Country rules: empty country and other city become ECUADOR; an other city with no
        ' country is rejected; a country other than ECUADOR with no other city is rejected, e.g.
        ' "PERU" with an empty other city calls Blanco.
        If TxtPais.Text.Trim Is String.Empty And TxtOtracity.Text.Trim Is String.Empty Then : TxtPais.Text = "ECUADOR"
        End If
        If TxtPais.Text.Trim Is String.Empty And TxtOtracity.Text.Trim <> String.Empty Then : Blanco() : Return
        End If
        If TxtPais.Text.Trim <> "ECUADOR" And TxtOtracity.Text.Trim Is String.Empty Then : Blanco() : Return
        End If
        '=== TRATAMIENTO DE CODIGO
        TxtCodprov.Text = "PR." & Codicli(TxtRegion.Text.Trim)
        '=== ALIAS UNICO
        If OptNatural.Checked = True Then : aliaspro = TxtEmpresa.Text.Trim & " // " & TxtRepre.Text.Trim
        ElseIf OptJuridico.Checked = True Then : aliaspro = TxtEmpresa.Text.Trim
        End If
        '=== PROCESO PARA NUMERO TELEFONICO PREDETERMINADO
        If TxtCelu.Text.Trim <> "-" Then : TxtTelefp.Text = TxtCelu.Text.Trim
        ElseIf TxtTelef.Text.Trim <> "-" Then : TxtTelefp.Text = TxtTelef.Text.Trim
        ElseIf TxtTelefb.Text.Trim <> "-" Then : TxtTelefp.Text = TxtTelefb.Text.Trim
        Else : TxtTelefp.Text = "-"
        End If
        '==== PROCESO DE INGRESO A LA BASE DE DATOS
        Try : Wikonex()
            ' All values go as named parameters to the stored procedure; Wikonex ran just before
            ' on the same line.
            cmdprovee = Nothing : cmdprovee = New SqlCommand("sp_proveedor", mainframe)
            cmdprovee.CommandType = CommandType.StoredProcedure
            With cmdprovee.Parameters
                .AddWithValue("@prvruc", TxtRuc.Text.Trim)
                ' The code is "PR." followed by whatever Codicli returns for the region text.
                .AddWithValue("@prvcod", TxtCodprov.Text.Trim)
                ' Record type is always the literal "PV".
                .AddWithValue("@prvtip", "PV")
                .AddWithValue("@prvemp", TxtEmpresa.Text.Trim)
                .AddWithValue("@prvrep", TxtRepre.Text.Trim)
                ' A natural person gets "COMPANY // REPRESENTATIVE"; a legal person gets the
                ' company name alone.
                .AddWithValue("@prvali", aliaspro.Trim)
                .AddWithValue("@prvdir", TxtDiremp.Text.Trim)
                .AddWithValue("@prvmail", TxtMail.Text.Trim)
                .AddWithValue("@prvcasi", TxtCasilla.Text.Trim)
                .AddWithValue("@prvpais", TxtPais.Text.Trim)
                .AddWithValue("@prvrgs", TxtRegion.Text.Trim)
                .AddWithValue("@prvprov", TxtProvis.Text.Trim)
                .AddWithValue("@prvciu", TxtCiudad.Text.Trim)
                .AddWithValue("@prvfonoa", TxtTelef.Text.Trim)
                .AddWithValue("@prvfonob", TxtTelefb.Text.Trim)
                .AddWithValue("@prvfonoc", TxtCelu.Text.Trim)
                ' The preferred phone is the cell, else the first phone, else the second, else
                ' "-". For example, cell "-" with first phone "2345678" gives "2345678".
                .AddWithValue("@prvfonop", TxtTelefp.Text.Trim)
                .AddWithValue("@prvobs", TxtObs.Text.Trim)
                .AddWithValue("@prvsecu", TxtSecu.Text.Trim)
            End With
            cmdprovee.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message) : Wikclose()
            ' Returning on failure skips the prompt and Nuevo, so the typed data stays on screen;
            ' Finally still runs before leaving.
            Return
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
        '====== PREGUNTA ADICIONAL
        response = MsgBox("¿DESEA INGRESAR OTRO PROVEEDOR?", vbYesNo, Titulos() & " - PREGUNTA")
        ' Both answers reset the form through Nuevo. Yes also opens the identification-type group
        ' and focuses the RUC field for the next supplier.
        If response = vbYes Then
            Call Nuevo()
            GroupBox1.Enabled = True : GroupBox2.Enabled = True : TxtRuc.Focus()
        Else
            Call Nuevo() : btnSalir.Focus()
        End If
    End Sub
    '=== LLAMADA DE INICIO DE SISTEMA
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        Call Nuevo()
    End Sub
    '=== BOTON BTNSALIR
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        ' Resets before closing.
        Call Nuevo() : Close()
    End Sub
    '======== SECCION PARA INICIALIZAR EN EL FORMULARIO
    Private Sub Nuevo()
        '----- PROCESO PARA DESACTIVAR GROUDBOX DATOS
        GroupBox2.Enabled = False : grpDatos.Enabled = False : GroupBox1.Enabled = True
        '----- PROCESO PARA DESACTIVAR RADIOBUTTON
        OptNatural.Checked = False : OptJuridico.Checked = False : OptCedul.Checked = False
        OptRuc.Checked = False : OptInter.Checked = False
        OptInter.Enabled = False
        '----- LIMPIAR SECCION DE INFORMACION
        TxtEmpresa.Clear() : TxtCodprov.Clear() : TxtRepre.Clear()
        TxtRuc.Clear() : TxtRuc.ReadOnly = True
        ' Setting Checked from code does not raise Click, so the fields ChkInter_Click would set
        ' are reset here directly.
        ChkInter.Checked = False : TxtPais.ReadOnly = True : TxtPais.Text = "ECUADOR"
        Label15.Enabled = False : TxtOtracity.ReadOnly = True : TxtOtracity.Clear()
        ' Clearing TxtCiudad raises its TextChanged lookup with an empty city, and region and
        ' province are cleared after it.
        TxtCiudad.Clear() : TxtRegion.Clear() : TxtProvis.Clear() : TxtCiudad.ReadOnly = False
        TxtMail.Clear() : TxtCasilla.Clear() : TxtDiremp.Clear()
        TxtTelef.Clear() : TxtTelefb.Clear() : TxtCelu.Clear()
        TxtTelefp.Clear() : TxtObs.Clear() : TxtSecu.Clear()
    End Sub
End Class
