' Manages the payment side of a work order: it applies a company agreement's discount to each
' product line and records or removes the payment amounts a cashier enters for cash, cheque,
' credit or debit card, bank transfer and transfer from another order. BtnDesEmpresa_Click
' computes each line's new prices into form-level fields and then calls Descontar, which writes
' them to the user's rows in dbo.tbdsVtaTemp. Each amount box follows the same cycle: typing is
' filtered, Enter normalizes the value, Sumarpagos retotals, and an amount that pushes TxtRecibe
' above TxtTotal is rejected through Valormal. An accepted amount is stored with Detallespagos,
' and each remove button deletes it through Delepaymendetail. Every database step calls Wikonex
' before using mainframe and Wikclose afterwards.
Imports System.Data.SqlClient
Imports RestSharp
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmOrdenTrabajo
    Inherits Form

    ''' <summary>
    ''' Persists one discounted grid line; it takes no arguments and reads the fields cantigrilla,
    ''' precnewgrilla, descugrilla, newprecio, newtotal, newsubto, newdescu, capcate and codgrilla,
    ''' so the caller must set all of them first.
    ''' </summary>
    Private Sub Descontar()
        Try
            Call Wikonex()
            ' Each value is written with two decimals and a point as the separator, so 34 gives
            ' "34.00".
            newcantigrilla = Puntos(Normalizaro(cantigrilla))
            newprecmay = Puntos(Normalizaro(precnewgrilla))
            newdesto = Puntos(Normalizaro(descugrilla))
            newprecios = Puntos(Normalizaro(newprecio))
            newtotals = Puntos(Normalizaro(newtotal))
            newsubtos = Puntos(Normalizaro(newsubto))
            newdescus = Puntos(Normalizaro(newdescu))
            ' The row is matched on quantity, category, code and user, so every temporary row that
            ' shares those four values gets the same new prices.
            textauxiliar = "UPDATE dbo.tbdsVtaTemp SET vtmppreu=@preu, " &
                                                           "vtmpdescu=@descu, vtmppret=@pret," &
                                                           "vtmptotal=@total, vtmpsub=@sub," &
                                                           "vtmpdest=@dest WHERE (vtmpcanti=@canti AND vtmpcate=@cate AND vtmpcode=@code AND vtmpcodeusr=@usr)"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@preu", newprecmay)
            cmdauxiliar.Parameters.AddWithValue("@descu", newdesto)
            cmdauxiliar.Parameters.AddWithValue("@pret", newprecios)
            cmdauxiliar.Parameters.AddWithValue("@total", newtotals)
            cmdauxiliar.Parameters.AddWithValue("@sub", newsubtos)
            cmdauxiliar.Parameters.AddWithValue("@dest", newdescus)
            ' The quantity is matched in its point-formatted form, so it must equal the text the
            ' column compares against, e.g. "2.00".
            cmdauxiliar.Parameters.AddWithValue("@canti", newcantigrilla)
            cmdauxiliar.Parameters.AddWithValue("@cate", capcate.Trim)
            cmdauxiliar.Parameters.AddWithValue("@code", codgrilla.Trim)
            cmdauxiliar.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
            cmdauxiliar.ExecuteNonQuery()
            ' After a successful update the manual price-change inputs are emptied and BtnCambi is
            ' disabled, so an older edit cannot be applied on top of the discount.
            TxtPreuor.Clear()
            TxtDestocambi.Clear()
            TxtCangrilla.Clear()
            TxtPreucambi.Clear()
            TxtDescu.Clear()
            TxtTotacambi.Clear()
            descugrilla = Nothing
            BtnCambi.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            ' IsDBNull is only true for DBNull, so this check passes for a connection object or
            ' Nothing and Wikclose runs after success and after an error; on error it runs twice,
            ' once in Catch and once here.
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Applies the discount of the company chosen in CmbEmprevin to every grid row, but only for
    ''' the order, credit and certificate options. A first pass counts the rows in the six listed
    ''' optical categories; a second pass looks up a percentage per row, derives the new values and
    ''' calls Descontar. Example: ecpprc 15 and a price of 40.00 give 0.15, a discount of 6.00 and a
    ''' new unit price of 34.00, and a quantity of 2 gives a total of 68.00.
    ''' </summary>
    Private Sub BtnDesEmpresa_Click(sender As Object, e As EventArgs) Handles BtnDesEmpresa.Click
        numfila = 0
        Dim porcemprev As Decimal
        porcemprev = Nothing
        Dim n As Integer = Nothing
        n = 0
        If OptOrden.Checked = True Or OptCredito.Checked = True Or OptCertificado.Checked = True Then
            ' The rows are addressed through the numfila counter, not through R, so numfila has to
            ' be reset to 0 before each pass.
            For Each R As DataGridViewRow In DtgvProductos.Rows
                capcate = DtgvProductos.Rows(numfila).Cells(2).Value
                If capcate = "ARMAZONES" Or capcate = "LENTES" Or capcate = "EXAMEN" Or capcate = "LCONTA" Or capcate = "CERTIFICADO" Or capcate = "GAFAS" Then
                    n = n + 1
                End If
                numfila = numfila + 1
            Next
            numfila = 0
            For Each R As DataGridViewRow In DtgvProductos.Rows
                ' EndEdit commits a cell still being edited so the values read next are the ones
                ' on screen.
                DtgvProductos.EndEdit()
                cantigrilla = DtgvProductos.Rows(numfila).Cells(3).Value
                ' Column 11 is parsed here, before the Try, so a value Decimal.Parse cannot read
                ' surfaces outside this handler's error message.
                precnewgrilla = Decimal.Parse(DtgvProductos.Rows(numfila).Cells(11).Value)
                capcate = DtgvProductos.Rows(numfila).Cells(2).Value
                codgrilla = DtgvProductos.Rows(numfila).Cells(4).Value
                Try
                    Call Wikonex()
                    textauxiliar = String.Empty
                    porcemprev = Nothing
                    ' With fewer than three category matches each row uses its own category's
                    ' percentage; with three or more, every row uses the single 'ARMALEN'
                    ' percentage, whatever its own category.
                    If n < 3 Then
                        textauxiliar = "SELECT ecpprc FROM dbo.tbdsEmpConProd WHERE ecpemp=@emp AND  ecppro=@pro"
                    ElseIf n >= 3 Then
                        textauxiliar = "SELECT ecpprc FROM dbo.tbdsEmpConProd WHERE ecpemp=@emp AND  ecppro='ARMALEN'"
                    End If
                    cmdauxiliar = Nothing
                    cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                    cmdauxiliar.Parameters.AddWithValue("@emp", CmbEmprevin.Text.Trim)
                    If n < 3 Then
                        cmdauxiliar.Parameters.AddWithValue("@pro", capcate.Trim)
                    End If
                    lectorauxiliar = cmdauxiliar.ExecuteReader
                    ' If several rows match, the last one read wins; if none match, porcemprev
                    ' stays 0, so the line is rewritten with no discount.
                    While lectorauxiliar.Read = True
                        ' The stored value is a whole percentage, so dividing by 100 turns it into
                        ' the multiplier applied to the price.
                        porcemprev = CDec(Normalizar(Decimal.Parse(lectorauxiliar.Item("ecpprc") / 100)))
                    End While
                    lectorauxiliar.Close()
                    descugrilla = CDec(Normalizar(precnewgrilla * porcemprev))
                    newprecio = precnewgrilla - descugrilla
                    newtotal = newprecio * cantigrilla
                    ' The subtotal and the discount are both divided by porcevaliva, so whatever
                    ' factor it holds is removed from the total and the discount in the same way.
                    newsubto = CDec(Normalizar(newtotal / porcevaliva))
                    newdescu = CDec(Normalizar(descugrilla / porcevaliva))
                    ' Descontar opens and closes its own connection inside this Try, and this
                    ' loop's Finally then calls Wikclose again for the same row.
                    Descontar()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Call Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then
                        Call Wikclose()
                    End If
                End Try
                numfila = numfila + 1
            Next
        End If
        ' TxtCargardatos is set to "1" even when no option was checked and no row was changed.
        TxtCargardatos.Clear()
        TxtCargardatos.Text = "1"
    End Sub

    ''' <summary>
    ''' Clicking the cash checkbox resets the payment inputs through Inicializa and then unlocks
    ''' only the cash box for entry.
    ''' </summary>
    Private Sub ChkEfectivo_Click(sender As Object, e As EventArgs) Handles ChkEfectivo.Click
        If ChkEfectivo.Checked = True Then
            Call Inicializa()
            TxtEfectivo.ReadOnly = False
            TxtEfectivo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Handling both GotFocus and Click selects the whole amount, so the next digits replace it
    ''' instead of being appended; the other GotFocus handlers below do the same for their boxes.
    ''' </summary>
    Private Sub TxtEfectivo_GotFocus(sender As Object, e As EventArgs) Handles TxtEfectivo.GotFocus, TxtEfectivo.Click
        TxtEfectivo.SelectionStart = 0
        TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
    End Sub

    Private Sub TxtEfectivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEfectivo.KeyPress
        ' Only digits, point, comma, Backspace and Enter are accepted; any other key triggers
        ' Numeros and is blanked out.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' The box is made read-only once Enter is accepted, so pressing Enter again on the
                ' same value cannot record the cash payment a second time.
                If TxtEfectivo.ReadOnly = False Then
                    TxtEfectivo.Text = Normalizar(TxtEfectivo.Text.Trim)
                    TxtEfectivo.SelectionStart = 0
                    TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
                    TxtEfectivo.Focus()
                    TxtEfectivo.ReadOnly = True
                    ' A zero amount stays locked but is neither summed nor recorded.
                    If Decimal.Parse(TxtEfectivo.Text.Trim) > 0 Then
                        Call Sumarpagos()
                        ' If this amount makes the received sum exceed the total, the payment is
                        ' refused: the box goes back to "0,00", the totals are recomputed and the
                        ' cash checkbox stays available.
                        If Decimal.Parse(TxtRecibe.Text.Trim) > Decimal.Parse(TxtTotal.Text.Trim) Then
                            Call Valormal()
                            TxtEfectivo.Text = "0,00"
                            BtnElimefec.Enabled = False
                            Call Sumarpagos()
                            TxtEfectivo.SelectionStart = 0
                            TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
                            TxtEfectivo.Focus()
                            ChkEfectivo.Enabled = True
                        ElseIf Decimal.Parse(TxtRecibe.Text.Trim) <= Decimal.Parse(TxtTotal.Text.Trim) Then
                            If OptOrden.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
                                ' codipacy receives the "PC:" prefix and the patient code only
                                ' when nopacys is 1 and the ID is not the literal 9999999999;
                                ' otherwise its existing value is used.
                                If nopacys = 1 And TxtCedula.Text.Trim <> "9999999999" Then
                                    codipacy = "PC:" & Codpaciente(TxtHistoria.Text.Trim)
                                End If
                                ' A sale with TxtOptica filled is recorded under the "ODT" acronym
                                ' instead of the current one.
                                If OptVenta.Checked = True And TxtOptica.Text.Trim <> String.Empty Then
                                    acrom = "ODT"
                                End If
                                ' The credit option is not in this condition, so on a credit the
                                ' amount is summed but no payment detail is stored.
                                Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "EFECTIVO", "-", "-", "-", "-", "-", "-", "0", TxtEfectivo.Text.Trim)
                                ChkEfectivo.Enabled = False
                            End If
                        End If
                    End If
                End If
            End If
            ' A typed point or comma is turned into a comma: the text gets a trailing comma, the
            ' typed key still lands in the box, the queued Backspace removes it and End puts the
            ' caret back at the end, so "12" followed by "." should end as "12,".
            If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
                capnumer = TxtEfectivo.Text.Trim
                longinum = Len(capnumer)
                TxtEfectivo.Clear()
                TxtEfectivo.Text = Mid(capnumer, 1, longinum) & ","
                SendKeys.Send("{BKSP}")
                SendKeys.Send("{END}")
                longinum = Nothing
                capnumer = String.Empty
            End If
        End If
    End Sub

    Private Sub TxtEfectivo_TextChanged(sender As Object, e As EventArgs) Handles TxtEfectivo.TextChanged
        ' An empty box is refilled with "0,00", which raises TextChanged again; that second pass
        ' finds a value and runs only the enable logic below.
        If TxtEfectivo.Text.Trim Is String.Empty Then
            TxtEfectivo.Text = "0,00"
            Call Sumarpagos()
            BtnElimefec.Enabled = False
            TxtEfectivo.SelectionStart = 0
            TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
            TxtEfectivo.Focus()
        End If
        ' While a non-zero cash amount stands, the remove button is enabled and the checkbox is
        ' disabled, so cash can only be re-entered after that amount is removed.
        If TxtEfectivo.Text.Trim <> "0,00" And TxtEfectivo.Text.Trim <> String.Empty Then
            BtnElimefec.Enabled = True
            ChkEfectivo.Enabled = False
        Else
            BtnElimefec.Enabled = False
            ChkEfectivo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Removes the stored cash detail, puts the box back to "0,00" and unlocks it for a new entry;
    ''' unlike recording, this condition also includes the credit option.
    ''' </summary>
    Private Sub BtnElimefec_Click(sender As Object, e As EventArgs) Handles BtnElimefec.Click
        BtnElimefec.Enabled = False
        If OptOrden.Checked = True Or OptCredito.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
            Call Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "EFECTIVO")
        End If
        TxtEfectivo.Text = "0,00"
        TxtEfectivo.ReadOnly = False
        Call Sumarpagos()
        TxtEfectivo.Focus()
    End Sub

    ''' <summary>
    ''' A cheque starts with the bank name, so only the bank field is shown and focused; the cheque
    ''' number opens later from TxtBancos_TextChanged.
    ''' </summary>
    Private Sub ChkCheque_Click(sender As Object, e As EventArgs) Handles ChkCheque.Click
        If ChkCheque.Checked = True Then
            Call Inicializa()
            GroupBox12.Enabled = True
            Label30.Enabled = True
            TxtBancos.Visible = True
            TxtBancos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Removing cheques deletes the stored "CHEQUES" detail and hides the cheque count, which
    ''' returns to "0".
    ''' </summary>
    Private Sub BtnElimche_Click(sender As Object, e As EventArgs) Handles BtnElimche.Click
        BtnElimche.Enabled = False
        If OptOrden.Checked = True Or OptCredito.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
            Call Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "CHEQUES")
        End If
        TxtCheque.Text = "0,00"
        LblNches.Text = "0"
        LblNches.Visible = False
        Call Inicializa()
        Call Sumarpagos()
    End Sub

    ''' <summary>
    ''' opcpagos is set to 1 for credit and to 2 for debit below; both then wait for a terminal to
    ''' be picked with OptData or OptMedia, which leads to Mediopago.
    ''' </summary>
    Private Sub ChkTarCred_Click(sender As Object, e As EventArgs) Handles ChkTarCred.Click
        If ChkTarCred.Checked = True Then
            opcpagos = 1
            Call Inicializa()
            GroupBox12.Enabled = True
            Label34.Enabled = True
            OptData.Enabled = True
            OptMedia.Enabled = True
        End If
    End Sub

    Private Sub BtnElimTarcred_Click(sender As Object, e As EventArgs) Handles BtnElimTarcred.Click
        BtnElimTarcred.Enabled = False
        If OptOrden.Checked = True Or OptCredito.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
            Call Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "TAR. CREDITO")
        End If
        TxtTarCred.Text = "0,00"
        Call Inicializa()
        Call Sumarpagos()
    End Sub

    Private Sub ChkTarDeb_Click(sender As Object, e As EventArgs) Handles ChkTarDeb.Click
        If ChkTarDeb.Checked = True Then
            opcpagos = 2
            Call Inicializa()
            GroupBox12.Enabled = True
            Label34.Enabled = True
            OptData.Enabled = True
            OptMedia.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only the debit removal clears its own checkbox; the credit removal above leaves ChkTarCred
    ''' checked.
    ''' </summary>
    Private Sub BtnElimtardeb_Click(sender As Object, e As EventArgs) Handles BtnElimtardeb.Click
        BtnElimtardeb.Enabled = False
        If OptOrden.Checked = True Or OptCredito.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
            Call Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "TAR. DEBITO")
        End If
        TxtTarDeb.Text = "0,00"
        ChkTarDeb.Checked = False
        Call Inicializa()
        Call Sumarpagos()
    End Sub

    ''' <summary>
    ''' Choosing a transfer bank unlocks the transfer number, the first step of the transfer
    ''' sequence.
    ''' </summary>
    Private Sub CmbTransfer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTransfer.SelectedIndexChanged
        If CmbTransfer.Text.Trim <> String.Empty Then
            TxtNtrans.ReadOnly = False
            TxtNtrans.Focus()
        End If
    End Sub

    Private Sub TxtNtrans_GotFocus(sender As Object, e As EventArgs) Handles TxtNtrans.GotFocus, TxtNtrans.Click
        TxtNtrans.SelectionStart = 0
        TxtNtrans.SelectionLength = TxtNtrans.TextLength
    End Sub

    ''' <summary>
    ''' The transfer number allows digits only; Enter unlocks the amount box, which is where the
    ''' payment itself is entered.
    ''' </summary>
    Private Sub TxtNtrans_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNtrans.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtTransfer.ReadOnly = False
                Call Inicializa()
                TxtTransfer.Focus()
            End If
        End If
    End Sub

    Private Sub TxtTransfer_GotFocus(sender As Object, e As EventArgs) Handles TxtTransfer.GotFocus, TxtTransfer.Click
        TxtTransfer.SelectionStart = 0
        TxtTransfer.SelectionLength = TxtTransfer.TextLength
    End Sub

    Private Sub TxtTransfer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTransfer.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' A read-only box means the amount was already recorded or the number step was
                ' skipped, so Enter does nothing.
                If TxtTransfer.ReadOnly = True Then Exit Sub
                TxtTransfer.Text = Normalizar(TxtTransfer.Text.Trim)
                TxtTransfer.SelectionStart = 0
                TxtTransfer.SelectionLength = TxtTransfer.TextLength
                TxtTransfer.Focus()
                Call Sumarpagos()
                ' Unlike cash, a zero amount still reaches this check, and with the listed options
                ' it is recorded as well.
                If Decimal.Parse(TxtRecibe.Text.Trim) > Decimal.Parse(TxtTotal.Text.Trim) Then
                    Call Valormal()
                    TxtTransfer.Text = "0,00"
                    Call Sumarpagos()
                    TxtTransfer.SelectionStart = 0
                    TxtTransfer.SelectionLength = TxtTransfer.TextLength
                    TxtTransfer.Focus()
                    Exit Sub
                ElseIf Decimal.Parse(TxtRecibe.Text.Trim) <= Decimal.Parse(TxtTotal.Text.Trim) Then
                    valorpago = String.Empty
                    ' valorpago holds the point-formatted amount, but the call below passes the
                    ' comma text of the box.
                    valorpago = Puntos(Decimal.Parse(TxtTransfer.Text.Trim))
                    If OptOrden.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
                        If nopacys = 1 And TxtCedula.Text.Trim <> "9999999999" Then
                            codipacy = "PC:" & Codpaciente(TxtHistoria.Text.Trim)
                        End If
                        ' The chosen bank and the transfer number go into the detail fields that
                        ' are "-" for cash; the box is then locked to stop a duplicate entry.
                        Call Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "TRANSFERENCIA", "-", CmbTransfer.Text.Trim, "-", TxtNtrans.Text.Trim, "-", "-", "0", TxtTransfer.Text.Trim)
                        TxtTransfer.ReadOnly = True
                    End If
                End If
            End If
            ' Same point-or-comma handling as in the cash box, producing a single trailing comma
            ' with the caret at the end.
            If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
                capnumer = TxtTransfer.Text
                longinum = Len(capnumer)
                TxtTransfer.Clear()
                TxtTransfer.Text = Mid(capnumer, 1, longinum) & ","
                SendKeys.Send("{BKSP}")
                SendKeys.Send("{END}")
                longinum = Nothing
                capnumer = String.Empty
            End If
        End If
    End Sub

    Private Sub TxtTransfer_TextChanged(sender As Object, e As EventArgs) Handles TxtTransfer.TextChanged
        If TxtTransfer.Text.Trim Is String.Empty Then
            TxtTransfer.Text = "0,00"
            Call Sumarpagos()
            BtnElimTransfer.Enabled = False
            TxtTransfer.SelectionStart = 0
            TxtTransfer.SelectionLength = TxtTransfer.TextLength
            TxtTransfer.Focus()
        End If
        ' Unlike the cash box, this does not touch the transfer controls; the remove button is
        ' simply enabled for any value other than "0,00".
        If TxtTransfer.Text.Trim <> "0,00" Then
            BtnElimTransfer.Enabled = True
        Else
            BtnElimTransfer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the whole transfer sequence: amount, number, bank choice and the number's lock. It
    ''' also re-enables BtnRegistrar, and the credit option is not in its condition.
    ''' </summary>
    Private Sub BtnElimTransfer_Click(sender As Object, e As EventArgs) Handles BtnElimTransfer.Click
        BtnElimTransfer.Enabled = False
        If OptOrden.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then
            Call Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "TRANSFERENCIA")
        End If
        TxtTransfer.Text = "0,00"
        ' Assigning the integer 0 to Text stores the string "0".
        TxtNtrans.Text = 0
        TxtNtrans.ReadOnly = True
        BtnRegistrar.Enabled = True
        CmbTransfer.SelectedIndex = -1
        Call Inicializa()
        Call Sumarpagos()
    End Sub

    Private Sub ChkTraspaso_Click(sender As Object, e As EventArgs) Handles ChkTraspaso.Click
        If ChkTraspaso.Checked = True Then
            TxtTraspaso.ReadOnly = False
            Call Inicializa()
            TxtTraspaso.Focus()
        End If
    End Sub

    Private Sub TxtTraspaso_GotFocus(sender As Object, e As EventArgs) Handles TxtTraspaso.GotFocus, TxtTraspaso.Click
        TxtTraspaso.SelectionStart = 0
        TxtTraspaso.SelectionLength = TxtTraspaso.TextLength
    End Sub

    ''' <summary>
    ''' Only digits, Backspace and Enter are allowed in the order number; Enter runs the lookup in
    ''' TraspasoOdt.
    ''' </summary>
    Private Sub TxtTraspaso_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTraspaso.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                Call TraspasoOdt()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Brings in the ordabono value of another work order as a payment. A number of 1 or more is
    ''' looked up as "ODT:" plus the number; 0 clears the value; "-" or an empty box resets the
    ''' field to "-".
    ''' </summary>
    Private Sub TraspasoOdt()
        If TxtTraspaso.Text.Trim <> "-" And TxtTraspaso.Text.Trim <> String.Empty Then
            ' Integer.Parse runs outside the Try, so a digit string too long for an Integer raises
            ' here instead of reaching the error message.
            If Integer.Parse(TxtTraspaso.Text.Trim) >= 1 Then
                Try
                    Call Wikonex()
                    texttraspa = String.Empty
                    captraspaso = String.Empty
                    auxtraspa = String.Empty
                    captraspaso = "ODT:" & TxtTraspaso.Text.Trim
                    texttraspa = "SELECT ordabono FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                    cmdtraspaso = Nothing
                    cmdtraspaso = New SqlCommand(texttraspa, mainframe)
                    cmdtraspaso.Parameters.AddWithValue("@ordnum", captraspaso.Trim)
                    lectortraspaso = cmdtraspaso.ExecuteReader
                    ' If several orders share the number, the last row read supplies the value.
                    While lectortraspaso.Read = True
                        auxtraspa = lectortraspaso.Item("ordabono")
                    End While
                    lectortraspaso.Close()
                    ' No matching order leaves auxtraspa empty: Noceduruc runs and the field
                    ' returns to "-" with a value of "0,00", ready for another number.
                    If auxtraspa.Trim Is String.Empty Then
                        Call Noceduruc()
                        TxtTraspaval.Text = "0,00"
                        TxtTraspaso.Text = "-"
                        TxtTraspaso.SelectionStart = 0
                        TxtTraspaso.SelectionLength = TxtTraspaso.TextLength
                        TxtTraspaso.Focus()
                        Exit Sub
                    Else
                        ' The value found is normalized into TxtTraspaval and counted in the
                        ' payment sum; this path does not record a payment detail.
                        TxtTraspaval.Text = Normalizar(auxtraspa.Trim)
                        Call Sumarpagos()
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Call Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then
                        Call Wikclose()
                    End If
                End Try
                Exit Sub
            End If
            ' Only 0 can reach this point, because every value of 1 or more returns above.
            If Integer.Parse(TxtTraspaso.Text.Trim) = 0 Then
                TxtTraspaval.Text = "0,00"
                BtnElimTraspa.Enabled = False
                Exit Sub
            End If
        Else
            TxtTraspaso.Text = "-"
            TxtTraspaval.Text = "0,00"
            BtnElimTraspa.Enabled = False
        End If
    End Sub

    Private Sub OptData_Click(sender As Object, e As EventArgs) Handles OptData.Click
        If OptData.Checked = True Then
            Call Mediopago("DATAFAST")
            TxtBancos.Focus()
        End If
    End Sub

    Private Sub OptMedia_Click(sender As Object, e As EventArgs) Handles OptMedia.Click
        If OptMedia.Checked = True Then
            Call Mediopago("MEDIA NET")
            TxtBancos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sets up the card fields for the terminal named in nommedpay, which is kept in maquina.
    ''' Credit allows current or deferred terms and starts at current with TxtDifiere "1"; debit
    ''' allows current only, with TxtDifiere "0". Both set plazos to "CORRIENTE", and if neither
    ''' checkbox is checked, the terms are left unchanged.
    ''' </summary>
    Private Sub Mediopago(ByVal nommedpay As String)
        Label30.Enabled = True
        TxtBancos.Visible = True
        TxtBancos.ReadOnly = False
        Label64.Enabled = True
        Label33.Enabled = True
        Label36.Enabled = True
        If ChkTarCred.Checked = True Then
            OptCorriente.Enabled = True
            OptDifiere.Enabled = True
            TxtDifiere.ReadOnly = True
            TxtDifiere.Text = "1"
            Label35.Enabled = True
            OptCorriente.Checked = True
            OptDifiere.Checked = False
            plazos = "CORRIENTE"
        End If
        If ChkTarDeb.Checked = True Then
            OptCorriente.Enabled = True
            OptDifiere.Enabled = False
            TxtDifiere.ReadOnly = True
            TxtDifiere.Text = "0"
            Label35.Enabled = False
            OptCorriente.Checked = True
            OptDifiere.Checked = False
            plazos = "CORRIENTE"
        End If
        Label37.Enabled = True
        maquina = nommedpay
    End Sub

    Private Sub TxtBancos_GotFocus(sender As Object, e As EventArgs) Handles TxtBancos.GotFocus, TxtBancos.Click
        TxtBancos.SelectionStart = 0
        TxtBancos.SelectionLength = TxtBancos.TextLength
    End Sub

    Private Sub TxtBancos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBancos.KeyPress
        ' The bank name is upper-cased one key at a time as it is typed.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtBancos_TextChanged(sender As Object, e As EventArgs) Handles TxtBancos.TextChanged
        ' The next fields open only after more than three non-space characters: the cheque number
        ' for a cheque, or lot, voucher and amount once a card terminal is chosen.
        If Len(TxtBancos.Text.Trim) > 3 Then
            If ChkCheque.Checked = True Then
                Label32.Enabled = True
                TxtNcheque.Text = "0"
                TxtNcheque.ReadOnly = False
            End If
            If OptData.Checked = True Or OptMedia.Checked = True Then
                TxtLote.ReadOnly = False
                TxtVoucher.ReadOnly = False
                Label37.Enabled = True
                TxtPagos.Text = "0,00"
                TxtPagos.ReadOnly = False
            End If
        End If
    End Sub

    Private Sub TxtNcheque_GotFocus(sender As Object, e As EventArgs) Handles TxtNcheque.GotFocus, TxtNcheque.Click
        TxtNcheque.SelectionStart = 0
        TxtNcheque.SelectionLength = TxtNcheque.TextLength
    End Sub

    ''' <summary>
    ''' Digits only; Enter moves to the amount, TxtPagos.
    ''' </summary>
    Private Sub TxtNcheque_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNcheque.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtPagos.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty number or "0" is forced back to "0" and keeps the focus, so TxtPagos unlocks only
    ''' after a non-zero cheque number is typed.
    ''' </summary>
    Private Sub TxtNcheque_TextChanged(sender As Object, e As EventArgs) Handles TxtNcheque.TextChanged
        If TxtNcheque.Text.Trim Is String.Empty Or TxtNcheque.Text.Trim = "0" Then
            TxtNcheque.Text = "0"
            TxtNcheque.SelectionStart = 0
            TxtNcheque.SelectionLength = TxtNcheque.TextLength
            TxtNcheque.Focus()
        Else
            If TxtNcheque.Text.Trim <> "0" Then
                Label37.Enabled = True
                TxtPagos.Text = "0,00"
                TxtPagos.ReadOnly = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole lot number on focus or click lets a new value replace the old one.
    ''' </summary>
    Private Sub TxtLote_GotFocus(sender As Object, e As EventArgs) Handles TxtLote.GotFocus, TxtLote.Click
        TxtLote.SelectionStart = 0
        TxtLote.SelectionLength = TxtLote.TextLength
    End Sub
End Class
