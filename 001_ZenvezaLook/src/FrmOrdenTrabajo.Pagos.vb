' Collects payments for a work order by cheque, credit card and debit card, keeps a running total
' per method, and derives the amount received, the difference against the order total, the pending
' balance and its percentage. Key handlers set the entry order: for cards the lot comes first,
' then the voucher, then the plan and installment count, and last the amount. Each Enter unlocks
' the next box and moves focus to it. BtnPagos_Click adds the typed amount to the chosen method's
' total and calls Sumarpagos. It then either rolls the amount back when the total is overshot or
' records the detail through Detallespagos. Writing TxtDiferencia in Sumarpagos cascades through
' TxtDiferencia_TextChanged into TxtSaldo_TextChanged, which decides whether the order needs
' authorization; ChkAutorizado and TxtKeyauthorized then settle that into the shared autoriza and
' estaodt fields.
Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    'CAPTURA DE NUMERO DE LOTE
    Private Sub TxtLote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLote.KeyPress
        ' Only digits, Backspace (Chr(8)) and Enter (Chr(13)) are accepted; InStr returns 0 for
        ' any other key, which calls Numeros and blanks the key.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            ' Enter is swallowed so no character is added, then the voucher box is unlocked and
            ' focused, making the lot the first step of card entry.
            e.Handled = True
            TxtVoucher.ReadOnly = False
            TxtVoucher.Focus()
        End If
    End Sub
    'Control de ingreso de lote
    Private Sub TxtLote_TextChanged(sender As Object, e As EventArgs) Handles TxtLote.TextChanged
        ' A blank or zero lot is forced back to "0" and fully selected so the next keystroke
        ' replaces it; the amount box is relocked, so no card amount can be typed until a real lot
        ' is given.
        If TxtLote.Text.Trim Is String.Empty Or TxtLote.Text.Trim = "0" Then
            TxtPagos.ReadOnly = True
            TxtLote.Text = "0"
            TxtLote.SelectionStart = 0
            TxtLote.SelectionLength = TxtLote.TextLength
            TxtLote.Focus()
        End If
    End Sub
    Private Sub TxtVoucher_GotFocus(sender As Object, e As EventArgs) Handles TxtVoucher.GotFocus, TxtVoucher.Click
        ' Selecting the whole text on focus or click lets the voucher number be overwritten in one
        ' go.
        TxtVoucher.SelectionStart = 0
        TxtVoucher.SelectionLength = TxtVoucher.TextLength
    End Sub

    'Captura de numero de voucher
    Private Sub TxtVoucher_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVoucher.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPagos.ReadOnly = False
            ' The amount is prefilled with the difference negated, that is, what is still owed: a
            ' difference of -35,00 prefills 35,00. Decimal.Parse throws if TxtDiferencia does not
            ' hold a number.
            TxtPagos.Text = Decimal.Parse(TxtDiferencia.Text.Trim) * -1
            TxtPagos.Focus()
        End If
    End Sub
    'Control de campo vacio en voucher
    Private Sub TxtVoucher_TextChanged(sender As Object, e As EventArgs) Handles TxtVoucher.TextChanged
        ' Same reset rule as the lot: a blank or zero voucher reverts to "0" and relocks the
        ' amount box until a real voucher is confirmed with Enter.
        If TxtVoucher.Text.Trim Is String.Empty Or TxtVoucher.Text.Trim = "0" Then
            TxtPagos.ReadOnly = True
            TxtVoucher.Text = "0"
            TxtVoucher.SelectionStart = 0
            TxtVoucher.SelectionLength = TxtVoucher.TextLength
            TxtVoucher.Focus()
        End If
    End Sub
    'SELECCION DE CREDITO CORRIENTE
    Private Sub OptCorriente_Click(sender As Object, e As EventArgs) Handles OptCorriente.Click
        ' Current plan: the installment count is fixed at "0" and locked, plazos is set for the
        ' payment detail, and the amount is reset to "0,00" for re-entry.
        If OptCorriente.Checked = True Then
            OptDifiere.Checked = False
            TxtDifiere.ReadOnly = True
            TxtDifiere.Text = "0"
            Label35.Enabled = False
            plazos = "CORRIENTE"
            TxtPagos.Enabled = True
            TxtPagos.Text = "0,00"
            'No.Cuotas
            TxtPagos.Focus()
        End If
    End Sub
    'SELECCION DE PLAZO DIFERIDO
    Private Sub OptDifiere_Click(sender As Object, e As EventArgs) Handles OptDifiere.Click
        ' Deferred plan defaults to 2 installments and locks the amount box until the count is
        ' confirmed with Enter in TxtDifiere, so the order is plan, count, amount.
        If OptDifiere.Checked = True Then
            OptCorriente.Checked = False
            TxtDifiere.Text = "2"
            Label35.Enabled = True
            plazos = "DIFERIDO"
            TxtPagos.Text = "0,00"
            TxtPagos.ReadOnly = True
            TxtDifiere.ReadOnly = False
            TxtDifiere.Focus()
        End If
    End Sub
    Private Sub TxtDifiere_GotFocus(sender As Object, e As EventArgs) Handles TxtDifiere.GotFocus, TxtDifiere.Click
        TxtDifiere.SelectionStart = 0
        TxtDifiere.SelectionLength = TxtDifiere.TextLength
    End Sub
    'Seleccion cuota diferida
    Private Sub TxtDifiere_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDifiere.KeyPress
        ' Same key filter as lot and voucher; here Enter unlocks the amount box.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPagos.ReadOnly = False
            TxtPagos.Focus()
        End If
    End Sub
    'Control de campo vacio
    Private Sub TxtDifiere_TextChanged(sender As Object, e As EventArgs) Handles TxtDifiere.TextChanged
        ' A cleared installment box is refilled with the default of the active plan, "0" for
        ' current and "2" for deferred; with neither option checked it stays empty, which
        ' BtnPagos_Click rejects.
        If TxtDifiere.Text.Trim Is String.Empty And OptCorriente.Checked = True Then
            TxtDifiere.Text = "0"
            TxtDifiere.SelectionStart = 0
            TxtDifiere.SelectionLength = TxtDifiere.TextLength
            TxtDifiere.Focus()
        ElseIf TxtDifiere.Text.Trim Is String.Empty And OptDifiere.Checked = True Then
            TxtDifiere.Text = "2"
            TxtDifiere.SelectionStart = 0
            TxtDifiere.SelectionLength = TxtDifiere.TextLength
            TxtDifiere.Focus()
        End If
    End Sub

    Private Sub TxtPagos_GotFocus(sender As Object, e As EventArgs) Handles TxtPagos.GotFocus, TxtPagos.Click
        TxtPagos.SelectionStart = 0
        TxtPagos.SelectionLength = TxtPagos.TextLength
    End Sub
    'Ingreso de valores pagados
    Private Sub TxtPagos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPagos.KeyPress
        ' Besides digits, Backspace and Enter, the separator keys '.' and ',' are allowed here.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter normalizes the amount with Normalizar and focuses BtnPagos, so pressing Enter
            ' again activates the button.
            TxtPagos.Text = Normalizar(TxtPagos.Text.Trim)
            BtnPagos.Focus()
        End If
        ' Codes 46 and 44 are '.' and ','. Either one rewrites the box as its current text plus a
        ' comma and queues Backspace and End through SendKeys; those keystrokes are processed
        ' after this handler returns, acting on the rewritten text and leaving the caret at the
        ' end.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtPagos.Text.Trim
            longinum = Len(capnumer)
            TxtPagos.Clear()
            TxtPagos.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            ' capnumer and longinum are form-level scratch values, cleared so nothing carries into
            ' the next separator key.
            longinum = Nothing
            capnumer = String.Empty
        End If
    End Sub
    'Durante la captura de valores en "valor a pagar" suceden las siguientes opciones
    Private Sub TxtPagos_TextChanged(sender As Object, e As EventArgs) Handles TxtPagos.TextChanged
        Dim montopago As Decimal
        ' A cleared amount becomes "0,00", selected for overwrite; BtnPagos_Click treats exactly
        ' that text as no amount.
        If TxtPagos.Text.Trim Is String.Empty Then
            TxtPagos.Text = "0,00"
            TxtPagos.SelectionStart = 0
            TxtPagos.SelectionLength = TxtPagos.TextLength
            TxtPagos.Focus()
        ElseIf Decimal.TryParse(TxtPagos.Text.Trim, montopago) AndAlso montopago > 0D Then 'VALORES MAYORES A CERO
            BtnPagos.Enabled = True
        End If
    End Sub
    'Opciones para control de pagos
    Private Sub BtnPagos_Click(sender As Object, e As EventArgs) Handles BtnPagos.Click
        ' Disabled first, the button stays off until TxtPagos_TextChanged sees a new positive
        ' amount. The cheque, credit and debit blocks are independent Ifs, so with several boxes
        ' ticked each block runs on the same typed amount.
        BtnPagos.Enabled = False
        'PAGO EN CHEQUES
        If ChkCheque.Checked = True Then
            ' A missing bank, cheque number or amount calls Blanco and leaves before any total is
            ' touched.
            If TxtBancos.Text.Trim = String.Empty Then
                Call Blanco()
                Exit Sub
            ElseIf TxtNcheque.Text.Trim = String.Empty Then
                Call Blanco()
                Exit Sub
            ElseIf TxtPagos.Text.Trim = "0,00" Then
                Call Blanco()
                Exit Sub
            Else
                ' The amount is added to the cheque total first and Sumarpagos recomputes, so the
                ' tests below see the totals as if the payment were accepted.
                valcheques = Nothing
                valcheques = Decimal.Parse(TxtCheque.Text.Trim)
                valcheques += Decimal.Parse(TxtPagos.Text.Trim)
                TxtCheque.Text = Normalizar(valcheques)
                Call Sumarpagos()
                ' A positive difference means received now exceeds the total: total 100,00,
                ' received 60,00, cheque 50,00 give 10,00, so Cobroexed runs, the 50,00 is
                ' subtracted again, totals are recomputed and focus returns to the amount.
                If Decimal.Parse(TxtDiferencia.Text.Trim) > 0D Then
                    Call Cobroexed()
                    valcheques = Nothing
                    valcheques = Decimal.Parse(TxtCheque.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                    TxtCheque.Text = Normalizar(valcheques)
                    Call Sumarpagos()
                    TxtPagos.Focus()
                    Exit Sub
                ElseIf Decimal.Parse(TxtDiferencia.Text.Trim) <= Decimal.Parse(TxtRecibe.Text.Trim) Then
                    If OptOrden.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
                        ' codipacy gets the "PC:" code from Codpaciente only when nopacys is 1 and
                        ' the cedula is not 9999999999, and acrom becomes "ODT" only for a sale
                        ' with TxtOptica filled; otherwise both keep their current values.
                        If nopacys = 1 And TxtCedula.Text.Trim <> "9999999999" Then
                            codipacy = "PC:" & Codpaciente(TxtHistoria.Text.Trim)
                        End If
                        If OptVenta.Checked = True And TxtOptica.Text.Trim <> String.Empty Then
                            acrom = "ODT"
                        End If
                        ' Cheque details carry the bank and cheque number, with "-" for the card
                        ' fields and "0" installments.
                        Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "CHEQUES", "-", TxtBancos.Text.Trim, TxtNcheque.Text.Trim, "-", "-", "-", "0", TxtPagos.Text.Trim)
                    End If
                    ' LblNches counts accepted cheques and must hold an integer for Integer.Parse;
                    ' Inicializa runs and the bank box reopens for another cheque.
                    cantcheques = Integer.Parse(LblNches.Text.Trim) + 1
                    LblNches.Text = cantcheques
                    LblNches.Visible = True
                    Call Inicializa()
                    GroupBox12.Enabled = True
                    Label30.Enabled = True
                    TxtBancos.Visible = True
                    TxtBancos.ReadOnly = False
                    TxtBancos.Focus()
                End If
            End If
        End If
        'PAGO EN TARJETA DE CREDITO
        If ChkTarCred.Checked = True Then
            ' Card checks also need a nonzero lot and voucher, a chosen plan and an installment
            ' count; since And binds tighter than Or, the count rule reads "empty, or deferred
            ' with 0".
            If TxtBancos.Text.Trim = String.Empty Then
                Call Blanco()
                Exit Sub
            ElseIf TxtLote.Text.Trim = String.Empty Or TxtLote.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            ElseIf TxtVoucher.Text.Trim = String.Empty Or TxtVoucher.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            ElseIf OptCorriente.Checked = False And OptDifiere.Checked = False Then
                Call Blanco()
                Exit Sub
            ElseIf TxtDifiere.Text.Trim = String.Empty Or OptDifiere.Checked = True And TxtDifiere.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            ElseIf TxtPagos.Text.Trim = "0,00" Then
                Call Blanco()
                Exit Sub
            Else
                valcheques = Nothing
                valcheques = Decimal.Parse(TxtTarCred.Text.Trim)
                valcheques += Decimal.Parse(TxtPagos.Text.Trim)
                TxtTarCred.Text = Normalizar(valcheques)
                Call Sumarpagos()
                ' Rollback or recording runs only while the amount box is editable; when it is
                ' read-only the amount stays added to TxtTarCred with neither step.
                If TxtPagos.ReadOnly = False Then
                    If Decimal.Parse(TxtDiferencia.Text.Trim) > 0D Then
                        Call Cobroexed()
                        valcheques = Nothing
                        valcheques = Decimal.Parse(TxtTarCred.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                        TxtTarCred.Text = Normalizar(valcheques)
                        Call Sumarpagos()
                        TxtPagos.Focus()
                        Exit Sub
                    ElseIf Decimal.Parse(TxtDiferencia.Text.Trim) <= Decimal.Parse(TxtRecibe.Text.Trim) Then
                        If OptOrden.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
                            If nopacys = 1 And TxtCedula.Text.Trim <> "9999999999" Then
                                codipacy = "PC:" & Codpaciente(TxtHistoria.Text.Trim)
                            End If
                            If OptVenta.Checked = True And TxtOptica.Text.Trim <> String.Empty Then
                                acrom = "ODT"
                            End If
                            ' Credit details add maquina, lot, voucher, plazos and the installment
                            ' count from TxtDifiere.
                            Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "TAR. CREDITO", maquina.Trim, TxtBancos.Text.Trim, "-", TxtLote.Text.Trim, TxtVoucher.Text.Trim, plazos.Trim, TxtDifiere.Text.Trim, TxtPagos.Text.Trim)
                        End If
                        Call Inicializa()
                        GroupBox12.Enabled = True
                        Label34.Enabled = True
                        OptData.Enabled = True
                        OptMedia.Enabled = True
                        ' After recording, the amount box is locked so the next card payment
                        ' starts again from lot and voucher.
                        TxtPagos.ReadOnly = True
                    End If
                End If
            End If
        End If
        'PAGO EN TARJETA DE DEBITO
        If ChkTarDeb.Checked = True Then
            ' Debit checks mirror the credit ones without Exit Sub; as the method's last block,
            ' falling through ends it all the same.
            If TxtBancos.Text.Trim Is String.Empty Then
                Call Blanco()
            ElseIf TxtLote.Text.Trim Is String.Empty Or TxtLote.Text.Trim = "0" Then
                Call Blanco()
            ElseIf TxtVoucher.Text.Trim Is String.Empty Or TxtVoucher.Text.Trim = "0" Then
                Call Blanco()
            ElseIf OptCorriente.Checked = False And OptDifiere.Checked = False Then
                Call Blanco()
            ElseIf TxtDifiere.Text.Trim Is String.Empty Or OptDifiere.Checked = True And TxtDifiere.Text.Trim = "0" Then
                Call Blanco()
            ElseIf TxtPagos.Text.Trim = "0,00" Then
                Call Blanco()
            Else
                valcheques = Nothing
                valcheques = Decimal.Parse(TxtTarDeb.Text.Trim)
                valcheques += Decimal.Parse(TxtPagos.Text.Trim)
                TxtTarDeb.Text = Normalizar(valcheques)
                Call Sumarpagos()
                If TxtPagos.ReadOnly = False Then
                    If Decimal.Parse(TxtDiferencia.Text.Trim) > 0D Then
                        Call Cobroexed()
                        valcheques = Nothing
                        valcheques = Decimal.Parse(TxtTarDeb.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                        TxtTarDeb.Text = Normalizar(valcheques)
                        Call Sumarpagos()
                        TxtPagos.Focus()
                    ElseIf Decimal.Parse(TxtDiferencia.Text.Trim) <= Decimal.Parse(TxtRecibe.Text.Trim) Then
                        If OptOrden.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
                            If nopacys = 1 And TxtCedula.Text.Trim <> "9999999999" Then
                                codipacy = "PC:" & Codpaciente(TxtHistoria.Text.Trim)
                            End If
                            If OptVenta.Checked = True And TxtOptica.Text.Trim <> String.Empty Then
                                acrom = "ODT"
                            End If

                            ' The debit detail always passes "0" installments, whatever TxtDifiere
                            ' holds.
                            Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "TAR. DEBITO", maquina.Trim, TxtBancos.Text.Trim, "-", TxtLote.Text.Trim, TxtVoucher.Text.Trim, plazos.Trim, "0", TxtPagos.Text.Trim)
                        End If
                        Call Inicializa()
                        GroupBox12.Enabled = True
                        Label34.Enabled = True
                        OptData.Enabled = True
                        OptMedia.Enabled = True
                        TxtPagos.ReadOnly = True
                    End If
                End If
            End If
        End If
    End Sub
    'SI EL VALOR DE CHEQUES ES DIFERENTE DE 0 HABILITA SU ELIMINACION
    Private Sub TxtCheque_TextChanged(sender As Object, e As EventArgs) Handles TxtCheque.TextChanged
        ' The cheque delete button is enabled whenever the total's text differs from exactly
        ' "0,00"; the two handlers below apply the same rule to the card totals.
        If TxtCheque.Text.Trim <> "0,00" Then
            BtnElimche.Enabled = True
        Else
            BtnElimche.Enabled = False
        End If
    End Sub
    Private Sub TxtTarCred_TextChanged(sender As Object, e As EventArgs) Handles TxtTarCred.TextChanged
        'SI EL VALOR DE Tarjeta de credito ES DIFERENTE DE 0 HABILITA SU ELIMINACION
        If TxtTarCred.Text.Trim <> "0,00" Then
            BtnElimTarcred.Enabled = True
        Else
            BtnElimTarcred.Enabled = False
        End If
    End Sub
    Private Sub TxtTarDeb_TextChanged(sender As Object, e As EventArgs) Handles TxtTarDeb.TextChanged
        If TxtTarDeb.Text.Trim <> "0,00" Then
            BtnElimtardeb.Enabled = True
        Else
            BtnElimtardeb.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' All six method totals are reset and parsed again, so each call reflects the boxes as they
    ''' are now; Decimal.Parse throws if any box is blank or non-numeric.
    ''' </summary>
    Private Sub Sumarpagos()
        pgoefectivo = Nothing
        pgocheque = Nothing
        pgotarcred = Nothing
        pgotardebi = Nothing
        pgotransfer = Nothing
        pgotraspaso = Nothing
        pagototal = Nothing
        pgoefectivo = Decimal.Parse(TxtEfectivo.Text.Trim)
        pgocheque = Decimal.Parse(TxtCheque.Text.Trim)
        pgotarcred = Decimal.Parse(TxtTarCred.Text.Trim)
        pgotardebi = Decimal.Parse(TxtTarDeb.Text.Trim)
        pgotransfer = Decimal.Parse(TxtTransfer.Text.Trim)
        pgotraspaso = Decimal.Parse(TxtTraspaval.Text.Trim)
        ' Example: cash 50,00 and credit 30,00 give received 80,00; with a total of 100,00 the
        ' difference is -20,00, negative while money is still owed.
        pagototal = pgoefectivo + pgocheque + pgotarcred + pgotardebi + pgotransfer + pgotraspaso
        TxtRecibe.Text = Normalizar(pagototal)
        ' When its text changes, TxtDiferencia fires TxtDiferencia_TextChanged, which writes
        ' TxtSaldo and so runs TxtSaldo_TextChanged, all within this call.
        TxtDiferencia.Text = Normalizar(Decimal.Parse(TxtRecibe.Text.Trim) - Decimal.Parse(TxtTotal.Text.Trim))
    End Sub
    'VALIDA QUE MIENTRAS EXISTA DIFERENCIA MUESTRE LAS OPCIONES DE COBRO: cheques, efectivo, tarjeta de credito, tarjeta de debito y transferencias
    Private Sub TxtDiferencia_TextChanged(sender As Object, e As EventArgs) Handles TxtDiferencia.TextChanged
        ' The balance is the difference with its sign flipped: -20,00 gives 20,00, and an
        ' overpayment shows as negative.
        TxtSaldo.Text = Normalizar(Decimal.Parse(TxtDiferencia.Text.Trim) * -1)
        ' Only the exact text "0,00" counts as settled and locks every payment input; any other
        ' difference, positive or negative, unlocks them all.
        If TxtDiferencia.Text.Trim = "0,00" Then
            ChkEfectivo.Enabled = False
            ChkCheque.Enabled = False
            ChkTarCred.Enabled = False
            ChkTarDeb.Enabled = False
            CmbTransfer.Enabled = False
            TxtEfectivo.Enabled = False
            TxtCheque.Enabled = False
            TxtTarCred.Enabled = False
            TxtTarDeb.Enabled = False
            TxtTransfer.Enabled = False
        ElseIf TxtDiferencia.Text.Trim <> "0,00" Then
            ChkEfectivo.Enabled = True
            ChkCheque.Enabled = True
            ChkTarCred.Enabled = True
            ChkTarDeb.Enabled = True
            CmbTransfer.Enabled = True
            TxtEfectivo.Enabled = True
            TxtCheque.Enabled = True
            TxtTarCred.Enabled = True
            TxtTarDeb.Enabled = True
            TxtTransfer.Enabled = True
        End If
    End Sub
    Private Sub TxtSaldo_TextChanged(sender As Object, e As EventArgs) Handles TxtSaldo.TextChanged
        captotis = Nothing
        captotdif = Nothing
        valporce = Nothing
        ' A blank or "0,00" total skips the percentage, which also avoids dividing by zero.
        If TxtTotal.Text.Trim <> String.Empty And TxtTotal.Text.Trim <> "0,00" Then
            captotis = Decimal.Parse(TxtTotal.Text.Trim)
            captotdif = Decimal.Parse(TxtSaldo.Text.Trim)
            ' Share of the total still pending: total 200,00 with balance 120,00 gives 60. The
            ' label shows the decimal unrounded, so a balance of 100,00 on 300,00 shows many
            ' digits.
            valporce = (100 * captotdif) / captotis
            LblPorce.Text = valporce & "%"
            ' Above 50% on an order, authorization is offered and estaodt is "NO SOLICITAR". Above
            ' 50% on a certificate or sale matches no branch and keeps the previous colour,
            ' autoriza and estaodt. Zero or up to 50%, including negative balances, gives
            ' "SOLICITAR". Registering is enabled in every case.
            If valporce > 50 And OptOrden.Checked = True Then
                LblPorce.ForeColor = Color.Red
                ChkAutorizado.Enabled = True
                LblEntrega.Visible = False
                autoriza = "-"
                estaodt = "NO SOLICITAR"
                BtnRegistrar.Enabled = True
            ElseIf valporce = 0 Then
                LblPorce.ForeColor = Color.Blue
                ChkAutorizado.Enabled = False
                LblEntrega.Visible = True
                autoriza = "-"
                estaodt = "SOLICITAR"
                BtnRegistrar.Enabled = True
            ElseIf valporce <= 50 Then
                LblPorce.ForeColor = Color.Blue
                ChkAutorizado.Enabled = False
                LblEntrega.Visible = True
                autoriza = "-"
                estaodt = "SOLICITAR"
                BtnRegistrar.Enabled = True
            End If
            BtnRegistrar.Enabled = True
        End If
    End Sub
    'OPCION PARA AUTORIZAR LA ORDEN CUANDO EL SALDO PENDIENTE SOBREPASA EL 50% Y SOLO LO REALIZA EL MEDICO Y JEFE DE INVENTARIOS
    Private Sub ChkAutorizado_Click(sender As Object, e As EventArgs) Handles ChkAutorizado.Click
        ' Checking opens the key box and clears any authorizer shown before; unchecking restores
        ' the non-authorized state.
        If ChkAutorizado.Checked = True Then
            Label68.Enabled = True
            TxtKeyauthorized.Clear()
            TxtKeyauthorized.ReadOnly = False
            Label38.Enabled = True
            LblUsrautor.Text = String.Empty
            TxtKeyauthorized.Focus()
        ElseIf ChkAutorizado.Checked = False Then
            autoriza = "-"
            estaodt = "NO SOLICITAR"
            Label68.Enabled = False
            TxtKeyauthorized.Clear()
            TxtKeyauthorized.ReadOnly = True
            Label38.Enabled = False
            LblUsrautor.Text = String.Empty
        End If
    End Sub
    Private Sub TxtKeyauthorized_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKeyauthorized.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' On Enter, keys shorter than 5 characters are ignored and the box keeps what was
            ' typed.
            If Len(TxtKeyauthorized.Text.Trim) >= 5 Then
                ' Keyuser receives the Encriptar result while the box keeps the typed key.
                LblUsrautor.Text = Keyuser(Encriptar(TxtKeyauthorized.Text.Trim))
                ' A non-empty name from Keyuser becomes autoriza and sets estaodt to "SOLICITAR";
                ' an empty one resets both and clears the box for another try.
                If LblUsrautor.Text.Trim <> String.Empty Then
                    LblEntrega.Visible = True
                    autoriza = LblUsrautor.Text.Trim
                    estaodt = "SOLICITAR"
                    BtnRegistrar.Enabled = True
                    BtnRegistrar.Focus()
                Else
                    autoriza = "-"
                    estaodt = "NO SOLICITAR"
                    LblEntrega.Visible = False
                    TxtKeyauthorized.Clear()
                    TxtKeyauthorized.Focus()
                End If
            End If
        End If
    End Sub
End Class
