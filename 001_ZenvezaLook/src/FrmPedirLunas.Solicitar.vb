' Checks lens stock for each eye against a per-lens limit, lets an identified employee request a
' lens for each eye, and records prescription changes while adjusting stock counts. Control starts
' at BtnBuscar, which sets caporden, and at the sphere boxes. Pressing Enter in a sphere box runs
' Buscaexiste and Buscamedidas, and Buscamedidas sets each eye's label colour, text and request
' button. Every query and stored procedure runs on mainframe between a Wikonex call and a Wikclose
' call, and they share form-level fields such as caporden, tipoprote, usrpedido and valexis. The
' entry groups stay disabled until ObjHabilitar finds LblPass, CmbProve and TxtRepre all filled.
' In this file LblPass is filled only when a key typed in TxtPass resolves to an employee.
Imports System.Data.SqlClient
Partial Public Class FrmPedirLunas
    Inherits Form
    ''' <summary>
    ''' Set False at the start of every Solicitar call and True only once sp_solicitar has run, so
    ''' the click handlers can tell whether to re-enable their button.
    ''' </summary>
    Private solicitado As Boolean

    ' PROCEDIMIENTOS PARA OBTENER STOCK DE LENTES SEGUN NUMERACION
    Private Sub Buscamedidas()
        ' Checks both eyes in one call, right eye first and then left. Each side resets stobode
        ' and stolimite to 0 and ends by setting its own label and request button.
        Try
            Wikonex()
            ' These zeros stay when no stock row matches, so a missing row counts as no stock with
            ' a limit of 0.
            stobode = 0
            stolimite = 0
            ' OD LENTE DERECHO
            If TxtInvOd.Text.Trim = "SI." Or TxtInvOd.Text.Trim = "SI*" Then  ' preguntar en base 
                If TxtInvOd.Text.Trim = "SI." Then
                    ' tipoprote is a shared field that the left-eye branch below may overwrite.
                    ' The change and request handlers later send whatever value it holds last.
                    tipoprote = "ANTIREFLEJO"
                ElseIf TxtInvOd.Text.Trim = "SI*" Then
                    tipoprote = "SMART BLUE"
                End If
                textbodega = String.Empty
                textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock, bdglimite FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
                cmdbode = Nothing
                cmdbode = New SqlCommand(textbodega, mainframe)
                With cmdbode.Parameters
                    .AddWithValue("@bdgprot", tipoprote.Trim)
                    .AddWithValue("@bdgesf", RxfodEsf.Text.Trim)
                    .AddWithValue("@bdgcyl", RxfodCyl.Text.Trim)
                End With
                ' If several rows match, the loop keeps the stock and limit of the last one read.
                lectorbode = cmdbode.ExecuteReader
                While lectorbode.Read
                    ' The column value goes through Integer.Parse, so a null or non-numeric value
                    ' raises an error. The Catch shows that error and skips the rest of both eyes'
                    ' checks.
                    stobode = Integer.Parse(lectorbode("bdgstock"))
                    stolimite = Integer.Parse(lectorbode("bdglimite"))
                End While
                lectorbode.Close()
                If TxtInvOd.Text.Trim = "SI." Or TxtInvOd.Text = "SI*" Then
                    ' In this branch the box always holds SI. or SI*, so the count is raised by
                    ' one before the comparison. Stock 3 with limit 5 gives 4 <= 5, so the button
                    ' is enabled. Stock 5 with limit 5 gives 6 > 5, so it is disabled. With no
                    ' row, 1 > 0 also disables it.
                    stobode += 1
                End If
                If stobode <= stolimite Then
                    LblInvd.ForeColor = Color.Navy
                    LblInvd.Text = "SOLICITAR LENTE"
                    BtnSolicitarD.Enabled = True
                ElseIf stobode > stolimite Then
                    LblInvd.ForeColor = Color.Red
                    LblInvd.Text = "LENTE EN OPTICA NO PEDIR"
                    BtnSolicitarD.Enabled = False
                End If

            ElseIf TxtInvOd.Text.Trim = "NO" Or TxtInvOd.Text.Trim = "-" Then
                ' When LblSoliA shows no earlier request, the lens can be requested straight away
                ' without a stock query.
                If LblSoliA.Text.Trim Is String.Empty Then
                    LblInvd.ForeColor = Color.Navy
                    LblInvd.Text = "SOLICITAR LENTE"
                    BtnSolicitarD.Enabled = True

                Else
                    ' When there is an earlier request, stock is queried with tipoprote as it
                    ' already stands, because this branch does not set it.
                    textbodega = String.Empty
                    textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock, bdglimite FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
                    cmdbode = Nothing
                    cmdbode = New SqlCommand(textbodega, mainframe)
                    With cmdbode.Parameters
                        .AddWithValue("@bdgprot", tipoprote.Trim)
                        .AddWithValue("@bdgesf", RxfodEsf.Text.Trim)
                        .AddWithValue("@bdgcyl", RxfodCyl.Text.Trim)
                    End With
                    lectorbode = cmdbode.ExecuteReader
                    While lectorbode.Read
                        stobode = Integer.Parse(lectorbode("bdgstock"))
                        stolimite = Integer.Parse(lectorbode("bdglimite"))
                    End While
                    lectorbode.Close()
                    ' The box holds NO or - here, so this increment does not apply and stock is
                    ' compared as read. Stock 5 with limit 5 gives 5 <= 5, so the button is
                    ' enabled.
                    If TxtInvOd.Text.Trim = "SI." Or TxtInvOd.Text = "SI*" Then
                        stobode += 1
                    End If
                    If stobode <= stolimite Then
                        LblInvd.ForeColor = Color.Navy
                        LblInvd.Text = "SOLICITAR LENTE"
                        BtnSolicitarD.Enabled = True
                    ElseIf stobode > stolimite Then
                        LblInvd.ForeColor = Color.Red
                        LblInvd.Text = "LENTE EN OPTICA NO PEDIR"
                        BtnSolicitarD.Enabled = False
                    End If
                End If


            End If

            'OI LENTE IZQUIERDO
            stobode = 0
            stolimite = 0
            If TxtInvOi.Text.Trim = "SI." Or TxtInvOi.Text.Trim = "SI*" Then    ' preguntar en base
                If TxtInvOi.Text.Trim = "SI." Then
                    tipoprote = "ANTIREFLEJO"
                ElseIf TxtInvOi.Text.Trim = "SI*" Then
                    tipoprote = "SMART BLUE"
                End If
                textbodega = String.Empty
                textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock, bdglimite FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
                cmdbode = Nothing
                cmdbode = New SqlCommand(textbodega, mainframe)
                With cmdbode.Parameters
                    .AddWithValue("@bdgprot", tipoprote.Trim)
                    .AddWithValue("@bdgesf", RxfoiEsf.Text.Trim)
                    .AddWithValue("@bdgcyl", RxfoiCyl.Text.Trim)
                End With
                lectorbode = cmdbode.ExecuteReader
                While lectorbode.Read
                    stobode = Integer.Parse(lectorbode("bdgstock"))
                    stolimite = Integer.Parse(lectorbode("bdglimite"))
                End While
                lectorbode.Close()
                If TxtInvOi.Text.Trim = "SI." Or TxtInvOi.Text = "SI*" Then
                    stobode += 1
                End If
                If stobode <= stolimite Then
                    LblInvi.ForeColor = Color.Navy
                    LblInvi.Text = "SOLICITAR LENTE"
                    BtnSolicitarI.Enabled = True
                ElseIf stobode > stolimite Then
                    LblInvi.ForeColor = Color.Red
                    LblInvi.Text = "LENTE EN OPTICA NO PEDIR"
                    BtnSolicitarI.Enabled = False
                End If

            ElseIf TxtInvOi.Text.Trim = "NO" Or TxtInvOi.Text.Trim = "-" Then
                ' Same rule as the right eye, keyed on LblSoliB.
                If LblSoliB.Text.Trim Is String.Empty Then
                    LblInvi.ForeColor = Color.Navy
                    LblInvi.Text = "SOLICITAR LENTE"
                    BtnSolicitarI.Enabled = True

                Else
                    textbodega = String.Empty
                    textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock, bdglimite FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
                    cmdbode = Nothing
                    cmdbode = New SqlCommand(textbodega, mainframe)
                    With cmdbode.Parameters
                        .AddWithValue("@bdgprot", tipoprote.Trim)
                        .AddWithValue("@bdgesf", RxfoiEsf.Text.Trim)
                        .AddWithValue("@bdgcyl", RxfoiCyl.Text.Trim)
                    End With
                    lectorbode = cmdbode.ExecuteReader
                    While lectorbode.Read
                        stobode = Integer.Parse(lectorbode("bdgstock"))
                        stolimite = Integer.Parse(lectorbode("bdglimite"))
                    End While
                    lectorbode.Close()
                    If TxtInvOi.Text.Trim = "SI." Or TxtInvOi.Text = "SI*" Then
                        stobode += 1
                    End If
                    If stobode <= stolimite Then
                        LblInvi.ForeColor = Color.Navy
                        LblInvi.Text = "SOLICITAR LENTE"
                        BtnSolicitarI.Enabled = True
                    ElseIf stobode > stolimite Then
                        LblInvi.ForeColor = Color.Red
                        LblInvi.Text = "LENTE EN OPTICA NO PEDIR"
                        BtnSolicitarI.Enabled = False
                    End If
                End If


            End If

        Catch ex As Exception
            ' An error stops the checks at that point. Whatever was already set stays, and the eye
            ' not yet reached keeps its previous label and button.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub


    ' MANEJO CONTROLES PANTALLA
    Private Sub CmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProve.SelectedIndexChanged
        ' Choosing a supplier re-applies the enabling rule, then clears the representative box so
        ' it must be typed again. Clearing fires TxtRepre_TextChanged, which does nothing for an
        ' empty box.
        If CmbProve.Text.Trim <> String.Empty Then
            ObjHabilitar()
            TxtRepre.Clear()
            TxtRepre.Focus()
        End If

        ' This runs after ObjHabilitar so the supplier prefix decides GroupBox17 here. A later
        ' ObjHabilitar call, for example from LblPass changing, applies the same prefix rule.
        If Mid(CmbProve.Text.Trim, 1, 5) = "ELENS" Then
            GroupBox17.Enabled = True
        Else
            GroupBox17.Enabled = False
        End If

    End Sub
    Private Sub TxtRepre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRepre.KeyPress
        ' Each typed character is upper-cased before it reaches the box, so the representative
        ' name is stored in capitals.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            ' Marking Enter as handled keeps it out of the box before input moves to the employee
            ' key field.
            e.Handled = True
            TxtPass.Clear()
            TxtPass.Focus()
        End If
    End Sub
    Private Sub TxtRepre_TextChanged(sender As Object, e As EventArgs) Handles TxtRepre.TextChanged
        ' Only a non-empty name re-runs ObjHabilitar, so clearing this box does not by itself
        ' disable the groups.
        If TxtRepre.Text.Trim <> String.Empty Then
            ObjHabilitar()
        End If

    End Sub
    Private Sub TxtPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPass.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Keyuser receives the encoded text while the box keeps what was typed, so pressing
            ' Enter again looks up the same key.
            capcode = String.Empty
            ' Keyuser returns an empty string when the encoded key has no match. Any other value
            ' is an employee code, which is passed to Dataemployers.
            capcode = Keyuser(Encriptar(TxtPass.Text.Trim))
            If capcode <> String.Empty Then
                dataemploy = Dataemployers(capcode.Trim)
                ' Element 1 of the returned array is displayed. Writing LblPass fires
                ' LblPass_TextChanged, which runs ObjHabilitar.
                LblPass.Text = dataemploy(1)
                TxtOrden.Focus()
            Else
                ' On a failed key both the label and the box are cleared, so no name stays from an
                ' earlier employee.
                Noempleado()
                LblPass.Text = String.Empty
                TxtPass.Clear()
                TxtPass.Focus()
            End If
        End If
    End Sub
    Private Sub TxtPass_TextChanged(sender As Object, e As EventArgs) Handles TxtPass.TextChanged
        ' Clearing the key also clears the employee name, and through LblPass_TextChanged that
        ' disables the groups.
        If TxtPass.Text.Trim Is String.Empty Then
            LblPass.Text = String.Empty
        End If
    End Sub
    Private Sub LblPass_TextChanged(sender As Object, e As EventArgs) Handles LblPass.TextChanged
        ' Any change to the employee name, including clearing it, re-applies the enabling rule.
        ObjHabilitar()
    End Sub
    Private Sub ObjHabilitar()
        ' And evaluates all three tests, and each value must be non-empty after trimming. A
        ' supplier and representative with no employee name leave GroupBox4, GroupBox2 and
        ' GroupBox17 disabled.
        If LblPass.Text.Trim <> String.Empty And CmbProve.Text.Trim <> String.Empty And TxtRepre.Text.Trim <> String.Empty Then
            GroupBox4.Enabled = True
            GroupBox2.Enabled = True
            GroupBox17.Enabled = Mid(CmbProve.Text.Trim, 1, 5) = "ELENS"
        Else
            GroupBox4.Enabled = False
            GroupBox2.Enabled = False
            GroupBox17.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Works in two separate Try blocks: first a logged change for an eye that already has a
    ''' request, then a stock adjustment. An error in the first block still lets the second run.
    ''' </summary>
    Private Sub BtnDercbo_Click(sender As Object, e As EventArgs) Handles BtnDercbo.Click
        '  REGISTRAR CAMBIOS--------------------------------------------
        If LblSoliA.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                textcambios = String.Empty
                ' The change row stores the new sphere, cylinder, axis and lens for the order,
                ' with the side fixed as DERECHO.
                textcambios = "INSERT INTO dbo.tbdsSoliCambios (chgodt, chglado, chgesf, chgcyl, chgeje, chglente) 
                               VALUES (@chgodt,'DERECHO',@chgesf,@chgcyl,@chgeje,@chglente)"
                cmdcambios = Nothing
                cmdcambios = New SqlCommand(textcambios, mainframe)
                With cmdcambios.Parameters
                    .AddWithValue("@chgodt", caporden.Trim)
                    .AddWithValue("@chgesf", RxfodEsf.Text.Trim)
                    .AddWithValue("@chgcyl", RxfodCyl.Text.Trim)
                    .AddWithValue("@chgeje", RxfodEje.Text.Trim)
                    .AddWithValue("@chglente", TxtLenteD.Text.Trim)
                End With
                cmdcambios.ExecuteNonQuery()

                textcambios = String.Empty
                ' Both statements key on caporden, so BtnBuscar must have set it first. The update
                ' touches only the DERECHO row of that order.
                textcambios = "UPDATE dbo.tbdsSolicitud SET sltnesf=@sltnesf, sltncyl=@sltncyl, sltneje=@sltneje, sltnlente=@sltnlente 
                               WHERE sltnumord=@sltnumord AND sltubica='DERECHO'"
                cmdcambios = Nothing
                cmdcambios = New SqlCommand(textcambios, mainframe)
                With cmdcambios.Parameters
                    .AddWithValue("@sltnesf", RxfodEsf.Text.Trim)
                    .AddWithValue("@sltncyl", RxfodCyl.Text.Trim)
                    .AddWithValue("@sltneje", RxfodEje.Text.Trim)
                    .AddWithValue("@sltnlente", TxtLenteD.Text.Trim)
                    .AddWithValue("@sltnumord", caporden.Trim)
                End With
                cmdcambios.ExecuteNonQuery()

                Modificado()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If

        ' nuevo saldo en bodega OD 
        Try
            Wikonex()
            ' Any text other than NO, including -, SI. and SI*, goes through the stock restore. It
            ' reads tempodesf and tempodcyl rather than the boxes, so the count raised is for the
            ' measures held in those fields.
            If TxtInvOd.Text.Trim <> "NO" Then

                textregulastok = String.Empty
                newsaldo = 0
                validar = String.Empty
                textregulastok = "SELECT * FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
                cmdregulastok = Nothing
                cmdregulastok = New SqlCommand(textregulastok, mainframe)
                With cmdregulastok.Parameters
                    .AddWithValue("@bdgprot", tipoprote.Trim)
                    .AddWithValue("@bdgesf", tempodesf.Trim)
                    .AddWithValue("@bdgcyl", tempodcyl.Trim)
                End With
                lectoregulastok = cmdregulastok.ExecuteReader
                While lectoregulastok.Read
                    ' validar stays empty when no row matches, and then no stock update is sent.
                    validar = lectoregulastok("bdgstock")
                End While
                lectoregulastok.Close()

                If validar.Trim <> String.Empty Then
                    ' A stock of 4, for example, sends 5 to sp_lenbodegaup.
                    newsaldo = Integer.Parse(validar.Trim) + 1
                    cmdregulastok = New SqlCommand("sp_lenbodegaup", mainframe) With {
                        .CommandType = CommandType.StoredProcedure
                    }
                    With cmdregulastok.Parameters
                        .AddWithValue("@bdgprot", tipoprote.Trim)
                        .AddWithValue("@bdgesf", tempodesf.Trim)
                        .AddWithValue("@bdgcyl", tempodcyl.Trim)
                        .AddWithValue("@bdgstock", newsaldo)
                    End With
                    cmdregulastok.ExecuteNonQuery()


                End If
            End If

            ' valexis is only read in this file, and Buscaexiste runs before this button is
            ' enabled from the sphere box. When valexis is SI, sp_downbodega gets tipoprote with
            ' the sphere and cylinder now in the boxes.
            If valexis = "SI" Then
                cmdregulastok = Nothing
                cmdregulastok = New SqlCommand("sp_downbodega", mainframe) With {
                    .CommandType = CommandType.StoredProcedure
                }
                With cmdregulastok.Parameters
                    .AddWithValue("@bdgprotb", tipoprote.Trim)
                    .AddWithValue("@bdgesfb", RxfodEsf.Text.Trim)
                    .AddWithValue("@bdgcylb", RxfodCyl.Text.Trim)
                End With
                cmdregulastok.ExecuteNonQuery()
            End If

            ' The button is disabled only after the stock steps finish without error. After an
            ' error it stays enabled, and pressing it again repeats both phases.
            BtnDercbo.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors BtnDercbo_Click for the left eye, using LblSoliB, IZQUIERDO, the Rxfoi boxes,
    ''' TxtLenteI, tempoiesf and tempoicyl.
    ''' </summary>
    Private Sub BtnIzqcbo_Click(sender As Object, e As EventArgs) Handles BtnIzqcbo.Click
        ' REGISTRAR CAMBIOS-------------------------
        If LblSoliB.Text.Trim <> String.Empty Then
            Try
                Wikonex()

                textcambios = String.Empty
                textcambios = "INSERT INTO dbo.tbdsSoliCambios (chgodt, chglado, chgesf, chgcyl, chgeje, chglente)
                               VALUES (@chgodt,'IZQUIERDO',@chgesf,@chgcyl,@chgeje,@chglente)"
                cmdcambios = Nothing
                cmdcambios = New SqlCommand(textcambios, mainframe)
                With cmdcambios.Parameters
                    .AddWithValue("@chgodt", caporden.Trim)
                    .AddWithValue("@chgesf", RxfoiEsf.Text.Trim)
                    .AddWithValue("@chgcyl", RxfoiCyl.Text.Trim)
                    .AddWithValue("@chgeje", RxfoiEje.Text.Trim)
                    .AddWithValue("@chglente", TxtLenteI.Text.Trim)
                End With
                cmdcambios.ExecuteNonQuery()

                textcambios = String.Empty
                textcambios = "UPDATE dbo.tbdsSolicitud SET sltnesf=@sltnesf, sltncyl=@sltncyl, sltneje=@sltneje, sltnlente=@sltnlente 
                               WHERE sltnumord=@sltnumord AND sltubica='IZQUIERDO'"
                cmdcambios = Nothing
                cmdcambios = New SqlCommand(textcambios, mainframe)
                With cmdcambios.Parameters
                    .AddWithValue("@sltnesf", RxfoiEsf.Text.Trim)
                    .AddWithValue("@sltncyl", RxfoiCyl.Text.Trim)
                    .AddWithValue("@sltneje", RxfoiEje.Text.Trim)
                    .AddWithValue("@sltnlente", TxtLenteI.Text.Trim)
                    .AddWithValue("@sltnumord", caporden.Trim)
                End With
                cmdcambios.ExecuteNonQuery()

                Modificado()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If

        'nuevo saldo en bodega OI 
        Try
            Wikonex()

            ' Same rule as the right eye: any text except NO raises the stock count for the held
            ' left-eye measures.
            If TxtInvOi.Text.Trim <> "NO" Then

                textregulastok = String.Empty
                newsaldo = 0
                validar = String.Empty
                textregulastok = "SELECT * FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
                cmdregulastok = Nothing
                cmdregulastok = New SqlCommand(textregulastok, mainframe)
                With cmdregulastok.Parameters
                    .AddWithValue("@bdgprot", tipoprote.Trim)
                    .AddWithValue("@bdgesf", tempoiesf.Trim)
                    .AddWithValue("@bdgcyl", tempoicyl.Trim)
                End With
                lectoregulastok = cmdregulastok.ExecuteReader
                While lectoregulastok.Read
                    validar = lectoregulastok("bdgstock")
                End While
                lectoregulastok.Close()

                If validar.Trim <> String.Empty Then
                    ' A stock of 0, for example, sends 1.
                    newsaldo = Integer.Parse(validar.Trim) + 1

                    cmdregulastok = New SqlCommand("sp_lenbodegaup", mainframe) With {
                        .CommandType = CommandType.StoredProcedure
                    }
                    With cmdregulastok.Parameters
                        .AddWithValue("@bdgprot", tipoprote.Trim)
                        .AddWithValue("@bdgesf", tempoiesf.Trim)
                        .AddWithValue("@bdgcyl", tempoicyl.Trim)
                        .AddWithValue("@bdgstock", newsaldo)
                    End With
                    cmdregulastok.ExecuteNonQuery()

                End If
            End If

            If valexis = "SI" Then
                cmdregulastok = Nothing
                cmdregulastok = New SqlCommand("sp_downbodega", mainframe) With {
                        .CommandType = CommandType.StoredProcedure
                    }
                With cmdregulastok.Parameters
                    .AddWithValue("@bdgprotb", tipoprote.Trim)
                    .AddWithValue("@bdgesfb", RxfoiEsf.Text.Trim)
                    .AddWithValue("@bdgcylb", RxfoiCyl.Text.Trim)
                End With
                cmdregulastok.ExecuteNonQuery()
            End If
            ' Disabled only when both stock steps succeed.
            BtnIzqcbo.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub
    ' SOLICITAR LENTES
    Private Sub BtnSolicitarD_Click(sender As Object, e As EventArgs) Handles BtnSolicitarD.Click
        ' The button is disabled before the insert, so a second click cannot send a duplicate
        ' request. It is enabled again if Solicitar fails to save the request.
        BtnSolicitarD.Enabled = False
        ' usrpedido is set here for this eye: a re-request note when it had an earlier request,
        ' else the normal note, whatever the other eye's request left in it.
        If LblSoliA.Text.Trim <> String.Empty Then
            ' The employee name shown in LblPass becomes part of the note sent to sp_solicitar as
            ' @sltobs.
            usrpedido = "RE-SOLICITADO POR: " & LblPass.Text.Trim
        Else
            usrpedido = "PEDIDO NORMAL"
        End If
        ' Solicitar sets solicitado, which decides whether the button is re-enabled or the request
        ' is marked as done.
        Solicitar("DERECHO", RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, RxfodEje.Text.Trim, TxtLenteD.Text.Trim, TxtAdd1.Text.Trim)
        If Not solicitado Then
            BtnSolicitarD.Enabled = True
            Exit Sub
        End If
        Sid.Visible = True
        ' marcar is a shared field, set to 1 after a right-eye request and to 2 after a left-eye
        ' one. It is not read in this file.
        marcar = 1

        ' The other eye's button comes back when its stock check says that lens is to be requested.
        If LblInvi.Text.Trim = "SOLICITAR LENTE" Then
            BtnSolicitarI.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Mirrors BtnSolicitarD_Click for the left eye, keyed on LblSoliB and setting marcar to 2 on
    ''' success.
    ''' </summary>
    Private Sub BtnSolicitarI_Click(sender As Object, e As EventArgs) Handles BtnSolicitarI.Click
        BtnSolicitarI.Enabled = False
        If LblSoliB.Text.Trim <> String.Empty Then
            usrpedido = "RE-SOLICITADO POR: " & LblPass.Text.Trim
        Else
            usrpedido = "PEDIDO NORMAL"
        End If
        Solicitar("IZQUIERDO", RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, RxfoiEje.Text.Trim, TxtLenteI.Text.Trim, TxtAdd2.Text.Trim)
        If Not solicitado Then
            BtnSolicitarI.Enabled = True
            Exit Sub
        End If
        Sil.Visible = True
        marcar = 2

        ' The right eye's button comes back only if its last stock check asked for the lens.
        If LblInvd.Text.Trim = "SOLICITAR LENTE" Then
            BtnSolicitarD.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Sends one lens request for the side named in Ubicado. If there is annex text, it then
    ''' rewrites the order's observation detail.
    ''' </summary>
    Private Sub Solicitar(Ubicado As String, valesfera As String, valcylindro As String, valeje As String, valente As String, adicion As String)
        ' Reset first, so an exception before sp_solicitar finishes leaves it False.
        solicitado = False
        Try
            Wikonex()
            lunacmd = Nothing
            lunacmd = New SqlCommand("sp_solicitar", mainframe) With {
                    .CommandType = CommandType.StoredProcedure
                }
            With lunacmd.Parameters
                ' Now stamps the request with the local date and time. The status, request date,
                ' lens order and invoice fields start with fixed placeholder values.
                .AddWithValue("@sltfecord", Now)
                .AddWithValue("@sltnumord", caporden.Trim)
                .AddWithValue("@sltusr", LblPass.Text.Trim)
                .AddWithValue("@sltubica", Ubicado.Trim)
                .AddWithValue("@sltesta", "SOLICITADO")
                .AddWithValue("@sltprove", CmbProve.Text.Trim)
                .AddWithValue("@sltrepre", TxtRepre.Text.Trim)
                .AddWithValue("@slthora", TxtHora.Text.Trim)
                .AddWithValue("@sltfecsoli", "PENDIENTE")
                .AddWithValue("@sltordelen", "-")
                .AddWithValue("@sltfactu", "-")
                .AddWithValue("@sltfecfac", "-")

                .AddWithValue("@sltnesf", valesfera.Trim)
                .AddWithValue("@sltncyl", valcylindro.Trim)
                .AddWithValue("@sltneje", valeje.Trim)
                .AddWithValue("@sltncosto", 0)
                ' Codigoprise is compared with the supplier text. On a match the lens field is
                ' fixed text; otherwise the lens and addition are joined by //, so lens X with
                ' addition 1.50 gives X//1.50.
                If CmbProve.Text.Trim = Codigoprise() Then
                    .AddWithValue("@sltnlente", "LENTE DE OPTICA")
                Else
                    .AddWithValue("@sltnlente", valente.Trim & "//" & adicion.Trim)
                End If

                .AddWithValue("@sltntipo", tipoprote.Trim)
                .AddWithValue("@sltobs", usrpedido.Trim)

            End With
            lunacmd.ExecuteNonQuery()
            ' Set before the annex update, so an error in that update still counts the request as
            ' saved and the caller keeps its button disabled.
            solicitado = True

            ' Written only when TxtAnexo has text. The stored text is rebuilt from both boxes each
            ' time, so requesting both eyes writes the same text twice rather than adding to it.
            If TxtAnexo.Text.Trim <> String.Empty Then
                textpedirluna = String.Empty
                textpedirluna = "UPDATE dbo.tbdsOrdDetalle SET odtdetdescrip=@odtdetdescrip WHERE odtdetord=@odtdetord AND odtdetlado='OBSERVA   '"
                lunacmd = Nothing
                lunacmd = New SqlCommand(textpedirluna, mainframe)
                With lunacmd.Parameters
                    .AddWithValue("@odtdetdescrip", TxtOberva.Text.Trim & " // " & TxtAnexo.Text.Trim)
                    .AddWithValue("@odtdetord", caporden.Trim)
                End With
                lunacmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    ' buscar la orden de trabajo y las esferas y cilindros
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        ' Order 1523 in TxtOrden, for example, gives caporden ODT:1523. That is the order key used
        ' by the request, change and annex statements.
        caporden = "ODT:" & TxtOrden.Text.Trim
        Buscando()
    End Sub
    Private Sub RxfodEsf_GotFocus(sender As Object, e As EventArgs) Handles RxfodEsf.GotFocus, RxfodEsf.Click
        ' Selecting all the text on focus or click lets a newly typed value replace the old one.
        RxfodEsf.SelectionStart = 0
        RxfodEsf.SelectionLength = RxfodEsf.TextLength
    End Sub
    Private Sub RxfodEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEsf.KeyPress
        ' InStr returns 0 when the key is not a digit, +, -, ., backspace or Enter. Such keys call
        ' Numeros and are replaced by Chr(0).
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                ' Enter enables the change button, then runs Buscaexiste and Buscamedidas with the
                ' cylinder as it stands now. Only after that does focus move to the cylinder box.
                e.Handled = True
                BtnDercbo.Enabled = True
                Buscaexiste(RxfodEsf.Text.Trim, RxfodCyl.Text.Trim)
                Buscamedidas()
                RxfodCyl.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same select-all behaviour for the left sphere box.
    ''' </summary>
    Private Sub RxfoiEsf_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEsf.GotFocus, RxfoiEsf.Click
        RxfoiEsf.SelectionStart = 0
        RxfoiEsf.SelectionLength = RxfoiEsf.TextLength
    End Sub
    Private Sub RxfoiEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEsf.KeyPress
        ' Same allowed character set as the right sphere box.
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Enter enables BtnIzqcbo. Buscamedidas still re-checks both eyes, so the right
                ' eye's label and button can change as well.
                BtnIzqcbo.Enabled = True
                Buscaexiste(RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim)
                Buscamedidas()
                RxfoiCyl.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The right cylinder box gets the same select-all on focus or click.
    ''' </summary>
    Private Sub RxfodCyl_GotFocus(sender As Object, e As EventArgs) Handles RxfodCyl.GotFocus, RxfodCyl.Click
        RxfodCyl.SelectionStart = 0
        RxfodCyl.SelectionLength = RxfodCyl.TextLength
    End Sub


End Class
