' Drives the entry and checking steps of a closing form: key and text handlers keep the batch
' fields non-empty and numeric, and Sumarlotes adds the three batch amounts into TxtValote.
' TxtValote's change handler then compares that total with TxtTtrj to show the accept or decline
' image and to lock or unlock TxtCierre. Changes to the four LblFinUsr labels decide whether
' TxtObser gets COMPLETO and whether TxtCierre may be typed in. Enter in TxtObser moves to
' TxtCierre, and Enter there enables BtnSalir only when the totals still match and the code passes
' the check. The option buttons store a report code in the shared tiporepor field before calling
' Cargardatos.
Partial Public Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    Private Sub Txtvlote2_TextChanged(sender As Object, e As EventArgs) Handles Txtvlote2.TextChanged
        ' An empty box is reset to 0,00 so that Sumarlotes never parses empty text. Assigning Text
        ' raises TextChanged again, but the text is no longer empty, so it stops there. Selecting
        ' everything lets the next keystroke replace the default.
        If Txtvlote2.Text.Trim Is String.Empty Then
            Txtvlote2.Text = "0,00"
            Txtvlote2.SelectionStart = 0
            Txtvlote2.SelectionLength = Txtvlote2.TextLength
            Txtvlote2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on both focus and click, so any entry into the box selects the whole batch number for
    ''' overwriting.
    ''' </summary>
    Private Sub TxtLotem_GotFocus(sender As Object, e As EventArgs) Handles TxtLotem.GotFocus, TxtLotem.Click
        TxtLotem.SelectionStart = 0
        TxtLotem.SelectionLength = TxtLotem.TextLength
    End Sub

    Private Sub TxtLotem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLotem.KeyPress

        ' InStr returns 0 when the key is not a digit, backspace (Chr 8) or Enter (Chr 13). For
        ' example, "a" gives 0 and is rejected, while "5" gives 6 and is accepted. A rejected key
        ' calls Numeros and is blanked so that it never reaches the box.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar, CompareMethod.Binary) = 0 Then
            Numeros()
            e.KeyChar = Nothing
        Else
            ' Enter is marked handled and unlocks Txtvlotem, so an amount can only be typed after
            ' a batch number has been confirmed.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                Txtvlotem.ReadOnly = False
                Txtvlotem.Focus()
            End If
        End If
    End Sub

    Private Sub TxtLotem_TextChanged(sender As Object, e As EventArgs) Handles TxtLotem.TextChanged
        ' Clearing the batch number puts the placeholder "-" back and locks the amount box again.
        If TxtLotem.Text.Trim Is String.Empty Then
            TxtLotem.Text = "-"
            TxtLotem.SelectionStart = 0
            TxtLotem.SelectionLength = TxtLotem.TextLength
            Txtvlotem.ReadOnly = True
            TxtLotem.Focus()
        End If
    End Sub

    Private Sub Txtvlotem_GotFocus(sender As Object, e As EventArgs) Handles Txtvlotem.GotFocus
        Txtvlotem.SelectionStart = 0
        Txtvlotem.SelectionLength = Txtvlotem.TextLength
    End Sub

    Private Sub Txtvlotem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtvlotem.KeyPress

        ' Same filter as TxtLotem, plus "." and "," so that decimals can be entered.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar, CompareMethod.Binary) = 0 Then
            Numeros()
            e.KeyChar = Nothing
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' The text goes through Normalizar before Sumarlotes parses it.
                Txtvlotem.Text = Normalizar(Txtvlotem.Text.Trim)

                Sumarlotes()
                TxtValote.Focus()
            End If
        End If

        ' Asc 46 is "." and 44 is ",". Mid over the full length returns the whole trimmed text, so
        ' "12" becomes "12,". The queued {BKSP} and {END} keystrokes are processed after this
        ' handler returns, and the shared capnumer and longinum fields are reset. A key blanked
        ' above has Asc 0 and does not enter this block.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = Txtvlotem.Text.Trim : longinum = Len(capnumer) : Txtvlotem.Clear() : Txtvlotem.Text = Mid(capnumer, 1, longinum) & "," : SendKeys.Send("{BKSP}") : SendKeys.Send("{END}") : longinum = Nothing : capnumer = String.Empty
        End If
    End Sub

    Private Sub Txtvlotem_TextChanged(sender As Object, e As EventArgs) Handles Txtvlotem.TextChanged
        ' Same empty-to-0,00 reset as Txtvlote2, which keeps the field parseable for Sumarlotes.
        If Txtvlotem.Text.Trim Is String.Empty Then
            Txtvlotem.Text = "0,00"
            Txtvlotem.SelectionStart = 0
            Txtvlotem.SelectionLength = Txtvlotem.TextLength
            Txtvlotem.Focus()
        End If
    End Sub

    Private Sub Sumarlotes()
        ' Decimal.Parse uses the current culture for each trimmed field. For example, 10,50 + 0,00
        ' + 4,50 gives 15, which is passed through Normalizar before it becomes the batch total.
        TxtValote.Text = Normalizar(Decimal.Parse(Txtvlote.Text.Trim) + Decimal.Parse(Txtvlote2.Text.Trim) + Decimal.Parse(Txtvlotem.Text.Trim))
    End Sub

    Private Sub TxtValote_GotFocus(sender As Object, e As EventArgs) Handles TxtValote.GotFocus, TxtValote.Click
        TxtValote.SelectionStart = 0
        TxtValote.SelectionLength = TxtValote.TextLength
    End Sub

    Private Sub TxtValote_TextChanged(sender As Object, e As EventArgs) Handles TxtValote.TextChanged

        ' The match is a plain text comparison after trimming, so "15,00" and "15" count as
        ' different. TxtCierre is unlocked only on an exact text match.
        If TxtTtrj.Text.Trim <> TxtValote.Text.Trim Then
            TxtCierre.ReadOnly = True

        Else
            TxtCierre.ReadOnly = False

        End If

        ' The old image is held and disposed after the swap. Image.FromFile keeps its file open
        ' until disposal, so this releases the previous png.
        Dim imgPrev As Image = PctLote.BackgroundImage
        If TxtValote.Text.Trim = TxtTtrj.Text.Trim Then
            PctLote.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
        Else
            ' On a mismatch, the observation is also cleared and exit is blocked until the totals
            ' agree again.
            PctLote.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            TxtObser.Clear()
            TxtCierre.ReadOnly = True
            BtnSalir.Enabled = False
        End If
        If imgPrev IsNot Nothing Then imgPrev.Dispose()
    End Sub

    Private Sub LblFinUsr1_TextChanged(sender As Object, e As EventArgs) Handles LblFinUsr1.TextChanged

        ' And evaluates all five operands, and every label must read exactly 0,00. Each of the
        ' four label handlers runs this same check, so whichever label changes last sets the state
        ' of TxtObser and TxtCierre.
        If LblFinUsr1.Text.Trim = "0,00" And LblFinUsr2.Text.Trim = "0,00" And LblFinUsr3.Text.Trim = "0,00" And LblFinUsr4.Text.Trim = "0,00" And Lblcomfinal.Text.Trim = "0,00" Then
            TxtObser.Text = "COMPLETO"
            TxtObser.ReadOnly = False
            TxtCierre.ReadOnly = False
        Else
            TxtObser.ReadOnly = False
            TxtCierre.ReadOnly = True
            TxtObser.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Same rule as LblFinUsr1; only the order of the two ReadOnly assignments differs.
    ''' </summary>
    Private Sub LblFinUsr2_TextChanged(sender As Object, e As EventArgs) Handles LblFinUsr2.TextChanged

        If LblFinUsr1.Text.Trim = "0,00" And LblFinUsr2.Text.Trim = "0,00" And LblFinUsr3.Text.Trim = "0,00" And LblFinUsr4.Text.Trim = "0,00" And Lblcomfinal.Text.Trim = "0,00" Then
            TxtObser.Text = "COMPLETO"
            TxtCierre.ReadOnly = False
            TxtObser.ReadOnly = False
        Else
            TxtObser.ReadOnly = False
            TxtCierre.ReadOnly = True
            TxtObser.Clear()

        End If
    End Sub

    Private Sub LblFinUsr3_TextChanged(sender As Object, e As EventArgs) Handles LblFinUsr3.TextChanged

        If LblFinUsr1.Text.Trim = "0,00" And LblFinUsr2.Text.Trim = "0,00" And LblFinUsr3.Text.Trim = "0,00" And LblFinUsr4.Text.Trim = "0,00" And Lblcomfinal.Text.Trim = "0,00" Then
            TxtObser.Text = "COMPLETO"
            TxtCierre.ReadOnly = False
            TxtObser.ReadOnly = False
        Else
            TxtObser.ReadOnly = False
            TxtCierre.ReadOnly = True
            TxtObser.Clear()

        End If
    End Sub

    Private Sub LblFinUsr4_TextChanged(sender As Object, e As EventArgs) Handles LblFinUsr4.TextChanged

        If LblFinUsr1.Text.Trim = "0,00" And LblFinUsr2.Text.Trim = "0,00" And LblFinUsr3.Text.Trim = "0,00" And LblFinUsr4.Text.Trim = "0,00" And Lblcomfinal.Text.Trim = "0,00" Then
            TxtObser.Text = "COMPLETO"
            TxtObser.ReadOnly = False
            TxtCierre.ReadOnly = False
        Else
            TxtObser.ReadOnly = False
            TxtCierre.ReadOnly = True
            TxtObser.Clear()

        End If
    End Sub

    Private Sub TxtObser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtObser.KeyPress
        ' Each typed character is upper-cased before the box receives it.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Only a non-empty observation moves on. TxtCierre is cleared so the code is always
            ' typed fresh.
            If TxtObser.Text.Trim <> String.Empty Then
                BtnSalir.Enabled = False
                TxtCierre.ReadOnly = False
                TxtCierre.Clear()
                TxtCierre.Focus()
            End If
        End If
    End Sub

    Private Sub TxtCierre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCierre.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter is ignored until at least 5 non-blank characters have been typed.
            If Len(TxtCierre.Text.Trim) >= 5 Then
                ' The totals are compared again at this point, because TxtValote may have changed
                ' since TxtCierre was unlocked.
                If TxtTtrj.Text.Trim = TxtValote.Text.Trim Then
                    ' The typed code goes through Encriptar and then Keyuser, and the result is
                    ' compared with two fixed values. A match enables BtnSalir and gives it focus.
                    capcode = Keyuser(Encriptar(TxtCierre.Text.Trim))
                    If capcode.Trim = "MGTORRES1" Or capcode.Trim = "MGTORRES01" Then
                        TxtCierre.Enabled = True
                        TxtCierre.Focus()
                        BtnSalir.Enabled = True
                        BtnSalir.Focus()
                    Else
                        ' On a failed code, Nocierre runs and TxtCierre is disabled, so this
                        ' handler offers no further attempt.
                        Nocierre()
                        TxtCierre.Enabled = False
                        Label13.Enabled = False
                        BtnSalir.Enabled = False
                        TxtCierre.Focus()
                    End If
                Else
                    ' With mismatched totals, Valormal runs, the code is wiped, and focus returns
                    ' to the total.
                    Valormal()
                    TxtCierre.Clear()
                    TxtCierre.ReadOnly = True
                    BtnSalir.Enabled = False
                    TxtValote.Focus()

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Both Click and CheckedChanged run this code. tiporepor is set before Cargardatos, so the
    ''' shared field already holds the new code when Cargardatos runs.
    ''' </summary>
    Private Sub OptOdt_Click(sender As Object, e As EventArgs) Handles OptOdt.Click

        If OptOdt.Checked = True Then
            tiporepor = "ODT"
            Cargardatos()
        End If
    End Sub

    Private Sub OptOdt_CheckedChanged(sender As Object, e As EventArgs) Handles OptOdt.CheckedChanged

        If OptOdt.Checked = True Then
            tiporepor = "ODT"
            Cargardatos()
        End If

    End Sub

    Private Sub OptCmp_Click(sender As Object, e As EventArgs) Handles OptCmp.Click

        If OptCmp.Checked = True Then
            tiporepor = "CMP"
            Cargardatos()
        End If
    End Sub

    Private Sub OptCmp_CheckedChanged(sender As Object, e As EventArgs) Handles OptCmp.CheckedChanged

        If OptCmp.Checked = True Then
            tiporepor = "CMP"
            Cargardatos()
        End If

    End Sub

    Private Sub OptFct_Click(sender As Object, e As EventArgs) Handles OptFct.Click

        ' The FCT report also runs Sumfactus, after Cargardatos has run.
        If OptFct.Checked = True Then
            tiporepor = "FCT"
            Cargardatos()
            Sumfactus()

        End If
    End Sub

    Private Sub OptFct_CheckedChanged(sender As Object, e As EventArgs) Handles OptFct.CheckedChanged

        If OptFct.Checked = True Then
            tiporepor = "FCT"
            Cargardatos()
            Sumfactus()

        End If
    End Sub

    Private Sub OptVdt_Click(sender As Object, e As EventArgs) Handles OptVdt.Click

        If OptVdt.Checked = True Then
            tiporepor = "VDT"
            Cargardatos()
        End If
    End Sub

    Private Sub OptVdt_CheckedChanged(sender As Object, e As EventArgs) Handles OptVdt.CheckedChanged

        If OptVdt.Checked = True Then
            tiporepor = "VDT"
            Cargardatos()
        End If
    End Sub

    Private Sub OptCer_Click(sender As Object, e As EventArgs) Handles OptCer.Click

        If OptCer.Checked = True Then
            ' OptCer stores "CRT" as its report code.
            tiporepor = "CRT"
            Cargardatos()
        End If
    End Sub

    Private Sub OptCer_CheckedChanged(sender As Object, e As EventArgs) Handles OptCer.CheckedChanged

        If OptCer.Checked = True Then
            tiporepor = "CRT"
            Cargardatos()
        End If
    End Sub

    Private Sub OptGst_Click(sender As Object, e As EventArgs) Handles OptGst.Click

        If OptGst.Checked = True Then
            tiporepor = "GST"
            Cargardatos()
        End If
    End Sub

    Private Sub OptGst_CheckedChanged(sender As Object, e As EventArgs) Handles OptGst.CheckedChanged

        If OptGst.Checked = True Then
            tiporepor = "GST"
            Cargardatos()
        End If
    End Sub


    Private Sub OptTrj_Click(sender As Object, e As EventArgs) Handles OptTrj.Click

        If OptTrj.Checked = True Then
            tiporepor = "TRJ"
            Cargardatos()
        End If

    End Sub

    Private Sub OptTrj_CheckedChanged(sender As Object, e As EventArgs) Handles OptTrj.CheckedChanged

        If OptTrj.Checked = True Then
            tiporepor = "TRJ"
            Cargardatos()
        End If

    End Sub

    ''' <summary>
    ''' OptChq reacts only to Click and has no CheckedChanged handler here.
    ''' </summary>
    Private Sub OptChq_Click(sender As Object, e As EventArgs) Handles OptChq.Click

        If OptChq.Checked = True Then
            tiporepor = "CHQ"
            Cargardatos()
        End If

    End Sub

    ''' <summary>
    ''' OptAnul reacts only to CheckedChanged and sets the ANU code.
    ''' </summary>
    Private Sub OptAnul_CheckedChanged(sender As Object, e As EventArgs) Handles OptAnul.CheckedChanged

        If OptAnul.Checked = True Then
            tiporepor = "ANU"
            Cargardatos()
        End If

    End Sub
End Class
