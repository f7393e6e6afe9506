' Lets staff record personal purchases made by employees and collect their instalments, along with
' pending advances and penalties. Each time the form is activated, the employee list is rebuilt
' from a join of employees and company logins. Picking an employee resolves their login into
' lblUsuario, and every later query and stored procedure call is keyed on that label. The purchase
' fields are chained by the Enter key. CmbForma and Cuotas fill TxtPagos, whose text gates
' BtnIngresa, which inserts a purchase. BtnCobrar sends one update per ticked row in both grids
' and then reloads them through Cargacompras.
Imports System.Data.SqlClient

Public Class FrmCompraPerso
    ''' <summary>
    ''' Amount of one instalment: the total divided by the number of instalments, set in
    ''' Cuotas_ValueChanged.
    ''' </summary>
    Private cuotaspag As Decimal
    ''' <summary>
    ''' Id number cut from the end of the selected employee entry, used to look up that employee's
    ''' login.
    ''' </summary>
    Private capcedul As String
    ''' <summary>
    ''' Runs on every activation, so the combo is cleared first to stop entries from piling up each
    ''' time the form regains focus.
    ''' </summary>
    Private Sub FrmCompraPerso_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CmbEmploy.Items.Clear()
        Try
            Wikonex()
            textemploy = String.Empty
            ' Excludes three roles and one fixed login, so only the remaining staff can be chosen;
            ' entries are sorted by surname.
            textemploy = "SELECT e.trbapel, e.trbnom, e.trbced, e.trbusr, p.empcrg FROM dbo.tbdsEmpleados e INNER JOIN dbo.tbdsEmpresa p ON e.trbusr=p.emplog WHERE (p.empcrg<>'Administrador' AND p.empcrg<>'Asistente' AND p.emplog<>'USRDEMO01' AND p.empcrg<>'Optómetra') ORDER BY e.trbapel"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            lectoremploy = cmdemploy.ExecuteReader
            Do While lectoremploy.Read()
                ' Each entry reads "surname name - id", and CmbEmploy_SelectedIndexChanged takes
                ' the id back from the last ten characters of this text.
                CmbEmploy.Items.Add(lectoremploy.Item("trbapel") & " " & lectoremploy.Item("trbnom") & " - " & lectoremploy.Item("trbced"))
            Loop
            lectoremploy.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try

    End Sub

    Private Sub FrmCompraPerso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        ' The payment-month picker shows the current month's name; BtnIngresa compares that text
        ' against the purchase month.
        DtpFechaBuy.Value = Now
        DtpFechapago.Text = MonthName(Month(Now))
        cuotaspag = 0
    End Sub

    Private Sub CmbEmploy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmploy.SelectedIndexChanged
        ' An empty selection leaves the entry groups disabled and loads nothing.
        If CmbEmploy.Text.Trim = String.Empty Then
            Exit Sub
        End If
        GroupBox1.Enabled = True
        GroupBox3.Enabled = True
        capcedul = String.Empty
        Try
            Wikonex()
            textemploy = String.Empty
            capcedul = Microsoft.VisualBasic.Right(CmbEmploy.Text.Trim, 10)
            textemploy = "SELECT trbusr, trbced FROM dbo.tbdsEmpleados WHERE trbced=@trbced"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            cmdemploy.Parameters.AddWithValue("@trbced", capcedul.Trim)
            lectoremploy = cmdemploy.ExecuteReader
            ' The Read result is not checked, so when no employee matches, Item throws and the
            ' Catch clears lblUsuario and disables both groups again.
            lectoremploy.Read()
            lblUsuario.Text = lectoremploy.Item("trbusr")
            lectoremploy.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            lblUsuario.Text = String.Empty
            GroupBox1.Enabled = False
            GroupBox3.Enabled = False
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' Reloads both grids for whatever login is now in lblUsuario and shows the first tab.
        Cargacompras()
        tablero.SelectTab(0)
    End Sub

    Private Sub TxtLocal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLocal.KeyPress
        ' Input is forced to upper case, and Enter moves on to the invoice box instead of being
        ' typed.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtFactura.Focus()
        End If
    End Sub

    Private descuento As String
    Private Sub TxtFactura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFactura.KeyPress
        ' InStr returns 0 when the key is not a digit, hyphen, Backspace or Enter; setting KeyChar
        ' to Chr(0) drops that key.
        If InStr(1, "0123456789-" & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTotal.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole amount on focus or click, so typing replaces it rather than appending.
    ''' </summary>
    Private Sub TxtTotal_GotFocus(sender As Object, e As EventArgs) Handles TxtTotal.GotFocus, TxtTotal.Click
        TxtTotal.SelectionStart = 0
        TxtTotal.SelectionLength = TxtTotal.TextLength
    End Sub

    Private Sub TxtTotal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTotal.KeyPress
        ' Both '.' and ',' pass the filter as decimal separators; Enter unlocks GroupBox2 and
        ' moves to the notes field.
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            GroupBox2.Enabled = True
            TxtObserva.Focus()
        End If
        ' Mid from position 1 for the full length copies the whole text, so the box becomes the
        ' current text plus a comma. The Backspace and End keys are queued with SendKeys and are
        ' processed after this handler returns.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtTotal.Text
            longinum = Len(capnumer)
            TxtTotal.Clear()
            TxtTotal.Text = Microsoft.VisualBasic.Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = Nothing
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtObserva_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtObserva.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            CmbForma.Focus()
        End If
    End Sub

    Private Sub CmbForma_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbForma.SelectedIndexChanged
        ' "UN MES" fixes a single instalment equal to the total. "DIFERIDO" unlocks the instalment
        ' count at 1, and TxtPagos changes only when the count later goes above 1.
        If CmbForma.Text.Trim = "UN MES" Then
            Cuotas.Enabled = False
            Cuotas.Value = 1
            DtpFechapago.Text = MonthName(Month(Now))
            TxtPagos.Text = TxtTotal.Text.Trim
        ElseIf CmbForma.Text.Trim = "DIFERIDO" Then
            Cuotas.Enabled = True
            Cuotas.Value = 1
            DtpFechapago.Text = MonthName(Month(Now))
        End If
    End Sub

    Private Sub Cuotas_ValueChanged(sender As Object, e As EventArgs) Handles Cuotas.ValueChanged
        ' A count of 1 leaves TxtPagos as it is. Above 1 the total is divided evenly; for example,
        ' 300 over 4 instalments gives 75.
        If Cuotas.Value > 1 Then
            cuotaspag = 0
            ' Decimal.Parse follows the current culture, so the total's separator must match it or
            ' an exception is raised.
            cuotaspag = Decimal.Parse(TxtTotal.Text.Trim)
            cuotaspag = cuotaspag / Cuotas.Value
            TxtPagos.Text = Normalizar(cuotaspag)
        End If
    End Sub

    Private Sub BtnIngresa_Click(sender As Object, e As EventArgs) Handles BtnIngresa.Click
        ' The button stays disabled after a click until TxtPagos_TextChanged enables it again.
        BtnIngresa.Enabled = False
        descuento = UCase(MonthName(Month(DtpFechaBuy.Value)))
        If TxtObserva.Text.Trim Is String.Empty Then
            TxtObserva.Text = "-"
        End If
        ' The flag is "SI" only when the payment-month text equals the upper-case month name of
        ' the purchase date; any other text gives "NO". The ElseIf is the exact complement.
        If DtpFechapago.Text.Trim <> descuento.Trim Then
            descuento = "NO"
        ElseIf DtpFechapago.Text.Trim = descuento.Trim Then
            descuento = "SI"
        End If
        Try
            Wikonex()
            cmdemploy = Nothing
            cmdemploy = New SqlCommand("sp_buyemploy", mainframe)
            cmdemploy.CommandType = CommandType.StoredProcedure
            With cmdemploy.Parameters
                'AGREGAMOS SOLO LOS PARÁMETROS NECESARIOS Y EL VALOR QUE TOMARÁN 
                .AddWithValue("@buyemp", "EM:0001")
                .AddWithValue("@buycode", lblUsuario.Text.Trim)
                .AddWithValue("@buyfecha", DtpFechaBuy.Value)
                .AddWithValue("@buylocal", TxtLocal.Text.Trim)
                .AddWithValue("@buyfactu", TxtFactura.Text.Trim)
                .AddWithValue("@buytipo", "COMPRAS")
                ' The total and instalment amounts are parsed from text with the current culture
                ' before being passed through Puntos.
                .AddWithValue("@buyvalor", Puntos(Decimal.Parse(TxtTotal.Text.Trim)))
                .AddWithValue("@buypago", CmbForma.Text.Trim)
                .AddWithValue("@buycuotas", Cuotas.Value)
                .AddWithValue("@buynumcuota", "0")
                .AddWithValue("@buyvalpag", Puntos(Decimal.Parse(TxtPagos.Text.Trim)))
                .AddWithValue("@buyfechapago", DtpFechapago.Text.Trim)
                .AddWithValue("@buyobserva", TxtObserva.Text.Trim)
                .AddWithValue("@buydescontar", descuento.Trim)
            End With
            cmdemploy.ExecuteNonQuery()
            ' After the insert succeeds, Ingresos runs and the grids are reloaded so the new
            ' purchase appears.
            Ingresos()
            Cargacompras()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adapters are rebuilt on every load, while the DataSets and DataViews are single instances
    ''' that Cargacompras clears and refills each time.
    ''' </summary>
    Private buyadp As SqlDataAdapter = New SqlDataAdapter
    Private textcompras As String
    Private ReadOnly buyset As DataSet = New DataSet
    Private ReadOnly buytable As DataView = New DataView
    Private totalbuy As Decimal
    Private totalpendi As Decimal
    Private estadocta As String
    Private ReadOnly descon As String

    Private adelaadp As SqlDataAdapter = New SqlDataAdapter
    Private textadelantos As String
    Private ReadOnly adelaset As DataSet = New DataSet
    Private ReadOnly adelatable As DataView = New DataView
    Private capfactu As String
    Private capprise As String
    ''' <summary>
    ''' Fills the purchases grid and the advances grid for lblUsuario, sets their column layout by
    ''' position, and totals the amounts into the labels. On any failure it returns before the
    ''' layout step.
    ''' </summary>
    Private Sub Cargacompras()
        Try
            Wikonex()
            textcompras = String.Empty
            buyadp = Nothing
            buyset.Clear()
            buyset.Tables.Clear()
            DtgvListado.DataSource = Nothing
            ' The layout below refers to columns by index, so it depends on the column order that
            ' SELECT * returns from this table.
            textcompras = "SELECT * FROM dbo.tbdsComprasPerso WHERE buycode=@buycode AND buyestado='PENDIENTE'"
            buyadp = New SqlDataAdapter(textcompras, mainframe)
            buyadp.SelectCommand.Parameters.AddWithValue("@buycode", lblUsuario.Text.Trim)
            buyadp.Fill(buyset)
            buytable.Table = buyset.Tables(0)
            DtgvListado.DataSource = buytable
            'ADELANTOS Y MORAS
            DtgvAdelanto.DataSource = Nothing
            ' Only pending advances and penalties are listed; BtnCobrar identifies each one by
            ' user and the date in grid column 1.
            textadelantos = "SELECT adlfecha, adltipo, adldetal, adltotal, adlest FROM dbo.tbdsAdelFalta WHERE adlusr=@adlusr AND adlest='PENDIENTE'"
            adelaadp = Nothing
            adelaset.Clear()
            adelaset.Tables.Clear()
            adelaadp = New SqlDataAdapter(textadelantos, mainframe)
            adelaadp.SelectCommand.Parameters.AddWithValue("@adlusr", lblUsuario.Text.Trim)
            adelaadp.Fill(adelaset)
            adelatable.Table = adelaset.Tables(0)
            DtgvAdelanto.DataSource = adelatable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        'TABLA DE COMPRAS
        With DtgvListado
            .Columns(1).HeaderText = "Empresa"
            .Columns(2).HeaderText = "Empleado"
            .Columns(3).HeaderText = "Fecha de Compra"
            .Columns(4).HeaderText = "Local"
            .Columns(5).HeaderText = "Nº Factura"
            .Columns(6).HeaderText = "Tipo"
            .Columns(7).HeaderText = "Valor Total"
            .Columns(8).HeaderText = "Forma de Pago"
            .Columns(9).HeaderText = "Nº de cuotas"
            .Columns(10).HeaderText = "Cuota pagada"
            .Columns(11).HeaderText = "Valor de la Cuota"
            .Columns(12).HeaderText = "Mes Inicio de pago"
            .Columns(13).HeaderText = "Saldo Pendiente"
            .Columns(14).HeaderText = "Estado"
            .Columns(15).HeaderText = "Observación"
            .Columns(16).HeaderText = "des"
            ' The type and discount-flag columns stay hidden but are still loaded.
            .Columns(6).Visible = False
            .Columns(16).Visible = False
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Format = "yyyy-MMM-dd"
            .Columns(12).DefaultCellStyle.Format = "yyyy-MMM-dd"
            .Columns(7).DefaultCellStyle.Format = "N2"
            .Columns(11).DefaultCellStyle.Format = "N2"
            .Columns(13).DefaultCellStyle.Format = "N2"
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(1).ReadOnly = True
            .Columns(2).ReadOnly = True
            .Columns(3).ReadOnly = True
            .Columns(4).ReadOnly = True
            .Columns(5).ReadOnly = True
            .Columns(6).ReadOnly = True
            .Columns(7).ReadOnly = True
            .Columns(8).ReadOnly = True
            .Columns(9).ReadOnly = True
            .Columns(10).ReadOnly = True
            .Columns(11).ReadOnly = True
            .Columns(12).ReadOnly = True
            .Columns(13).ReadOnly = True
            .Columns(14).ReadOnly = True
            .Columns(15).ReadOnly = True
            .Columns(16).ReadOnly = True
        End With
        'TABLA DE ADELANTOS
        With DtgvAdelanto
            .Columns(1).HeaderText = "Fecha"
            .Columns(2).HeaderText = "Tipo"
            .Columns(3).HeaderText = "Descripción"
            .Columns(4).HeaderText = "Valor Total"
            .Columns(5).HeaderText = "Estado"
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).DefaultCellStyle.Format = "yyyy-MMM-dd"
            .Columns(4).DefaultCellStyle.Format = "N2"
            .Columns(1).ReadOnly = True
            .Columns(2).ReadOnly = True
            .Columns(3).ReadOnly = True
            .Columns(4).ReadOnly = True
            .Columns(5).ReadOnly = True
        End With
        totalbuy = 0
        totalpendi = 0
        estadocta = String.Empty
        ' Sums column 7 into the overall total and column 13 into the pending balance, skipping
        ' rows marked CANCELADO. For example, rows worth 100 and 50 with balances 60 and 50 give
        ' 150 and 110.
        For Each filas As DataGridViewRow In DtgvListado.Rows
            totalbuy += Decimal.Parse(filas.Cells(7).Value)
            estadocta = filas.Cells(14).Value
            If estadocta.Trim = "CANCELADO" Then
                ' Locking cell 0 stops a settled row from being ticked for collection.
                filas.Cells(0).ReadOnly = True
            Else
                totalpendi += Decimal.Parse(filas.Cells(13).Value)
            End If
        Next
        LblTotal.Text = Normalizar(totalbuy.ToString)
        LblSaldo.Text = Normalizar(totalpendi.ToString)
        ' The collect button is enabled only when the formatted balance is not "0,00".
        If LblSaldo.Text.Trim <> "0,00" Then
            BtnCobrar.Enabled = True
        Else
            BtnCobrar.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Working values for the row currently being collected in BtnCobrar_Click.
    ''' </summary>
    Dim cuotaspagas As Single
    Dim capsaldo As Decimal
    Dim capcuota As Decimal
    Dim capcuotatot As Integer
    Private Sub BtnCobrar_Click(sender As Object, e As EventArgs) Handles BtnCobrar.Click
        Try
            Wikonex()
            ' Selecting row 0 and making its first cell current moves focus onto the grid before
            ' the per-row EndEdit commits pending checkbox edits.
            DtgvListado.Rows(0).Selected = True
            DtgvListado.CurrentCell = DtgvListado.Rows(0).Cells(0)
            numfila = 0
            For Each FILAS As DataGridViewRow In DtgvListado.Rows
                capfactu = String.Empty
                cuotaspagas = 0
                capsaldo = 0
                capcuota = 0
                capprise = String.Empty
                DtgvListado.EndEdit()
                ' numfila advances alongside the For Each, so it always indexes the row being
                ' visited; only rows with the Column1 checkbox ticked are updated.
                If DtgvListado.Rows.Item(numfila).Cells("Column1").Value = True Then
                    With DtgvListado.Rows(numfila)
                        capfactu = .Cells(5).Value
                        ' The next instalment number is the paid count in column 10 plus one.
                        cuotaspagas = Integer.Parse(.Cells(10).Value) + 1
                        capcuota = Decimal.Parse(.Cells(11).Value)
                        capsaldo = Decimal.Parse(.Cells(13).Value)
                        capprise = .Cells(4).Value
                        capcuotatot = Integer.Parse(.Cells(9).Value)
                    End With
                    ' Traced with a total of 300 in 3 instalments of 100. The first payment leaves
                    ' a balance of 200 and 2 remaining. The second leaves 100 with 1 remaining, so
                    ' the instalment becomes the balance. The third reaches 0 and the row is
                    ' marked CANCELADO.
                    capsaldo -= capcuota
                    capcuotatot -= cuotaspagas
                    ' When one instalment remains, it is set to the remaining balance so that any
                    ' rounding left over from the even split is absorbed there.
                    If capcuotatot = 1 Then
                        capcuota = capsaldo
                    End If
                    If capsaldo = 0 Then
                        estadocta = "CANCELADO"
                    Else
                        estadocta = "PENDIENTE"
                    End If
                    cmdemploy = Nothing
                    cmdemploy = New SqlCommand("sp_buyupdate", mainframe)
                    cmdemploy.CommandType = CommandType.StoredProcedure
                    With cmdemploy.Parameters
                        'AGREGAMOS SOLO LOS PARÁMETROS NECESARIOS Y EL VALOR QUE TOMARÁN 
                        .AddWithValue("@usuario", lblUsuario.Text.Trim)
                        .AddWithValue("@empresa", capprise.Trim)
                        .AddWithValue("@factura", capfactu.Trim)
                        .AddWithValue("@valcuota", Puntos(capcuota))
                        .AddWithValue("@newcuota", cuotaspagas)
                        .AddWithValue("@newsaldo", Puntos(capsaldo))
                        .AddWithValue("@newestado", estadocta.Trim)
                    End With
                    cmdemploy.ExecuteNonQuery()
                    numfila = numfila + 1
                Else
                    numfila = numfila + 1
                End If
            Next
            'ADELANTOS Y MORAS
            numfila = 0
            ' Same ticked-row walk for the advances grid, using the Column2 checkbox and a counter
            ' restarted at 0.
            For Each FILAS As DataGridViewRow In DtgvAdelanto.Rows
                If DtgvAdelanto.Rows.Item(numfila).Cells("Column2").Value = True Then
                    cmdemploy = Nothing
                    cmdemploy = New SqlCommand("sp_adelupdate", mainframe)
                    cmdemploy.CommandType = CommandType.StoredProcedure
                    With cmdemploy.Parameters
                        'AGREGAMOS SOLO LOS PARÁMETROS NECESARIOS Y EL VALOR QUE TOMARÁN 
                        .AddWithValue("@usuario", lblUsuario.Text.Trim)
                        .AddWithValue("@fecha", DtgvAdelanto.Rows(numfila).Cells(1).Value)
                    End With
                    cmdemploy.ExecuteNonQuery()
                    numfila = numfila + 1
                Else
                    numfila = numfila + 1
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' Reloads both grids so the totals and the collect button reflect the updates.
        Cargacompras()
    End Sub


    Private Sub TxtPagos_TextChanged(sender As Object, e As EventArgs) Handles TxtPagos.TextChanged
        ' A purchase can be entered only while the instalment amount is not "0,00".
        If TxtPagos.Text.Trim <> "0,00" Then
            BtnIngresa.Enabled = True
        Else
            BtnIngresa.Enabled = False
        End If
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

End Class
