' When BtnCargadat is clicked, loads today's closing figures into the form. It first looks in
' tbdsCierrePrin for a row already stored under today's date; if one exists, it locks the inputs
' and stops. Otherwise it takes the next number from sp_numcie, reads xmesfactu from tbdsCadenas,
' and fills up to four cashier slots with counts and payment-method amounts for the ODT, CMP, VDT
' and CRT document types, each after its own range call. It then derives income, expense, advance,
' reconciliation and final totals from those text boxes. Every query shares the connection opened
' by Wikonex and the form-level command, reader and range fields, so the order of steps matters.
Imports System.Data.SqlClient

Partial Public Class FrmCierrePrin

    Private Sub BtnCargadat_Click(sender As Object, e As EventArgs) Handles BtnCargadat.Click
        ' Int output parameter that receives the next closing number from sp_numcie; its value is
        ' read only after ExecuteNonQuery returns.
        Dim numcierepa As New SqlParameter("@numercie", SqlDbType.Int)
        Dim numcierec As String
        Dim fechac As String = String.Empty
        Dim chkcierre As String = String.Empty
        ' The date is formatted as "yyyy-MM-dd" so the text sent to the query does not depend on
        ' the current culture's date format.
        fechac = Format(Now, "yyyy-MM-dd")
        ' The button is enabled again only when an error reaches the Catch, not on success or on
        ' early exit.
        BtnCargadat.Enabled = False
        Try
            ' Opens the shared connection mainframe that every command below uses; the Finally
            ' block closes it on every path.
            Wikonex()
            ' texttotfactu, cmdtotfactu and lectortotfactu are form-level fields reused for each
            ' query here, so each is reset before it is rebuilt.
            texttotfactu = String.Empty
            texttotfactu = "SELECT " & _
                           "ciefec " & _
                           "FROM dbo.tbdsCierrePrin " & _
                           "WHERE ciefec=@ciefec"
            cmdtotfactu = Nothing
            cmdtotfactu = New SqlCommand(texttotfactu, mainframe)
            cmdtotfactu.Parameters.AddWithValue("@ciefec", fechac.Trim)
            ' Any matching row means today has already been closed; the loop keeps the last ciefec
            ' read, and only its being non-empty matters.
            lectortotfactu = cmdtotfactu.ExecuteReader()
            While lectortotfactu.Read
                chkcierre = lectortotfactu.Item("ciefec")
            End While
            ' The reader is closed before the next command runs because SqlClient by default
            ' allows only one open reader per connection.
            lectortotfactu.Close()
            ' On an already-closed day, the four user checkboxes and both text inputs are locked,
            ' Cerrado runs and the handler exits. The Finally block still closes the connection,
            ' and the button stays disabled because only the Catch re-enables it.
            If chkcierre.Trim <> String.Empty Then
                ChkUsr1.Enabled = False
                ChkUsr2.Enabled = False
                ChkUsr3.Enabled = False
                ChkUsr4.Enabled = False
                TxtObser.Enabled = False
                TxtCierre.Enabled = False
                Cerrado()
                Exit Sub
            End If
            cmdsecuency = Nothing
            ' sp_numcie is reached only when today has no stored closing; its single output
            ' parameter supplies the number shown in LblNumcie.
            cmdsecuency = New SqlCommand("sp_numcie", mainframe)
            cmdsecuency.CommandType = CommandType.StoredProcedure
            numcierepa.Direction = ParameterDirection.Output
            cmdsecuency.Parameters.Add(numcierepa)
            cmdsecuency.ExecuteNonQuery()
            secuencynum = 0
            ' The output value is converted through its string form, so a value that is not an
            ' integer throws and ends in the Catch.
            secuencynum = CInt(numcierepa.Value.ToString)
            ' Pads the number to four digits: 7 gives "0007", 42 gives "0042" and 123 gives
            ' "0123".
            If secuencynum >= 1 And secuencynum <= 9 Then
                numcierec = "000" & secuencynum
            ElseIf secuencynum >= 10 And secuencynum <= 99 Then
                numcierec = "00" & secuencynum
            ElseIf secuencynum >= 100 And secuencynum <= 999 Then
                numcierec = "0" & secuencynum
            Else
                ' Numbers of 1000 or more, and zero or negative values, fall through and are shown
                ' as they are, with no padding.
                numcierec = secuencynum
            End If
            ' With sequence 42, the label reads "CCJ:0042".
            LblNumcie.Text = "CCJ:" & numcierec.Trim
            texttotfactu = String.Empty
            texttotfactu = "SELECT " & _
                           "xmesfactu " & _
                           "FROM dbo.tbdsCadenas"
            cmdtotfactu = Nothing
            cmdtotfactu = New SqlCommand(texttotfactu, mainframe)
            lectortotfactu = cmdtotfactu.ExecuteReader()
            ' The result of Read is ignored, so only the first row is used; if tbdsCadenas has no
            ' rows, Item throws and the Catch runs.
            lectortotfactu.Read()
            LblTfactu.Text = Normalizar(lectortotfactu.Item("xmesfactu"))
            lectortotfactu.Close()
            ' Rangoorden is called just before the first block that reads capodtini and
            ' capodtfinal. The same pairing repeats for Rangocaja, Rangoventa and Rangocerti
            ' below, so keep each range call ahead of its own block.
            Rangoorden()
            ' A slot is filled only when its label is neither blank nor "-". The same test gates
            ' that slot in all four document blocks, so a skipped slot keeps whatever its boxes
            ' already held.
            If LblUsr1.Text.Trim <> String.Empty And LblUsr1.Text.Trim <> "-" Then
                ' In this ODT block the count and the payment-method boxes are assigned rather
                ' than added to, which resets them; the CMP, VDT and CRT blocks below then add
                ' onto these values, so this block must run first.
                TxtOdtusr1.Text = Normalizar(Cargarodt("ODT", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr1.Text = Normalizar(Cargarefe("ODT", "EFECTIVO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtChqusr1.Text = Normalizar(Cargarefe("ODT", "CHEQUES", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                ' The card box holds debit and credit together: it first gets the debit amount,
                ' and the next line adds credit to it. Debit 150 and credit 50 leave 200.
                TxtTrjusr1.Text = Normalizar(Cargarefe("ODT", "TAR. DEBITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                ' The text Normalizar wrote into the box must parse back with Decimal.Parse under
                ' the current culture, or the Catch runs.
                TxtTrjusr1.Text = Normalizar(CDbl(Cargarefe("ODT", "TAR. CREDITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                TxtTrausr1.Text = Normalizar(Cargarefe("ODT", "TRANSFERENCIA", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
            End If
            If LblUsr2.Text.Trim <> String.Empty And LblUsr2.Text.Trim <> "-" Then
                TxtOdtusr2.Text = Normalizar(Cargarodt("ODT", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr2.Text = Normalizar(Cargarefe("ODT", "EFECTIVO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtChqusr2.Text = Normalizar(Cargarefe("ODT", "CHEQUES", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtTrjusr2.Text = Normalizar(Cargarefe("ODT", "TAR. DEBITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtTrjusr2.Text = Normalizar(CDbl(Cargarefe("ODT", "TAR. CREDITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                TxtTrausr2.Text = Normalizar(Cargarefe("ODT", "TRANSFERENCIA", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
            End If
            If LblUsr3.Text.Trim <> String.Empty And LblUsr3.Text.Trim <> "-" Then
                TxtOdtusr3.Text = Normalizar(Cargarodt("ODT", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr3.Text = Normalizar(Cargarefe("ODT", "EFECTIVO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtChqusr3.Text = Normalizar(Cargarefe("ODT", "CHEQUES", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtTrjusr3.Text = Normalizar(Cargarefe("ODT", "TAR. DEBITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtTrjusr3.Text = Normalizar(CDbl(Cargarefe("ODT", "TAR. CREDITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                TxtTrausr3.Text = Normalizar(Cargarefe("ODT", "TRANSFERENCIA", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
            End If
            If LblUsr4.Text.Trim <> String.Empty And LblUsr4.Text.Trim <> "-" Then
                TxtOdtusr4.Text = Normalizar(Cargarodt("ODT", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr4.Text = Normalizar(Cargarefe("ODT", "EFECTIVO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtChqusr4.Text = Normalizar(Cargarefe("ODT", "CHEQUES", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtTrjusr4.Text = Normalizar(Cargarefe("ODT", "TAR. DEBITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtTrjusr4.Text = Normalizar(CDbl(Cargarefe("ODT", "TAR. CREDITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                TxtTrausr4.Text = Normalizar(Cargarefe("ODT", "TRANSFERENCIA", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
            End If
            ' Range call for the CMP document type; capodtini and capodtfinal are read again right
            ' after it.
            Rangocaja()
            If LblUsr1.Text.Trim <> String.Empty And LblUsr1.Text.Trim <> "-" Then
                ' The CMP count goes into its own box; the payment-method boxes below add the CMP
                ' amount to the running ODT value. For example, cash 100 from ODT plus 40 from CMP
                ' gives 140.
                TxtCmpusr1.Text = Normalizar(Cargarodt("CMP", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr1.Text = Normalizar(CDbl(Cargarefe("CMP", "EFECTIVO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr1.Text.Trim)))
                TxtChqusr1.Text = Normalizar(CDbl(Cargarefe("CMP", "CHEQUES", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr1.Text.Trim)))
                ' As in the ODT block, debit and credit both accumulate into the single card box,
                ' debit first and then credit.
                TxtTrjusr1.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. DEBITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                TxtTrjusr1.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. CREDITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                TxtTrausr1.Text = Normalizar(CDbl(Cargarefe("CMP", "TRANSFERENCIA", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr1.Text.Trim)))
            End If
            If LblUsr2.Text.Trim <> String.Empty And LblUsr2.Text.Trim <> "-" Then
                TxtCmpusr2.Text = Normalizar(Cargarodt("CMP", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr2.Text = Normalizar(CDbl(Cargarefe("CMP", "EFECTIVO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr2.Text.Trim)))
                TxtChqusr2.Text = Normalizar(CDbl(Cargarefe("CMP", "CHEQUES", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr2.Text.Trim)))
                TxtTrjusr2.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. DEBITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                TxtTrjusr2.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. CREDITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                TxtTrausr2.Text = Normalizar(CDbl(Cargarefe("CMP", "TRANSFERENCIA", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr2.Text.Trim)))
            End If
            If LblUsr3.Text.Trim <> String.Empty And LblUsr3.Text.Trim <> "-" Then
                TxtCmpusr3.Text = Normalizar(Cargarodt("CMP", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr3.Text = Normalizar(CDbl(Cargarefe("CMP", "EFECTIVO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr3.Text.Trim)))
                TxtChqusr3.Text = Normalizar(CDbl(Cargarefe("CMP", "CHEQUES", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr3.Text.Trim)))
                TxtTrjusr3.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. DEBITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                TxtTrjusr3.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. CREDITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                TxtTrausr3.Text = Normalizar(CDbl(Cargarefe("CMP", "TRANSFERENCIA", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr3.Text.Trim)))
            End If
            If LblUsr4.Text.Trim <> String.Empty And LblUsr4.Text.Trim <> "-" Then
                TxtCmpusr4.Text = Normalizar(Cargarodt("CMP", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr4.Text = Normalizar(CDbl(Cargarefe("CMP", "EFECTIVO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr4.Text.Trim)))
                TxtChqusr4.Text = Normalizar(CDbl(Cargarefe("CMP", "CHEQUES", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr4.Text.Trim)))
                TxtTrjusr4.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. DEBITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                TxtTrjusr4.Text = Normalizar(CDbl(Cargarefe("CMP", "TAR. CREDITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                TxtTrausr4.Text = Normalizar(CDbl(Cargarefe("CMP", "TRANSFERENCIA", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr4.Text.Trim)))
            End If
            ' Range call for the VDT document type, placed ahead of its block for the same reason
            ' as the calls above.
            Rangoventa()
            If LblUsr1.Text.Trim <> String.Empty And LblUsr1.Text.Trim <> "-" Then
                ' The VDT count is assigned, and each payment-method box keeps accumulating onto
                ' the ODT and CMP amounts.
                TxtVdtusr1.Text = Normalizar(Cargarodt("VDT", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr1.Text = Normalizar(CDbl(Cargarefe("VDT", "EFECTIVO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr1.Text.Trim)))
                TxtChqusr1.Text = Normalizar(CDbl(Cargarefe("VDT", "CHEQUES", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr1.Text.Trim)))
                TxtTrjusr1.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. DEBITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                TxtTrjusr1.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. CREDITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                TxtTrausr1.Text = Normalizar(CDbl(Cargarefe("VDT", "TRANSFERENCIA", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr1.Text.Trim)))
            End If
            If LblUsr2.Text.Trim <> String.Empty And LblUsr2.Text.Trim <> "-" Then
                TxtVdtusr2.Text = Normalizar(Cargarodt("VDT", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr2.Text = Normalizar(CDbl(Cargarefe("VDT", "EFECTIVO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr2.Text.Trim)))
                TxtChqusr2.Text = Normalizar(CDbl(Cargarefe("VDT", "CHEQUES", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr2.Text.Trim)))
                TxtTrjusr2.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. DEBITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                TxtTrjusr2.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. CREDITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                TxtTrausr2.Text = Normalizar(CDbl(Cargarefe("VDT", "TRANSFERENCIA", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr2.Text.Trim)))
            End If
            If LblUsr3.Text.Trim <> String.Empty And LblUsr3.Text.Trim <> "-" Then
                TxtVdtusr3.Text = Normalizar(Cargarodt("VDT", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr3.Text = Normalizar(CDbl(Cargarefe("VDT", "EFECTIVO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr3.Text.Trim)))
                TxtChqusr3.Text = Normalizar(CDbl(Cargarefe("VDT", "CHEQUES", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr3.Text.Trim)))
                TxtTrjusr3.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. DEBITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                TxtTrjusr3.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. CREDITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                TxtTrausr3.Text = Normalizar(CDbl(Cargarefe("VDT", "TRANSFERENCIA", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr3.Text.Trim)))
            End If
            If LblUsr4.Text.Trim <> String.Empty And LblUsr4.Text.Trim <> "-" Then
                TxtVdtusr4.Text = Normalizar(Cargarodt("VDT", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr4.Text = Normalizar(CDbl(Cargarefe("VDT", "EFECTIVO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr4.Text.Trim)))
                TxtChqusr4.Text = Normalizar(CDbl(Cargarefe("VDT", "CHEQUES", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr4.Text.Trim)))
                TxtTrjusr4.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. DEBITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                TxtTrjusr4.Text = Normalizar(CDbl(Cargarefe("VDT", "TAR. CREDITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                TxtTrausr4.Text = Normalizar(CDbl(Cargarefe("VDT", "TRANSFERENCIA", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr4.Text.Trim)))
            End If
            ' Range call for the CRT document type, the last of the four ranges.
            Rangocerti()
            If LblUsr1.Text.Trim <> String.Empty And LblUsr1.Text.Trim <> "-" Then
                ' After this CRT block, each filled slot's payment-method boxes hold the sum
                ' across all four document types.
                TxtCrtusr1.Text = Normalizar(Cargarodt("CRT", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr1.Text = Normalizar(CDbl(Cargarefe("CRT", "EFECTIVO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr1.Text.Trim)))
                TxtChqusr1.Text = Normalizar(CDbl(Cargarefe("CRT", "CHEQUES", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr1.Text.Trim)))
                TxtTrjusr1.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. DEBITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                TxtTrjusr1.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. CREDITO", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                TxtTrausr1.Text = Normalizar(CDbl(Cargarefe("CRT", "TRANSFERENCIA", LblUsr1.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr1.Text.Trim)))
            End If
            If LblUsr2.Text.Trim <> String.Empty And LblUsr2.Text.Trim <> "-" Then
                TxtCrtusr2.Text = Normalizar(Cargarodt("CRT", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr2.Text = Normalizar(CDbl(Cargarefe("CRT", "EFECTIVO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr2.Text.Trim)))
                TxtChqusr2.Text = Normalizar(CDbl(Cargarefe("CRT", "CHEQUES", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr2.Text.Trim)))
                TxtTrjusr2.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. DEBITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                TxtTrjusr2.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. CREDITO", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                TxtTrausr2.Text = Normalizar(CDbl(Cargarefe("CRT", "TRANSFERENCIA", LblUsr2.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr2.Text.Trim)))
            End If
            If LblUsr3.Text.Trim <> String.Empty And LblUsr3.Text.Trim <> "-" Then
                TxtCrtusr3.Text = Normalizar(Cargarodt("CRT", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr3.Text = Normalizar(CDbl(Cargarefe("CRT", "EFECTIVO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr3.Text.Trim)))
                TxtChqusr3.Text = Normalizar(CDbl(Cargarefe("CRT", "CHEQUES", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr3.Text.Trim)))
                TxtTrjusr3.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. DEBITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                TxtTrjusr3.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. CREDITO", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                TxtTrausr3.Text = Normalizar(CDbl(Cargarefe("CRT", "TRANSFERENCIA", LblUsr3.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr3.Text.Trim)))
            End If
            If LblUsr4.Text.Trim <> String.Empty And LblUsr4.Text.Trim <> "-" Then
                TxtCrtusr4.Text = Normalizar(Cargarodt("CRT", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim))
                TxtEfeUsr4.Text = Normalizar(CDbl(Cargarefe("CRT", "EFECTIVO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtEfeUsr4.Text.Trim)))
                TxtChqusr4.Text = Normalizar(CDbl(Cargarefe("CRT", "CHEQUES", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtChqusr4.Text.Trim)))
                TxtTrjusr4.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. DEBITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                TxtTrjusr4.Text = Normalizar(CDbl(Cargarefe("CRT", "TAR. CREDITO", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                TxtTrausr4.Text = Normalizar(CDbl(Cargarefe("CRT", "TRANSFERENCIA", LblUsr4.Text.Trim, capodtini.Trim, capodtfinal.Trim)) + CDbl(Decimal.Parse(TxtTrausr4.Text.Trim)))
            End If
            ' Per-cashier total over the four document-type boxes. For a slot skipped above, those
            ' boxes must already hold numeric text, since CDec of empty text throws and the Catch
            ' runs.
            TxtTotUsr1.Text = Normalizar(Sumatoriausuarios(CDec(TxtOdtusr1.Text.Trim), CDec(TxtCmpusr1.Text.Trim), CDec(TxtVdtusr1.Text.Trim), CDec(TxtCrtusr1.Text.Trim)))
            TxtTotUsr2.Text = Normalizar(Sumatoriausuarios(CDec(TxtOdtusr2.Text.Trim), CDec(TxtCmpusr2.Text.Trim), CDec(TxtVdtusr2.Text.Trim), CDec(TxtCrtusr2.Text.Trim)))
            TxtTotUsr3.Text = Normalizar(Sumatoriausuarios(CDec(TxtOdtusr3.Text.Trim), CDec(TxtCmpusr3.Text.Trim), CDec(TxtVdtusr3.Text.Trim), CDec(TxtCrtusr3.Text.Trim)))
            TxtTotUsr4.Text = Normalizar(Sumatoriausuarios(CDec(TxtOdtusr4.Text.Trim), CDec(TxtCmpusr4.Text.Trim), CDec(TxtVdtusr4.Text.Trim), CDec(TxtCrtusr4.Text.Trim)))
            ' Column totals per document type across the four cashiers, paired with the
            ' per-cashier rows above.
            TxtTodt.Text = Normalizar(Sumatoriaitems(CDec(TxtOdtusr1.Text.Trim), CDec(TxtOdtusr2.Text.Trim), CDec(TxtOdtusr3.Text.Trim), CDec(TxtOdtusr4.Text.Trim)))
            TxtTcmp.Text = Normalizar(Sumatoriaitems(CDec(TxtCmpusr1.Text.Trim), CDec(TxtCmpusr2.Text.Trim), CDec(TxtCmpusr3.Text.Trim), CDec(TxtCmpusr4.Text.Trim)))
            TxtTvdt.Text = Normalizar(Sumatoriaitems(CDec(TxtVdtusr1.Text.Trim), CDec(TxtVdtusr2.Text.Trim), CDec(TxtVdtusr3.Text.Trim), CDec(TxtVdtusr4.Text.Trim)))
            TxtTcrt.Text = Normalizar(Sumatoriaitems(CDec(TxtCrtusr1.Text.Trim), CDec(TxtCrtusr2.Text.Trim), CDec(TxtCrtusr3.Text.Trim), CDec(TxtCrtusr4.Text.Trim)))
            ' TxtIngresos is built from the four per-cashier totals, so those must be computed
            ' first.
            TxtIngresos.Text = Normalizar(Sumafinal(CDec(TxtTotUsr1.Text.Trim), CDec(TxtTotUsr2.Text.Trim), CDec(TxtTotUsr3.Text.Trim), CDec(TxtTotUsr4.Text.Trim)))
            ' capfechac is used below as a string: Now is stored as text in the current culture,
            ' and CDate turns it back into a date for each call.
            capfechac = Now
            ' Expenses are looked up for all four labels, without the blank-or-"-" test used for
            ' the document blocks.
            TxtGstusr1.Text = Normalizar(Sumargastos(LblUsr1.Text.Trim, CDate(capfechac.Trim)))
            TxtGstusr2.Text = Normalizar(Sumargastos(LblUsr2.Text.Trim, CDate(capfechac.Trim)))
            TxtGstusr3.Text = Normalizar(Sumargastos(LblUsr3.Text.Trim, CDate(capfechac.Trim)))
            TxtGstusr4.Text = Normalizar(Sumargastos(LblUsr4.Text.Trim, CDate(capfechac.Trim)))
            ' Advances are looked up per cashier label for the same date value as the expenses.
            TxtAdeusr1.Text = Normalizar(Sumaradelanto(LblUsr1.Text.Trim, CDate(capfechac.Trim)))
            TxtAdeusr2.Text = Normalizar(Sumaradelanto(LblUsr2.Text.Trim, CDate(capfechac.Trim)))
            TxtAdeusr3.Text = Normalizar(Sumaradelanto(LblUsr3.Text.Trim, CDate(capfechac.Trim)))
            TxtAdeusr4.Text = Normalizar(Sumaradelanto(LblUsr4.Text.Trim, CDate(capfechac.Trim)))
            ' Per-cashier outgoing is combined from that cashier's expense and advance boxes,
            ' which must already be filled above.
            TxtToteUsr1.Text = Normalizar(Sumatoriaegreusr(CDec(TxtGstusr1.Text.Trim), CDec(TxtAdeusr1.Text.Trim)))
            TxtToteUsr2.Text = Normalizar(Sumatoriaegreusr(CDec(TxtGstusr2.Text.Trim), CDec(TxtAdeusr2.Text.Trim)))
            TxtToteUsr3.Text = Normalizar(Sumatoriaegreusr(CDec(TxtGstusr3.Text.Trim), CDec(TxtAdeusr3.Text.Trim)))
            TxtToteUsr4.Text = Normalizar(Sumatoriaegreusr(CDec(TxtGstusr4.Text.Trim), CDec(TxtAdeusr4.Text.Trim)))
            ' Column totals for expenses and for advances across the four cashiers feed TxtEgresos
            ' on the next lines.
            TxtTgasto.Text = Normalizar(Sumaegeitems(CDec(TxtGstusr1.Text.Trim), CDec(TxtGstusr2.Text.Trim), CDec(TxtGstusr3.Text.Trim), CDec(TxtGstusr4.Text.Trim)))
            TxtTadela.Text = Normalizar(Sumaegeitems(CDec(TxtAdeusr1.Text.Trim), CDec(TxtAdeusr2.Text.Trim), CDec(TxtAdeusr3.Text.Trim), CDec(TxtAdeusr4.Text.Trim)))
            ' TxtEgresos uses only the two column totals, so it depends on the two lines above
            ' running first.
            TxtEgresos.Text = Normalizar(Sumafinale(CDec(TxtTgasto.Text.Trim), CDec(TxtTadela.Text.Trim)))
            ' Per-cashier reconciliation over the four payment-method boxes (cash, cheques, cards,
            ' transfers) as accumulated through all four document blocks.
            TxtTotdUsr1.Text = Normalizar(Sumarconcilusr(CDec(TxtEfeUsr1.Text.Trim), CDec(TxtChqusr1.Text.Trim), CDec(TxtTrjusr1.Text.Trim), CDec(TxtTrausr1.Text.Trim)))
            TxtTotdUsr2.Text = Normalizar(Sumarconcilusr(CDec(TxtEfeUsr2.Text.Trim), CDec(TxtChqusr2.Text.Trim), CDec(TxtTrjusr2.Text.Trim), CDec(TxtTrausr2.Text.Trim)))
            TxtTotdUsr3.Text = Normalizar(Sumarconcilusr(CDec(TxtEfeUsr3.Text.Trim), CDec(TxtChqusr3.Text.Trim), CDec(TxtTrjusr3.Text.Trim), CDec(TxtTrausr3.Text.Trim)))
            TxtTotdUsr4.Text = Normalizar(Sumarconcilusr(CDec(TxtEfeUsr4.Text.Trim), CDec(TxtChqusr4.Text.Trim), CDec(TxtTrjusr4.Text.Trim), CDec(TxtTrausr4.Text.Trim)))
            ' Column totals per payment method across the four cashiers, then combined into
            ' TxtConcilia.
            TxtTefe.Text = Normalizar(Sumaconlitems(CDec(TxtEfeUsr1.Text.Trim), CDec(TxtEfeUsr2.Text.Trim), CDec(TxtEfeUsr3.Text.Trim), CDec(TxtEfeUsr4.Text.Trim)))
            TxtTchq.Text = Normalizar(Sumaconlitems(CDec(TxtChqusr1.Text.Trim), CDec(TxtChqusr2.Text.Trim), CDec(TxtChqusr3.Text.Trim), CDec(TxtChqusr4.Text.Trim)))
            TxtTtrj.Text = Normalizar(Sumaconlitems(CDec(TxtTrjusr1.Text.Trim), CDec(TxtTrjusr2.Text.Trim), CDec(TxtTrjusr3.Text.Trim), CDec(TxtTrjusr4.Text.Trim)))
            TxtTtra.Text = Normalizar(Sumaconlitems(CDec(TxtTrausr1.Text.Trim), CDec(TxtTrausr2.Text.Trim), CDec(TxtTrausr3.Text.Trim), CDec(TxtTrausr4.Text.Trim)))
            TxtConcilia.Text = Normalizar(Sumafinalc(CDec(TxtTefe.Text.Trim), CDec(TxtTchq.Text.Trim), CDec(TxtTtrj.Text.Trim), CDec(TxtTtra.Text.Trim)))
            ' Totalusuario receives only the cashier's cash box and outgoing total; cheques, cards
            ' and transfers are not passed in.
            TxtTotalusr1.Text = Normalizar(Totalusuario(CDec(TxtEfeUsr1.Text.Trim), CDec(TxtToteUsr1.Text.Trim)))
            TxtTotalusr2.Text = Normalizar(Totalusuario(CDec(TxtEfeUsr2.Text.Trim), CDec(TxtToteUsr2.Text.Trim)))
            TxtTotalusr3.Text = Normalizar(Totalusuario(CDec(TxtEfeUsr3.Text.Trim), CDec(TxtToteUsr3.Text.Trim)))
            TxtTotalusr4.Text = Normalizar(Totalusuario(CDec(TxtEfeUsr4.Text.Trim), CDec(TxtToteUsr4.Text.Trim)))
            ' The closing total sums the four per-cashier totals of cash minus outgoing, as
            ' computed by Totalusuario above.
            TxtTotalCierre.Text = Normalizar(Totalcierre(CDec(TxtTotalusr1.Text.Trim), CDec(TxtTotalusr2.Text.Trim), CDec(TxtTotalusr3.Text.Trim), CDec(TxtTotalusr4.Text.Trim)))
        Catch ex As Exception
            ' Any failure in the Try (a database error, a missing row, or text that does not
            ' parse) is shown and ends the load. Boxes filled before the failure keep their new
            ' values.
            MessageBox.Show(ex.Message)
            BtnCargadat.Enabled = True
            Wikclose()
        Finally
            ' IsDBNull is true only for DBNull.Value, so for a connection object this test passes
            ' and Wikclose runs here on every path: after success, after the early exit for a
            ' closed day, and after the Catch's own call.
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

End Class
