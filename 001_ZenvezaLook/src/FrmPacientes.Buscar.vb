' Looks up a patient from a 10-character ID or a search text and loads the found record into this
' form for editing, or prepares the form for a new entry. The ID box first searches tbdsPacientes.
' If no row matches, it calls the web service at My.Settings.ApiCedula, counts the call in
' tbdsCadenas and puts the extracted name into TxtBuscar. BtnBuscar then reads TxtBuscar either as
' a history code starting with "PC" or as an alias to resolve first. With a code it fills the
' fields and combos, otherwise it opens blank entry. Each database step calls Wikonex before using
' mainframe and Wikclose in Finally, and the option buttons and TxtRuc key filter control what the
' document box accepts.
Imports System.Data.SqlClient
Imports RestSharp

Partial Public Class FrmPacientes
    Inherits System.Windows.Forms.Form

    Dim vacio As Integer
    Dim dominio As String
    Dim correo As String
    Dim apeli As String
    ''' <summary>
    ''' Reset to zero on each 10-character ID entry and set to the incremented tbdsCadenas counter
    ''' after a successful service reply. BtnBuscar_Click reads a positive value as a sign that the
    ''' pending ID came from the service, and the value stays until the next 10-character entry.
    ''' </summary>
    Dim loginombres As Integer
    ''' <summary>
    ''' Holds the name cut out of the service reply before it goes into TxtBuscar.
    ''' </summary>
    Dim newpacys As String
    Dim capascii As Integer

    ''' <summary>
    ''' Runs on every keystroke but does nothing until the trimmed text is exactly 10 characters.
    ''' Typing the 10th character triggers the lookup, and clearing the box re-enters here
    ''' harmlessly with length 0.
    ''' </summary>
    Private Sub TxtBuscCI_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscCI.TextChanged
        If TxtBuscCI.Text.Trim <> String.Empty And Len(TxtBuscCI.Text.Trim) = 10 Then
            loginombres = 0
            TxtBuscar.Clear()
            Try
                Call Wikonex()
                textpaciente = String.Empty
                textpaciente = "SELECT pctalia, pctcod FROM dbo.tbdsPacientes WHERE pctced=@pctced"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctced", TxtBuscCI.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader()
                findcedpacy = String.Empty
                ' If several rows share the ID, the last one read wins. The text is "alias /
                ' code", which BtnBuscar_Click later cuts to its last 8 characters.
                While lectorpaciente.Read
                    findcedpacy = lectorpaciente("pctalia") & " / " & lectorpaciente("pctcod")
                End While
                lectorpaciente.Close()
                ' On a local match the ID box is cleared and focus moves to BtnBuscar, so the
                ' search can be confirmed at once.
                If findcedpacy.Trim <> String.Empty Then
                    TxtBuscar.Text = findcedpacy.Trim
                    TxtBuscCI.Clear()
                    BtnBuscar.Focus()
                Else
                    If findcedpacy.Trim Is String.Empty Then
                        TxtBuscar.Clear()
                        capnombres = String.Empty
                        ' The ID is appended directly to the configured base URL. Any status other
                        ' than OK leaves capnombres empty, which the next test treats like an
                        ' error reply.
                        Dim clientx As RestClient = New RestClient(My.Settings.ApiCedula & TxtBuscCI.Text.Trim)
                        clientx.Timeout = -1
                        Dim requestx As RestRequest = New RestRequest(Method.GET)
                        requestx.AddHeader("Accept", "application/json")
                        requestx.AddHeader("Authorization", " Bearer YOUR_API_TOKEN")
                        Dim responsex As IRestResponse = clientx.Execute(requestx)
                        If responsex.StatusCode = System.Net.HttpStatusCode.OK Then
                            capnombres = responsex.Content
                        End If

                        ' An empty body, or a reply whose characters 3 to 7 read "error", counts
                        ' as a rejected ID. Cedulmal is called and the ID box is reset for another
                        ' try.
                        If capnombres.Trim Is String.Empty Or Mid(capnombres.Trim, 3, 5) = "error" Then
                            Call Cedulmal()
                            TxtBuscCI.Clear()
                            TxtBuscCI.Focus()
                        Else
                            If capnombres.Trim <> String.Empty And Mid(capnombres, 3, 5) <> "error" Then
                                textpaciente = String.Empty
                                loginombres = 0
                                ' Reads the first row's xapicedu, adds one and writes it back.
                                ' Because this sits after the error test, the counter only grows
                                ' on accepted service replies. The new value also becomes
                                ' loginombres.
                                textpaciente = "SELECT xapicedu FROM dbo.tbdsCadenas"
                                cmdpaciente = Nothing
                                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                                lectorpaciente = cmdpaciente.ExecuteReader()
                                lectorpaciente.Read()
                                loginombres = lectorpaciente("xapicedu") + 1
                                lectorpaciente.Close()
                                textpaciente = String.Empty
                                textpaciente = "UPDATE dbo.tbdsCadenas SET xapicedu='" & loginombres & "'"
                                cmdpaciente = Nothing
                                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                                cmdpaciente.ExecuteNonQuery()

                                ' Copies the reply from character 70 up to, but not including, the
                                ' first double quote (code 34), or to the end if none follows. For
                                ' example, "ANA LOPEZ"" at position 70 yields ANA LOPEZ. A reply
                                ' shorter than 70 characters gives an empty name.
                                newpacys = String.Empty
                                capascii = 0
                                Dim pos As Integer
                                For pos = 70 To Len(capnombres)
                                    capascii = Asc(Mid(capnombres, pos, 1))
                                    If capascii = 34 Then
                                        Exit For
                                    Else
                                        newpacys = newpacys & Mid(capnombres, pos, 1)
                                    End If
                                Next
                                ' Setting the text fires TxtBuscar_TextChanged, which enables
                                ' BtnBuscar when the extracted name is not blank. TxtBuscCI keeps
                                ' the ID so BtnBuscar_Click can copy it into TxtRuc.
                                TxtBuscar.Text = newpacys
                                TxtBuscar.Focus()

                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Wikclose is called here and again in Finally, since the Finally test passes for
                ' any connection object that is not DBNull.
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Call Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub TxtBuscar_GotFocus(sender As Object, e As EventArgs) Handles TxtBuscar.GotFocus
        ' Selecting everything on focus means the next typed text replaces the old search.
        TxtBuscar.SelectionStart = 0
        TxtBuscar.SelectionLength = TxtBuscar.TextLength
    End Sub

    Private Sub TxtBuscar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBuscar.KeyPress
        ' Forces typed letters to upper case, so a typed "pc" prefix still matches the "PC" test
        ' in BtnBuscar_Click.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
        ' Blank text disables the search button and resets espacio, the space counter used by the
        ' name split.
        If TxtBuscar.Text.Trim Is String.Empty Then
            BtnBuscar.Enabled = False
            espacio = 0
        Else
            BtnBuscar.Enabled = True
        End If
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        codepacyp = 0
        espacio = 0
        ' Takes the last 8 characters as the candidate history code. For "X / PC000123" (length
        ' 12), the start is 12 − 7 = 5, giving "PC000123". Text shorter than 8 characters clamps
        ' the start to 1 and uses the whole text.
        codepacyp = Len(TxtBuscar.Text.Trim) - 7
        If codepacyp < 1 Then codepacyp = 1
        TxtHistoria.Text = Mid(TxtBuscar.Text.Trim, codepacyp, 8)

        ' Clears the selections before Cargaocupas and Cargaprofes reload the lists, so a previous
        ' patient's choices cannot remain.
        CmbEstado.SelectedIndex = -1
        CmbGenero.SelectedIndex = -1
        CmbDiscapa.SelectedIndex = -1
        CmbOcupa.SelectedIndex = -1
        CmbProfe.SelectedIndex = -1

        Call Cargaocupas()
        Call Cargaprofes()

        ' Text not ending in a PC code is treated as an alias. Its pctcod is looked up (last match
        ' wins), and the text is split into surnames and names.
        If Mid(TxtHistoria.Text.Trim, 1, 2) <> "PC" Then
            Try
                Call Wikonex()
                capnombres = TxtBuscar.Text.Trim
                textpaciente = String.Empty
                textpaciente = "SELECT pctcod FROM dbo.tbdsPacientes WHERE pctalia=@pctalia"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctalia", capnombres.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader()
                While lectorpaciente.Read
                    TxtHistoria.Text = lectorpaciente("pctcod")
                End While
                lectorpaciente.Close()
                vacio = 0
                espacio = 0
                apeli = String.Empty
                Dim pos As Integer
                ' The first space puts the text through that space into TxtApelcli with espacio 1.
                ' The second space does the same with espacio 2 and restarts apeli. Later spaces
                ' only copy apeli to TxtNomcli, because espacio stays at 2. For example, "LOPEZ
                ' PEREZ ANA MARIA" gives "LOPEZ PEREZ " and "ANA MARIA".
                For pos = 1 To Len(TxtBuscar.Text.Trim)
                    vacio = Asc(Mid(TxtBuscar.Text.Trim, pos, 1))
                    apeli = apeli & Mid(TxtBuscar.Text.Trim, pos, 1)
                    If vacio = 32 And (espacio = 0 Or espacio = 1) Then
                        TxtApelcli.Text = apeli
                        espacio = espacio + 1
                        If espacio = 2 Then
                            apeli = String.Empty
                        End If
                    Else
                        If vacio = 32 And (espacio = 2 Or espacio = 3) Then
                            TxtNomcli.Text = apeli
                        End If
                    End If
                Next
                ' With a single space, apeli still holds the whole text, so the surname part is
                ' cut off. For example, "LOPEZ ANA" has TxtApelcli "LOPEZ " (length 6), and Mid
                ' from 7 gives "ANA". With no space, TxtNomcli gets the whole text.
                If espacio = 1 Then apeli = Mid(apeli, Len(TxtApelcli.Text) + 1)
                TxtNomcli.Text = apeli
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Call Wikclose()
                End If
            End Try
        End If

        ' Runs both when the search text ended in a PC code and when the alias lookup above put a
        ' PC code into TxtHistoria. The name split is then discarded by the clears below.
        If Mid(TxtHistoria.Text.Trim, 1, 2) = "PC" Then
            Try
                Call Wikonex()
                TxtApelcli.Clear()
                TxtNomcli.Clear()
                textpaciente = String.Empty
                textpaciente = "SELECT pctcod, pctced, pctapel, pctnom, pctfena, pctciu, pctprov, pctreg, " &
                          "pctciv, pctgen, pctdis, pctocp, pctprf, pctmail, pctdir, pcttela, pcttelc, pctemp" &
                          " FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", TxtHistoria.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader()
                ' Only the first row is read, and every field below is taken from it.
                lectorpaciente.Read()
                TxtRuc.Text = lectorpaciente("pctced")
                TxtNomcli.Text = lectorpaciente("pctnom")
                TxtApelcli.Text = lectorpaciente("pctapel")
                ' The date is formatted with the current culture's month name, for example
                ' 05/marzo/1980. The three loops parse it back: the day is characters 1 to 2, the
                ' month starts at character 4 with length 13 − 8 = 5 ("marzo"), and the year is
                ' the last 4 characters from position 10 ("1980").
                TxtFecnac.Text = Format(lectorpaciente("pctfena"), "dd/MMMM/yyyy")
                TxtHistoria.Text = lectorpaciente("pctcod")
                TxtCiudad.Text = lectorpaciente("pctciu")
                TxtProvis.Text = lectorpaciente("pctprov")
                TxtRegion.Text = lectorpaciente("pctreg")

                Dim idxDia As Integer
                For idxDia = 0 To (CmbDia.Items.Count - 1)
                    If Mid(TxtFecnac.Text.Trim, 1, 2) = (CmbDia.Items(idxDia)) Then
                        CmbDia.SelectedIndex = idxDia
                        Exit For
                    End If
                Next
                Dim idxMes As Integer
                For idxMes = 0 To (CmbMes.Items.Count - 1)
                    ' The month combo items are lower-cased before comparing, so items with
                    ' different capitals still match the formatted month name.
                    If Mid(TxtFecnac.Text.Trim, 4, Len(TxtFecnac.Text.Trim) - 8) = (LCase(CmbMes.Items(idxMes))) Then
                        CmbMes.SelectedIndex = idxMes
                        Exit For
                    End If
                Next
                Dim idxAnio As Integer
                For idxAnio = 0 To (CmbAnio.Items.Count - 1)
                    If Mid(TxtFecnac.Text.Trim, Len(TxtFecnac.Text.Trim) - 3, 4) = (CmbAnio.Items(idxAnio)) Then
                        CmbAnio.SelectedIndex = idxAnio
                        Exit For
                    End If
                Next
                ' A stored "-" means no value, and it leaves the combo at −1 from the reset above.
                ' A value that matches no item also leaves it at −1. The same rule applies to the
                ' four combos below.
                If Trim(lectorpaciente("pctciv")) <> "-" Then
                    Dim idxEstado As Integer
                    For idxEstado = 0 To (CmbEstado.Items.Count - 1)
                        If Trim(lectorpaciente("pctciv")) = (CmbEstado.Items(idxEstado)) Then
                            CmbEstado.SelectedIndex = idxEstado
                            Exit For
                        End If
                    Next
                End If
                If Trim(lectorpaciente("pctgen")) <> "-" Then
                    Dim idxGenero As Integer
                    For idxGenero = 0 To (CmbGenero.Items.Count - 1)
                        If Trim(lectorpaciente("pctgen")) = (CmbGenero.Items(idxGenero)) Then
                            CmbGenero.SelectedIndex = idxGenero
                            Exit For
                        End If
                    Next
                End If
                If Trim(lectorpaciente("pctdis")) <> "-" Then
                    Dim idxDiscapa As Integer
                    For idxDiscapa = 0 To (CmbDiscapa.Items.Count - 1)
                        If Trim(lectorpaciente("pctdis")) = (CmbDiscapa.Items(idxDiscapa)) Then
                            CmbDiscapa.SelectedIndex = idxDiscapa
                            Exit For
                        End If
                    Next
                End If
                If Trim(lectorpaciente("pctocp")) <> "-" Then
                    Dim idxOcupa As Integer
                    For idxOcupa = 0 To (CmbOcupa.Items.Count - 1)
                        If Trim(lectorpaciente("pctocp")) = (CmbOcupa.Items(idxOcupa)) Then
                            CmbOcupa.SelectedIndex = idxOcupa
                            Exit For
                        End If
                    Next
                End If
                If Trim(lectorpaciente("pctprf")) <> "-" Then
                    Dim idxProfe As Integer
                    For idxProfe = 0 To (CmbProfe.Items.Count - 1)
                        If Trim(lectorpaciente("pctprf")) = (CmbProfe.Items(idxProfe)) Then
                            CmbProfe.SelectedIndex = idxProfe
                            Exit For
                        End If
                    Next
                End If
                TxtMail.Text = lectorpaciente("pctmail")

                dominio = String.Empty
                correo = String.Empty
                ' TxtBuscar still holds the search text at this point, because it is only cleared
                ' near the end of this block. A stored mail of "-" skips the split.
                If TxtBuscar.Text.Trim <> String.Empty And TxtMail.Text.Trim <> "-" Then
                    Dim posMail As Integer
                    ' The text before "@" goes to correo, and "@" with the rest of the text goes
                    ' to dominio for matching against CmbMail items. The loop stops one
                    ' character short, so an "@" in the last position is never examined.
                    For posMail = 1 To Len(TxtMail.Text.Trim) - 1
                        dominio = Mid(TxtMail.Text.Trim, posMail, 1)
                        If dominio.Trim = "@" Then
                            dominio = Mid(TxtMail.Text.Trim, posMail)
                            Dim idxMail As Integer
                            For idxMail = 0 To (CmbMail.Items.Count - 1)
                                If dominio = (CmbMail.Items(idxMail)) Then
                                    CmbMail.SelectedIndex = idxMail
                                    Exit For
                                End If
                            Next
                            Exit For
                        Else
                            correo = correo & dominio
                        End If
                    Next
                    TxtMail.Clear()
                    TxtMail.Text = correo
                End If
                ' When no CmbMail item matched the domain, the domain goes into the free-text
                ' TxtMaild and the combo is hidden.
                If CmbMail.Text.Trim Is String.Empty Then
                    TxtMaild.Text = dominio
                    TxtMaild.Visible = True
                    CmbMail.Visible = False
                Else
                    CmbMail.Visible = True
                End If

                TxtDircli.Text = lectorpaciente("pctdir")
                TxtTelef.Text = lectorpaciente("pcttela")
                TxtCelu.Text = lectorpaciente("pcttelc")
                TxtEmpresa.Text = lectorpaciente("pctemp")
                lectorpaciente.Close()

                ' tbdsHistonum keeps one numhistoria per patient code, and the last row read is
                ' what the test below inspects.
                textexamen = Nothing
                textexamen = "SELECT * FROM dbo.tbdsHistonum WHERE codpaciente=@codpaciente"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                cmdexamen.Parameters.AddWithValue("@codpaciente", TxtHistoria.Text.Trim)
                lectorexamen = cmdexamen.ExecuteReader()
                LblUlt.Visible = False
                LblUlt.Text = String.Empty
                While lectorexamen.Read
                    LblUlt.Text = lectorexamen("numhistoria")
                End While
                lectorexamen.Close()
                ' A stored numhistoria of "1" leaves the label hidden. A larger value shows the
                ' date of the latest exam row. A missing row is created with
                ' "1".
                If LblUlt.Text.Trim <> String.Empty And LblUlt.Text.Trim <> "1" Then
                    textexamen = Nothing
                    ' With the descending order, the single Read takes the newest exam date, shown
                    ' in the culture's Long Date form.
                    textexamen = "SELECT exafechisto FROM dbo.tbdsExaGeneral WHERE exacodpaci=@exacodpaci ORDER BY exafechisto DESC"
                    cmdexamen = Nothing
                    cmdexamen = New SqlCommand(textexamen, mainframe)
                    cmdexamen.Parameters.AddWithValue("@exacodpaci", TxtHistoria.Text.Trim)
                    lectorexamen = cmdexamen.ExecuteReader()
                    lectorexamen.Read()
                    LblUlt.Visible = True
                    LblUlt.Text = Format(lectorexamen("exafechisto"), "Long Date")
                    lectorexamen.Close()
                Else
                    If LblUlt.Text.Trim Is String.Empty Then
                        textexamen = Nothing
                        textexamen = "INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria)VALUES(@codpaciente,'1')"
                        cmdexamen = Nothing
                        cmdexamen = New SqlCommand(textexamen, mainframe)
                        cmdexamen.Parameters.AddWithValue("@codpaciente", TxtHistoria.Text.Trim)
                        cmdexamen.ExecuteNonQuery()
                    End If
                End If

                ' Opens the data groups for editing, enables BtnActualiza and disables BtnAceptar.
                ' Clearing TxtBuscar then disables BtnBuscar through its TextChanged handler.
                grpdats.Enabled = True
                grpDatos.Enabled = True
                GroupBox1.Enabled = False
                GroupBox3.Enabled = True
                OptCedul.Enabled = True
                OptPasapo.Enabled = True
                BtnActualiza.Enabled = True

                BtnAceptar.Enabled = False
                TxtBuscar.Clear()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Call Wikclose()
                End If
            End Try
        Else
            ' No PC code was found, so the form is prepared for a new patient with blank history
            ' and disability at its first item.
            TxtHistoria.Clear()
            CmbDiscapa.SelectedIndex = 0
            GroupBox2.Enabled = False
            TxtBuscar.Clear()
            grpDatos.Enabled = True
            GroupBox1.Enabled = True
            ' Only when the ID came from the service does the form mark that a document exists,
            ' pick cédula and copy the still-pending ID from TxtBuscCI into TxtRuc. Clearing
            ' TxtBuscCI afterwards re-enters its handler with length 0, which does nothing.
            If loginombres > 0 Then
                GroupBox3.Enabled = True
                OptSidoc.Checked = True
                OptCedul.Checked = True
                TxtRuc.Text = TxtBuscCI.Text.Trim
                TxtBuscCI.Clear()
                grpdats.Enabled = True
                TxtApelcli.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' With "has document" chosen, the data groups stay locked and all document types are
    ''' unchecked. TxtRuc stays empty and read-only until a type is picked.
    ''' </summary>
    Private Sub OptSidoc_Click(sender As Object, e As EventArgs) Handles OptSidoc.Click
        If OptSidoc.Checked = True Then
            grpdats.Enabled = False
            grpLabores.Enabled = False
            OptCedul.Enabled = True
            OptRuc.Enabled = True
            OptPasapo.Enabled = True
            OptCedul.Checked = False
            OptRuc.Checked = False
            OptPasapo.Checked = False
            TxtRuc.Clear()
            TxtRuc.Enabled = True
            TxtRuc.ReadOnly = True
            ImgVisto.BackgroundImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' With "no document", data entry opens immediately. The document types and TxtRuc are
    ''' disabled, so no ID is captured.
    ''' </summary>
    Private Sub OptNodoc_Click(sender As Object, e As EventArgs) Handles OptNodoc.Click
        If OptNodoc.Checked = True Then
            grpdats.Enabled = True
            grpLabores.Enabled = True
            OptCedul.Enabled = False
            OptRuc.Enabled = False
            OptPasapo.Enabled = False
            OptCedul.Checked = False
            OptRuc.Checked = False
            OptPasapo.Checked = False
            TxtRuc.Clear()
            TxtRuc.Enabled = False
            TxtRuc.ReadOnly = True
            TxtApelcli.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Switching to cédula keeps at most the first 10 characters of whatever TxtRuc held. For
    ''' example, a 13-character value is cut to its first 10.
    ''' </summary>
    Private Sub OptCedul_Click(sender As Object, e As EventArgs) Handles OptCedul.Click
        opcionru = String.Empty
        If OptCedul.Checked = True Then
            opcionru = TxtRuc.Text.Trim
            TxtRuc.Clear()
            TxtRuc.ReadOnly = False
            TxtRuc.Text = Mid(opcionru, 1, 10)
            TxtRuc.Focus()
        End If
    End Sub

    Private Sub OptRuc_Click(sender As Object, e As EventArgs) Handles OptRuc.Click
        opcionru = String.Empty
        If OptRuc.Checked = True Then
            TxtRuc.Clear()
            TxtRuc.ReadOnly = False
            TxtRuc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other type buttons, this clears TxtRuc without checking Checked.
    ''' </summary>
    Private Sub OptPasapo_Click(sender As Object, e As EventArgs) Handles OptPasapo.Click
        TxtRuc.Clear()
        TxtRuc.ReadOnly = False
        TxtRuc.Focus()
    End Sub

    ''' <summary>
    ''' For cédula, any key other than a digit, Backspace or Enter calls Numeros and is replaced by
    ''' Chr(0), which drops it. For passport, letters are upper-cased. In both modes Enter is
    ''' consumed and focus moves to the surname box. Other modes, such as RUC, apply no filter.
    ''' </summary>
    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        If OptCedul.Checked = True Then
            If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
                Call Numeros()
                e.KeyChar = Chr(0)
            ElseIf e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtApelcli.Focus()
            End If
        ElseIf OptPasapo.Checked = True Then
            e.KeyChar = UCase(e.KeyChar)
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtApelcli.Focus()
            End If
        End If
    End Sub

End Class
