' Handles the payment step of an order at the cash desk. An amount typed into TxtPagos is added to
' the cheque, credit card or debit card total, checked against the order value, and then either
' recorded through Detallespagos or taken back out. Sumarpagos recomputes the amount received, the
' difference against TxtValodt and the remaining balance. The TextChanged handlers on those boxes
' then enable or lock buttons and payment controls. The balance percentage decides whether the
' order can be requested at once or needs an authorization key first, which sets estaodt and
' autoriza. Amounts travel as comma-decimal text, so several checks compare against the literal
' 0,00.
Partial Public Class FrmOrdenCcaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Name of the user whose key was accepted in TxtKeyauthorized_KeyPress; it is set only when
    ''' Keyuser returns a non-empty name.
    ''' </summary>
    Dim autoriza As String
    ''' <summary>
    ''' Request state of the order, either SOLICITAR or NO SOLICITAR, written by the balance check,
    ''' the authorization box and the key handler.
    ''' </summary>
    Dim estaodt As String

    Private Sub TxtPagos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPagos.KeyPress
        ' Only digits, the two decimal marks, Backspace and Enter pass; any other key calls
        ' Numeros and has its character blanked.
        If InStr(1, "0123456789.," & Chr(Keys.Back) & Chr(Keys.Enter), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            ' Enter is consumed, the amount is normalized and focus moves to BtnPagos so the
            ' payment can be confirmed.
            e.Handled = True
            TxtPagos.Text = Normalizar(TxtPagos.Text.Trim)
            BtnPagos.Focus()
        End If
        ' A decimal mark is swallowed once the text already has a comma, so an amount keeps at
        ' most one.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtPagos.Text, ",") > 0 Then
            e.Handled = True
        ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            ' The first '.' or ',' becomes a comma appended to the current text, so 12 turns into
            ' 12,. The Backspace and End keystrokes are queued by SendKeys and are processed only
            ' after this handler returns.
            capnumer = TxtPagos.Text
            longinum = Len(capnumer)
            TxtPagos.Clear()
            TxtPagos.Text = Mid(capnumer, 1, longinum) + ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtPagos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPagos.TextChanged
        ' An emptied box is refilled with 0,00 and fully selected so the next digit replaces it.
        ' That assignment raises this handler again, which leaves BtnPagos disabled because 0,00
        ' is not above zero.
        If TxtPagos.Text.Trim Is String.Empty Then
            TxtPagos.Text = "0,00"
            TxtPagos.SelectionStart = 0
            TxtPagos.SelectionLength = TxtPagos.TextLength
            TxtPagos.Focus()
            Exit Sub
        End If
        Dim montoPago As Decimal
        ' The button is usable only for an amount above zero that parses in the current culture,
        ' for example 15,50 under a comma-decimal culture; zero, negatives and unparsable text
        ' disable it.
        If Decimal.TryParse(TxtPagos.Text.Trim, montoPago) AndAlso montoPago > 0 Then
            BtnPagos.Enabled = True
        Else
            BtnPagos.Enabled = False
        End If
    End Sub

    Private Sub BtnPagos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPagos.Click
        ' It stays disabled until TxtPagos changes to a positive amount again.
        BtnPagos.Enabled = False
        ' The three payment kinds are tested one after another, not as alternatives; each checked
        ' box runs its own sequence of validation, add, check, and record or undo.
        If ChkCheque.Checked = True Then
            ' Each missing field calls Blanco and leaves before any total is touched.
            If TxtBancos.Text.Trim Is String.Empty Then
                Call Blanco()
                Exit Sub
            End If
            If TxtNcheque.Text.Trim Is String.Empty Then
                Call Blanco()
                Exit Sub
            End If
            If TxtPagos.Text.Trim = "0,00" Then
                Call Blanco()
                Exit Sub
            End If
            ' The typed amount is added to the cheque total before the check so Sumarpagos sees
            ' it; both rejecting paths below subtract it again.
            valcheques = 0
            valcheques = Decimal.Parse(TxtCheque.Text.Trim)
            valcheques += Decimal.Parse(TxtPagos.Text.Trim)
            TxtCheque.Text = Normalizar(valcheques)
            Call Sumarpagos()
            ' A positive difference means the received total now exceeds the order value, e.g. 50
            ' received against 40 gives 10,00. Cobroexed is then called and the cheque total is
            ' restored to its value before this payment.
            If Decimal.Parse(TxtDiferencia.Text.Trim) > 0 Then
                Call Cobroexed()
                valcheques = 0
                valcheques = Decimal.Parse(TxtCheque.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                TxtCheque.Text = Normalizar(valcheques)
                TxtPagos.Focus()
                Exit Sub
            End If
            ' The payment is recorded only when the difference does not exceed the received total
            ' and TxtUsuario holds a user. Otherwise Noempleado runs, the amount is taken back out
            ' and the totals are recomputed.
            If Decimal.Parse(TxtDiferencia.Text.Trim) <= Decimal.Parse(TxtRecibe.Text.Trim) And TxtUsuario.Text.Trim <> String.Empty Then
                ' Cheque rows carry the bank and cheque number, with dashes for the card-only
                ' fields and 0 for deferral.
                Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "CHEQUES", "-", TxtBancos.Text.Trim, TxtNcheque.Text.Trim, "-", "-", "-", "0", TxtPagos.Text.Trim)
                ' Val of an empty label gives 0, so the first recorded cheque shows 1.
                cantcheques = Val(LblNches.Text.Trim) + 1
                LblNches.Text = cantcheques
                LblNches.Visible = True
                ' Inicializa locks and clears the entry fields; the following lines reopen just
                ' the bank box for the next cheque.
                Call Inicializa()
                GroupBox12.Enabled = True
                Label30.Enabled = True
                TxtBancos.Visible = True
                TxtBancos.ReadOnly = False
                TxtBancos.Focus()
            Else
                Call Noempleado()
                valcheques = Decimal.Parse(TxtCheque.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                TxtCheque.Text = Normalizar(valcheques)
                Call Sumarpagos()
            End If
        End If
        If ChkTarCred.Checked = True Then
            If TxtBancos.Text.Trim Is String.Empty Then
                Call Blanco()
                Exit Sub
            End If
            If TxtLote.Text.Trim Is String.Empty Or TxtLote.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            End If
            If TxtVoucher.Text.Trim Is String.Empty Or TxtVoucher.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            End If
            If OptCorriente.Checked = False And OptDifiere.Checked = False Then
                Call Blanco()
                Exit Sub
            End If
            ' And binds tighter than Or, so this rejects an empty TxtDifiere, or a 0 there only
            ' when deferred payment is chosen; with OptCorriente a 0 passes.
            If TxtDifiere.Text.Trim Is String.Empty Or OptDifiere.Checked = True And TxtDifiere.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            End If
            If TxtPagos.Text.Trim = "0,00" Then
                Call Blanco()
                Exit Sub
            End If
            valcheques = 0
            valcheques = Decimal.Parse(TxtTarCred.Text.Trim)
            valcheques += Decimal.Parse(TxtPagos.Text.Trim)
            TxtTarCred.Text = Normalizar(valcheques)
            Call Sumarpagos()
            ' Recording or undoing happens only while TxtPagos is editable; Inicializa makes it
            ' read-only after a recorded payment.
            If TxtPagos.ReadOnly = False Then
                If Decimal.Parse(TxtDiferencia.Text.Trim) > 0 Then
                    Call Cobroexed()
                    valcheques = 0
                    valcheques = Decimal.Parse(TxtTarCred.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                    TxtTarCred.Text = Normalizar(valcheques)
                    TxtPagos.Focus()
                    Exit Sub
                End If
                If Decimal.Parse(TxtDiferencia.Text.Trim) <= Decimal.Parse(TxtRecibe.Text.Trim) And TxtUsuario.Text.Trim <> String.Empty Then
                    ' Card rows carry the terminal, bank, lot, voucher, plazos and deferral
                    ' months, with a dash for the cheque number.
                    Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "TAR. CREDITO", maquina.Trim, TxtBancos.Text.Trim, "-", TxtLote.Text.Trim, TxtVoucher.Text.Trim, plazos.Trim, TxtDifiere.Text.Trim, TxtPagos.Text.Trim)
                    Call Inicializa()
                    GroupBox12.Enabled = True
                    ' Unlike the cheque path, the group reopens at the OptData and OptMedia
                    ' options rather than the bank box, and TxtPagos stays read-only.
                    Label34.Enabled = True
                    OptData.Enabled = True
                    OptMedia.Enabled = True
                    TxtPagos.ReadOnly = True
                Else
                    Call Noempleado()
                    valcheques = Decimal.Parse(TxtTarCred.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                    TxtTarCred.Text = Normalizar(valcheques)
                    Call Sumarpagos()
                End If
            End If
        End If
        ' Same sequence as the credit card block, with TxtTarDeb as the running total.
        If ChkTarDeb.Checked = True Then
            If TxtBancos.Text.Trim Is String.Empty Then
                Call Blanco()
                Exit Sub
            End If
            If TxtLote.Text.Trim Is String.Empty Or TxtLote.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            End If
            If TxtVoucher.Text.Trim Is String.Empty Or TxtVoucher.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            End If
            If OptCorriente.Checked = False And OptDifiere.Checked = False Then
                Call Blanco()
                Exit Sub
            End If
            If TxtDifiere.Text.Trim Is String.Empty Or OptDifiere.Checked = True And TxtDifiere.Text.Trim = "0" Then
                Call Blanco()
                Exit Sub
            End If
            If TxtPagos.Text.Trim = "0,00" Then
                Call Blanco()
                Exit Sub
            End If
            valcheques = 0
            valcheques = Decimal.Parse(TxtTarDeb.Text.Trim)
            valcheques += Decimal.Parse(TxtPagos.Text.Trim)
            TxtTarDeb.Text = Normalizar(valcheques)
            Call Sumarpagos()
            If TxtPagos.ReadOnly = False Then
                If Decimal.Parse(TxtDiferencia.Text.Trim) > 0 Then
                    Call Cobroexed()
                    valcheques = 0
                    valcheques = Decimal.Parse(TxtTarDeb.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                    TxtTarDeb.Text = Normalizar(valcheques)
                    TxtPagos.Focus()
                    Exit Sub
                End If
                If Decimal.Parse(TxtDiferencia.Text.Trim) <= Decimal.Parse(TxtRecibe.Text.Trim) And TxtUsuario.Text.Trim <> String.Empty Then
                    ' Debit rows always send 0 months of deferral, whatever TxtDifiere holds.
                    Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "TAR. DEBITO", maquina.Trim, TxtBancos.Text.Trim, "-", TxtLote.Text.Trim, TxtVoucher.Text.Trim, plazos.Trim, "0", TxtPagos.Text.Trim)
                    Call Inicializa()
                    GroupBox12.Enabled = True
                    Label34.Enabled = True
                    OptData.Enabled = True
                    OptMedia.Enabled = True
                    TxtPagos.ReadOnly = True
                Else
                    Call Noempleado()
                    valcheques = Decimal.Parse(TxtTarDeb.Text.Trim) - Decimal.Parse(TxtPagos.Text.Trim)
                    TxtTarDeb.Text = Normalizar(valcheques)
                    Call Sumarpagos()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each delete button is enabled whenever its method total reads anything other than exactly
    ''' 0,00.
    ''' </summary>
    Private Sub TxtCheque_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCheque.TextChanged
        If TxtCheque.Text.Trim <> "0,00" Then
            BtnElimche.Enabled = True
            Exit Sub
        End If
        BtnElimche.Enabled = False
    End Sub

    Private Sub TxtTarCred_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTarCred.TextChanged
        If TxtTarCred.Text.Trim <> "0,00" Then
            BtnElimTarcred.Enabled = True
            Exit Sub
        End If
        BtnElimTarcred.Enabled = False
    End Sub

    Private Sub TxtTarDeb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTarDeb.TextChanged
        If TxtTarDeb.Text.Trim <> "0,00" Then
            BtnElimtardeb.Enabled = True
            Exit Sub
        End If
        BtnElimtardeb.Enabled = False
    End Sub

    Private Sub Sumarpagos()
        pgoefectivo = 0
        pgocheque = 0
        pgotarcred = 0
        pgotardebi = 0
        pgotransfer = 0
        ' Every amount box must hold text that Decimal.Parse accepts; an empty box makes Parse
        ' throw.
        pgoefectivo = Decimal.Parse(TxtEfectivo.Text.Trim)
        pgocheque = Decimal.Parse(TxtCheque.Text.Trim)
        pgotarcred = Decimal.Parse(TxtTarCred.Text.Trim)
        pgotardebi = Decimal.Parse(TxtTarDeb.Text.Trim)
        pgotransfer = Decimal.Parse(TxtTransfer.Text.Trim)
        pagototal = pgoefectivo + pgocheque + pgotarcred + pgotardebi + pgotransfer
        ' The total is formatted to two decimals and parsed back, so the later values use the
        ' rounded figure.
        TxtRecibe.Text = FormatNumber(pagototal, 2)

        ' Difference is received minus order value: 30 received against 40 gives -10, a shortfall.
        ' A zero difference is what TxtDiferencia_TextChanged reacts to when it reads 0,00.
        TxtDiferencia.Text = Normalizar(Decimal.Parse(TxtRecibe.Text.Trim) - Decimal.Parse(TxtValodt.Text.Trim))
        ' The balance left on the account is valtotal minus the earlier payment valabono and this
        ' receipt. For example, a total of 100 with 20 paid before and 30 now leaves 50. Writing
        ' TxtSaldo triggers the percentage check.
        captotdif = valabono + Decimal.Parse(TxtRecibe.Text.Trim)
        captotis = valtotal - captotdif
        TxtSaldo.Text = Normalizar(captotis)
        ' Leaving through BtnSalir is blocked once any amount has been received.
        If pagototal > 0 Then
            BtnSalir.Enabled = False
            Exit Sub
        End If
        BtnSalir.Enabled = True
    End Sub

    Private Sub TxtSaldo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSaldo.TextChanged
        ' The percentage is computed only while the order value is set and not 0,00.
        If TxtValodt.Text.Trim <> String.Empty And TxtValodt.Text.Trim <> "0,00" Then
            captotis = valtotal
            captotdif = Decimal.Parse(TxtSaldo.Text.Trim)
            ' The percentage is the remaining balance against valtotal, unrounded. A balance of 60
            ' on 100 shows 60%, and one of 1 on 3 shows a long repeating decimal. A valtotal of
            ' zero makes Decimal.Divide throw.
            valporce = Decimal.Divide(100 * captotdif, captotis)
            LblPorce.Text = valporce & "%"
            ' Above half outstanding, the order needs authorization: ChkAutorizado is enabled and
            ' estaodt becomes NO SOLICITAR.
            If valporce > 50 Then
                LblPorce.ForeColor = Color.Red
                ChkAutorizado.Enabled = True
                LblEntrega.Visible = False
                LblEstado.Text = "ORDEN PENDIENTE DE SOLICITAR"
                estaodt = "NO SOLICITAR"
                LblEntrega.Text = String.Empty
                Exit Sub
            End If
            ' A negative balance, from paying more than is owed, gives a negative percentage.
            ' It is then treated like any balance of half or less.
            If valporce <= 50 Then
                LblPorce.ForeColor = Color.Blue
                ChkAutorizado.Enabled = False
                LblEntrega.Visible = True
                ' The delivery date comes from Newdate with the order label and the current time,
                ' shown in the culture's long date format.
                LblEntrega.Text = Format(Newdate(LblOrden.Text.Trim, Now), "Long Date")
                LblEstado.Text = "SOLICITAR ORDEN"
                ' The label was just set to SOLICITAR ORDEN, so this test passes: estaodt becomes
                ' SOLICITAR and the label ends empty.
                If LblEstado.Text.Trim <> "ORDEN PENDIENTE DE SOLICITAR" Then
                    estaodt = "SOLICITAR"
                    LblEstado.Text = String.Empty
                End If
            End If
        End If
    End Sub

    Private Sub ChkAutorizado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkAutorizado.Click
        ' The first branch runs when the box is now checked. CheckBox toggles Checked before
        ' raising Click.
        Select Case ChkAutorizado.Checked
            Case True
                Label68.Enabled = True
                TxtKeyauthorized.Clear()
                TxtKeyauthorized.ReadOnly = False
                LblUsrautor.Text = String.Empty
                TxtKeyauthorized.Focus()
                Exit Sub
            Case Else
                ' Unchecking withdraws any authorization: the state returns to NO SOLICITAR and
                ' the key box is emptied and locked.
                estaodt = "NO SOLICITAR"
                Label68.Enabled = False
                TxtKeyauthorized.Clear()
                TxtKeyauthorized.ReadOnly = True
                LblUsrautor.Text = String.Empty
        End Select
    End Sub

    Private Sub TxtKeyauthorized_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKeyauthorized.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            ' Keys shorter than five characters do nothing. Keyuser receives the Encriptar form
            ' while the box keeps the typed key. autoriza keeps the name it returns.
            If Len(TxtKeyauthorized.Text.Trim) >= 5 Then
                LblUsrautor.Text = Keyuser(Encriptar(TxtKeyauthorized.Text.Trim))
                ' An empty name from Keyuser means the key was not accepted. The order stays NO
                ' SOLICITAR and the box is cleared for another try.
                If LblUsrautor.Text.Trim <> String.Empty Then
                    LblEntrega.Visible = True
                    autoriza = LblUsrautor.Text.Trim
                    LblEntrega.Text = Format(Newdate(LblOrden.Text.Trim, Now), "Long Date")
                    LblEstado.Text = "SOLICITAR ORDEN"
                    ' As in TxtSaldo_TextChanged, this test passes right after the assignment,
                    ' leaving estaodt as SOLICITAR and the label empty.
                    If LblEstado.Text.Trim <> "ORDEN PENDIENTE DE SOLICITAR" Then
                        estaodt = "SOLICITAR"
                        LblEstado.Text = String.Empty
                    End If
                Else
                    estaodt = "NO SOLICITAR"
                    LblEntrega.Visible = False
                    LblEntrega.Text = String.Empty
                    TxtKeyauthorized.Clear()
                    TxtKeyauthorized.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub TxtDiferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDiferencia.TextChanged
        ' The string compare needs the difference written as exactly 0,00. An exact payment locks
        ' every payment method, and any other value, shortfall or excess, unlocks them all.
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
            Exit Sub
        End If
        If TxtDiferencia.Text.Trim <> "0,00" Then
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

    ''' <summary>
    ''' Resets the cheque and card entry area after a recorded payment: fields go back to 0 or 0,00
    ''' and become read-only. Validation rejects 0 for lot and voucher, so a new card payment needs
    ''' fresh values.
    ''' </summary>
    Private Sub Inicializa()
        GroupBox12.Enabled = False
        Label34.Enabled = False
        OptData.Checked = False
        OptMedia.Checked = False
        OptData.Enabled = False
        OptMedia.Enabled = False
        Label30.Enabled = False
        TxtBancos.Clear()
        TxtBancos.Visible = False
        Label64.Enabled = False
        TxtLote.Text = "0"
        TxtLote.ReadOnly = True
        Label33.Enabled = False
        TxtVoucher.Text = "0"
        TxtVoucher.ReadOnly = True
        Label36.Enabled = False
        OptCorriente.Checked = False
        OptDifiere.Checked = False
        OptCorriente.Enabled = False
        OptDifiere.Enabled = False
        TxtDifiere.Text = "0"
        TxtDifiere.ReadOnly = True
        Label35.Enabled = False
        Label32.Enabled = False
        TxtNcheque.Text = "0"
        TxtNcheque.ReadOnly = True
        Label37.Enabled = False
        ' Setting 0,00 raises TxtPagos_TextChanged, which also disables BtnPagos.
        TxtPagos.Text = "0,00"
        TxtPagos.ReadOnly = True
        BtnPagos.Enabled = False
        Label4.Visible = True
    End Sub

    Private Sub FrmOrdenCcaja_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is never cancelled here, whatever payments are pending.
        e.Cancel = False
    End Sub

    Private Sub TxtRecibe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRecibe.TextChanged
        ' Paying is possible once any amount has been received, meaning TxtRecibe is not exactly
        ' 0,00.
        If TxtRecibe.Text.Trim <> "0,00" Then
            BtnPagar.Enabled = True
            Exit Sub
        End If
        BtnPagar.Enabled = False
    End Sub
End Class
