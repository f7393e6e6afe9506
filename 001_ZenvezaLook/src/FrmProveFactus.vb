' Records payments to a supplier against its open purchase invoices. Activated fills the supplier
' list, and choosing a supplier loads its PENDIENTE or ABONADO invoices and their summed balance.
' The user types the amount to pay, then adds one or more cash, cheque or transfer lines through
' BtnCheque; the first line draws a provisional number PRV:nnnn that every later line shares.
' Pagar becomes available only when the lines add up exactly to the amount. It then spreads the
' listed total over the invoices in grid order, writing new balances and payment rows and finally
' storing the sequence value. The running sum sumpago, the provisional number in TxtProvi and the
' sequence value secuencynum carry state from one step to the next.
Imports System.Data.SqlClient

Public Class FrmProveFactus
    ''' <summary>
    ''' Activated fires each time the form regains focus. Only suppliers not yet in the list are
    ''' added, so reloading neither duplicates them nor loses the chosen one.
    ''' </summary>
    Private Sub FrmProveFactus_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            Call Wikonex()
            textprovee = String.Empty
            ' The item text built below joins name and code with " / ";
            ' CmbProve_SelectedIndexChanged takes the code back from the right end of that text.
            textprovee = "SELECT prvemp, prvcod FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            lectorprovee = cmdprovee.ExecuteReader
            While lectorprovee.Read
                Dim proveedor As String = lectorprovee("prvemp") & " / " & lectorprovee("prvcod")
                If Not CmbProve.Items.Contains(proveedor) Then Me.CmbProve.Items.Add(proveedor)
            End While
            lectorprovee.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Call Wikclose()
        End Try
    End Sub
    ''' <summary>
    ''' Centers the form in the MDI parent and lifts it 50 pixels: a parent 1000 wide with a form
    ''' 600 wide gives Left = 200. Resetting sumpago here starts each opening with no payment lines
    ''' counted.
    ''' </summary>
    Private Sub FrmProveFactus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos()
        Me.Left = (MdiPrincipal.Width - Me.Width) / 2
        Me.Top = (MdiPrincipal.Height - Me.Height) / 2 - 50
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        sumpago = 0
    End Sub

    '---------------
    '*SENTENCIAS SQL
    '---------------
    Private textfacturas As String
    ''' <summary>
    ''' newsaldo and newabono hold the balance and the amount applied for one invoice as text, ready
    ''' for the tbdsCmpPagos row written in BtnPagar_Click.
    ''' </summary>
    Private newsaldo As String
    Private capfactu As String
    Private newabono As String
    Private facturaelegida As String
    Private tipopago As String
    Private capbanco As String
    '-------------
    '*DECLARACIONES
    '-------------
    Private total As Decimal
    ''' <summary>
    ''' capfila is the clicked invoice row and filacheque the clicked payment row; BtnElimina_Click
    ''' reads filacheque later.
    ''' </summary>
    Private capfila As Integer
    Private filacheque As Integer
    ''' <summary>
    ''' Running total of the payment lines entered so far, checked against TxtValpago. In
    ''' BtnPagar_Click it is reloaded from LblCheque and used up invoice by invoice.
    ''' </summary>
    Private sumpago As Decimal
    Private valfactu As Decimal
    '----------------
    '*OBJETOS ADO NET
    '----------------
    Private ReadOnly setfactura As New DataSet
    '---
    Private ReadOnly setdetalle As New DataSet
    Private ReadOnly setdetallep As New DataSet
    Private adpdetalle As New SqlDataAdapter
    Private tabledetalle As New DataTable
    '----
    Private cmdpagosfactu As New SqlCommand
    Private adpdetallep As New SqlDataAdapter
    Private tabledetallep As New DataTable

    Private adpfactura As New SqlDataAdapter
    Private tablefactura As New DataTable
#Region "RUTINA PARA LISTAR FACTURAS "
    Private Sub CmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProve.SelectedIndexChanged
        Dim row As DataGridViewRow
        If Me.CmbProve.Text.Trim <> String.Empty Then
            DtgvFacturas.DataSource = Nothing
            DtgvDetalle.DataSource = Nothing
            capcodepro = String.Empty
            ' The supplier code is the last eight characters of the combo text, so "X / 12345678"
            ' gives "12345678". This relies on prvcod filling exactly those eight characters.
            capcodepro = Microsoft.VisualBasic.Right(CmbProve.Text.Trim, 8)
            textfacturas = String.Empty
            textfacturas = "SELECT cmpnum, cmpfem, cmppar, cmptot, cmpsld, cmpcod FROM dbo.tbdsCmpFac WHERE cmpcod=@cmpcod" _
                & " AND (cmpest='PENDIENTE' OR cmpest='ABONADO') ORDER BY cmpnum"

            adpfactura = Nothing
            ' Clearing both rows and tables makes Fill build a fresh Tables(0) instead of merging
            ' with the previous supplier's invoices.
            setfactura.Clear()
            setfactura.Tables.Clear()
            adpfactura = New SqlDataAdapter(textfacturas, mainframe)
            adpfactura.SelectCommand.Parameters.AddWithValue("@cmpcod", capcodepro.Trim)
            adpfactura.Fill(setfactura)
            tablefactura = setfactura.Tables(0)
            Me.DtgvFacturas.DataSource = tablefactura

            With Me.DtgvFacturas
                .Columns(0).HeaderText = "Nº Factura"
                .Columns(1).HeaderText = "Fec. Emisión"
                .Columns(2).HeaderText = "Nº Prod."
                .Columns(3).HeaderText = "Total Fac."
                .Columns(4).HeaderText = "Saldo Pendi."
                ' Column 5 repeats the supplier code and is hidden below; columns 0 and 4 are read
                ' back as invoice number and balance in BtnPagar_Click.
                .Columns(5).HeaderText = "Codigo proveedor."

                .Columns(0).Width = 155
                .Columns(1).Width = 100
                .Columns(2).Width = 60
                .Columns(3).Width = 80
                .Columns(4).Width = 80


                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(1).DefaultCellStyle.Format = "yyyy-MMM-dd"

                .Columns(0).ReadOnly = True
                .Columns(1).ReadOnly = True
                .Columns(2).ReadOnly = True
                .Columns(3).ReadOnly = True
                .Columns(4).ReadOnly = True

                .Columns(5).Visible = False
            End With

            ' Adds up the pending balance column. The result in LblTotalfac is the upper limit for
            ' the amount typed in TxtValpago.
            total = 0.0
            For Each row In DtgvFacturas.Rows
                total += Val(row.Cells(4).Value)
            Next row
            Me.LblTotalfac.Text = Normalizar(total.ToString)

            GroupBox2.Enabled = True
            TxtValpago.ReadOnly = False
            TxtValpago.Focus()
        End If
    End Sub
#End Region

#Region "RUTINA PARA INGRESO DE VALORES PAGOS"
    Private Sub TxtValpago_GotFocus(sender As Object, e As EventArgs) Handles TxtValpago.GotFocus, TxtValpago.Click
        TxtValpago.SelectionStart = 0
        TxtValpago.SelectionLength = TxtValpago.TextLength
    End Sub
    Private Sub TxtValpago_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtValpago.KeyPress
        ' Any key other than a digit, period, comma, Backspace or Enter calls Numeros and is
        ' replaced by Chr(0).
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)

        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' An amount above the pending total calls Valormal and is cleared. The clear fires
                ' TextChanged, which puts back "0,00". An accepted amount opens the payment group
                ' and is copied to the cash box as its starting value.
                If Decimal.Parse(TxtValpago.Text.Trim) > Decimal.Parse(LblTotalfac.Text.Trim) Then
                    Call Valormal()
                    TxtValpago.Clear()
                Else
                    grpDatos.Enabled = True
                    TxtValpago.Text = Normalizar(TxtValpago.Text.Trim)
                    TxtEfectivo.Text = TxtValpago.Text.Trim
                    TxtEfectivo.Focus()
                End If
            End If
        End If

        ' For either separator key, the current text gets a comma appended. Backspace and End are
        ' then queued through SendKeys and reach the box after this handler returns.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtValpago.Text.Trim
            longinum = Len(capnumer)
            TxtValpago.Clear()
            TxtValpago.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub
    Private Sub TxtValpago_TextChanged(sender As Object, e As EventArgs) Handles TxtValpago.TextChanged
        ' An emptied box is reset to "0,00" and fully selected, so the next digit typed replaces
        ' it.
        If TxtValpago.Text.Trim Is String.Empty Then
            TxtValpago.Text = "0,00"
            TxtValpago.SelectionStart = 0
            TxtValpago.SelectionLength = TxtValpago.TextLength
            TxtValpago.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Choosing cheque enables the bank fields and clears them, so each new bank document starts
    ''' blank. Setting SelectedIndex to -1 does fire CmbBanco_SelectedIndexChanged, but the empty
    ''' text makes it do nothing.
    ''' </summary>
    Private Sub OptCheque_Click(sender As Object, e As EventArgs) Handles OptCheque.Click
        If OptCheque.Checked = True Then
            Label7.Enabled = True
            Label9.Enabled = True
            Label10.Enabled = True
            Label11.Enabled = True
            Label11.Text = "Cheque"
            CmbBanco.SelectedIndex = -1
            TxtCheque.Clear()
            Dtpfecha.Value = Now
            TxtValche.Clear()
            CmbBanco.Enabled = True
            CmbBanco.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same reset as OptCheque_Click; only the caption differs, and BtnCheque_Click later reads
    ''' which option is checked to choose tipopago.
    ''' </summary>
    Private Sub OptTran_Click(sender As Object, e As EventArgs) Handles OptTran.Click
        If OptTran.Checked = True Then
            Label7.Enabled = True
            Label9.Enabled = True
            Label10.Enabled = True
            Label11.Enabled = True
            Label11.Text = "Transf."
            CmbBanco.SelectedIndex = -1
            TxtCheque.Clear()
            Dtpfecha.Value = Now
            TxtValche.Clear()
            CmbBanco.Enabled = True
            CmbBanco.Enabled = True
            CmbBanco.Focus()
        End If
    End Sub
#End Region

#Region "INGRESO DE EFECTIVO"
    Private Sub TxtEfectivo_GotFocus(sender As Object, e As EventArgs) Handles TxtEfectivo.GotFocus, TxtEfectivo.Click
        TxtEfectivo.SelectionStart = 0
        TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
    End Sub
    ''' <summary>
    ''' Enter in the cash box normalizes the text and enables BtnCheque, which is the only way a
    ''' cash line can be added.
    ''' </summary>
    Private Sub TxtEfectivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEfectivo.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)

        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnCheque.Enabled = True
                TxtEfectivo.Text = Normalizar(TxtEfectivo.Text.Trim)
                BtnCheque.Focus()
            End If
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtEfectivo.Text.Trim
            longinum = Len(capnumer)
            TxtEfectivo.Clear()
            TxtEfectivo.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub
    Private Sub TxtEfectivo_TextChanged(sender As Object, e As EventArgs) Handles TxtEfectivo.TextChanged
        If TxtEfectivo.Text.Trim Is String.Empty Then
            TxtEfectivo.Text = "0,00"
            TxtEfectivo.SelectionStart = 0
            TxtEfectivo.SelectionLength = TxtEfectivo.TextLength
            ' Once the cash box is emptied, BtnCheque is disabled until Enter is pressed again
            ' with a value.
            BtnCheque.Enabled = False
            TxtEfectivo.Focus()
        End If
    End Sub
#End Region
#Region "INGRESO NUMERO DE CHEQUE"
    ''' <summary>
    ''' Picking a bank clears the cash box. Through TxtEfectivo_TextChanged that resets it to "0,00"
    ''' and disables BtnCheque, so one line carries either cash or a bank value.
    ''' </summary>
    Private Sub CmbBanco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBanco.SelectedIndexChanged
        If CmbBanco.Text.Trim <> String.Empty Then
            TxtCheque.ReadOnly = False
            Dtpfecha.Enabled = True
            TxtEfectivo.Clear()
            TxtCheque.Focus()
        End If
    End Sub
    Private Sub TxtCheque_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCheque.KeyPress
        ' Document numbers accept digits, Backspace and Enter only; anything else exits before the
        ' Enter handling.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' After the document number, the cash box is locked and the cheque value box opened,
            ' so the line's value comes from TxtValche.
            BtnPagar.Enabled = False
            TxtEfectivo.ReadOnly = True
            TxtValche.ReadOnly = False
            TxtValche.Focus()
        End If
    End Sub
    Private Sub TxtCheque_TextChanged(sender As Object, e As EventArgs) Handles TxtCheque.TextChanged
        ' Removing the document number zeroes and locks the value box, so the bank value cannot be
        ' entered without a document.
        If TxtCheque.Text.Trim Is String.Empty Then
            TxtValche.Text = "0,00"
            TxtValche.ReadOnly = True
            TxtCheque.Focus()
        End If
    End Sub
#End Region
#Region "INGRESO VALOR DE CHEQUE"
    Private Sub TxtValche_GotFocus(sender As Object, e As EventArgs) Handles TxtValche.GotFocus, TxtValche.Click
        TxtValche.SelectionStart = 0
        TxtValche.SelectionLength = TxtValche.TextLength
    End Sub
    Private Sub TxtValche_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtValche.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)

        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Enter on the cheque value re-enables BtnCheque, in the same way as the cash box.
                BtnCheque.Enabled = True
                TxtValche.Text = Normalizar(TxtValche.Text.Trim)
                BtnCheque.Focus()
            End If
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtValche.Text.Trim
            longinum = Len(capnumer)
            TxtValche.Clear()
            TxtValche.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub
    Private Sub TxtValche_TextChanged(sender As Object, e As EventArgs) Handles TxtValche.TextChanged
        If TxtValche.Text.Trim Is String.Empty Then
            TxtValche.Text = "0,00"
            TxtValche.SelectionStart = 0
            TxtValche.SelectionLength = TxtValche.TextLength
            TxtValche.Focus()
        End If
    End Sub
#End Region

#Region "RUTINA PARA REGISTRO DE PAGOS"
    Private Sub DtgvFacturas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvFacturas.CellClick
        ' A click on the header row has RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        DtgvDetalle.DataSource = Nothing
        capfila = e.RowIndex
        facturaelegida = CStr(Me.DtgvFacturas.Rows(capfila).Cells(0).Value)
        '----------------
        '*MUESTRA DETALLE
        '----------------
        textfacturas = String.Empty
        textfacturas = "SELECT sltnumord, sltubica, sltnlente, sltncosto FROM dbo.tbdsSolicitud WHERE sltprove=@sltprove" _
            & " AND sltfactu=@sltfactu"

        adpdetalle = Nothing
        setdetalle.Clear()
        setdetalle.Tables.Clear()
        adpdetalle = New SqlDataAdapter(textfacturas, mainframe)
        ' The solicitudes are filtered by the whole combo text, name and code together, while the
        ' invoice query uses only the eight-character code.
        adpdetalle.SelectCommand.Parameters.AddWithValue("@sltprove", CmbProve.Text.Trim)
        adpdetalle.SelectCommand.Parameters.AddWithValue("@sltfactu", facturaelegida.Trim)
        adpdetalle.Fill(setdetalle)
        tabledetalle = setdetalle.Tables(0)
        Me.DtgvDetalle.DataSource = tabledetalle

        With Me.DtgvDetalle
            .Columns(0).HeaderText = "Nº ORDEN"
            .Columns(1).HeaderText = "LADO OJO"
            .Columns(2).HeaderText = "LENTE SOLICITADO"
            .Columns(3).HeaderText = "COSTO"

            .Columns(0).Width = 80
            .Columns(1).Width = 80
            .Columns(2).Width = 250
            .Columns(3).Width = 60

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = True
            .Columns(2).ReadOnly = True
            .Columns(3).ReadOnly = True
        End With

        GroupBox3.Enabled = True
        TxtValpago.Focus()
    End Sub

    Private Sub BtnCheque_Click(sender As Object, e As EventArgs) Handles BtnCheque.Click
        ' The button is disabled first and is enabled again only by Enter in the cash or
        ' cheque-value box. A line that fails validation therefore also needs that Enter before it
        ' can be retried.
        BtnCheque.Enabled = False
        If OptCheque.Checked = True Then
            tipopago = "Cheque"
        End If
        If OptTran.Checked = True Then
            tipopago = "Transferencia"
        End If
        ' With neither bank option checked the line counts as cash.
        If (OptCheque.Checked = False And OptTran.Checked = False) Then
            tipopago = "Efectivo"
        End If
        '--------------
        '*BLANCO CHEQUE
        '--------------
        If OptCheque.Checked = True Or OptTran.Checked = True Then
            ' A cheque or transfer line needs a bank, a document number and a value other than
            ' "0,00"; Blanco is called on the first one missing.
            If CmbBanco.Text.Trim Is String.Empty Then
                Call Blanco()
                Exit Sub
            End If
            If TxtCheque.Text.Trim Is String.Empty Then
                Call Blanco()
                Exit Sub
            End If
            If TxtValche.Text.Trim = "0,00" Then
                Call Blanco()
                Exit Sub
            End If
        End If
        ' Cash lines store "-" as bank. If neither condition holds, capbanco keeps the value from
        ' the previous line.
        If CmbBanco.Text.Trim Is String.Empty And TxtEfectivo.Text.Trim <> "0,00" Then
            capbanco = "-"
        End If
        If CmbBanco.Text.Trim <> String.Empty Then
            capbanco = CmbBanco.Text.Trim
        End If
        '-----------------
        '*BLANCO EN EFECTIVO
        '-----------------
        If TxtCheque.Text.Trim Is String.Empty Then
            TxtCheque.Text = "-"
        End If
        TxtValor.Text = String.Empty
        ' When both boxes hold a value, the cheque value is checked second and wins. If both are
        ' "0,00", the line is rejected.
        If TxtEfectivo.Text.Trim <> "0,00" Then
            TxtValor.Text = TxtEfectivo.Text.Trim
        End If
        If TxtValche.Text.Trim <> "0,00" Then
            TxtValor.Text = TxtValche.Text.Trim
        End If
        If TxtValor.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If

        ' Example with an amount of 100,00: a 60,00 line leaves sumpago 60 and Pagar disabled. A
        ' further 50,00 would reach 110, so it is rolled back to 60. A 40,00 line reaches exactly
        ' 100, which enables Pagar and closes the entry group.
        sumpago += Decimal.Parse(TxtValor.Text.Trim)
        If sumpago > Decimal.Parse(TxtValpago.Text.Trim) Then
            Call Valormal()
            sumpago -= Decimal.Parse(TxtValor.Text.Trim)
            BtnPagar.Enabled = False
            Exit Sub
        End If

        ' When the sum matches, there is no Exit Sub, so the matching line is still stored below
        ' like every other accepted line.
        If sumpago = Decimal.Parse(TxtValpago.Text.Trim) Then
            BtnPagar.Enabled = True
            grpDatos.Enabled = False
            BtnPagar.Focus()
        End If
        '--------------------------
        '*SENTENCIAS SQL FORMULARIO
        '--------------------------
        Try
            'ABRIR CONEXION
            Call Wikonex()

            ' The provisional number is drawn only for the first line, while TxtProvi is empty.
            ' Later lines reuse it, so every line of this payment shares one pgpprovi.
            If TxtProvi.Text.Trim Is String.Empty Then
                '--------------
                '*SECUENCIAL NO
                '--------------
                textsecuency = String.Empty
                textsecuency = "SELECT xpgd FROM dbo.tbdsCadenas"
                cmdsecuency = Nothing
                cmdsecuency = New SqlCommand(textsecuency, mainframe)
                lectorsecuency = cmdsecuency.ExecuteReader
                ' Reads the first row of tbdsCadenas and expects one to exist. The next number is
                ' the stored xpgd plus one; it is written back only in BtnPagar_Click.
                lectorsecuency.Read()
                secuencynum = lectorsecuency("xpgd") + 1
                lectorsecuency.Close()
                '-----------------------------------------------------
                '*CREAR NUM.DE PEDIDO ORDEN DE ACUERDO A LA SECUENCIAL
                '-----------------------------------------------------
                If secuencynum >= 1 And secuencynum <= 9 Then
                    Me.TxtProvi.Text = "PRV:000" & CStr(secuencynum)
                ElseIf secuencynum >= 10 And secuencynum <= 99 Then
                    Me.TxtProvi.Text = "PRV:00" & CStr(secuencynum)
                ElseIf secuencynum >= 100 And secuencynum <= 999 Then
                    Me.TxtProvi.Text = "PRV:0" & CStr(secuencynum)
                Else
                    Me.TxtProvi.Text = "PRV:" & CStr(secuencynum)
                End If

            End If
            '-------------------
            '*REGISTRO DE PAGOS
            '-------------------
            cmdpagosfactu = Nothing
            ' The line goes through the stored procedure sp_pagosfactudetal. Mostrarpagos then
            ' re-reads every line stored under the provisional number.
            cmdpagosfactu = New SqlCommand("sp_pagosfactudetal", mainframe)
            cmdpagosfactu.CommandType = CommandType.StoredProcedure
            With cmdpagosfactu.Parameters
                .AddWithValue("@pgpprovi", Me.TxtProvi.Text.Trim)
                .AddWithValue("@pgptipo", tipopago.Trim)
                .AddWithValue("@pgpbco", capbanco.Trim)
                .AddWithValue("@pgpdoc", TxtCheque.Text.Trim)
                .AddWithValue("@pgpfec", Dtpfecha.Value)
                .AddWithValue("@pgpval", Puntos(Decimal.Parse(TxtValor.Text.Trim)))
            End With
            cmdpagosfactu.ExecuteNonQuery()
            Call Mostrarpagos()
            ' Clearing these boxes fires their TextChanged handlers: both value boxes return to
            ' "0,00", BtnCheque is disabled and the cheque value box is locked, ready for the next
            ' line.
            TxtValche.Clear()
            TxtEfectivo.Clear()
            Dtpfecha.Value = Now
            TxtCheque.Clear()
            CmbBanco.SelectedIndex = -1
            OptCheque.Checked = False
            OptTran.Checked = False
            Label7.Enabled = False
            Label9.Enabled = False
            Label10.Enabled = False
            Label11.Enabled = False
            TxtEfectivo.ReadOnly = False
            TxtEfectivo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Call Wikclose()
        End Try
    End Sub
    '------------------------------
    '*RUTINA PARA MOSTRAR LOS PAGOS
    '------------------------------
    Private Sub Mostrarpagos()
        ' Lists the payment lines stored under the current provisional number and puts their total
        ' in LblCheque. BtnPagar_Click takes that total as the amount to spread over the invoices.
        textdetalles = String.Empty
        DtgvCheques.DataSource = Nothing
        textdetalles = "SELECT pgptipo, pgpdoc, pgpfec, pgpval, pgpprovi FROM dbo.tbdsCmpPagosDeta WHERE pgpprovi=@pgpprovi"

        adpdetallep = Nothing
        setdetallep.Clear()
        setdetallep.Tables.Clear()
        adpdetallep = New SqlDataAdapter(textdetalles, mainframe)
        adpdetallep.SelectCommand.Parameters.AddWithValue("@pgpprovi", Me.TxtProvi.Text.Trim)
        adpdetallep.Fill(setdetallep)
        tabledetallep = setdetallep.Tables(0)
        Me.DtgvCheques.DataSource = tabledetallep

        With Me.DtgvCheques
            .Columns(0).HeaderText = "F. Pago"
            .Columns(1).HeaderText = "Docum."
            .Columns(2).HeaderText = "Fec. Pago"
            .Columns(3).HeaderText = "Valor"
            .Columns(4).HeaderText = "Provis"

            .Columns(0).Width = 100
            .Columns(1).Width = 70
            .Columns(2).Width = 100
            .Columns(3).Width = 70

            .Columns(0).ReadOnly = True
            .Columns(1).ReadOnly = True
            .Columns(2).ReadOnly = True
            .Columns(3).ReadOnly = True
            .Columns(4).ReadOnly = True

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).DefaultCellStyle.Format = "yyyy-MMM-dd"

            .Columns(4).Visible = False
        End With

        ' Sums the value column (index 3) with Val, reusing the total field that also holds the
        ' invoice total.
        total = 0.0
        For Each row As DataGridViewRow In DtgvCheques.Rows
            total += Val(row.Cells(3).Value)
        Next row
        Me.LblCheque.Text = Normalizar(total.ToString)
    End Sub
    Private Sub BtnPagar_Click(sender As Object, e As EventArgs) Handles BtnPagar.Click
        Dim row As DataGridViewRow
        ' All groups are disabled, so after paying, only BtnSalir stays in use.
        BtnPagar.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        grpDatos.Enabled = False
        sumpago = 0
        newsaldo = 0

        'PONER EN CERO INDICE DE FILAS
        numfila = 0
        capfactu = String.Empty
        ' The amount to spread is the listed lines' total in LblCheque, not the running sumpago.
        sumpago = Decimal.Parse(LblCheque.Text.Trim)
        '----------------------------
        '*SENTENCIAS SQL TABLA PRINCIPAL
        '----------------------------
        Try
            'ABRIR CONEXION
            Call Wikonex()
            '----------------------------------------
            '*DISMINUYENDO FACTURAS SEGUN LOS PAGOS (OK)
            '----------------------------------------
            For Each row In DtgvFacturas.Rows
                ' Commits any pending grid edit before the balance and number cells are read.
                DtgvFacturas.EndEdit()
                valfactu = 0.0
                valfactu = Decimal.Parse(DtgvFacturas.Rows(numfila).Cells(4).Value)
                capfactu = DtgvFacturas.Rows(numfila).Cells(0).Value
                If sumpago > 0 Then
                    '---------------
                    '*ABRIR CONEXION
                    '---------------
                    Call Wikonex()
                    newsaldo = String.Empty
                    newabono = String.Empty
                    If sumpago >= valfactu Then
                        sumpago -= valfactu
                        newabono = Puntos(Decimal.Parse(valfactu))
                        newsaldo = "0"
                        textfacturas = String.Empty
                        textfacturas = "UPDATE dbo.tbdsCmpFac SET cmpsld='0', cmpest='CANCELADO' WHERE cmpcod=@cmpcod" _
                            & " AND cmpnum=@cmpnum"

                        cmdpagosfactu = Nothing
                        cmdpagosfactu = New SqlCommand(textfacturas, mainframe)
                        cmdpagosfactu.Parameters.AddWithValue("@cmpcod", capcodepro.Trim)
                        cmdpagosfactu.Parameters.AddWithValue("@cmpnum", capfactu.Trim)
                        cmdpagosfactu.ExecuteNonQuery()
                    ElseIf sumpago < valfactu Then
                        newabono = Puntos(Decimal.Parse(sumpago))
                        ' sumpago briefly holds the invoice's new balance (80 - 50 = 30) for
                        ' newsaldo. It is set to zero after the update, so no later invoice is
                        ' touched.
                        sumpago = valfactu - sumpago
                        newsaldo = Puntos(Decimal.Parse(sumpago))
                        textfacturas = String.Empty
                        textfacturas = "UPDATE dbo.tbdsCmpFac SET cmpsld=@cmpsld, cmpest='ABONADO' WHERE cmpcod=@cmpcod" _
                            & " AND cmpnum=@cmpnum"

                        cmdpagosfactu = Nothing
                        cmdpagosfactu = New SqlCommand(textfacturas, mainframe)
                        cmdpagosfactu.Parameters.AddWithValue("@cmpsld", newsaldo)
                        cmdpagosfactu.Parameters.AddWithValue("@cmpcod", capcodepro.Trim)
                        cmdpagosfactu.Parameters.AddWithValue("@cmpnum", capfactu.Trim)
                        cmdpagosfactu.ExecuteNonQuery()
                        sumpago = 0.0
                    End If
                    '----------------------------------------------------
                    '*LLENAR TABLE PAGOS CON SALDOS FACTURAS (OK)
                    '----------------------------------------------------
                    textfacturas = String.Empty
                    ' The INSERT lists no columns, so the values must follow the column order of
                    ' tbdsCmpPagos: supplier, invoice, date, provisional number, amount applied,
                    ' balance. The date is sent as Now converted to text.
                    textfacturas = "INSERT INTO dbo.tbdsCmpPagos VALUES (@codpro, @factura" _
                        & ", @fecha, @provi, @abono, @saldo)"

                    cmdpagosfactu = Nothing
                    cmdpagosfactu = New SqlCommand(textfacturas, mainframe)
                    cmdpagosfactu.Parameters.AddWithValue("@codpro", capcodepro.Trim)
                    cmdpagosfactu.Parameters.AddWithValue("@factura", capfactu.Trim)
                    cmdpagosfactu.Parameters.AddWithValue("@fecha", CStr(Now()))
                    cmdpagosfactu.Parameters.AddWithValue("@provi", Me.TxtProvi.Text.Trim)
                    cmdpagosfactu.Parameters.AddWithValue("@abono", newabono)
                    cmdpagosfactu.Parameters.AddWithValue("@saldo", newsaldo)
                    cmdpagosfactu.ExecuteNonQuery()
                End If
                numfila += 1
            Next row
            '------------------------
            '*ACTUALIZACION SECUENCIA
            '------------------------
            Call Wikonex()
            textsecuency = String.Empty
            textsecuency = "UPDATE dbo.tbdsCadenas SET xpgd='" & CStr(secuencynum) & "'"
            cmdsecuency = Nothing
            cmdsecuency = New SqlCommand(textsecuency, mainframe)
            cmdsecuency.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Call Wikclose()
        End Try
        ' Ingresos runs after the Try block whether or not an error was shown.
        Call Ingresos()
        BtnSalir.Focus()
    End Sub
#End Region
#Region "RUTINA PARA ELIMINAR PAGOS"
    ''' <summary>
    ''' Mientras el pago no se registra, una línea de la lista de pagos se puede quitar: sale de
    ''' tbdsCmpPagosDeta y su valor de la suma pagada, y Pagar espera de nuevo la suma completa.
    ''' </summary>
    Private Sub DtgvCheques_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvCheques.CellClick
        ' A payment line can be selected only while GroupBox2 is still enabled, which stops once
        ' BtnPagar_Click has run.
        If e.RowIndex > -1 And GroupBox2.Enabled = True Then
            filacheque = e.RowIndex
            BtnElimina.Enabled = True
            BtnElimina.Focus()
        End If
    End Sub

    Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles BtnElimina.Click
        BtnElimina.Enabled = False
        Try
            Call Wikonex()
            textdetalles = String.Empty
            ' Rows are matched on provisional number, type, document and value, so lines identical
            ' in all four are deleted together.
            textdetalles = "DELETE FROM dbo.tbdsCmpPagosDeta WHERE pgpprovi=@pgpprovi AND pgptipo=@pgptipo AND pgpdoc=@pgpdoc AND pgpval=@pgpval"
            cmdpagosfactu = Nothing
            cmdpagosfactu = New SqlCommand(textdetalles, mainframe)
            With cmdpagosfactu.Parameters
                .AddWithValue("@pgpprovi", Me.TxtProvi.Text.Trim)
                .AddWithValue("@pgptipo", DtgvCheques.Rows(filacheque).Cells(0).Value)
                .AddWithValue("@pgpdoc", DtgvCheques.Rows(filacheque).Cells(1).Value)
                .AddWithValue("@pgpval", DtgvCheques.Rows(filacheque).Cells(3).Value)
            End With
            cmdpagosfactu.ExecuteNonQuery()
            sumpago -= Decimal.Parse(DtgvCheques.Rows(filacheque).Cells(3).Value)
            Call Mostrarpagos()
            ' After a removal the sum is below the amount, so Pagar is disabled and the entry
            ' group reopened for a replacement line.
            BtnPagar.Enabled = False
            grpDatos.Enabled = True
            TxtEfectivo.ReadOnly = False
            TxtEfectivo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Call Wikclose()
        End Try
    End Sub
#End Region
#Region "RUTINA PARA SALIR DEL MODULO"
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        ' Closing the form ends the session; on the next opening Load resets sumpago to zero.
        Me.Close()
    End Sub
#End Region

End Class
