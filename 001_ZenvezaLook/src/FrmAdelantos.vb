' Shows what is pending against one employee, chosen by login: advances, shortages, staff
' purchases to discount and eyeglass purchases. CmbUsuario is refilled with full-time logins each
' time the form is activated. Picking one copies it into TxtUsuario, whose TextChanged handler
' reads the employee's names and the four pending sums into text boxes. The four option buttons
' then fill DtgvAdela with the matching detail rows and, except for shortages, put a balance in
' LblSaldo. Each handler calls Wikonex before using the shared connection mainframe and calls
' Wikclose in Finally; the grid loads reuse one DataSet and DataView held as fields.
Imports System.Data.SqlClient

Public Class FrmAdelantos
    ''' <summary>
    ''' Holds the SQL text of whichever query is about to run; every handler overwrites it before
    ''' use.
    ''' </summary>
    Dim textadelantos As String = String.Empty
    ''' <summary>
    ''' A new adapter replaces this one on every grid load, while the ReadOnly DataSet and DataView
    ''' below are emptied and reused rather than replaced.
    ''' </summary>
    Dim adelaadp As New SqlDataAdapter
    Private ReadOnly adelaset As New DataSet
    Private ReadOnly adelatable As New DataView
    ''' <summary>
    ''' Set in Load to the two-digit current month.
    ''' </summary>
    Dim nomes As String
    Dim cmdadelanto As New SqlCommand
    Dim lectoradelanto As SqlDataReader
    ''' <summary>
    ''' One running sum shared by the four totals in TxtUsuario_TextChanged, so it is reset to zero
    ''' before each of their queries.
    ''' </summary>
    Dim totales As Decimal
    ''' <summary>
    ''' Sum of the Total column of the advances grid, shown in LblSaldo.
    ''' </summary>
    Dim totalindi As Decimal

    ''' <summary>
    ''' Activated fires every time the form regains focus, so the list is cleared first; otherwise
    ''' each return to the form would append the logins again.
    ''' </summary>
    Private Sub FrmAdelantos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            Wikonex()
            textadelantos = String.Empty
            CmbUsuario.Items.Clear()
            ' Only logins whose contract is 'Tiempo Completo' are offered, sorted by login.
            textadelantos = "SELECT emplog FROM dbo.tbdsEmpresa WHERE empctt='Tiempo Completo' ORDER BY emplog"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textadelantos, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            While lectorauxiliar.Read
                CmbUsuario.Items.Add(lectorauxiliar.Item("emplog"))
            End While
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' IsDBNull is true only for DBNull.Value, so Wikclose runs here whenever mainframe is
            ' anything else, including after the Catch has already called it.
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmAdelantos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        ' The "MM" format gives a zero-padded month, e.g. March gives "03", while lblMes shows the
        ' month name in capitals.
        nomes = Format(Now, "MM")
        lblMes.Text = UCase(MonthName(Month(Now)))
        totales = 0.0
    End Sub

    Private Sub TxtUsuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtUsuario.KeyPress
        ' Each typed key is upper-cased so the login stays in capitals, and Enter is marked
        ' handled so the box does no further processing with it.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then e.Handled = True
    End Sub

    Private Sub OptAdelanto_Click(sender As Object, e As EventArgs) Handles OptAdelanto.Click
        ' Click also fires when an already checked option is clicked again, so the grid reloads
        ' each time.
        If OptAdelanto.Checked = True Then
            Try
                Wikonex()
                DtgvAdela.DataSource = Nothing
                adelaadp = Nothing
                adelaset.Clear()
                ' Both clears are needed: Clear empties the rows, and Tables.Clear drops the table
                ' so Fill builds a fresh Tables(0) with this query's columns; otherwise Fill would
                ' merge into the previous query's table and the position-based column setup below
                ' would meet the old layout.
                adelaset.Tables.Clear()
                LblSaldo.Text = "0,00"
                textadelantos = "SELECT adlfecha, adltipo, adlusr, adldetal, adltotal FROM dbo.tbdsAdelFalta WHERE adlusr=@usr AND adltipo='ADELANTO' AND adlest='PENDIENTE'"
                adelaadp = New SqlDataAdapter(textadelantos, mainframe)
                ' The login goes in as a parameter, trimmed the same way as in the TextChanged
                ' queries.
                adelaadp.SelectCommand.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                adelaadp.Fill(adelaset)
                adelatable.Table = adelaset.Tables(0)
                DtgvAdela.DataSource = adelatable
                With DtgvAdela
                    ' Columns are addressed by position, so they follow the SELECT list: 0 date, 1
                    ' type, 2 user, 3 detail, 4 total.
                    .Columns(0).HeaderText = "Fecha"
                    .Columns(1).HeaderText = "Tipo"
                    .Columns(2).HeaderText = "Usuario"
                    .Columns(3).HeaderText = "Detalle"
                    .Columns(4).HeaderText = "Total"
                    .Columns(0).DefaultCellStyle.Format = "yyyy-MMM-dd"
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(3).Width = 150
                    .Columns(4).Width = 60
                End With
                totalindi = 0.0
                ' Adds column 4 of each row with Decimal.Parse, e.g. rows of 50 and 25.50 give
                ' 75.50; Decimal.Parse uses the current culture, so the values must parse under
                ' it.
                For Each filas As DataGridViewRow In DtgvAdela.Rows
                    totalindi += Decimal.Parse(filas.Cells(4).Value)
                Next
                LblSaldo.Text = Normalizar(totalindi.ToString)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub OptFaltante_Click(sender As Object, e As EventArgs) Handles OptFaltante.Click
        If OptFaltante.Checked = True Then
            Try
                Wikonex()
                DtgvAdela.DataSource = Nothing
                adelaadp = Nothing
                adelaset.Clear()
                adelaset.Tables.Clear()
                LblSaldo.Text = "0,00"
                ' Same load as for advances but for FALTANTE rows; no sum is made, so LblSaldo
                ' keeps the "0,00" set above.
                textadelantos = "SELECT adlfecha, adltipo, adlusr, adldetal, adltotal FROM dbo.tbdsAdelFalta WHERE adlusr=@usr AND adltipo='FALTANTE' AND adlest='PENDIENTE'"
                adelaadp = New SqlDataAdapter(textadelantos, mainframe)
                adelaadp.SelectCommand.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                adelaadp.Fill(adelaset)
                adelatable.Table = adelaset.Tables(0)
                DtgvAdela.DataSource = adelatable
                With DtgvAdela
                    .Columns(0).HeaderText = "Fecha"
                    .Columns(1).HeaderText = "Tipo"
                    .Columns(2).HeaderText = "Usuario"
                    .Columns(3).HeaderText = "Detalle"
                    .Columns(4).HeaderText = "Total"
                    .Columns(0).DefaultCellStyle.Format = "yyyy-MMM-dd"
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(3).Width = 150
                    .Columns(4).Width = 60
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub OptComprasm_Click(sender As Object, e As EventArgs) Handles OptComprasm.Click
        If OptComprasm.Checked = True Then
            Try
                Wikonex()
                DtgvAdela.DataSource = Nothing
                adelaadp = Nothing
                adelaset.Clear()
                adelaset.Tables.Clear()
                LblSaldo.Text = "0,00"
                ' Purchases not marked LENTES, flagged buydescontar='SI' and still pending; the
                ' eyeglass query below has no buydescontar filter.
                textadelantos = "SELECT buyobserva, buylocal, buyfactu, buyvalor, buycuotas, buynumcuota, buyvalpag, buysaldo  FROM dbo.tbdsComprasPerso WHERE buycode=@usr AND buyobserva<>'LENTES' AND buydescontar='SI' AND buyestado='PENDIENTE'"
                adelaadp = New SqlDataAdapter(textadelantos, mainframe)
                adelaadp.SelectCommand.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                adelaadp.Fill(adelaset)
                adelatable.Table = adelaset.Tables(0)
                DtgvAdela.DataSource = adelatable
                With DtgvAdela
                    .Columns(0).HeaderText = "Compra"
                    .Columns(1).HeaderText = "Local"
                    .Columns(2).HeaderText = "Nº Factura"
                    .Columns(3).HeaderText = "Total Factura"
                    .Columns(4).HeaderText = "Nº Cuota"
                    ' Column 5 is buynumcuota, hidden once its header is set; it is only read to
                    ' build the instalment label in column 4.
                    .Columns(5).HeaderText = "Nº "
                    .Columns(6).HeaderText = "Valor de Cuota"
                    .Columns(7).HeaderText = "Saldo"
                    .Columns(5).Visible = False
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                For i As Integer = 0 To DtgvAdela.Rows.Count - 1
                    ' Since + binds tighter than &, this yields (buynumcuota + 1) & "/" &
                    ' buycuotas: with 2 of 6 instalments paid the cell reads "3/6".
                    DtgvAdela.Rows(i).Cells(4).Value = DtgvAdela.Rows(i).Cells(5).Value + 1 & "/" & DtgvAdela.Rows(i).Cells(4).Value
                    DtgvAdela.Rows(i).Cells(7).Value = Decimal.Parse(DtgvAdela.Rows(i).Cells(7).Value)
                    ' LblSaldo is parsed back on every pass and the row's balance added, e.g.
                    ' balances 100 and 40 give 140, so Normalizar's output has to parse again with
                    ' Decimal.Parse.
                    LblSaldo.Text = Normalizar(Decimal.Parse(LblSaldo.Text.Trim) + Decimal.Parse(DtgvAdela.Rows(i).Cells(7).Value))
                Next
                With DtgvAdela
                    ' The N2 format is applied once the loop has written the parsed balances.
                    .Columns(7).DefaultCellStyle.Format = "N2"
                    .Columns(0).Width = 150
                    .Columns(1).Width = 80
                    .Columns(2).Width = 80
                    .Columns(3).Width = 60
                    .Columns(4).Width = 60
                    .Columns(5).Width = 60
                    .Columns(6).Width = 60
                    .Columns(7).Width = 60
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub OptLentesm_Click(sender As Object, e As EventArgs) Handles OptLentesm.Click
        If OptLentesm.Checked = True Then
            Try
                Wikonex()
                DtgvAdela.DataSource = Nothing
                adelaadp = Nothing
                adelaset.Clear()
                adelaset.Tables.Clear()
                LblSaldo.Text = "0,00"
                ' Eyeglass purchases use the purchase date as the first column instead of the
                ' note, and are not filtered on buydescontar.
                textadelantos = "SELECT buyfecha, buylocal, buyfactu, buyvalor, buycuotas, buynumcuota, buyvalpag, buysaldo  FROM dbo.tbdsComprasPerso WHERE buycode=@usr AND buyobserva='LENTES' AND buyestado='PENDIENTE'"
                adelaadp = New SqlDataAdapter(textadelantos, mainframe)
                adelaadp.SelectCommand.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                adelaadp.Fill(adelaset)
                adelatable.Table = adelaset.Tables(0)
                DtgvAdela.DataSource = adelatable
                With DtgvAdela
                    .Columns(0).HeaderText = "Fecha"
                    .Columns(1).HeaderText = "Local"
                    .Columns(2).HeaderText = "Nº Factura"
                    .Columns(3).HeaderText = "Total Factura"
                    .Columns(4).HeaderText = "Nº Cuota"
                    .Columns(5).HeaderText = "Nº "
                    .Columns(6).HeaderText = "Valor de Cuota"
                    .Columns(7).HeaderText = "Saldo"
                    .Columns(5).Visible = False
                    .Columns(0).DefaultCellStyle.Format = "yyyy-MMM-dd"
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                For i As Integer = 0 To DtgvAdela.Rows.Count - 1
                    DtgvAdela.Rows(i).Cells(4).Value = DtgvAdela.Rows(i).Cells(5).Value + 1 & "/" & DtgvAdela.Rows(i).Cells(4).Value
                    ' Here the balance shown is buysaldo minus the instalment buyvalpag, e.g. 120
                    ' and 20 show 100, and that reduced figure is what the next line adds into
                    ' LblSaldo.
                    DtgvAdela.Rows(i).Cells(7).Value = Normalizar(Decimal.Parse(DtgvAdela.Rows(i).Cells(7).Value) - Decimal.Parse(DtgvAdela.Rows(i).Cells(6).Value))
                    LblSaldo.Text = Normalizar(Decimal.Parse(LblSaldo.Text.Trim) + Decimal.Parse(DtgvAdela.Rows(i).Cells(7).Value))
                Next
                With DtgvAdela
                    .Columns(0).Width = 90
                    .Columns(1).Width = 90
                    .Columns(2).Width = 100
                    .Columns(3).Width = 60
                    .Columns(4).Width = 60
                    .Columns(5).Width = 60
                    .Columns(6).Width = 60
                    .Columns(7).Width = 60
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub CmbUsuario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbUsuario.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub CmbUsuario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbUsuario.SelectedIndexChanged
        ' Setting TxtUsuario.Text raises TxtUsuario_TextChanged, which does all the loading for
        ' the chosen login.
        TxtUsuario.Text = CmbUsuario.Text.Trim
    End Sub

    ''' <summary>
    ''' Loads the employee's names and the four pending totals for the current month. The grid is
    ''' unbound and the advance, purchase and eyeglass options are unchecked; the shortage option is
    ''' left as it was.
    ''' </summary>
    Private Sub TxtUsuario_TextChanged(sender As Object, e As EventArgs) Handles TxtUsuario.TextChanged
        ' TextChanged also fires on every keystroke in TxtUsuario, so each edit reruns all the
        ' queries and the stored procedure; blank text skips everything and leaves the previous
        ' figures.
        If TxtUsuario.Text.Trim <> String.Empty Then
            DtgvAdela.DataSource = Nothing
            OptAdelanto.Checked = False
            OptComprasm.Checked = False
            OptLentesm.Checked = False
            Try
                Wikonex()
                textadelantos = String.Empty
                ' TxtFaltante is not reset here and keeps its old figure until its own query below
                ' fills it.
                TxtAdelanto.Text = "0,00"
                TxtCompra.Text = "0,00"
                TxtLentes.Text = "0,00"
                LblTotal.Text = "0,00"
                textadelantos = "SELECT trbapel, trbnom, trbusr FROM dbo.tbdsEmpleados WHERE trbusr=@usr"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textadelantos, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader
                ' Only the first matching employee row is read; an unknown login blanks both name
                ' boxes but the sums below still run and come out zero.
                If lectorauxiliar.Read() Then
                    TxtApelploy.Text = lectorauxiliar.Item("trbapel")
                    TxtNomploy.Text = lectorauxiliar.Item("trbnom")
                Else
                    TxtApelploy.Text = String.Empty
                    TxtNomploy.Text = String.Empty
                End If
                lectorauxiliar.Close()
                textadelantos = String.Empty
                totales = 0.0
                textadelantos = "SELECT adltotal FROM dbo.tbdsAdelFalta WHERE adlusr=@usr AND adltipo='ADELANTO' AND adlest='PENDIENTE'"
                cmdadelanto = Nothing
                cmdadelanto = New SqlCommand(textadelantos, mainframe)
                cmdadelanto.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                lectoradelanto = cmdadelanto.ExecuteReader
                While lectoradelanto.Read
                    ' Each adltotal is added as it is read, so no matching rows leaves the total
                    ' at 0.
                    totales += lectoradelanto.Item("adltotal")
                End While
                lectoradelanto.Close()
                TxtAdelanto.Text = Normalizar(totales)
                textadelantos = String.Empty
                totales = 0.0
                textadelantos = "SELECT adltotal FROM dbo.tbdsAdelFalta WHERE adlusr=@usr AND adltipo='FALTANTE' AND adlest='PENDIENTE'"
                cmdadelanto = Nothing
                cmdadelanto = New SqlCommand(textadelantos, mainframe)
                cmdadelanto.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                lectoradelanto = cmdadelanto.ExecuteReader
                While lectoradelanto.Read
                    totales += lectoradelanto.Item("adltotal")
                End While
                lectoradelanto.Close()
                TxtFaltante.Text = Normalizar(totales)
                cmdadelanto = Nothing
                ' The procedure gets the current month number (1 to 12) and runs before both
                ' purchase sums, so those sums read the table after whatever it changes; its
                ' result is not read.
                cmdadelanto = New SqlCommand("sp_buyupddesto", mainframe)
                cmdadelanto.CommandType = CommandType.StoredProcedure
                cmdadelanto.Parameters.AddWithValue("@mesactual", Month(Now))
                cmdadelanto.ExecuteNonQuery()
                textadelantos = String.Empty
                totales = 0.0
                textadelantos = "SELECT buyvalpag FROM dbo.tbdsComprasPerso WHERE buycode=@usr AND buyobserva<>'LENTES' AND buydescontar='SI' AND buyestado='PENDIENTE'"
                cmdadelanto = Nothing
                cmdadelanto = New SqlCommand(textadelantos, mainframe)
                cmdadelanto.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                lectoradelanto = cmdadelanto.ExecuteReader
                While lectoradelanto.Read
                    totales += lectoradelanto.Item("buyvalpag")
                End While
                ' Unlike the other sums, this box is filled before its reader closes; the value is
                ' the same either way.
                TxtCompra.Text = Normalizar(totales)
                lectoradelanto.Close()
                textadelantos = String.Empty
                totales = 0.0
                textadelantos = "SELECT buyvalpag FROM dbo.tbdsComprasPerso WHERE buycode=@usr AND buyobserva='LENTES' AND buyestado='PENDIENTE'"
                cmdadelanto = Nothing
                cmdadelanto = New SqlCommand(textadelantos, mainframe)
                cmdadelanto.Parameters.AddWithValue("@usr", TxtUsuario.Text.Trim)
                lectoradelanto = cmdadelanto.ExecuteReader
                While lectoradelanto.Read
                    totales += lectoradelanto.Item("buyvalpag")
                End While
                lectoradelanto.Close()
                TxtLentes.Text = Normalizar(totales)
                ' The grand total adds advances, purchases and eyeglasses only; TxtFaltante is not
                ' part of it. Each box is parsed back from Normalizar's text, e.g. 50, 30 and 20
                ' give 100.
                LblTotal.Text = Normalizar(Decimal.Parse(TxtAdelanto.Text.Trim) + Decimal.Parse(TxtCompra.Text.Trim) + Decimal.Parse(TxtLentes.Text.Trim))
            Catch ex As Exception
                ' On any error the message is shown and the fields keep whatever was set before
                ' the failure, with zeros in the boxes not yet reached.
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub
End Class
