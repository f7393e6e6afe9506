' Partial form code that handles the final prescription fields and the order's vision type. Key
' filters limit each box to digits, signs or letters. Enter moves focus along a fixed chain of
' boxes, and focus or a click selects a box's whole text. BtnCargalente reads a text file of
' tagged lines into the measurement boxes. The vision-option handlers set tipmedi, may pass
' plus-cylinder values to Transformar, call Cargalejanosymulti and enable the dependent groups.
' State is shared through variables such as archivo, Apunt, Texto, sep, logespe, tipmedi and
' mpodalt, which are declared outside this class.
Imports Zenveza.Look.mdlVariables
Imports Zenveza.Look.mdlFunciones
Imports Zenveza.Look.mdlRxfs

Partial Public Class FrmOrdenTrabajo
    Inherits Form

    ''' <summary>
    ''' Key filter for one axis box. InStr returns 0 for a character outside the allowed list of
    ''' digits, backspace (Chr(8)) and Enter (Chr(13)). Such a key triggers Numeros() and is
    ''' replaced by Chr(0) rather than passed on.
    ''' </summary>
    Private Sub RxfoiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            ' Enter is marked handled, so it inserts nothing, and it ends entry in this box.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Only the exact trimmed text "0°" is left as it is. Any other value, including an
                ' empty one, is replaced by Ojitos' result before focus moves on.
                If RxfoiEje.Text.Trim = "0°" Then
                Else
                    RxfoiEje.Text = Ojitos(RxfoiEje.Text.Trim)
                End If
                RxfoiAv.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole text on focus or click lets the next keystroke overwrite the old value.
    ''' </summary>
    Private Sub RxfodAv_GotFocus(sender As Object, e As EventArgs) Handles RxfodAv.GotFocus, RxfodAv.Click
        RxfodAv.SelectionStart = 0 ' Esto hace que el texto se quede
        RxfodAv.SelectionLength = RxfodAv.TextLength
    End Sub
    ''' <summary>
    ''' Add-power style boxes also accept "/", "+" and "-", so signed values and fractions can be
    ''' typed.
    ''' </summary>
    Private Sub RxfodAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodAv.KeyPress
        If InStr(1, "0123456789/+-" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Enter here jumps to RxfoiEsf. The right-eye add box therefore leads back into
                ' the left-eye row, not to the next box in this row.
                RxfoiEsf.Focus()
            End If
        End If
    End Sub
    Private Sub RxfoiAv_GotFocus(sender As Object, e As EventArgs) Handles RxfoiAv.GotFocus, RxfoiAv.Click
        RxfoiAv.SelectionStart = 0
        RxfoiAv.SelectionLength = RxfoiAv.TextLength
    End Sub
    ''' <summary>
    ''' Same filter as RxfodAv. Enter continues the chain RxfoiAv → RxfDp → RxfAlt → RxfAdd.
    ''' </summary>
    Private Sub RxfoiAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiAv.KeyPress
        If InStr(1, "0123456789/+-" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfDp.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Digits only, with no sign or decimal point.
    ''' </summary>
    Private Sub RxfDp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfDp.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfAlt.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Digits only. Enter moves to RxfAdd, the last box of this chain.
    ''' </summary>
    Private Sub RxfAlt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfAlt.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfAdd.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Besides digits, accepts "+", "-" and ".". Enter is only swallowed, because no box follows in
    ''' the chain.
    ''' </summary>
    Private Sub RxfAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfAdd.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reacts only when LblTipvis reads exactly "-". If RxfAdd also reads exactly "-", OptVca and
    ''' OptMla are disabled and unchecked. Any other RxfAdd text enables them again and clears
    ''' OptVca and OptVla. Every other label text leaves the options untouched.
    ''' </summary>
    Private Sub RxfAdd_TextChanged(sender As Object, e As EventArgs) Handles RxfAdd.TextChanged
        If RxfAdd.Text.Trim = "-" And LblTipvis.Text.Trim = "-" Then
            OptVca.Enabled = False
            OptMla.Enabled = False
            OptVca.Checked = False
            OptMla.Checked = False
        Else
            If RxfAdd.Text.Trim <> "-" And LblTipvis.Text.Trim = "-" Then
                OptVca.Enabled = True
                OptMla.Enabled = True
                OptVca.Checked = False
                OptVla.Checked = False
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the label to "Rec.: -". OptMla_Click and OptVla_Click treat that text as "no
    ''' recommendation", so either vision type can then be accepted.
    ''' </summary>
    Private Sub PictureBox37_Click(sender As Object, e As EventArgs) Handles PictureBox37.Click
        LblTipvis.Text = "Rec.: -"
    End Sub
    Private Sub RxfodValp_GotFocus(sender As Object, e As EventArgs) Handles RxfodValp.GotFocus, RxfodValp.Click
        RxfodValp.SelectionStart = 0
        RxfodValp.SelectionLength = RxfodValp.TextLength
    End Sub
    ''' <summary>
    ''' Accepts digits and "." only, with no sign. Enter moves to RxfodEjep.
    ''' </summary>
    Private Sub RxfodValp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodValp.KeyPress
        If InStr(1, "0123456789." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfodEjep.Focus()
            End If
        End If
    End Sub
    Private Sub RxfoiValp_GotFocus(sender As Object, e As EventArgs) Handles RxfoiValp.GotFocus, RxfoiValp.Click
        RxfoiValp.SelectionStart = 0
        RxfoiValp.SelectionLength = RxfoiValp.TextLength
    End Sub
    Private Sub RxfoiValp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiValp.KeyPress
        If InStr(1, "0123456789." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfoiEjep.Focus()
            End If
        End If
    End Sub
    Private Sub RxfodEjep_GotFocus(sender As Object, e As EventArgs) Handles RxfodEjep.GotFocus, RxfodEjep.Click
        RxfodEjep.SelectionStart = 0
        RxfodEjep.SelectionLength = RxfodEjep.TextLength
    End Sub
    ''' <summary>
    ''' Second right-eye chain: RxfodValp → RxfodEjep → RxfodBasep → RxfoiValp. The "0°" text is
    ''' skipped here too, as in RxfoiEje.
    ''' </summary>
    Private Sub RxfodEjep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEjep.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfodEjep.Text.Trim = "0°" Then
                Else
                    RxfodEjep.Text = Ojitos(RxfodEjep.Text.Trim)
                End If
                RxfodBasep.Focus()
            End If
        End If
    End Sub
    Private Sub RxfoiEjep_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEjep.GotFocus, RxfoiEjep.Click
        RxfoiEjep.SelectionStart = 0
        RxfoiEjep.SelectionLength = RxfoiEjep.TextLength
    End Sub
    ''' <summary>
    ''' Left-eye counterpart: RxfoiValp → RxfoiEjep → RxfoiBasep. The "0°" text is skipped here as
    ''' well.
    ''' </summary>
    Private Sub RxfoiEjep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEjep.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfoiEjep.Text.Trim = "0°" Then
                Else
                    RxfoiEjep.Text = Ojitos(RxfoiEjep.Text.Trim)
                End If
                RxfoiBasep.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' An empty selection writes "-" into the base box instead of leaving the old text. A non-empty
    ''' choice copies the trimmed text and sends focus to RxfoiValp, just as Enter in RxfodBasep
    ''' does.
    ''' </summary>
    Private Sub CmbodBasep_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbodBasep.SelectedValueChanged
        If CmbodBasep.Text.Trim <> String.Empty Then
            RxfodBasep.Text = CmbodBasep.Text.Trim
            RxfoiValp.Focus()
        Else
            RxfodBasep.Text = "-"
        End If
    End Sub
    ''' <summary>
    ''' Unlike the right-eye combo, this one never moves focus.
    ''' </summary>
    Private Sub CmboiBasep_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmboiBasep.SelectedValueChanged
        If CmboiBasep.Text.Trim <> String.Empty Then
            RxfoiBasep.Text = CmboiBasep.Text.Trim
        Else
            RxfoiBasep.Text = "-"
        End If
    End Sub
    Private Sub RxfodBasep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodBasep.KeyPress
        ' Upper-casing first lets lowercase letters pass the letter list and appear in capitals.
        ' Example: typing "n" inserts "N".
        e.KeyChar = UCase(e.KeyChar)
        ' The list holds A–Z, Ñ, space, backspace and Enter. Digits are rejected here.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfoiValp.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Last box of the left-eye chain, so Enter is only swallowed.
    ''' </summary>
    Private Sub RxfoiBasep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiBasep.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads measurements from a per-patient text file. Each line is matched by its leading tag,
    ''' and the value text goes into the matching box.
    ''' </summary>
    Private Sub BtnCargalente_Click(sender As Object, e As EventArgs) Handles BtnCargalente.Click
        archivo = String.Empty
        ' If codipacy starts with "PC", six characters from position 4 form the name, skipping
        ' position 3. Example: "PC-001234" gives "_PC_001234.txt". Otherwise the trimmed TxtCedula
        ' text is used.
        If Mid(codipacy.Trim, 1, 2) = "PC" Then
            archivo = "_PC_" + Mid(codipacy.Trim, 4, 6) + ".txt"
        Else
            archivo = "_PC_" + TxtCedula.Text.Trim + ".txt"
        End If
        ' The name is appended to Rutashamir() with no separator added. A missing file ends the
        ' load with a message before any box is touched.
        Try
        FileOpen(Apunt, Rutashamir() & archivo.Trim, OpenMode.Input, OpenAccess.Read)
        ' Each line is trimmed into the Lineas control, and every tag test reads from that
        ' control. The tests are separate Ifs, not ElseIf, and a later line with the same tag
        ' overwrites the earlier value.
        Do While Not EOF(Apunt)
            Texto = LineInput(Apunt)
            Lineas.Text = Texto.Trim
            'Inicio calculo del Nasal
            'Distancia interpupilar derecha
            If Mid(Lineas.Text.Trim, 1, 3) = "IPD" Then
                ' Text before the first ";" is appended, one character at a time, to TxtNasleder,
                ' which is emptied first. Everything after the ";" replaces TxtNasleizq. A line
                ' without ";" leaves TxtNasleizq unchanged.
                TxtNasleder.Text = String.Empty
                sep = String.Empty
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                ' The loop starts at 5 because the 3-character tag and one separator character are
                ' skipped. Example: "NPD 31.5;32" puts "31.5" on the right and "32" on the left.
                ' Because the box is re-trimmed on every append, an inner space is lost.
                For i As Integer = 5 To logespe
                    sep = Mid(Lineas.Text.Trim, i, 1)
                    If sep <> ";" Then
                        TxtNasleder.Text = TxtNasleder.Text.Trim & sep
                    Else
                        ' Mid with a length past the end of the string just returns the rest of
                        ' the line.
                        TxtNasleizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                        Exit For
                    End If
                Next
            End If
            If Mid(Lineas.Text.Trim, 1, 3) = "NPD" Then
                TxtNasceder.Text = String.Empty
                sep = String.Empty
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                For i As Integer = 5 To logespe
                    sep = Mid(Lineas.Text.Trim, i, 1)
                    If sep <> ";" Then
                        TxtNasceder.Text = TxtNasceder.Text.Trim & sep
                    Else
                        TxtNasceizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                        Exit For
                    End If
                Next
                ' The inter-pupil total is the sum of the two halves after both pass through
                ' Puntos2, and Puntos formats the result. Example: 31.5 and 32 give 63.5 before
                ' formatting. A value Decimal.Parse rejects throws into the Catch and stops
                ' reading the remaining lines.
                TxtInterce.Text = Puntos(Decimal.Parse(Puntos2(TxtNasceder.Text.Trim)) + Decimal.Parse(Puntos2(TxtNasceizq.Text.Trim)))
            End If
            'Fin calculo del Nasal
            'Inicio Altura de la montura
            If Mid(Lineas.Text.Trim, 1, 6) = "SEGDHT" Then
                ' SEGDHT is a 6-character tag, so values start at position 8. It cannot collide
                ' with the 5-character SEGHT test below, because their first five characters
                ' differ.
                TxtAltmder.Text = String.Empty
                sep = String.Empty
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                For i As Integer = 8 To logespe
                    sep = Mid(Lineas.Text.Trim, i, 1)
                    If sep <> ";" Then
                        TxtAltmder.Text = TxtAltmder.Text.Trim & sep
                    Else
                        TxtAltmizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                        Exit For
                    End If
                Next
            End If
            'Fin Altura de la montura
            'Inicio del diametro pupilar
            If Mid(Lineas.Text.Trim, 1, 5) = "SEGHT" Then
                TxtAltcder.Text = String.Empty
                sep = String.Empty
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                ' SEGHT takes 5 characters plus one separator, so scanning starts at position 7.
                ' The left value again takes everything after the first ";".
                For i As Integer = 7 To logespe
                    sep = Mid(Lineas.Text.Trim, i, 1)
                    If sep <> ";" Then
                        TxtAltcder.Text = TxtAltcder.Text.Trim & sep
                    Else
                        TxtAltcizq.Text = Mid(Lineas.Text.Trim, i + 1, logespe)
                        Exit For
                    End If
                Next
            End If
            ' Single-value tags copy everything after the tag and one separator, with no ";"
            ' splitting. Example: "_TPD 64" gives "64" for TxtInterle.
            If Mid(Lineas.Text.Trim, 1, 4) = "_TPD" Then
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                TxtInterle.Text = Mid(Lineas.Text.Trim, 6, logespe)
            End If
            ' Position 5 skips "DBL" plus one separator.
            If Mid(Lineas.Text.Trim, 1, 3) = "DBL" Then
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                TxtPuente.Text = Mid(Lineas.Text.Trim, 5, logespe)
            End If
            If Mid(Lineas.Text.Trim, 1, 4) = "HBOX" Then
                ' Only the text before the first ";" is kept, appended to TxtHbox after it is emptied.
                ' The rest of the line is ignored.
                TxtHbox.Text = String.Empty
                sep = String.Empty
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                ' Position 6 skips "HBOX" plus its separator. VBOX and FED below use the same
                ' first-field-only scan.
                For i As Integer = 6 To logespe
                    sep = Mid(Lineas.Text.Trim, i, 1)
                    If sep = ";" Then
                        Exit For
                    Else
                        TxtHbox.Text = TxtHbox.Text.Trim & sep
                    End If
                Next
            End If
            If Mid(Lineas.Text.Trim, 1, 4) = "VBOX" Then
                TxtVbox.Text = String.Empty
                sep = String.Empty
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                For i As Integer = 6 To logespe
                    sep = Mid(Lineas.Text.Trim, i, 1)
                    If sep = ";" Then
                        Exit For
                    Else
                        TxtVbox.Text = TxtVbox.Text.Trim & sep
                    End If
                Next
            End If
            ' FED is 3 characters long, so its scan starts at 5.
            If Mid(Lineas.Text.Trim, 1, 3) = "FED" Then
                TxtDiam.Text = String.Empty
                sep = String.Empty
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                For i As Integer = 5 To logespe
                    sep = Mid(Lineas.Text.Trim, i, 1)
                    If sep = ";" Then
                        Exit For
                    Else
                        TxtDiam.Text = TxtDiam.Text.Trim & sep
                    End If
                Next
            End If
            ' The ZTILT value goes to TxtPano, and the PANTO value to TxtPanto. Both read from
            ' position 7, after a 5-character tag and one separator.
            If Mid(Lineas.Text.Trim, 1, 5) = "ZTILT" Then
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                TxtPano.Text = Mid(Lineas.Text.Trim, 7, logespe)
            End If
            If Mid(Lineas.Text.Trim, 1, 5) = "PANTO" Then
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                TxtPanto.Text = Mid(Lineas.Text.Trim, 7, logespe)
            End If
            ' BVD and _DFM follow the same pattern. Their offsets 5 and 6 equal the tag length
            ' plus 2.
            If Mid(Lineas.Text.Trim, 1, 3) = "BVD" Then
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                TxtVertice.Text = Mid(Lineas.Text.Trim, 5, logespe)
            End If
            If Mid(Lineas.Text.Trim, 1, 4) = "_DFM" Then
                logespe = 0
                logespe = Len(Lineas.Text.Trim)
                TxtEspejo.Text = Mid(Lineas.Text.Trim, 6, logespe)
            End If
            'Fin del diametro pupilar
        Loop
        Catch ex As Exception
            ' Any failure, whether opening, reading or parsing, ends the loop with the exception
            ' text. Boxes filled before the failure keep their new values.
            MessageBox.Show(ex.Message)
        Finally
        FileClose(Apunt)
        End Try
        ' This runs after the Try as well, even when the load failed. The two frame-height globals
        ' then take whatever the boxes hold at that point.
        mpodalt = TxtAltmder.Text.Trim
        mpoialt = TxtAltmizq.Text.Trim
    End Sub
    ''' <summary>
    ''' Accepts multifocal only when the label is "Rec.: Multifocal", "Rec.: -" or empty. In VB,
    ''' comparing a string to Nothing matches an empty string.
    ''' </summary>
    Private Sub OptMla_Click(sender As Object, e As EventArgs) Handles OptMla.Click
        If OptMla.Checked = True And (LblTipvis.Text.Trim = "Rec.: Multifocal" Or LblTipvis.Text.Trim = "Rec.: -" Or LblTipvis.Text.Trim = Nothing) Then
            ' The inner test covers the same three label values as the outer test, so tipmedi
            ' becomes "Multifocal" whenever this block runs.
            If LblTipvis.Text.Trim = Nothing Or LblTipvis.Text.Trim = "Rec.: -" Or LblTipvis.Text.Trim = "Rec.: Multifocal" Then
                tipmedi = "Multifocal"
            End If
            OptVla.Checked = False
            OptVca.Checked = False
            ' Only an eye whose cylinder text starts with "+" is passed to Transformar, along with
            ' that eye's sphere and axis. Minus or empty cylinders are left as they are.
            If Mid(RxfodCyl.Text.Trim, 1, 1) = "+" Then
                Transformar("DERECHO", RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, RxfodEje.Text.Trim)
            End If
            If Mid(RxfoiCyl.Text.Trim, 1, 1) = "+" Then
                Transformar("IZQUIERDO", RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, RxfoiEje.Text.Trim)
            End If
            ' Cargalejanosymulti runs after any conversion, so it sees the updated values.
            ' Multifocal also disables GroupBox8.
            Cargalejanosymulti()
            GroupBox7.Enabled = True
            GroupBox17.Enabled = True
            Label22.Enabled = True
            OptArmN.Enabled = True
            OptArmS.Enabled = True
            GroupBox8.Enabled = False
            GroupBox10.Enabled = True
            ' Of the vision options, only this one enables GroupBox17 and BtnProductos.
            BtnProductos.Enabled = True
        End If
        ' Unchecking multifocal disables only GroupBox7. The other groups enabled above stay
        ' enabled.
        If OptMla.Checked = False Then
            GroupBox7.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Accepts distance vision when the label is "Rec.: Visión Lejana", "Rec.: Lejana y Cercana",
    ''' "Rec.: -" or empty.
    ''' </summary>
    Private Sub OptVla_Click(sender As Object, e As EventArgs) Handles OptVla.Click
        If OptVla.Checked = True And (LblTipvis.Text.Trim = "Rec.: Visión Lejana" Or LblTipvis.Text.Trim = "Rec.: Lejana y Cercana" Or LblTipvis.Text.Trim = "Rec.: -" Or LblTipvis.Text.Trim = String.Empty) Then
            ' tipmedi is set to "Visión Lejana" only for the distance label, "-" or an empty
            ' label. The combined-label case relies on the next test.
            If LblTipvis.Text.Trim = Nothing Or LblTipvis.Text.Trim = "Rec.: -" Or LblTipvis.Text.Trim = "Rec.: Visión Lejana" Then
                tipmedi = "Visión Lejana"
            End If
            ' If OptVca is also checked, tipmedi becomes "Lejana y Cercana" and overrides the
            ' value just set.
            If OptVla.Checked = True And OptVca.Checked = True Then
                tipmedi = "Lejana y Cercana"
            End If
            ' With no optical entry, the plus-cylinder check is skipped and Cargalejanosymulti
            ' runs on the values as typed. A non-empty TxtOptica goes through the same Transformar
            ' step as multifocal first.
            If TxtOptica.Text.Trim = Nothing Then
                Cargalejanosymulti()
                GroupBox7.Enabled = True
                Label22.Enabled = True
                OptArmN.Enabled = True
                OptArmS.Enabled = True
                GroupBox8.Enabled = False
            Else
                If TxtOptica.Text.Trim <> String.Empty Then
                    If Mid(RxfodCyl.Text.Trim, 1, 1) = "+" Then
                        Transformar("DERECHO", RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, RxfodEje.Text.Trim)
                    End If
                    If Mid(RxfoiCyl.Text.Trim, 1, 1) = "+" Then
                        Transformar("IZQUIERDO", RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, RxfoiEje.Text.Trim)
                    End If
                    Cargalejanosymulti()
                    GroupBox7.Enabled = True
                    Label22.Enabled = True
                    OptArmN.Enabled = True
                    OptArmS.Enabled = True
                    GroupBox8.Enabled = False
                End If
            End If
        Else
            If OptVla.Checked = True And LblTipvis.Text.Trim = "Rec.: Lejana y Cercana" Then
                If Mid(RxfodCyl.Text.Trim, 1, 1) = "+" Then
                    Transformar("DERECHO", RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, RxfodEje.Text.Trim)
                End If
                If Mid(RxfoiCyl.Text.Trim, 1, 1) = "+" Then
                    Transformar("IZQUIERDO", RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, RxfoiEje.Text.Trim)
                End If
                Cargalejanosymulti()
                Label22.Enabled = True
                OptArmN.Enabled = True
                OptArmS.Enabled = True
                OptVla.Enabled = False
                OptVca.Enabled = True
            End If
        End If
        ' These two groups are enabled whenever OptVla is clicked, whichever branch ran and
        ' whether or not it is checked.
        GroupBox7.Enabled = True
        GroupBox10.Enabled = True
    End Sub
End Class
