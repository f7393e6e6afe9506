' Runs the cashier's order screen, from choosing an order through entering its payments. Clicking
' an order row loads that order's status and detail lines from SQL Server, and BtnCargadat totals
' the ticked orders into TxtValodt before switching to the payment tab. Each payment method chains
' focus from one input to the next (bank, cheque number, lot, voucher, installments, amount).
' Pressing Enter in the cash or transfer amount saves it through Detallespagos, unless TxtRecibe
' would exceed TxtValodt after Sumarpagos. The delete buttons call Delepaymendetail with the same
' method label. The handlers share form-level fields such as buscando, acrom, codipacyc, plazos,
' maquina, opcpagos and capnumer, so the order in which they fire matters.
Imports System.Data.SqlClient
Imports RestSharp
Imports RestSharp.Authenticators

Partial Public Class FrmOrdenCcaja
    Inherits Form

    ''' <summary>
    ''' Clicks on the header row (RowIndex -1) are ignored. Column 1 of the clicked row holds the
    ''' order number. It goes into buscando for the detail query and into LblOrden for the status
    ''' query. GroupBox9 is enabled before the database work, so it stays enabled even if a query
    ''' fails.
    ''' </summary>
    Private Sub DtgvOrdenes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvOrdenes.CellClick
        If e.RowIndex > -1 Then
            buscando = String.Empty
            buscando = Trim(DtgvOrdenes.Rows(e.RowIndex).Cells(1).Value)
            LblOrden.Text = Trim(DtgvOrdenes.Rows(e.RowIndex).Cells(1).Value)
            GroupBox9.Enabled = True
            'CAPTURAR  DETALLE DE LA ORDEN

            Try
                Wikonex()
                DtgvDetalles.DataSource = Nothing
                'capturar estado de la ordne de trabajo
                textordent = String.Empty
                textordent = "SELECT ordestado FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textordent, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@ordnum", LblOrden.Text.Trim)
                ' Only the first matching row is read. If no row matches, Read returns False and
                ' reading the column throws, so control lands in the Catch and the message is
                ' shown.
                lectorauxiliar = cmdauxiliar.ExecuteReader
                lectorauxiliar.Read()
                LblUsuario.Text = lectorauxiliar("ordestado")
                ' The reader must be closed before the adapter runs on the same connection,
                ' because a SqlConnection allows only one open reader at a time.
                lectorauxiliar.Close()
                '-------------------------
                textordent = String.Empty
                textordent = "SELECT odtdetord, odtdetcate, odtdetcode, odtdetnom, odtdetcanti FROM dbo.tbdsOrdDetalle WHERE odtdetord=@odtdetord ORDER BY odtdetcate, odtdetnom"

                cmpordadp = Nothing
                ' Fill reuses the table that already exists in the shared DataSet. Clearing it
                ' first stops this order's rows from being added to those of the previously
                ' clicked order.
                cmpordset.Clear()
                cmpordadp = New SqlDataAdapter(textordent, mainframe)
                cmpordadp.SelectCommand.Parameters.AddWithValue("@odtdetord", buscando.Trim)
                cmpordadp.Fill(cmpordset)
                cmpordtable.Table = cmpordset.Tables(0)
                DtgvDetalles.DataSource = cmpordtable

                '------Nombres de columnas

                With DtgvDetalles
                    ' These indexes follow the SELECT list (0 odtdetord, 1 odtdetcate, 2
                    ' odtdetcode, 3 odtdetnom, 4 odtdetcanti). Reordering the query shifts every
                    ' header, width and flag below.
                    .Columns(0).HeaderText = "Orden"
                    .Columns(1).HeaderText = "Categoria"
                    .Columns(2).HeaderText = "Codigo"
                    .Columns(3).HeaderText = "Nombre"
                    .Columns(4).HeaderText = "Cantidad"

                    ' Order number and category are hidden. The category still sets the row order
                    ' through the ORDER BY.
                    .Columns(0).Visible = False
                    .Columns(1).Visible = False

                    .Columns(2).Width = 80
                    .Columns(3).Width = 200
                    .Columns(4).Width = 50
                    '------- Modificar Columnas ReadOnly
                    .Columns(2).ReadOnly = True
                    .Columns(3).ReadOnly = True
                    .Columns(4).ReadOnly = True
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                ' This runs after both the success path and the Catch. IsDBNull is False for any
                ' object that is not DBNull, so Wikclose runs whenever mainframe holds a
                ' connection object.
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Locks the patient and order search inputs so the selection can't change while payments are
    ''' entered. It then adds up the ticked rows and moves to tab 1.
    ''' </summary>
    Private Sub BtnCargadat_Click(sender As Object, e As EventArgs) Handles BtnCargadat.Click
        TxtFindPatient.ReadOnly = True
        BtnPaciente.Enabled = False
        TxtFindOdt.ReadOnly = True
        BtnOdt.Enabled = False

        'Consultar las ordenes maracadas por el cajero
        DtgvOrdenes.Rows(0).Selected = True
        ' This line and the one above assume the grid has at least one row; an empty grid throws.
        ' Moving the current cell also takes focus off a checkbox cell that is being edited.
        DtgvOrdenes.CurrentCell = DtgvOrdenes.Rows(0).Cells(0)
        TxtValodt.Text = "0,00"
        ' numfila is advanced in both branches, so fila is always the same row as the loop
        ' variable row.
        numfila = 0
        valorder = 0
        valtotal = 0
        valabono = 0
        condiodt = String.Empty

        For Each row As DataGridViewRow In DtgvOrdenes.Rows
            ' Commits any pending checkbox edit so the ticked value read below is current.
            DtgvOrdenes.EndEdit()
            Dim fila As DataGridViewRow = DtgvOrdenes.Rows(numfila)

            If fila.Cells("Column1").Value = True Then

                ' Cell 9 feeds the amount to pay, cell 7 the total and cell 8 the paid-in amount.
                ' Decimal.Parse uses the current culture, matching the comma decimals used
                ' throughout. Example: ticked rows with 25,50 and 10,00 in cell 9 give valorder
                ' 35,50.
                valorder += Decimal.Parse(fila.Cells(9).Value)
                valtotal += Decimal.Parse(fila.Cells(7).Value)
                valabono += Decimal.Parse(fila.Cells(8).Value)
                ' condiodt keeps "NO SOLICITAR" once any ticked row has it. If no row is
                ' ticked it stays empty.
                If condiodt.Trim <> "NO SOLICITAR" Then condiodt = fila.Cells(6).Value
                numfila += 1
            Else
                numfila += 1
            End If
        Next

        ' Setting TxtValodt raises its TextChanged, which enables or disables the payment groups.
        ' With no row ticked it stays at 0,00.
        TxtValodt.Text = FormatNumber(valorder, 2)
        captotis = valtotal 'se utiliza para sumar con los valores extemporaneos
        ' GroupBox5 is enabled only when at least one ticked order carried NO SOLICITAR.
        If condiodt.Trim = "NO SOLICITAR" Then
            GroupBox5.Enabled = True
            LblEstado.Text = "ORDEN PENDIENTE DE SOLICITAR"
        Else
            GroupBox5.Enabled = False
            LblEstado.Text = String.Empty
        End If

        LblPagar.Text = TxtValodt.Text.Trim
        'Presentar los datos de la forma de pago

        tablero.SelectTab(1)
    End Sub

    ''' <summary>
    ''' Any text other than exactly 0,00 enables every payment input, so 0 or 0.00 would also enable
    ''' them. Exactly 0,00 disables the three groups and calls Inicializa.
    ''' </summary>
    Private Sub TxtValodt_TextChanged(sender As Object, e As EventArgs) Handles TxtValodt.TextChanged
        If Not TxtValodt.Text.Trim = "0,00" Then
            GroupBox8.Enabled = True
            GroupBox11.Enabled = True
            GroupBox4.Enabled = True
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
        Else
            GroupBox8.Enabled = False
            GroupBox11.Enabled = False
            GroupBox4.Enabled = False
            Inicializa()
        End If
    End Sub

    ''' <summary>
    ''' Reacts to Click and tests Checked, so unticking the box does nothing. Inicializa runs first
    ''' so it can't undo the setup that follows.
    ''' </summary>
    Private Sub ChkEfectivo_Click(sender As Object, e As EventArgs) Handles ChkEfectivo.Click
        If ChkEfectivo.Checked = True Then
            Inicializa()
            TxtEfectivo.ReadOnly = False
            ' Abs keeps the proposed cash amount positive whichever sign TxtDiferencia carries.
            ' Example: -30,00 proposes 30,00.
            TxtEfectivo.Text = Normalizar(Math.Abs(Decimal.Parse(TxtDiferencia.Text.Trim)))
            TxtEfectivo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Wired to both GotFocus and Click, so the whole amount is selected and the next digit typed
    ''' replaces it.
    ''' </summary>
    Private Sub TxtEfectivo_GotFocus(sender As Object, e As EventArgs) Handles TxtEfectivo.GotFocus, TxtEfectivo.Click
        TxtEfectivo.SelectionStart = 0
        TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
    End Sub

    ''' <summary>
    ''' Allows digits, period, comma, Backspace (8) and Enter (13). Any other key calls Numeros and
    ''' blanks the character.
    ''' </summary>
    Private Sub TxtEfectivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEfectivo.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = String.Empty
            Exit Sub
        Else
            If (Asc(e.KeyChar) = 13) Then
                'En caso de que presione enter
                e.Handled = True
                'PAGO EN EFECTIVO
                If TxtEfectivo.ReadOnly = False Then
                    ' The amount is normalised and locked before checking. A locked box makes a
                    ' second Enter skip this whole block.
                    TxtEfectivo.Text = Normalizar(TxtEfectivo.Text.Trim)
                    TxtEfectivo.SelectionStart = 0
                    TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
                    TxtEfectivo.Focus()
                    TxtEfectivo.ReadOnly = True
                    ' Only a positive amount goes on to Sumarpagos and saving; a zero amount stays
                    ' locked with nothing saved.
                    If Decimal.Parse(TxtEfectivo.Text.Trim) > 0 Then
                        Sumarpagos()
                        ' Example: TxtValodt 35,50 and TxtRecibe 40,00 after Sumarpagos. The cash
                        ' is rejected through Valormal, reset to 0,00 and unlocked, and the totals
                        ' are recomputed.
                        If Decimal.Parse(TxtRecibe.Text.Trim) > Decimal.Parse(TxtValodt.Text.Trim) Then
                            Valormal()
                            TxtEfectivo.Text = "0,00"
                            TxtEfectivo.ReadOnly = False
                            BtnElimefec.Enabled = False
                            Sumarpagos()
                            TxtEfectivo.SelectionStart = 0
                            TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
                            TxtEfectivo.Focus()
                            Exit Sub
                        End If
                        ' A String compared with Nothing is compared with "", so with no employee
                        ' in TxtUsuario the payment is not saved and the amount is cleared.
                        If Decimal.Parse(TxtRecibe.Text.Trim) <= Decimal.Parse(TxtValodt.Text.Trim) And TxtUsuario.Text.Trim <> Nothing Then

                            ' Cash passes "-" in the six text slots and "0" in the slot that the
                            ' transfer call also fills with "0". The method label EFECTIVO must
                            ' match the one BtnElimefec deletes.
                            Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "EFECTIVO", "-", "-", "-", "-", "-", "-", "0", TxtEfectivo.Text.Trim)
                        Else
                            Noempleado()
                            TxtEfectivo.Text = "0,00"
                            TxtEfectivo.ReadOnly = False
                            Sumarpagos()
                        End If
                    End If
                End If

            End If
            'ACTIVAR EL PUNTO O LA COMA
            If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtEfectivo.Text, ",") > 0 Then
                ' A separator is already present, so a second period or comma is dropped.
                e.Handled = True
            ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
                ' The first period or comma typed is turned into a trailing comma. The SendKeys
                ' calls queue Backspace and End keystrokes, which are processed after this handler
                ' returns.
                capnumer = TxtEfectivo.Text
                longinum = Len(capnumer)
                TxtEfectivo.Clear()
                TxtEfectivo.Text = Mid(capnumer, 1, longinum) + ","
                SendKeys.Send("{BKSP}")
                SendKeys.Send("{END}")
                longinum = Nothing
                capnumer = String.Empty
            End If
        End If

    End Sub

    ''' <summary>
    ''' An emptied box is written back as 0,00. Setting Text here re-enters this handler once, now
    ''' with 0,00. Sumarpagos then recomputes the totals.
    ''' </summary>
    Private Sub TxtEfectivo_TextChanged(sender As Object, e As EventArgs) Handles TxtEfectivo.TextChanged
        If Me.TxtEfectivo.Text.Trim() Is String.Empty Then 'Si el valor está vacío
            TxtEfectivo.Text = "0,00"
            Sumarpagos()
            BtnElimefec.Enabled = False
            TxtEfectivo.SelectionStart = 0
            TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
            TxtEfectivo.Focus()
        End If
        ' The delete button is enabled only while a non-zero cash amount is shown.
        If Not TxtEfectivo.Text.Trim = "0,00" And Not TxtEfectivo.Text.Trim = String.Empty Then
            BtnElimefec.Enabled = True
        Else
            BtnElimefec.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The button is disabled first so a second click can't repeat the delete. The row is found by
    ''' the same three keys passed to Detallespagos plus the label EFECTIVO.
    ''' </summary>
    Private Sub BtnElimefec_Click(sender As Object, e As EventArgs) Handles BtnElimefec.Click
        BtnElimefec.Enabled = False
        'Eliminar Registro Seleccionado de Efectivo
        If TxtUsuario.Text.Trim <> Nothing Then
            Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "EFECTIVO")
            TxtEfectivo.Text = "0,00"
            TxtEfectivo.ReadOnly = False
            Sumarpagos()
            TxtEfectivo.Focus()
        Else
            Noempleado()
        End If
    End Sub

    ''' <summary>
    ''' Cheque entry runs TxtBancos, then TxtNcheque once the bank text is longer than three
    ''' characters, then TxtPagos.
    ''' </summary>
    Private Sub ChkCheque_Click(sender As Object, e As EventArgs) Handles ChkCheque.Click
        If ChkCheque.Checked = True Then
            Inicializa()
            GroupBox12.Enabled = True
            Label30.Enabled = True
            TxtBancos.Visible = True
            TxtBancos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Besides clearing the amount, this resets and hides LblNches, the cheque count label.
    ''' </summary>
    Private Sub BtnElimche_Click(sender As Object, e As EventArgs) Handles BtnElimche.Click
        BtnElimche.Enabled = False
        'Eliminar Registro Seleccionado de Cheques
        If TxtUsuario.Text.Trim <> Nothing Then
            Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "CHEQUES")
            TxtCheque.Text = "0,00"
            LblNches.Text = "0"
            LblNches.Visible = False
            Inicializa()
            Sumarpagos()
        Else
            Noempleado()
        End If
    End Sub

    ''' <summary>
    ''' opcpagos is 1 for credit card and 2 for debit card (see ChkTarDeb). The next step is
    ''' choosing a terminal with OptData or OptMedia.
    ''' </summary>
    Private Sub ChkTarCred_Click(sender As Object, e As EventArgs) Handles ChkTarCred.Click
        If ChkTarCred.Checked = True Then
            opcpagos = 1
            Inicializa()
            GroupBox12.Enabled = True
            Label34.Enabled = True
            OptData.Enabled = True
            OptMedia.Enabled = True
        End If
    End Sub

    Private Sub BtnElimTarcred_Click(sender As Object, e As EventArgs) Handles BtnElimTarcred.Click
        BtnElimTarcred.Enabled = False
        'Eliminar Regsitro Seleccionado de Tarjeta de Credito
        If TxtUsuario.Text.Trim <> Nothing Then
            Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "TAR. CREDITO")
            TxtTarCred.Text = "0,00"
            Inicializa()
            Sumarpagos()

        Else
            Noempleado()
        End If
    End Sub

    Private Sub ChkTarDeb_Click(sender As Object, e As EventArgs) Handles ChkTarDeb.Click
        If ChkTarDeb.Checked = True Then
            opcpagos = 2
            Inicializa()
            GroupBox12.Enabled = True
            Label34.Enabled = True
            OptData.Enabled = True
            OptMedia.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the credit-card delete, this one also unticks ChkTarDeb.
    ''' </summary>
    Private Sub BtnElimtardeb_Click(sender As Object, e As EventArgs) Handles BtnElimtardeb.Click
        BtnElimtardeb.Enabled = False
        'Eliminar registro seleccionado de la tarjeta de debito
        If TxtUsuario.Text.Trim <> Nothing Then
            Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "TAR. DEBITO")
            TxtTarDeb.Text = "0,00"
            ChkTarDeb.Checked = False
            Inicializa()
            Sumarpagos()

        Else
            Noempleado()
        End If
    End Sub

    ''' <summary>
    ''' A chosen entry unlocks the reference box. Transfer entry runs CmbTransfer, then TxtNtrans,
    ''' then TxtTransfer.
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

    Private Sub TxtNtrans_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNtrans.KeyPress
        ' The reference accepts digits only; there is no separator handling here. Enter unlocks
        ' the amount box and moves to it.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = String.Empty
            Exit Sub
        Else
            If (Asc(e.KeyChar) = 13) Then
                'En caso de que presione enter
                e.Handled = True
                TxtTransfer.ReadOnly = False
                Inicializa()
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
            Numeros()
            e.KeyChar = String.Empty
            Exit Sub
        Else
            If (Asc(e.KeyChar) = 13) Then
                'En caso de que presione enter
                e.Handled = True
                TxtTransfer.Text = Normalizar(TxtTransfer.Text.Trim)
                TxtTransfer.SelectionStart = 0
                TxtTransfer.SelectionLength = TxtTransfer.TextLength
                TxtTransfer.Focus()
                ' The same overpayment check as cash: if TxtRecibe exceeds TxtValodt, the transfer
                ' is rejected and reset to 0,00.
                Sumarpagos()
                If Decimal.Parse(TxtRecibe.Text.Trim) > Decimal.Parse(TxtValodt.Text.Trim) Then
                    Valormal()
                    TxtTransfer.Text = "0,00"
                    Sumarpagos()
                    TxtTransfer.SelectionStart = 0
                    TxtTransfer.SelectionLength = TxtTransfer.TextLength
                    TxtTransfer.Focus()
                    Exit Sub
                End If
                ' Saving needs the box unlocked, an amount above zero, TxtRecibe within TxtValodt
                ' and an employee in TxtUsuario. Locking the box after saving means a repeated
                ' Enter fails the first test and saves nothing twice.
                If TxtTransfer.ReadOnly = False And Decimal.Parse(TxtTransfer.Text.Trim) > 0 And Decimal.Parse(TxtRecibe.Text.Trim) <= Decimal.Parse(TxtValodt.Text.Trim) And TxtUsuario.Text.Trim <> Nothing Then
                    valorpago = String.Empty
                    valorpago = Puntos(Decimal.Parse(TxtTransfer.Text.Trim))
                    Detallespagos(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "TRANSFERENCIA", "-", CmbTransfer.Text.Trim, "-", TxtNtrans.Text.Trim, "-", "-", "0", TxtTransfer.Text.Trim)
                    TxtTransfer.ReadOnly = True

                ElseIf TxtUsuario.Text.Trim = Nothing Then
                    ' Runs only when no employee is set. A zero amount with an employee set falls
                    ' through both branches and does nothing.
                    Noempleado()
                    TxtTransfer.Text = "0,00"
                    Sumarpagos()
                End If
            End If
            'ACTIVAR EL PUNTO O LA COMA
            If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtTransfer.Text, ",") > 0 Then
                e.Handled = True
            ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then

                capnumer = TxtTransfer.Text
                longinum = Len(capnumer)
                TxtTransfer.Clear()
                TxtTransfer.Text = Mid(capnumer, 1, longinum) + ","
                SendKeys.Send("{BKSP}")
                SendKeys.Send("{END}")
                longinum = Nothing
                capnumer = String.Empty
            End If
        End If

    End Sub

    ''' <summary>
    ''' An emptied box becomes 0,00. Any other value enables BtnElimTransfer.
    ''' </summary>
    Private Sub TxtTransfer_TextChanged(sender As Object, e As EventArgs) Handles TxtTransfer.TextChanged
        If Me.TxtTransfer.Text.Trim() Is String.Empty Then 'Si el valor está vacío
            TxtTransfer.Text = "0,00"
            Sumarpagos()
            BtnElimTransfer.Enabled = False
            TxtTransfer.SelectionStart = 0
            TxtTransfer.SelectionLength = TxtTransfer.TextLength
            TxtTransfer.Focus()
        End If

        If Not TxtTransfer.Text.Trim = "0,00" Then
            BtnElimTransfer.Enabled = True
        Else
            BtnElimTransfer.Enabled = False
        End If
    End Sub

    Private Sub BtnElimTransfer_Click(sender As Object, e As EventArgs) Handles BtnElimTransfer.Click
        BtnElimTransfer.Enabled = False
        'Eliminar registro de transferecnia
        If TxtUsuario.Text.Trim <> Nothing Then
            Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacyc.Trim, "TRANSFERENCIA")
            TxtTransfer.Text = "0,00"
            ' Clearing the selection raises SelectedIndexChanged with empty text, so that handler
            ' leaves TxtNtrans alone.
            CmbTransfer.SelectedIndex = -1
            Inicializa()
            Sumarpagos()
        Else
            Noempleado()
        End If
    End Sub

    ''' <summary>
    ''' Records DATA FAST in maquina. A credit card defaults to CORRIENTE with TxtDifiere 1 and
    ''' deferral allowed. A debit card disables deferral and sets TxtDifiere to 0. If both card
    ''' boxes are ticked, the debit block runs last and its settings win.
    ''' </summary>
    Private Sub OptData_Click(sender As Object, e As EventArgs) Handles OptData.Click
        If OptData.Checked = True Then
            Label30.Enabled = True
            TxtBancos.Visible = True
            TxtBancos.ReadOnly = False
            Label64.Enabled = True
            Label33.Enabled = True
            Label36.Enabled = True
            'Existe activado los pagos en Tran Credito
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
            'Existe activado los pagos en Tran debito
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
            maquina = "DATA FAST"
            TxtBancos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors OptData except that maquina is set to MEDIA NET, so a change to one should be made
    ''' in both.
    ''' </summary>
    Private Sub OptMedia_Click(sender As Object, e As EventArgs) Handles OptMedia.Click
        If OptMedia.Checked = True Then
            Label30.Enabled = True
            TxtBancos.Visible = True
            TxtBancos.ReadOnly = False
            Label64.Enabled = True
            Label33.Enabled = True
            Label36.Enabled = True
            'Existe activado los pagos en Tran Credito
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
            'Existe activado los pagos en Tran debito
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
            maquina = "MEDIA NET"
            TxtBancos.Focus()
        End If
    End Sub

    Private Sub TxtBancos_GotFocus(sender As Object, e As EventArgs) Handles TxtBancos.GotFocus, TxtBancos.Click
        TxtBancos.SelectionStart = 0
        TxtBancos.SelectionLength = TxtBancos.TextLength
    End Sub

    ''' <summary>
    ''' Uppercases each typed character, so bank names are stored in capitals.
    ''' </summary>
    Private Sub TxtBancos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBancos.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtBancos_TextChanged(sender As Object, e As EventArgs) Handles TxtBancos.TextChanged
        ' More than three trimmed characters are needed: ABC unlocks nothing, ABCD does. A ticked
        ' cheque box unlocks the cheque number, and a selected terminal unlocks lot, voucher and
        ' amount.
        If Len(TxtBancos.Text.Trim) > 3 Then
            If ChkCheque.Checked = True Then
                Label32.Enabled = True
                TxtNcheque.Text = "0"
                TxtNcheque.ReadOnly = False
            End If
            'cuando se active la casilla de data fast o media nets 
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

    Private Sub TxtNcheque_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNcheque.KeyPress
        ' The cheque number takes digits only; Enter moves to the amount.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = String.Empty
            Exit Sub
        Else
            If (Asc(e.KeyChar) = 13) Then
                'En caso de que presione enter
                e.Handled = True
                TxtPagos.Focus()
            End If
        End If
    End Sub

    Private Sub TxtNcheque_TextChanged(sender As Object, e As EventArgs) Handles TxtNcheque.TextChanged
        ' An empty box or 0 resets to 0 and keeps focus. Any other value unlocks TxtPagos and
        ' resets it to 0,00 on every keystroke, so typing 12 clears the amount twice.
        If Me.TxtNcheque.Text.Trim() Is String.Empty Or Me.TxtNcheque.Text.Trim() = "0" Then 'Si el valor está vacío
            TxtNcheque.Text = "0"
            TxtNcheque.SelectionStart = 0
            TxtNcheque.SelectionLength = TxtNcheque.TextLength
            TxtNcheque.Focus()
        End If
        If Not TxtNcheque.Text.Trim = "0" Then
            Label37.Enabled = True
            TxtPagos.Text = "0,00"
            TxtPagos.ReadOnly = False
        End If
    End Sub

    Private Sub TxtLote_GotFocus(sender As Object, e As EventArgs) Handles TxtLote.GotFocus, TxtLote.Click
        TxtLote.SelectionStart = 0
        TxtLote.SelectionLength = TxtLote.TextLength
    End Sub

    Private Sub TxtLote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLote.KeyPress
        ' The lot takes digits only; Enter unlocks the voucher box and moves to it.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = String.Empty
            Exit Sub
        Else
            If (Asc(e.KeyChar) = 13) Then
                'En caso de que presione enter
                e.Handled = True
                TxtVoucher.ReadOnly = False
                TxtVoucher.Focus()
            End If
        End If
    End Sub

    Private Sub TxtLote_TextChanged(sender As Object, e As EventArgs) Handles TxtLote.TextChanged
        ' An empty or 0 lot locks the amount again, so a card payment can't be entered without a
        ' lot.
        If Me.TxtLote.Text.Trim() Is String.Empty Or Me.TxtLote.Text.Trim() = "0" Then 'Si el valor está vacío
            TxtPagos.ReadOnly = True
            TxtLote.Text = "0"
            TxtLote.SelectionStart = 0
            TxtLote.SelectionLength = TxtLote.TextLength
            TxtLote.Focus()
        End If
    End Sub

    Private Sub TxtVoucher_GotFocus(sender As Object, e As EventArgs) Handles TxtVoucher.GotFocus, TxtVoucher.Click
        TxtVoucher.SelectionStart = 0
        TxtVoucher.SelectionLength = TxtVoucher.TextLength
    End Sub

    ''' <summary>
    ''' Enter proposes the amount as TxtDiferencia with its sign flipped and no Normalizar. Example:
    ''' -30,00 proposes 30,00, while 12,00 would propose -12,00.
    ''' </summary>
    Private Sub TxtVoucher_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVoucher.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = String.Empty
            Exit Sub
        Else
            If (Asc(e.KeyChar) = 13) Then
                'En caso de que presione enter
                e.Handled = True
                TxtPagos.ReadOnly = False
                TxtPagos.Text = Decimal.Parse(TxtDiferencia.Text.Trim) * -1
                TxtPagos.Focus()
            End If
        End If
    End Sub

    Private Sub TxtVoucher_TextChanged(sender As Object, e As EventArgs) Handles TxtVoucher.TextChanged
        ' An empty or 0 voucher locks the amount, the same as the lot.
        If Me.TxtVoucher.Text.Trim() Is String.Empty Or Me.TxtVoucher.Text.Trim() = "0" Then 'Si el valor está vacío
            TxtPagos.ReadOnly = True
            TxtVoucher.Text = "0"
            TxtVoucher.SelectionStart = 0
            TxtVoucher.SelectionLength = TxtVoucher.TextLength
            TxtVoucher.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Choosing CORRIENTE sets TxtDifiere to 0 and locks it. OptData and OptMedia instead put 1
    ''' there for credit cards.
    ''' </summary>
    Private Sub OptCorriente_Click(sender As Object, e As EventArgs) Handles OptCorriente.Click
        'Forma de pago corriente
        If OptCorriente.Checked = True Then
            OptDifiere.Checked = False
            TxtDifiere.ReadOnly = True
            TxtDifiere.Text = "0"
            Label35.Enabled = False
            plazos = "CORRIENTE"
            TxtPagos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Choosing DIFERIDO proposes 2 installments and locks the amount. It stays locked until Enter
    ''' is pressed in TxtDifiere.
    ''' </summary>
    Private Sub OptDifiere_Click(sender As Object, e As EventArgs) Handles OptDifiere.Click
        'Forma de pago diferido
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

    Private Sub TxtDifiere_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDifiere.KeyPress
        ' The installment count takes digits only; Enter unlocks the amount and moves to it.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = String.Empty
            Exit Sub
        Else
            If (Asc(e.KeyChar) = 13) Then
                'En caso de que presione enter
                e.Handled = True

                TxtPagos.ReadOnly = False
                TxtPagos.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' An emptied box is refilled with 0 under CORRIENTE or 2 under DIFERIDO. With neither option
    ''' checked it stays empty.
    ''' </summary>
    Private Sub TxtDifiere_TextChanged(sender As Object, e As EventArgs) Handles TxtDifiere.TextChanged
        If Me.TxtDifiere.Text.Trim() Is String.Empty And OptCorriente.Checked = True Then 'Si el valor está vacío
            TxtDifiere.Text = "0"
            TxtDifiere.SelectionStart = 0
            TxtDifiere.SelectionLength = TxtDifiere.TextLength
            TxtDifiere.Focus()
        End If
        If Me.TxtDifiere.Text.Trim() Is String.Empty And OptDifiere.Checked = True Then 'Si el valor está vacío
            TxtDifiere.Text = "2"
            TxtDifiere.SelectionStart = 0
            TxtDifiere.SelectionLength = TxtDifiere.TextLength
            TxtDifiere.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole amount lets the proposed value be replaced by typing.
    ''' </summary>
    Private Sub TxtPagos_GotFocus(sender As Object, e As EventArgs) Handles TxtPagos.GotFocus, TxtPagos.Click
        TxtPagos.SelectionStart = 0
        TxtPagos.SelectionLength = TxtPagos.TextLength
    End Sub

End Class
