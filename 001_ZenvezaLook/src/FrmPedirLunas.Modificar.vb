' Keystroke handlers on this form filter what can be typed into its numeric boxes, select a box's
' whole text when it is entered, and chain Enter presses from one box to the next. Pressing Enter
' in either Cyl box looks up the stock row for tipoprote and the typed Esf and Cyl values, and
' records in valexis whether that stock is above zero. The order held in caporden drives three
' database actions: changing the provider and representative on its tbdsSolicitud rows, deleting
' those rows, and saving the edited measurement boxes to tbdsOrdMedidas. Each action opens
' mainframe through Wikonex, runs one SqlCommand and closes the connection through Wikclose in
' Finally.
Imports System.Data.SqlClient
Imports RestSharp

Partial Public Class FrmPedirLunas
    Inherits Form

    ''' <summary>
    ''' InStr returns 0 for any character outside digits, minus, dot, backspace (Chr 8) and Enter
    ''' (Chr 13). Such a key calls Numeros and is replaced by Chr(0), so nothing is inserted. For
    ''' example "a" gives 0 and is dropped, while "-" passes. On Enter the key is marked handled and
    ''' BtnDercbo is enabled. Buscaexiste then runs with the trimmed Esf and Cyl texts, so valexis
    ''' is already set when Buscamedidas is called. Focus then moves to the Eje box.
    ''' </summary>
    Private Sub RxfodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnDercbo.Enabled = True
                Call Buscaexiste(RxfodEsf.Text.Trim, RxfodCyl.Text.Trim)
                Call Buscamedidas()
                RxfodEje.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Because this handles both GotFocus and Click, the whole text is selected, and the next digit
    ''' typed replaces the value instead of being appended.
    ''' </summary>
    Private Sub RxfoiCyl_GotFocus(sender As Object, e As EventArgs) Handles RxfoiCyl.GotFocus, RxfoiCyl.Click
        RxfoiCyl.SelectionStart = 0
        RxfoiCyl.SelectionLength = RxfoiCyl.TextLength
    End Sub

    ''' <summary>
    ''' This uses the same filter and Enter sequence as RxfodCyl_KeyPress, but on the Rxfoi boxes,
    ''' and it enables BtnIzqcbo instead.
    ''' </summary>
    Private Sub RxfoiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnIzqcbo.Enabled = True
                Call Buscaexiste(RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim)
                Call Buscamedidas()
                RxfoiEje.Focus()
            End If
        End If
    End Sub

    Private Sub RxfodEje_GotFocus(sender As Object, e As EventArgs) Handles RxfodEje.GotFocus, RxfodEje.Click
        RxfodEje.SelectionStart = 0
        RxfodEje.SelectionLength = RxfodEje.TextLength
    End Sub

    ''' <summary>
    ''' Eje boxes accept only digits, backspace and Enter, so minus and dot are rejected here. On
    ''' Enter the text goes through Ojitos unless it is exactly "0°". The degree sign cannot be
    ''' typed, so that text is present only when code has set it.
    ''' </summary>
    Private Sub RxfodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfodEje.Text.Trim = "0°" Then

                Else
                    RxfodEje.Text = Ojitos(RxfodEje.Text.Trim)
                End If
                ' Focus passes to RxfoiEsf, so the Rxfod boxes lead on into the Rxfoi ones.
                RxfoiEsf.Focus()
            End If
        End If
    End Sub

    Private Sub RxfoiEje_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEje.GotFocus, RxfoiEje.Click
        RxfoiEje.SelectionStart = 0
        RxfoiEje.SelectionLength = RxfoiEje.TextLength
    End Sub

    ''' <summary>
    ''' This works like RxfodEje_KeyPress, except that Enter leaves focus in this box.
    ''' </summary>
    Private Sub RxfoiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfoiEje.Text.Trim = "0°" Then

                Else
                    RxfoiEje.Text = Ojitos(RxfoiEje.Text.Trim)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking this label enables both BtnSolicitar buttons at once, whatever state they were in
    ''' before.
    ''' </summary>
    Private Sub Label26_Click(sender As Object, e As EventArgs) Handles Label26.Click
        BtnSolicitarD.Enabled = True
        BtnSolicitarI.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets valexis to "SI" when the tbdsProLenBode row matching tipoprote, medesf and medcyl has
    ''' stock above zero, and to "NO" otherwise; newsaldo keeps the parsed stock. Both arguments and
    ''' tipoprote are trimmed before they are bound as parameters.
    ''' </summary>
    Private Sub Buscaexiste(medesf As String, medcyl As String)
        Try
            Wikonex()
            ' validar and newsaldo are reset on each lookup so a previous prescription's stock is
            ' not reused. When no row matches, valexis is set to "NO".
            textbodega = String.Empty
            validar = String.Empty
            newsaldo = 0
            ' SELECT * returns every column, but only bdgstock is read from the result.
            textbodega = "SELECT * FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
            cmdbode = Nothing
            cmdbode = New SqlCommand(textbodega, mainframe)
            cmdbode.Parameters.AddWithValue("@bdgprot", tipoprote.Trim)
            cmdbode.Parameters.AddWithValue("@bdgesf", medesf.Trim)
            cmdbode.Parameters.AddWithValue("@bdgcyl", medcyl.Trim)
            lectorbode = cmdbode.ExecuteReader
            ' If several rows match, each pass overwrites validar, so the last row read decides
            ' the outcome.
            While lectorbode.Read = True
                validar = lectorbode("bdgstock")
            End While
            lectorbode.Close()
            If validar.Trim = String.Empty Then
                valexis = "NO"
            Else
                ' Int32.Parse needs whole-number text. "3" gives newsaldo 3 and "SI", while "0" or
                ' "-2" give "NO". Text such as "2.5" throws; the Catch then shows the message, and
                ' valexis keeps whatever value it held before this call.
                newsaldo = Int32.Parse(validar.Trim)
                If newsaldo > 0 Then
                    valexis = "SI"
                ElseIf newsaldo <= 0 Then
                    valexis = "NO"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' IsDBNull is True only for DBNull.Value, and mainframe is the connection object
            ' passed to SqlCommand. This line therefore always calls Wikclose, after success or
            ' failure. When an exception occurs, Wikclose runs in both Catch and Finally.
            If IsDBNull(mainframe) Then Else Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' UCase changes the character before the box inserts it, so "a" is stored as "A"; non-letters
    ''' pass through unchanged.
    ''' </summary>
    Private Sub TxtLenteD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenteD.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtLenteI_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenteI.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The order box accepts digits, backspace and Enter only. Enter moves focus to BtnBuscar
    ''' rather than starting the search itself.
    ''' </summary>
    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnBuscar.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text made only of spaces counts as empty after Trim, so BtnBuscar stays disabled for "   ".
    ''' </summary>
    Private Sub TxtOrden_TextChanged(sender As Object, e As EventArgs) Handles TxtOrden.TextChanged
        If TxtOrden.Text.Trim = String.Empty Then
            BtnBuscar.Enabled = False
        Else
            BtnBuscar.Enabled = True
        End If
    End Sub

    Private Sub TxtAnexo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAnexo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Both labels drive the same two buttons, so whichever label changed last decides. For
    ''' example, if LblSoliA holds text and LblSoliB is then cleared, BtnCambia and BtnAnula become
    ''' disabled.
    ''' </summary>
    Private Sub LblSoliA_TextChanged(sender As Object, e As EventArgs) Handles LblSoliA.TextChanged
        If LblSoliA.Text.Trim = String.Empty Then
            BtnCambia.Enabled = False
            BtnAnula.Enabled = False
        Else
            BtnCambia.Enabled = True
            BtnAnula.Enabled = True
        End If
    End Sub

    Private Sub LblSoliB_TextChanged(sender As Object, e As EventArgs) Handles LblSoliB.TextChanged
        If LblSoliB.Text.Trim = String.Empty Then
            BtnCambia.Enabled = False
            BtnAnula.Enabled = False
        Else
            BtnCambia.Enabled = True
            BtnAnula.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes CmbProve and TxtRepre into every tbdsSolicitud row whose sltnumord equals caporden; a
    ''' caporden with no rows updates nothing and raises no error. Modificado is called and the form
    ''' closes only after ExecuteNonQuery succeeds. If it throws, the message is shown and the form
    ''' stays open.
    ''' </summary>
    Private Sub BtnCambia_Click(sender As Object, e As EventArgs) Handles BtnCambia.Click
        Try
            Wikonex()

            textpedirluna = String.Empty
            textpedirluna = "UPDATE dbo.tbdsSolicitud SET sltprove=@sltprove, sltrepre=@sltrepre WHERE sltnumord=@sltnumord"
            lunacmd = Nothing
            lunacmd = New SqlCommand(textpedirluna, mainframe)
            lunacmd.Parameters.AddWithValue("@sltprove", CmbProve.Text.Trim)
            lunacmd.Parameters.AddWithValue("@sltrepre", TxtRepre.Text.Trim)
            lunacmd.Parameters.AddWithValue("@sltnumord", caporden.Trim)
            lunacmd.ExecuteNonQuery()

            Call Modificado()
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then Else Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every tbdsSolicitud row for caporden. As in BtnCambia_Click, Modificado runs and the
    ''' form closes only when the delete does not throw.
    ''' </summary>
    Private Sub BtnAnula_Click(sender As Object, e As EventArgs) Handles BtnAnula.Click
        Try
            Wikonex()

            textpedirluna = String.Empty
            textpedirluna = "DELETE FROM dbo.tbdsSolicitud WHERE sltnumord=@sltnumord"
            lunacmd = Nothing
            lunacmd = New SqlCommand(textpedirluna, mainframe)
            lunacmd.Parameters.AddWithValue("@sltnumord", caporden.Trim)
            lunacmd.ExecuteNonQuery()

            Call Modificado()
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then Else Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' The button toggles on its caption. "MODIFICAR DATOS" unlocks the eighteen measurement boxes,
    ''' and "ACEPTAR CAMBIOS" saves them and locks them again. Any other caption does nothing except
    ''' re-enable the button at the end.
    ''' </summary>
    Private Sub BtnModiPro_Click(sender As Object, e As EventArgs) Handles BtnModiPro.Click
        ' Disabling the button for the length of the handler stops a second click from arriving
        ' before the first one finishes; the button is re-enabled on the last line.
        BtnModiPro.Enabled = False

        If BtnModiPro.Text.Trim = "MODIFICAR DATOS" Then
            TxtNasceder.ReadOnly = False
            TxtNasceizq.ReadOnly = False
            TxtNasleder.ReadOnly = False
            TxtNasleizq.ReadOnly = False
            TxtAltmder.ReadOnly = False
            TxtAltcder.ReadOnly = False
            TxtAltmizq.ReadOnly = False
            TxtAltcizq.ReadOnly = False
            TxtInterce.ReadOnly = False
            TxtInterle.ReadOnly = False
            TxtPuente.ReadOnly = False
            TxtHbox.ReadOnly = False
            TxtVbox.ReadOnly = False
            TxtDiam.ReadOnly = False
            TxtPano.ReadOnly = False
            TxtPanto.ReadOnly = False
            TxtVertice.ReadOnly = False
            TxtEspejo.ReadOnly = False
            ' This caption change is what sends the next click into the save branch.
            BtnModiPro.Text = "ACEPTAR CAMBIOS"
            TxtNasleder.Focus()
        ElseIf BtnModiPro.Text.Trim = "ACEPTAR CAMBIOS" Then
            ' The caption is reset before the update runs. If the update throws, the boxes stay
            ' editable while the caption already reads "MODIFICAR DATOS", so the next click takes
            ' the unlock branch again.
            BtnModiPro.Text = "MODIFICAR DATOS"
            Try
                Wikonex()

                textexamen = String.Empty
                textexamen = "UPDATE tbdsOrdMedidas SET 
                    odtmednasleder=@odtmednasleder, 
                    odtmednasceder=@odtmednasceder,
                    odtmedaltmder=@odtmedaltmder,
                    odtmedaltcder=@odtmedaltcder,
                    odtmednasleizq=@odtmednasleizq,
                    odtmednasceizq=@odtmednasceizq,
                    odtmedaltmizq=@odtmedaltmizq,
                    odtmedaltcizq=@odtmedaltcizq,
                    odtmedinterle=@odtmedinterle,
                    odtmedinterce=@odtmedinterce,
                    odtmedpuente=@odtmedpuente,
                    odtmedhbox=@odtmedhbox,
                    odtmedvbox=@odtmedvbox,
                    odtmeddiam=@odtmeddiam,
                    odtmedpano=@odtmedpano,
                    odtmedpanto=@odtmedpanto,
                    odtmedvertice=@odtmedvertice,
                    odtmedespejo=@odtmedespejo
                    WHERE odtmednum=@odtmednum"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                ' Every value is bound as a trimmed string through AddWithValue, and the server
                ' converts it to the column type. An empty box therefore sends an empty string.
                cmdexamen.Parameters.AddWithValue("@odtmednasleder", TxtNasleder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmednasceder", TxtNasceder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedaltmder", TxtAltmder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedaltcder", TxtAltcder.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmednasleizq", TxtNasleizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmednasceizq", TxtNasceizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedaltmizq", TxtAltmizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedaltcizq", TxtAltcizq.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedinterle", TxtInterle.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedinterce", TxtInterce.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedpuente", TxtPuente.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedhbox", TxtHbox.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedvbox", TxtVbox.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmeddiam", TxtDiam.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedpano", TxtPano.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedpanto", TxtPanto.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedvertice", TxtVertice.Text.Trim)
                cmdexamen.Parameters.AddWithValue("@odtmedespejo", TxtEspejo.Text.Trim)
                ' Only tbdsOrdMedidas rows whose odtmednum equals caporden are updated, the same
                ' order key that BtnCambia and BtnAnula use.
                cmdexamen.Parameters.AddWithValue("@odtmednum", caporden.Trim)
                cmdexamen.ExecuteNonQuery()
                Call Modificado()

                ' The boxes are locked only after ExecuteNonQuery and Modificado succeed. Buscando
                ' is then called with the boxes read-only again.
                TxtNasceder.ReadOnly = True
                TxtNasceizq.ReadOnly = True
                TxtNasleder.ReadOnly = True
                TxtNasleizq.ReadOnly = True
                TxtAltmder.ReadOnly = True
                TxtAltcder.ReadOnly = True
                TxtAltmizq.ReadOnly = True
                TxtAltcizq.ReadOnly = True
                TxtInterce.ReadOnly = True
                TxtInterle.ReadOnly = True
                TxtPuente.ReadOnly = True
                TxtHbox.ReadOnly = True
                TxtVbox.ReadOnly = True
                TxtDiam.ReadOnly = True
                TxtPano.ReadOnly = True
                TxtPanto.ReadOnly = True
                TxtVertice.ReadOnly = True
                TxtEspejo.ReadOnly = True
                Call Buscando()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) Then Else Wikclose()
            End Try
        End If
        BtnModiPro.Enabled = True
    End Sub

    Private Sub TxtNasleder_GotFocus(sender As Object, e As EventArgs) Handles TxtNasleder.GotFocus, TxtNasleder.Click
        TxtNasleder.SelectionStart = 0
        TxtNasleder.SelectionLength = TxtNasleder.TextLength
    End Sub

    ''' <summary>
    ''' Measurement boxes accept digits, dot, comma, backspace and Enter. After the filter, a dot or
    ''' comma key is rewritten: "." is appended to the trimmed text, then SendKeys queues BKSP and
    ''' END. These run after the handler returns and after the box inserts the pressed key. Setting
    ''' Text leaves the caret at the start, so the pressed key lands there and BKSP removes it, and
    ''' END moves the caret past the dot. Typing "," after "62" therefore gives "62.".
    ''' </summary>
    Private Sub TxtNasleder_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNasleder.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Enter moves through the measurements in a fixed order: both right nasal
                ' distances, both left ones, then the right heights and the left heights.
                TxtNasceder.Focus()
            End If
        End If
        ' A rejected key has already become Chr(0) above, and Enter is Asc 13, so neither reaches
        ' this block.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtNasleder.Text.Trim
            longinum = Len(capnumer)
            TxtNasleder.Clear()
            TxtNasleder.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            ' capnumer and longinum are shared fields, used here only as scratch and cleared
            ' afterwards. Mid with the full length returns the whole trimmed text.
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtNasceder_GotFocus(sender As Object, e As EventArgs) Handles TxtNasceder.GotFocus, TxtNasceder.Click
        TxtNasceder.SelectionStart = 0
        TxtNasceder.SelectionLength = TxtNasceder.TextLength
    End Sub

    ''' <summary>
    ''' This uses the same filter and separator rewrite as TxtNasleder_KeyPress; Enter goes on to
    ''' TxtNasleizq.
    ''' </summary>
    Private Sub TxtNasceder_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNasceder.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtNasleizq.Focus()
            End If
        End If
        ' A second separator is not blocked, so "62.5" followed by "." becomes "62.5.".
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtNasceder.Text.Trim
            longinum = Len(capnumer)
            TxtNasceder.Clear()
            TxtNasceder.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtNasleizq_GotFocus(sender As Object, e As EventArgs) Handles TxtNasleizq.GotFocus, TxtNasleizq.Click
        TxtNasleizq.SelectionStart = 0
        TxtNasleizq.SelectionLength = TxtNasleizq.TextLength
    End Sub

    ''' <summary>
    ''' Behaves like the other measurement boxes; Enter goes to TxtNasceizq.
    ''' </summary>
    Private Sub TxtNasleizq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNasleizq.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtNasceizq.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtNasleizq.Text.Trim
            longinum = Len(capnumer)
            TxtNasleizq.Clear()
            TxtNasleizq.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtNasceizq_GotFocus(sender As Object, e As EventArgs) Handles TxtNasceizq.GotFocus, TxtNasceizq.Click
        TxtNasceizq.SelectionStart = 0
        TxtNasceizq.SelectionLength = TxtNasceizq.TextLength
    End Sub

    ''' <summary>
    ''' Enter goes to TxtAltmder. The separator rewrite matches the other boxes, and since capnumer
    ''' is already trimmed, the extra Trim calls give the same result.
    ''' </summary>
    Private Sub TxtNasceizq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNasceizq.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtAltmder.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtNasceizq.Text.Trim
            longinum = Len(capnumer.Trim)
            TxtNasceizq.Clear()
            TxtNasceizq.Text = Mid(capnumer.Trim, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' This selects all of TxtAltmder on focus or click, so a new value overwrites the old one.
    ''' </summary>
    Private Sub TxtAltmder_GotFocus(sender As Object, e As EventArgs) Handles TxtAltmder.GotFocus, TxtAltmder.Click
        TxtAltmder.SelectionStart = 0
        TxtAltmder.SelectionLength = TxtAltmder.TextLength
    End Sub

    ''' <summary>
    ''' Enter goes to TxtAltcder, and the separator rewrite is the same as in the other boxes.
    ''' </summary>
    Private Sub TxtAltmder_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAltmder.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtAltcder.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtAltmder.Text.Trim
            longinum = Len(capnumer)
            TxtAltmder.Clear()
            TxtAltmder.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtAltcder_GotFocus(sender As Object, e As EventArgs) Handles TxtAltcder.GotFocus, TxtAltcder.Click
        TxtAltcder.SelectionStart = 0
        TxtAltcder.SelectionLength = TxtAltcder.TextLength
    End Sub

    ''' <summary>
    ''' Enter goes to TxtAltmizq.
    ''' </summary>
    Private Sub TxtAltcder_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAltcder.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtAltmizq.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtAltcder.Text.Trim
            longinum = Len(capnumer)
            TxtAltcder.Clear()
            TxtAltcder.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtAltmizq_GotFocus(sender As Object, e As EventArgs) Handles TxtAltmizq.GotFocus, TxtAltmizq.Click
        TxtAltmizq.SelectionStart = 0
        TxtAltmizq.SelectionLength = TxtAltmizq.TextLength
    End Sub

    ''' <summary>
    ''' Enter goes to TxtAltcizq.
    ''' </summary>
    Private Sub TxtAltmizq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAltmizq.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtAltcizq.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtAltmizq.Text.Trim
            longinum = Len(capnumer)
            TxtAltmizq.Clear()
            TxtAltmizq.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtAltcizq_GotFocus(sender As Object, e As EventArgs) Handles TxtAltcizq.GotFocus, TxtAltcizq.Click
        TxtAltcizq.SelectionStart = 0
        TxtAltcizq.SelectionLength = TxtAltcizq.TextLength
    End Sub

    ''' <summary>
    ''' Enter goes to TxtInterle, which leaves the Alt boxes.
    ''' </summary>
    Private Sub TxtAltcizq_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAltcizq.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtInterle.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtAltcizq.Text.Trim
            longinum = Len(capnumer)
            TxtAltcizq.Clear()
            TxtAltcizq.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' This selects all of TxtInterle on focus or click, like the other measurement boxes.
    ''' </summary>
    Private Sub TxtInterle_GotFocus(sender As Object, e As EventArgs) Handles TxtInterle.GotFocus, TxtInterle.Click
        TxtInterle.SelectionStart = 0
        TxtInterle.SelectionLength = TxtInterle.TextLength
    End Sub

    ''' <summary>
    ''' Enter goes to TxtInterce, and a dot or comma becomes a trailing dot, as in the other boxes.
    ''' </summary>
    Private Sub TxtInterle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtInterle.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtInterce.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtInterle.Text.Trim
            longinum = Len(capnumer)
            TxtInterle.Clear()
            TxtInterle.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtInterce_GotFocus(sender As Object, e As EventArgs) Handles TxtInterce.GotFocus, TxtInterce.Click
        TxtInterce.SelectionStart = 0
        TxtInterce.SelectionLength = TxtInterce.TextLength
    End Sub

    ''' <summary>
    ''' Enter goes to TxtPuente.
    ''' </summary>
    Private Sub TxtInterce_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtInterce.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtPuente.Focus()
            End If
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtInterce.Text.Trim
            longinum = Len(capnumer)
            TxtInterce.Clear()
            TxtInterce.Text = Mid(capnumer, 1, longinum) & "."
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' This selects all of TxtPuente on focus or click, so typing replaces the stored value.
    ''' </summary>
    Private Sub TxtPuente_GotFocus(sender As Object, e As EventArgs) Handles TxtPuente.GotFocus, TxtPuente.Click
        TxtPuente.SelectionStart = 0
        TxtPuente.SelectionLength = TxtPuente.TextLength
    End Sub

End Class
