''' <summary>
''' Windows form that reports cash closings for a whole year, one month or a single day, for all
''' users or one chosen employee. BtnCargadat_Click sums income and expenses from tbdsCierrePrin
''' into the summary labels, then loads one joined row per personal closing into DtgvDetalles.
''' Grilla then labels that grid, totals its amount columns and copies the first row's deposit
''' fields into edit boxes, which BtnActualiza_Click writes back by closing number. Separately,
''' picking a report type in CmbOpciones makes Cargardatos fill DtgvDetalless with payment or
''' expense rows for the chosen period and for the user that CmbPersonal set. The option and combo
''' handlers only toggle controls and set shared fields (codeven, tiporepor, the date strings) that
''' the loaders read later, and each handler that queries calls Wikonex first and Wikclose in
''' Finally.
''' </summary>
Public Class SrptCierre
    ''' <summary>
    ''' Command for the income and expense totals; a new instance replaces it on every load, and
    ''' lectorcierre reads its single result row.
    ''' </summary>
    Dim cmdcierre As New SqlClient.SqlCommand
    Dim lectorcierre As SqlClient.SqlDataReader
    ''' <summary>
    ''' Adapter that fills setcierre with the per-closing detail rows; it is rebuilt on each load so
    ''' its SelectCommand carries that load's query text and parameters.
    ''' </summary>
    Dim adpcierre As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Holds the detail result. Only its rows are cleared between loads, which is enough because
    ''' all six detail queries return the same 23 columns in the same order.
    ''' </summary>
    ReadOnly setcierre As New DataSet
    ''' <summary>
    ''' View that DtgvDetalles binds to; it is pointed at the freshly filled table after each load.
    ''' </summary>
    ReadOnly tablecierre As New DataView
    ReadOnly textcierres As String
    Dim codeven As String
    ''' <summary>
    ''' Report type code set from CmbOpciones (ODT, CMP, VDT, CRT or GST); it keeps its last value
    ''' when the combo text matches none of them.
    ''' </summary>
    Dim tiporepor As String
    ''' <summary>
    ''' rangos and rangosg are the WHERE tails appended to the payment queries and to the expense
    ''' query; they differ only in the date and ordering column names.
    ''' </summary>
    Dim rangos As String
    Dim rangosg As String
    Dim fecdesde As String
    Dim fechasta As String
    ''' <summary>
    ''' Running sum reused by every column total in Grilla; it is reset to zero before each column.
    ''' </summary>
    Dim Total As Decimal
    ''' <summary>
    ''' totaldet, efecto and tarjeto accumulate the second grid's total, cash and card amounts in
    ''' Cargardatos.
    ''' </summary>
    Dim totaldet As Decimal
    Dim ahoy As Integer
    Dim efecto As Decimal
    Dim tarjeto As Decimal
    ''' <summary>
    ''' Row index advanced alongside the For Each loop in Cargardatos, so the payment-form cell is
    ''' read from the same row whose amount is being summed.
    ''' </summary>
    Dim nfila As Integer

    ''' <summary>
    ''' Activated fires every time the form regains focus, not just once, so the employee list is
    ''' cleared and rebuilt on each activation; this discards the current selection while codeven
    ''' keeps the user code already looked up.
    ''' </summary>
    Private Sub SrptCierre_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.CmbEmploy.Items.Clear()
        Try
            Wikonex()
            textemploy = String.Empty
            ' Three user codes are left out of the list, and names are ordered by surname.
            textemploy = "SELECT trbapel, trbnom, trbced, trbusr FROM dbo.tbdsEmpleados 
                          WHERE (trbusr<>'AMTORRES1' AND trbusr<>'CONSULTORIO' AND trbusr<>'RDSALAS7') ORDER BY trbapel"
            cmdemploy = Nothing
            cmdemploy = New SqlClient.SqlCommand(textemploy, mainframe)
            lectoremploy = cmdemploy.ExecuteReader
            Do While lectoremploy.Read
                ' Each entry reads surname, first name, ' / ', then the id number;
                ' CmbEmploy_SelectedIndexChanged relies on the id being the last ten characters.
                Me.CmbEmploy.Items.Add(lectoremploy.Item("trbapel") & " " & lectoremploy.Item("trbnom") & " / " &
                    lectoremploy.Item("trbced"))
            Loop
            lectoremploy.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' For any value of mainframe other than DBNull.Value the Else branch runs Wikclose,
            ' after the Catch block's own call when an exception occurred.
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fixed form width, the title, the background image from the path in Base and the
    ''' icon, then fills the list of selectable years.
    ''' </summary>
    Private Sub SrptCierre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 1330
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base)
        Me.Icon = My.Resources.logo
        Me.DtpFecha.Value = Now
        ahoy = 0
        ' Years from 2019 up to the current one are added in order and ahoy ends as the last one
        ' added, so with the clock in year Y the year box starts on Y; before 2019 the loop would
        ' not run and ahoy would stay 0.
        For k As Integer = 2019 To Now.Year
            Me.DudAnio.Items.Add(k)
            ahoy = k
        Next
        Me.DudAnio.Text = ahoy
    End Sub

    ''' <summary>
    ''' Whole-year mode clears the month, zeroes the three summary labels in the comma-decimal form,
    ''' and enables the seller and date groups and the load button at once, since no month is
    ''' needed.
    ''' </summary>
    Private Sub OptTotalano_Click(sender As Object, e As EventArgs) Handles OptTotalano.Click
        If OptTotalano.Checked = True Then
            Me.CmbMes.SelectedIndex = -1
            Me.LblIngre.Text = "0,00"
            Me.LblEgre.Text = "0,00"
            Me.LblCierre.Text = "0,00"
            Me.CmbMes.Enabled = False
            Me.gpbVenta.Enabled = True
            Me.gpbFecha.Enabled = True
            Me.BtnCargadat.Enabled = True
            Me.BtnCargadat.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Month mode keeps the load button and both groups disabled until CmbMes_SelectedIndexChanged
    ''' sees a month; clearing SelectedIndex here leaves CmbMes blank, so that handler cannot enable
    ''' them early.
    ''' </summary>
    Private Sub OptMes_Click(sender As Object, e As EventArgs) Handles OptMes.Click
        If OptMes.Checked = True Then
            CmbMes.SelectedIndex = -1
            Me.LblIngre.Text = "0,00"
            Me.LblEgre.Text = "0,00"
            Me.LblCierre.Text = "0,00"
            Me.CmbMes.Enabled = True
            Me.gpbVenta.Enabled = False
            Me.gpbFecha.Enabled = False
            Me.BtnCargadat.Enabled = False
            Me.CmbMes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Any non-blank month enables loading; blank text, as when another handler resets
    ''' SelectedIndex to -1, changes nothing.
    ''' </summary>
    Private Sub CmbMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMes.SelectedIndexChanged
        If Me.CmbMes.Text.Trim = String.Empty Then
        Else
            Me.gpbVenta.Enabled = True
            Me.gpbFecha.Enabled = True
            Me.BtnCargadat.Enabled = True
            Me.BtnCargadat.Focus()
        End If
    End Sub

    Private Sub OptVende_Click(sender As Object, e As EventArgs) Handles OptVende.Click
        If OptVende.Checked = True Then
            Me.CmbEmploy.SelectedIndex = -1
            Me.CmbEmploy.Enabled = False
            Me.BtnCargadat.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Single-seller mode unlocks the employee combo; clearing its selection does not reset
    ''' codeven, which keeps the previous employee's code until a new name is picked.
    ''' </summary>
    Private Sub OptVendedor_Click(sender As Object, e As EventArgs) Handles OptVendedor.Click
        If OptVendedor.Checked = True Then
            Me.CmbEmploy.SelectedIndex = -1
            Me.CmbEmploy.Enabled = True
            Me.CmbEmploy.Focus()
        End If
    End Sub

    Private Sub CmbEmploy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmploy.SelectedIndexChanged
        If CmbEmploy.Text.Trim = String.Empty Then
        Else
            codeven = String.Empty
            ' Right(…,10) takes the id from the end of the 'surname name / id' text built on
            ' activation; an id shorter than ten characters would bring part of the ' / '
            ' separator along and then match no employee.
            codeven = Strings.Right(Me.CmbEmploy.Text.Trim, 10)
            Try
                Wikonex()
                textemploy = String.Empty
                textemploy = "SELECT trbusr FROM dbo.tbdsEmpleados WHERE trbced=@ced"
                cmdemploy = Nothing
                cmdemploy = New SqlClient.SqlCommand(textemploy, mainframe)
                cmdemploy.Parameters.AddWithValue("@ced", codeven.Trim)
                lectoremploy = cmdemploy.ExecuteReader
                ' Read is not checked, so when no employee has that id, Item throws, the message
                ' is shown and codeven is left holding the id text rather than a user code.
                lectoremploy.Read()
                ' From here codeven holds the employee's trbusr code, which the per-seller
                ' branches of BtnCargadat_Click send as @usr.
                codeven = lectoremploy.Item("trbusr")
                lectoremploy.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) Then
                Else
                    Wikclose()
                End If
            End Try
            Me.BtnCargadat.Focus()
        End If
    End Sub

    ''' <summary>
    ''' All-closings mode unticks the year and month options so one must be picked again, and sets
    ''' the date picker to now and disables it, since only the year or month selects closings.
    ''' </summary>
    Private Sub OptTodocie_Click(sender As Object, e As EventArgs) Handles OptTodocie.Click
        If OptTodocie.Checked = True Then
            Me.gpbMeses.Enabled = True
            Me.OptTotalano.Checked = False
            Me.OptMes.Checked = False
            Me.CmbMes.SelectedIndex = -1
            Me.CmbMes.Enabled = False
            Me.DtpFecha.Value = Now
            Me.DtpFecha.Enabled = False
            Me.BtnCargadat.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Single-date mode unticks year and month and disables their group; this routes
    ''' BtnCargadat_Click past its year and month branches to the date branches, and routes
    ''' Cargardatos to its date filter because CmbMes is left blank.
    ''' </summary>
    Private Sub OptFeccie_Click(sender As Object, e As EventArgs) Handles OptFeccie.Click
        If OptFeccie.Checked = True Then
            Me.gpbMeses.Enabled = False
            Me.OptTotalano.Checked = False
            Me.OptMes.Checked = False
            Me.CmbMes.SelectedIndex = -1
            Me.CmbMes.Enabled = False
            Me.DtpFecha.Value = Now
            Me.DtpFecha.Enabled = True
            Me.BtnFsube.Enabled = True
            Me.BtnFbaja.Enabled = True
            Me.DtpFecha.Focus()
        End If
    End Sub

    Private Sub BtnFsube_Click(sender As Object, e As EventArgs) Handles BtnFsube.Click
        ' Steps the picker one day and copies its year into DudAnio, because the date queries also
        ' filter YEAR(ciefec)=@anio from DudAnio; stepping forward from the last day of a year
        ' moves DudAnio to the next year.
        Me.DtpFecha.Value = Me.DtpFecha.Value.AddDays(1)
        Me.DudAnio.Text = Me.DtpFecha.Value.Year
    End Sub

    Private Sub BtnFbaja_Click(sender As Object, e As EventArgs) Handles BtnFbaja.Click
        ' Same as BtnFsube_Click but one day back; stepping back from the first day of a year
        ' moves DudAnio to the previous year.
        Me.DtpFecha.Value = Me.DtpFecha.Value.AddDays(-1)
        Me.DudAnio.Text = Me.DtpFecha.Value.Year
    End Sub

    ''' <summary>
    ''' Works in two stages on one connection: the year or month income and expense sums go into the
    ''' summary labels, then the detail query chosen by period mode and seller mode is filled and
    ''' handed to Grilla. pmes, pusr and pfecha stay Nothing unless the chosen branch needs them.
    ''' </summary>
    Private Sub BtnCargadat_Click(sender As Object, e As EventArgs) Handles BtnCargadat.Click
        Dim pmes As String = Nothing
        Dim pusr As String = Nothing
        Dim pfecha As String = Nothing
        Try
            Wikonex()
            ' Neither summary branch runs in single-date mode, so the three summary labels then
            ' keep the values they showed before.
            If Me.OptTotalano.Checked = True Then
                textcierre = String.Empty
                textcierre = "SELECT SUM(cieingre) AS ingresos, SUM(cieegre) AS egresos " &
                             "FROM dbo.tbdsCierrePrin WHERE YEAR(ciefec)=@anio"
                cmdcierre = Nothing
                cmdcierre = New SqlClient.SqlCommand(textcierre, mainframe)
                cmdcierre.Parameters.AddWithValue("@anio", Me.DudAnio.Text.Trim)
                lectorcierre = cmdcierre.ExecuteReader
                ' A SUM without GROUP BY returns exactly one row even when no closing matches, so
                ' a single Read reaches the result.
                lectorcierre.Read()
                Me.LblIngre.Text = Normalizar(lectorcierre.Item("ingresos"))
                Me.LblEgre.Text = Normalizar(lectorcierre.Item("egresos"))
                lectorcierre.Close()
                ' The net is computed by parsing the two label texts back, so Normalizar's output
                ' must be text Decimal.Parse accepts in the current culture; income 1500.00 and
                ' expenses 400.00 give 1100.00.
                Me.LblCierre.Text = Normalizar(Decimal.Parse(LblIngre.Text.Trim) - Decimal.Parse(LblEgre.Text.Trim))
            ElseIf Me.OptMes.Checked = True Then
                textcierre = String.Empty
                textcierre = "SELECT SUM(cieingre) AS ingresos, SUM(cieegre) AS egresos " &
                             "FROM dbo.tbdsCierrePrin WHERE MONTH(ciefec)=@mes AND YEAR(ciefec)=@anio"
                cmdcierre = Nothing
                cmdcierre = New SqlClient.SqlCommand(textcierre, mainframe)
                cmdcierre.Parameters.AddWithValue("@mes", Meses(Me.CmbMes.Text.Trim))
                cmdcierre.Parameters.AddWithValue("@anio", Me.DudAnio.Text.Trim)
                lectorcierre = cmdcierre.ExecuteReader
                lectorcierre.Read()
                Me.LblIngre.Text = Normalizar(lectorcierre.Item("ingresos"))
                Me.LblEgre.Text = Normalizar(lectorcierre.Item("egresos"))
                lectorcierre.Close()
                Me.LblCierre.Text = Normalizar(Decimal.Parse(LblIngre.Text.Trim) - Decimal.Parse(LblEgre.Text.Trim))
            End If
            ' Detaching first means a failed query leaves the grid empty instead of showing the
            ' previous load's rows.
            Me.DtgvDetalles.DataSource = Nothing
            If OptTotalano.Checked = True And OptVende.Checked = True Then
                textcierre = String.Empty
                ' Every detail query pairs each personal closing row in tbdsCierrePerso with its
                ' header in tbdsCierrePrin (same closing number) and its row in tbdsCierreConcil
                ' (same closing number and same user), so a closing shared by several users yields
                ' one row per user.
                textcierre = "SELECT p.ciepnum, c.ciefec,  p.ciepusr, p.ciepodt, p.ciepcmp, p.ciepvdt, p.ciepcrt, p.ciepgst,
	                                 r.ciecefe, r.ciecche, r.ciectar, r.ciectra, r.cieclote, p.ciepadel, p.ciepfalta, p.ciepsobra, p.ciepobs, c.cieusr, c.ciedep, c.ciedepfec, c.ciedepval, c.ciedepobs, c.cienum
                              FROM dbo.tbdsCierrePrin c, dbo.tbdsCierrePerso p
                              INNER JOIN dbo.tbdsCierreConcil r 
                              ON r.ciecnum=p.ciepnum
                              WHERE YEAR(ciefec)=@anio AND p.ciepusr=r.ciecusr AND c.cienum=p.ciepnum"
            ElseIf OptMes.Checked = True And OptVende.Checked = True Then
                textcierre = String.Empty
                ' pmes is set only in month branches; other branches send @mes as an empty string
                ' that their query text never references.
                pmes = Meses(Me.CmbMes.Text.Trim)
                textcierre = "SELECT p.ciepnum, c.ciefec,  p.ciepusr, p.ciepodt, p.ciepcmp, p.ciepvdt, p.ciepcrt, p.ciepgst,
	                                 r.ciecefe, r.ciecche, r.ciectar, r.ciectra, r.cieclote, p.ciepadel, p.ciepfalta, p.ciepsobra, p.ciepobs, c.cieusr, c.ciedep, c.ciedepfec, c.ciedepval, c.ciedepobs, c.cienum
                              FROM dbo.tbdsCierrePrin c, dbo.tbdsCierrePerso p
                              INNER JOIN dbo.tbdsCierreConcil r 
                              ON r.ciecnum=p.ciepnum
                              WHERE MONTH(ciefec)=@mes AND YEAR(ciefec)=@anio AND p.ciepusr=r.ciecusr AND c.cienum=p.ciepnum"
            ElseIf OptTotalano.Checked = True And OptVendedor.Checked = True Then
                textcierre = String.Empty
                pusr = codeven.Trim
                textcierre = "SELECT p.ciepnum, c.ciefec,  p.ciepusr, p.ciepodt, p.ciepcmp, p.ciepvdt, p.ciepcrt, p.ciepgst,
	                                 r.ciecefe, r.ciecche, r.ciectar, r.ciectra, r.cieclote, p.ciepadel, p.ciepfalta, p.ciepsobra, p.ciepobs, c.cieusr, c.ciedep, c.ciedepfec, c.ciedepval, c.ciedepobs, c.cienum
                              FROM dbo.tbdsCierrePrin c, dbo.tbdsCierrePerso p
                              INNER JOIN dbo.tbdsCierreConcil r 
                              ON r.ciecnum=p.ciepnum
                              WHERE YEAR(ciefec)=@anio AND p.ciepusr=r.ciecusr AND c.cienum=p.ciepnum AND p.ciepusr=@usr"
            ElseIf OptMes.Checked = True And OptVendedor.Checked = True Then
                textcierre = String.Empty
                ' In the per-seller month and date branches one specific user code is rewritten to
                ' another spelling before it becomes @usr; codeven itself is reassigned, so the
                ' rewritten code persists into later loads.
                If codeven.Trim = "AMTORRES1" Then
                    codeven = "AMTORRES01"
                End If
                pmes = Meses(Me.CmbMes.Text.Trim)
                pusr = codeven.Trim
                textcierre = "SELECT p.ciepnum, c.ciefec,  p.ciepusr, p.ciepodt, p.ciepcmp, p.ciepvdt, p.ciepcrt, p.ciepgst,
	                                 r.ciecefe, r.ciecche, r.ciectar, r.ciectra, r.cieclote, p.ciepadel, p.ciepfalta, p.ciepsobra, p.ciepobs, c.cieusr, c.ciedep, c.ciedepfec, c.ciedepval, c.ciedepobs, c.cienum
                              FROM dbo.tbdsCierrePrin c, dbo.tbdsCierrePerso p
                              INNER JOIN dbo.tbdsCierreConcil r 
                              ON r.ciecnum=p.ciepnum
                              WHERE MONTH(ciefec)=@mes AND YEAR(ciefec)=@anio AND p.ciepusr=r.ciecusr AND c.cienum=p.ciepnum AND p.ciepusr=@usr"
            ElseIf OptFeccie.Checked = True And OptVende.Checked = True Then
                textcierre = String.Empty
                ' Only the picker's day is sent, as yyyy-MM-dd, so neither the time of day nor the
                ' culture's date format reaches the comparison with ciefec.
                pfecha = Format(Me.DtpFecha.Value, "yyyy-MM-dd")
                ' DudAnio is set from the picker before the parameters are added, so @anio agrees
                ' with the day sent in @fecha.
                Me.DudAnio.Text = Me.DtpFecha.Value.Year
                textcierre = "SELECT p.ciepnum, c.ciefec,  p.ciepusr, p.ciepodt, p.ciepcmp, p.ciepvdt, p.ciepcrt, p.ciepgst,
	                                 r.ciecefe, r.ciecche, r.ciectar, r.ciectra, r.cieclote, p.ciepadel, p.ciepfalta, p.ciepsobra, p.ciepobs, c.cieusr, c.ciedep, c.ciedepfec, c.ciedepval, c.ciedepobs, c.cienum
                              FROM dbo.tbdsCierrePrin c, dbo.tbdsCierrePerso p
                              INNER JOIN dbo.tbdsCierreConcil r 
                              ON r.ciecnum=p.ciepnum
                              WHERE p.ciepusr=r.ciecusr AND c.cienum=p.ciepnum AND ciefec=@fecha AND YEAR(ciefec)=@anio"
            ElseIf OptFeccie.Checked = True And OptVendedor.Checked = True Then
                If codeven.Trim = "AMTORRES1" Then
                    codeven = "AMTORRES01"
                End If
                pfecha = Format(Me.DtpFecha.Value, "yyyy-MM-dd")
                Me.DudAnio.Text = Me.DtpFecha.Value.Year
                pusr = codeven.Trim
                textcierre = "SELECT p.ciepnum, c.ciefec,  p.ciepusr, p.ciepodt, p.ciepcmp, p.ciepvdt, p.ciepcrt, p.ciepgst,
	                                 r.ciecefe, r.ciecche, r.ciectar, r.ciectra, r.cieclote, p.ciepadel, p.ciepfalta, p.ciepsobra, p.ciepobs, c.cieusr, c.ciedep, c.ciedepfec, c.ciedepval, c.ciedepobs, c.cienum
                              FROM dbo.tbdsCierrePrin c, dbo.tbdsCierrePerso p
                              INNER JOIN dbo.tbdsCierreConcil r 
                              ON r.ciecnum=p.ciepnum
                              WHERE ciefec=@fecha AND YEAR(ciefec)=@anio AND p.ciepusr=r.ciecusr AND c.cienum=p.ciepnum AND p.ciepusr=@usr"
            End If
            adpcierre = Nothing
            ' Only rows are cleared; the table and its columns stay, which works because every
            ' detail query returns the same column list.
            setcierre.Clear()
            adpcierre = New SqlClient.SqlDataAdapter(textcierre, mainframe)
            ' All four parameters are added whichever query was built; each text references only
            ' some of them, and the unused ones go as empty strings, so one parameter block serves
            ' all six texts.
            adpcierre.SelectCommand.Parameters.AddWithValue("@anio", Me.DudAnio.Text.Trim)
            adpcierre.SelectCommand.Parameters.AddWithValue("@mes", If(pmes, String.Empty))
            adpcierre.SelectCommand.Parameters.AddWithValue("@usr", If(pusr, String.Empty))
            adpcierre.SelectCommand.Parameters.AddWithValue("@fecha", If(pfecha, String.Empty))
            adpcierre.Fill(setcierre)
            ' Tables(0) is the single table Fill creates on the first load and refills afterwards;
            ' pointing the view at it shows the new rows.
            tablecierre.Table = setcierre.Tables(0)
            Me.DtgvDetalles.DataSource = tablecierre
            ' Grilla must run after binding because it addresses the grid's columns by position.
            Grilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Labels, sizes and colours the 23 bound columns by position, so any change to the column
    ''' order of the detail SELECT lists must be mirrored here. It then sums each amount column over
    ''' all grid rows into its label, derives net cash and the grand total from those labels, and
    ''' copies the deposit fields and closing number from the first row into the boxes used by
    ''' BtnActualiza_Click.
    ''' </summary>
    Private Sub Grilla()
        With DtgvDetalles
            .Columns(0).HeaderText = "Nº CIERRE"
            .Columns(1).HeaderText = "FECHA CIERRE"
            .Columns(2).HeaderText = "USUARIO"
            .Columns(3).HeaderText = "ORD. TRAB."
            .Columns(4).HeaderText = "CMP. CAJA"
            .Columns(5).HeaderText = "VENTAS"
            .Columns(6).HeaderText = "CERTIFI."
            .Columns(7).HeaderText = "GASTOS"
            .Columns(8).HeaderText = "EFECTIVO"
            .Columns(9).HeaderText = "CHEQUES"
            .Columns(10).HeaderText = "TARJETAS"
            .Columns(11).HeaderText = "TRANSFER."
            .Columns(12).HeaderText = "Nº LOTE"
            .Columns(13).HeaderText = "ADELANTOS"
            .Columns(14).HeaderText = "FALTANTES"
            .Columns(15).HeaderText = "SOBRANTES"
            .Columns(16).HeaderText = "OBSERVAC."
            .Columns(17).HeaderText = "USRCIERRE"
            .Columns(18).HeaderText = "DEPOSITO"
            .Columns(19).HeaderText = "FECHADEPOSITO"
            .Columns(20).HeaderText = "VALORDEPOSITO"
            .Columns(21).HeaderText = "OBSERVAC."
            .Columns(22).HeaderText = "numcierre"

            ' Columns 17 to 22 hold the closing's user and deposit data, which are shown in the
            ' text boxes instead of the grid.
            .Columns(17).Visible = False
            .Columns(18).Visible = False
            .Columns(19).Visible = False
            .Columns(20).Visible = False
            .Columns(21).Visible = False
            .Columns(22).Visible = False

            .Columns(0).Width = 63
            .Columns(1).Width = 73
            .Columns(2).Width = 73
            .Columns(3).Width = 65
            .Columns(4).Width = 65
            .Columns(5).Width = 65
            .Columns(6).Width = 65
            .Columns(7).Width = 65
            .Columns(8).Width = 65
            .Columns(9).Width = 65
            .Columns(10).Width = 65
            .Columns(11).Width = 65
            .Columns(12).Width = 65
            .Columns(13).Width = 75
            .Columns(14).Width = 75
            .Columns(15).Width = 75
            .Columns(16).Width = 125

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(2).DefaultCellStyle.BackColor = Color.PeachPuff
            .Columns(7).DefaultCellStyle.BackColor = Color.PeachPuff
            .Columns(12).DefaultCellStyle.BackColor = Color.Honeydew
            .Columns(13).DefaultCellStyle.BackColor = Color.Beige
            .Columns(14).DefaultCellStyle.BackColor = Color.Coral
            .Columns(15).DefaultCellStyle.BackColor = Color.Yellow

        End With
        ' Assigning Nothing to a Decimal sets it to 0, restarting the sum. A cell that
        ' Decimal.Parse cannot read throws, and the exception reaches the Catch of
        ' BtnCargadat_Click, which shows it.
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(3).Value) 'ODT'
        Next
        Me.LblOdt.Text = Normalizar(Total.ToString)
        '----------------------------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(4).Value) 'CMP'
        Next
        Me.LblCmp.Text = Normalizar(Total.ToString)
        '---------------------------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(5).Value) 'VDT'
        Next
        Me.LblVdt.Text = Normalizar(Total.ToString)
        '-----------------------------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(6).Value) 'CRT'
        Next
        Me.LblCrt.Text = Normalizar(Total.ToString)
        '-------------------------------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(7).Value) 'GTS'
        Next
        Me.LblGst.Text = Normalizar(Total.ToString)
        '------------------------------------------------------------------------------------'
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(13).Value) 'ADEL'
        Next
        Me.LblAdel.Text = Normalizar(Total.ToString)
        '----------------------------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(14).Value) 'FALT'
        Next
        Me.LblFal.Text = Normalizar(Total.ToString)
        '---------------------------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(15).Value) 'SOBR'
        Next
        Me.LblSobra.Text = Normalizar(Total.ToString)
        '---------------------------------------------------------------------------------

        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(8).Value) 'EFCTV'
        Next
        ' Net cash is cash minus expenses minus advances, read back from LblGst and LblAdel, so
        ' those labels must be filled first; cash 500, expenses 50 and advances 20 give 430.
        Total = (Total - Decimal.Parse(Me.LblGst.Text.Trim)) - Decimal.Parse(Me.LblAdel.Text.Trim)
        Me.LblEfectivo.Text = Normalizar(Total.ToString)

        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(9).Value) 'CHQS'
        Next
        Me.LblCheques.Text = Normalizar(Total.ToString)
        '-----------------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(10).Value) 'TRJTS
        Next
        Me.LblTarjetas.Text = Normalizar(Total.ToString)
        '----------------------------------------------------------------
        Total = Nothing
        For Each row As DataGridViewRow In DtgvDetalles.Rows
            Total += Decimal.Parse(row.Cells(11).Value) 'TRNSF'
        Next
        Me.LblTrans.Text = Normalizar(Total.ToString)
        '---------------------------------------------------------------
        Me.LblTotal.Text = Normalizar(Decimal.Parse(LblEfectivo.Text.Trim) + Decimal.Parse(LblCheques.Text.Trim) + Decimal.Parse(LblTarjetas.Text.Trim) + Decimal.Parse(LblTrans.Text.Trim))
        ' Deposit fields come from the closing header on the first row only; when the result spans
        ' several closings, the others' deposit data are not shown. LblNumcie then names the
        ' closing that BtnActualiza_Click updates.
        Me.TxtUsr.Text = DtgvDetalles.Rows(0).Cells(17).Value
        Me.TxtDepdoc.Text = DtgvDetalles.Rows(0).Cells(18).Value
        Me.TxtDepFec.Text = DtgvDetalles.Rows(0).Cells(19).Value
        ' A stored deposit date of '-' is replaced by today's date in yyyy/MM/dd, so the box holds
        ' a usable date if the deposit is then saved.
        If TxtDepFec.Text.Trim = "-" Then
            TxtDepFec.Text = Format(Now, "yyyy/MM/dd")
        End If
        Me.TxtDepval.Text = DtgvDetalles.Rows(0).Cells(20).Value
        Me.TxtObs.Text = DtgvDetalles.Rows(0).Cells(21).Value
        Me.LblNumcie.Text = DtgvDetalles.Rows(0).Cells(22).Value

    End Sub

    Private Sub CmbPersonal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPersonal.SelectedIndexChanged
        Me.CmbOpciones.SelectedIndex = -1
        Me.DtgvDetalless.DataSource = Nothing
        If Me.CmbPersonal.Text.Trim = "Todos" Then
            Me.LblUsr.Text = "USUARIO"
        ElseIf Me.CmbPersonal.Text.Trim = "Ana Torres" Then
            Me.LblUsr.Text = "AMTORRES01"
        ElseIf Me.CmbPersonal.Text.Trim = "Lucia Vega" Then
            Me.LblUsr.Text = "LBVEGA3"
        ElseIf Me.CmbPersonal.Text.Trim = "Raul Salas" Then
            Me.LblUsr.Text = "RDSALAS7"
        End If
    End Sub

    ''' <summary>
    ''' Translates the displayed report name into the code compared with tdetacrom and used by
    ''' Cargardatos's branches, then loads at once; text matching none of the five names keeps the
    ''' previous code.
    ''' </summary>
    Private Sub CmbOpciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbOpciones.SelectedIndexChanged
        If Me.CmbOpciones.Text.Trim = "Orden de Trabajo" Then
            tiporepor = "ODT"
        ElseIf Me.CmbOpciones.Text.Trim = "Comprobantes de Caja" Then
            tiporepor = "CMP"
        ElseIf Me.CmbOpciones.Text.Trim = "Ventas" Then
            tiporepor = "VDT"
        ElseIf Me.CmbOpciones.Text.Trim = "Certificados/Examen" Then
            tiporepor = "CRT"
        ElseIf Me.CmbOpciones.Text.Trim = "Gastos" Then
            tiporepor = "GST"
        End If
        Cargardatos()
    End Sub

    ''' <summary>
    ''' Builds a date filter from the period mode, then chooses one of ten query texts by report
    ''' type and by whether LblUsr names a user. It fills detaset and shows it in DtgvDetalless with
    ''' headers and totals that depend on the result shape: payment rows for ODT, CMP, CRT and VDT,
    ''' and expense rows for GST. Nothing is queried when tiporepor is blank.
    ''' </summary>
    Private Sub Cargardatos()
        rangos = String.Empty
        rangosg = String.Empty
        ' Period checks run in this order: whole year, then any non-blank month, then single date;
        ' in year mode a year Y gives the range Y/01/01 to Y/12/31.
        If OptTotalano.Checked = True Then
            fecdesde = Me.DudAnio.Text.Trim & "/01/01"
            fechasta = Me.DudAnio.Text.Trim & "/12/31"
            rangos = "d.tdetpgfecha BETWEEN @desde AND @hasta ORDER BY d.tdetpgdocu"
            rangosg = "gstfecha BETWEEN @desde AND @hasta ORDER BY gstdoc"
        ElseIf Me.CmbMes.Text.Trim <> String.Empty Then
            Select Case Me.CmbMes.Text.Trim
                Case "ENERO"
                    fecdesde = Me.DudAnio.Text.Trim & "/01/01"
                    fechasta = Me.DudAnio.Text.Trim & "/01/31"
                Case "FEBRERO"
                    fecdesde = Me.DudAnio.Text.Trim & "/02/01"
                    fechasta = Me.DudAnio.Text.Trim & "/02/28"
                    Dim aniofeb As Integer
                    ' February ends on the 29th only in a leap year; TryParse and the 1 to 9999
                    ' check come first because Date.IsLeapYear throws outside that range. A year
                    ' divisible by 4 but not by 100 ends on the 29th, and one divisible by 100 but
                    ' not by 400 ends on the 28th.
                    If Integer.TryParse(Me.DudAnio.Text.Trim, aniofeb) AndAlso aniofeb >= 1 AndAlso aniofeb <= 9999 AndAlso Date.IsLeapYear(aniofeb) Then
                        fechasta = Me.DudAnio.Text.Trim & "/02/29"
                    End If
                Case "MARZO"
                    fecdesde = Me.DudAnio.Text.Trim & "/03/01"
                    fechasta = Me.DudAnio.Text.Trim & "/03/31"
                Case "ABRIL"
                    fecdesde = Me.DudAnio.Text.Trim & "/04/01"
                    fechasta = Me.DudAnio.Text.Trim & "/04/30"
                Case "MAYO"
                    fecdesde = Me.DudAnio.Text.Trim & "/05/01"
                    fechasta = Me.DudAnio.Text.Trim & "/05/31"
                Case "JUNIO"
                    fecdesde = Me.DudAnio.Text.Trim & "/06/01"
                    fechasta = Me.DudAnio.Text.Trim & "/06/30"
                Case "JULIO"
                    fecdesde = Me.DudAnio.Text.Trim & "/07/01"
                    fechasta = Me.DudAnio.Text.Trim & "/07/31"
                Case "AGOSTO"
                    fecdesde = Me.DudAnio.Text.Trim & "/08/01"
                    fechasta = Me.DudAnio.Text.Trim & "/08/31"
                Case "SEPTIEMBRE"
                    fecdesde = Me.DudAnio.Text.Trim & "/09/01"
                    fechasta = Me.DudAnio.Text.Trim & "/09/30"
                Case "OCTUBRE"
                    fecdesde = Me.DudAnio.Text.Trim & "/10/01"
                    fechasta = Me.DudAnio.Text.Trim & "/10/31"
                Case "NOVIEMBRE"
                    fecdesde = Me.DudAnio.Text.Trim & "/11/01"
                    fechasta = Me.DudAnio.Text.Trim & "/11/30"
                Case "DICIEMBRE"
                    fecdesde = Me.DudAnio.Text.Trim & "/12/01"
                    fechasta = Me.DudAnio.Text.Trim & "/12/31"
            End Select
            rangos = "d.tdetpgfecha BETWEEN @desde AND @hasta ORDER BY d.tdetpgdocu"
            rangosg = "gstfecha BETWEEN @desde AND @hasta ORDER BY gstdoc"
        ElseIf OptFeccie.Checked = True Then
            ' capfecha is set only here, so in range modes @fecha carries whatever value it last
            ' held, which those query texts never reference.
            capfecha = Format(Me.DtpFecha.Value, "yyyy-MM-dd")
            rangos = "d.tdetpgfecha=@fecha ORDER BY d.tdetpgdocu"
            rangosg = "gstfecha=@fecha ORDER BY gstdoc"
        End If
        Try
            Wikonex()
            Me.DtgvDetalless.DataSource = Nothing
            Me.DtgvDetalless.Refresh()
            textdetalles = String.Empty
            If tiporepor.Trim <> String.Empty Then
                ' LblUsr holds one person's user code or the sentinel USUARIO for everyone; each
                ' report type has a text for both cases, and the two differ only in the @usr
                ' condition.
                If LblUsr.Text.Trim <> "USUARIO" Then
                    If tiporepor.Trim = "ODT" Then
                        ' ODT payments are joined to their work order and that order's client,
                        ' leaving out annulled orders; DISTINCT merges result rows that are
                        ' identical in every selected column, so two such payment rows count once
                        ' in the totals.
                        textdetalles = "SELECT DISTINCT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE d.tdetpgusr=@usr AND o.ordtrabajo<>'ANULADO' AND d.tdetacrom=@tipo AND " & rangos.Trim
                    ElseIf tiporepor.Trim = "CMP" Then
                        ' CMP joins the cash voucher table in place of work orders and has no
                        ' annulment filter.
                        textdetalles = "SELECT DISTINCT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsCmpCaja o ON d.tdetpgdocu=o.cmpnum  
                                        INNER JOIN dbo.tbdsPacientes p ON o.cmpcodcli=p.pctcod 
                                        WHERE d.tdetpgusr=@usr AND d.tdetacrom=@tipo AND  " & rangos.Trim
                    ElseIf tiporepor.Trim = "GST" Then
                        ' Expenses are selected with *, so the header labels and the Valor column
                        ' used for the total follow tbdsGastos's own column order.
                        textdetalles = "SELECT * FROM dbo.tbdsGastos WHERE gstusr=@usr AND " & rangosg.Trim
                    ElseIf tiporepor.Trim = "CRT" Then
                        ' CRT matches both the 'CRT' and 'EXA' codes in the query text, so @tipo
                        ' is sent but not referenced here.
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE d.tdetpgusr=@usr AND (d.tdetacrom='CRT' OR d.tdetacrom='EXA') AND " & rangos.Trim
                    ElseIf tiporepor.Trim = "VDT" Then
                        ' Sales return order detail lines, so column 2 is the item description and
                        ' column 10 is the part of odtdettotal that each payment row covers. The shared
                        ' headers below cover both shapes.
                        textdetalles = "SELECT o.odtdetord, d.tdetpgusr, o.odtdetdescrip, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo,
                                               COALESCE(o.odtdettotal * d.tdetpgvalor / NULLIF((SELECT SUM(x.tdetpgvalor) FROM dbo.tbdsOrdDetPag x
                                                 WHERE x.tdetpgdocu=d.tdetpgdocu AND x.tdetacrom=d.tdetacrom), 0), 0) AS odtdettotal FROM dbo.tbdsOrdDetalle o 
                                        INNER JOIN dbo.tbdsOrdDetPag d ON o.odtdetord=d.tdetpgdocu  
                                        WHERE d.tdetpgusr=@usr AND d.tdetacrom=@tipo AND " & rangos.Trim
                    End If
                ElseIf LblUsr.Text.Trim = "USUARIO" Then
                    If tiporepor.Trim = "ODT" Then
                        textdetalles = "SELECT DISTINCT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                           d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                    WHERE d.tdetacrom=@tipo AND o.ordtrabajo<>'ANULADO' AND " & rangos.Trim
                    ElseIf tiporepor.Trim = "CMP" Then
                        textdetalles = "SELECT DISTINCT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsCmpCaja o ON d.tdetpgdocu=o.cmpnum  
                                        INNER JOIN dbo.tbdsPacientes p ON o.cmpcodcli=p.pctcod 
                                        WHERE d.tdetacrom=@tipo AND " & rangos.Trim
                    ElseIf tiporepor.Trim = "GST" Then
                        textdetalles = "SELECT * FROM dbo.tbdsGastos WHERE " & rangosg.Trim
                    ElseIf tiporepor.Trim = "CRT" Then
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE (d.tdetacrom='CRT' OR d.tdetacrom='EXA') AND " & rangos.Trim
                    ElseIf tiporepor.Trim = "VDT" Then
                        ' Worked example of the prorated amount: a detail line of 90 on a document
                        ' paid with 60 and 40 under the same code yields 54 and 36. If those
                        ' payments sum to 0, NULLIF makes the divisor NULL and COALESCE reports 0.
                        textdetalles = "SELECT o.odtdetord, d.tdetpgusr, o.odtdetdescrip, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo,
                                               COALESCE(o.odtdettotal * d.tdetpgvalor / NULLIF((SELECT SUM(x.tdetpgvalor) FROM dbo.tbdsOrdDetPag x
                                                 WHERE x.tdetpgdocu=d.tdetpgdocu AND x.tdetacrom=d.tdetacrom), 0), 0) AS odtdettotal FROM dbo.tbdsOrdDetalle o 
                                        INNER JOIN dbo.tbdsOrdDetPag d ON o.odtdetord=d.tdetpgdocu  
                                        WHERE d.tdetacrom=@tipo AND " & rangos.Trim
                    End If
                End If
                detaadp = Nothing
                ' Rows and tables are both cleared so Fill builds a fresh table with this query's
                ' columns; otherwise switching between GST and a payment report would merge two
                ' column sets into one table.
                detaset.Clear()
                detaset.Tables.Clear()
                detaadp = New SqlClient.SqlDataAdapter(textdetalles, mainframe)
                ' Every parameter is supplied each time, and texts reference only the ones they
                ' need, so values such as @usr for everyone or @fecha in range modes go unused.
                detaadp.SelectCommand.Parameters.AddWithValue("@usr", LblUsr.Text.Trim)
                detaadp.SelectCommand.Parameters.AddWithValue("@tipo", tiporepor.Trim)
                detaadp.SelectCommand.Parameters.AddWithValue("@desde", If(fecdesde, String.Empty))
                detaadp.SelectCommand.Parameters.AddWithValue("@hasta", If(fechasta, String.Empty))
                detaadp.SelectCommand.Parameters.AddWithValue("@fecha", If(capfecha, String.Empty).Trim)
                detaadp.Fill(detaset)
                dettable.Table = detaset.Tables(0)
                Me.DtgvDetalless.DataSource = dettable
                ' Payment reports share one header layout, in which column 3 is the payment form
                ' and column 10 the amount.
                If tiporepor.Trim <> "GST" Then
                    With DtgvDetalless
                        .Columns(0).HeaderText = "Nº Docum."
                        .Columns(1).HeaderText = "Paciente/Usuario"
                        .Columns(2).HeaderText = "Usuario/Detalle"
                        .Columns(3).HeaderText = "Forma de Pago"
                        .Columns(4).HeaderText = "Medio de Pago"
                        .Columns(5).HeaderText = "Banco"
                        .Columns(6).HeaderText = "Nº Lote"
                        .Columns(7).HeaderText = "Referencia"
                        .Columns(8).HeaderText = "Tipo de Pago"
                        .Columns(9).HeaderText = "Plazo"
                        .Columns(10).HeaderText = "Valor"
                        .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    Me.LblNumer.Text = DtgvDetalless.Rows.Count
                    nfila = 0
                    efecto = Nothing
                    tarjeto = Nothing
                    totaldet = Nothing
                    ' Rows with payment form EFECTIVO add to cash, rows marked TAR. CREDITO or
                    ' TAR. DEBITO add to cards, and every row adds to the total; rows EFECTIVO 20,
                    ' TAR. DEBITO 30 and a cheque of 10 give cash 20, cards 30 and total 60.
                    For Each row As DataGridViewRow In DtgvDetalless.Rows
                        If DtgvDetalless.Rows(nfila).Cells(3).Value = "EFECTIVO" Then
                            efecto += Decimal.Parse(row.Cells(10).Value)
                        ElseIf DtgvDetalless.Rows(nfila).Cells(3).Value = "TAR. CREDITO" Then
                            tarjeto += Decimal.Parse(row.Cells(10).Value)
                        ElseIf DtgvDetalless.Rows(nfila).Cells(3).Value = "TAR. DEBITO" Then
                            tarjeto += Decimal.Parse(row.Cells(10).Value)
                        End If
                        totaldet += Decimal.Parse(row.Cells(10).Value)
                        nfila += 1
                    Next
                    Me.LblTotald.Text = Normalizar(totaldet)
                    Me.LblEfectivod.Text = Normalizar(efecto)
                    Me.LblTarjetasd.Text = Normalizar(tarjeto)
                ElseIf tiporepor.Trim = "GST" Then
                    With DtgvDetalless
                        .Columns(0).HeaderText = "Nº Docum."
                        .Columns(1).HeaderText = "Fecha"
                        .Columns(2).HeaderText = "Local"
                        .Columns(3).HeaderText = "Identificación"
                        .Columns(4).HeaderText = "Tipo"
                        .Columns(5).HeaderText = "Descrpción"
                        .Columns(6).HeaderText = "Cantidad"
                        .Columns(7).HeaderText = "Subtotal"
                        .Columns(8).HeaderText = "Iva"
                        .Columns(9).HeaderText = "Valor"
                        .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    Me.LblNumer.Text = DtgvDetalless.Rows.Count
                    nfila = 0
                    efecto = Nothing
                    totaldet = Nothing
                    ' The expense total sums column 9 of each row; LblEfectivod and LblTarjetasd
                    ' are not updated in this branch and keep their earlier values.
                    For Each row As DataGridViewRow In DtgvDetalless.Rows
                        totaldet += Decimal.Parse(row.Cells(9).Value)
                        efecto = totaldet
                    Next
                    Me.LblTotald.Text = Normalizar(totaldet)
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Writes the four deposit boxes back to the closing whose number Grilla put in LblNumcie, then
    ''' calls Ingresos. The button is disabled first and is not re-enabled in this handler.
    ''' Decimal.Parse of the value box runs before ExecuteNonQuery, so text that is not a number in
    ''' the current culture throws before any update and the message is shown.
    ''' </summary>
    Private Sub BtnActualiza_Click(sender As Object, e As EventArgs) Handles BtnActualiza.Click
        Me.BtnActualiza.Enabled = False
        Try
            Wikonex()
            textdetalles = String.Empty
            textdetalles = "UPDATE dbo.tbdsCierrePrin SET ciedep=@dep, ciedepfec=@depfec, ciedepval=@depval, ciedepobs=@depobs WHERE cienum=@num"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textdetalles, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@dep", Me.TxtDepdoc.Text.Trim)
            cmdauxiliar.Parameters.AddWithValue("@depfec", Me.TxtDepFec.Text.Trim)
            cmdauxiliar.Parameters.AddWithValue("@depval", Puntos(Decimal.Parse(Me.TxtDepval.Text.Trim)))
            cmdauxiliar.Parameters.AddWithValue("@depobs", Me.TxtObs.Text.Trim)
            cmdauxiliar.Parameters.AddWithValue("@num", Me.LblNumcie.Text.Trim)
            cmdauxiliar.ExecuteNonQuery()
            Ingresos()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles both Click and GotFocus and selects the whole value, so the next keystroke replaces
    ''' it instead of appending to it.
    ''' </summary>
    Private Sub TxtDepval_GotFocus(sender As Object, e As EventArgs) Handles TxtDepval.Click, TxtDepval.GotFocus
        TxtDepval.SelectionStart = 0
        TxtDepval.SelectionLength = TxtDepval.TextLength
    End Sub

    Private Sub TxtDepval_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDepval.KeyPress
        ' Only digits, '.', ',', Backspace and Enter pass; any other key calls Numeros and becomes
        ' Chr(0), which the box does not insert. Enter is marked handled and the text is rewritten
        ' through Normalizar.
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDepval.Text = Normalizar(TxtDepval.Text.Trim)
        End If
        ' After either separator key the box is rebuilt as its trimmed text plus a comma, and
        ' Backspace and End are queued with SendKeys; those keystrokes are processed after this
        ' handler returns, once the typed separator itself has been handled, and go to whichever
        ' control then has focus.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtDepval.Text.Trim
            longinum = Len(capnumer)
            TxtDepval.Clear()
            TxtDepval.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = Nothing
            capnumer = String.Empty
        End If
    End Sub

End Class
