' Fills the cash-closing details grid for one report type and for either one user or all users,
' and reads a stored invoice figure into a pair of labels. Cargardatos picks a SQL text from
' tiporepor and lblUsr, runs it through a new SqlDataAdapter into detaset, labels the grid columns
' for that result shape, and sums the value column into the total, cash and card labels. The
' option handlers only set lblUsr, either to a user label's text or to the "USUARIO" marker that
' means all users, and they enable OptFct only for the all-users case. Cargardatos hides the
' invoice labels and Sumfactus shows them, so Sumfactus must run after Cargardatos for them to
' stay visible. Both query methods call Wikonex before using mainframe and call Wikclose in
' Finally.
Imports System.Data.SqlClient

Partial Public Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid on every call. The SQL text depends on tiporepor and on whether lblUsr
    ''' holds the "USUARIO" marker, and the parameter values come from lblUsr, tiporepor, capfechac
    ''' and TxtLote. Any error is shown in a message box and is not thrown.
    ''' </summary>
    Private Sub Cargardatos()
        Try
            Call Wikonex()
            ' The invoice labels are hidden on every reload, and only Sumfactus makes them visible
            ' again.
            LblFactu.Visible = False
            LblFactu1.Visible = False
            ' Unbinding before refilling drops the previous report's columns, because the next
            ' report can have a different shape, such as 11 columns for payments or 5 for
            ' invoices.
            DtgvDetalles.DataSource = Nothing
            DtgvDetalles.Refresh()
            ' Reset so the previous call's query is never reused. If no branch below matches, the
            ' text stays empty and the failing Fill goes to the Catch.
            textdetalles = String.Empty
            ' An empty report type skips the whole load, which leaves the grid empty and the total
            ' labels unchanged.
            If tiporepor.Trim <> String.Empty Then
                'Detalles del usuario, por tipo de reporte....
                If lblUsr.Text.Trim <> "USUARIO" Then
                    ' Lists work-order payments for this user, for the report code in tdetacrom,
                    ' and for dates from @fecha on. Cancelled orders are left out here and are
                    ' listed only by "ANU".
                    If tiporepor.Trim = "ODT" Then
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                           d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE d.tdetpgusr=@usr AND d.tdetacrom=@tipo AND d.tdetpgfecha>=@fecha AND o.ordtrabajo<>'ANULADO' ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "ANU" Then
                        ' Unlike ODT there is no @tipo filter, so every payment row on an order
                        ' marked ANULADO is listed, whatever its code.
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                           d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE d.tdetpgusr=@usr AND d.tdetpgfecha>=@fecha AND o.ordtrabajo='ANULADO' ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "CMP" Then
                        ' Uses the same column layout as ODT, but the document number joins to
                        ' tbdsCmpCaja instead of to work orders, so there is no cancelled-order
                        ' filter.
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsCmpCaja o ON d.tdetpgdocu=o.cmpnum  
                                        INNER JOIN dbo.tbdsPacientes p ON o.cmpcodcli=p.pctcod 
                                        WHERE d.tdetpgusr=@usr AND d.tdetacrom=@tipo AND d.tdetpgfecha>=@fecha ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "GST" Then
                        ' SELECT * returns the expense table's own columns, so the GST header
                        ' block below depends on their order and takes column 9 as the value.
                        textdetalles = "SELECT * FROM dbo.tbdsGastos WHERE gstusr=@usr AND gstfecha>=@fecha ORDER BY gstdoc"
                    ElseIf tiporepor.Trim = "TRJ" Then
                        ' Lists the card payments of one batch, with @lote taken from TxtLote.
                        ' Column 1 shows the bank account because this query has no patient join.
                        textdetalles = "SELECT d.tdetpgdocu, d.tdetpgbancocta, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        WHERE (d.tdetpgformpag='TAR. DEBITO' OR d.tdetpgformpag='TAR. CREDITO') AND d.tdetpgusr=@usr AND d.tdetpgfecha>=@fecha AND d.tdetpglote=@lote ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "CHQ" Then
                        ' Cheques keep the card layout; the cheque number goes in Referencia.
                        textdetalles = "SELECT d.tdetpgdocu, d.tdetpgbancocta, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgnumche, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        WHERE d.tdetpgformpag='CHEQUES' AND d.tdetpgusr=@usr AND d.tdetpgfecha>=@fecha ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "CRT" Then
                        ' Ignores @tipo and matches the two fixed codes CRT and EXA, so both
                        ' appear in one list.
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                           d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE d.tdetpgusr=@usr AND (d.tdetacrom='CRT' OR d.tdetacrom='EXA') AND d.tdetpgfecha>=@fecha ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "VDT" Then
                        ' Sales details list order lines, so column 2 holds the line description
                        ' and column 10 the part of the line total covered by that payment row.
                        textdetalles = "SELECT d.odtdetord, o.tdetpgusr, d.odtdetdescrip, o.tdetpgformpag, o.tdetpgmedpag, o.tdetpgbancocta, o.tdetpglote, 
                                           o.tdetpgrefer, o.tdetpgtippg, o.tdetpgplazo,
                                           COALESCE(d.odtdettotal * o.tdetpgvalor / NULLIF((SELECT SUM(x.tdetpgvalor) FROM dbo.tbdsOrdDetPag x
                                             WHERE x.tdetpgdocu=o.tdetpgdocu AND x.tdetacrom=o.tdetacrom), 0), 0) AS odtdettotal  from dbo.tbdsOrdDetalle d 
                                        INNER JOIN dbo.tbdsOrdDetPag o ON d.odtdetord=o.tdetpgdocu  
                                        WHERE o.tdetpgusr=@usr AND o.tdetacrom=@tipo AND o.tdetpgfecha>=@fecha ORDER BY o.tdetpgdocu"
                    End If
                ElseIf lblUsr.Text.Trim = "USUARIO" Then
                    ' The all-users queries repeat the ones above without the user filter. "FCT"
                    ' exists only here, which matches the option handlers enabling OptFct only
                    ' when "USUARIO" is selected.
                    If tiporepor.Trim = "ODT" Then
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                           d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE d.tdetacrom=@tipo AND d.tdetpgfecha>=@fecha AND o.ordtrabajo<>'ANULADO' ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "ANU" Then
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                           d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE d.tdetpgfecha>=@fecha AND o.ordtrabajo='ANULADO' ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "CMP" Then
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsCmpCaja o ON d.tdetpgdocu=o.cmpnum  
                                        INNER JOIN dbo.tbdsPacientes p ON o.cmpcodcli=p.pctcod 
                                        WHERE d.tdetacrom=@tipo AND d.tdetpgfecha>=@fecha ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "FCT" Then
                        ' Lists invoices of exactly the day in @fecha, using equality rather than
                        ' "from that date on", each with the total of its work order.
                        textdetalles = "SELECT f.facnum, f.faccode, f.facorden, f.facnom, o.ordtotal
                                        FROM dbo.tbdsFactura f
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON f.facorden=o.ordnum
                                        WHERE f.facfecha=@fecha ORDER BY f.facnum"
                    ElseIf tiporepor.Trim = "GST" Then
                        textdetalles = "SELECT * FROM dbo.tbdsGastos WHERE gstfecha>=@fecha ORDER BY gstdoc"
                    ElseIf tiporepor.Trim = "TRJ" Then
                        ' Lists card payments of the batch in @lote for all users. Column 1 again
                        ' shows the bank account.
                        textdetalles = "SELECT d.tdetpgdocu, d.tdetpgbancocta, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        WHERE (d.tdetpgformpag='TAR. DEBITO' OR d.tdetpgformpag='TAR. CREDITO') AND d.tdetpgfecha>=@fecha AND d.tdetpglote=@lote ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "CHQ" Then
                        textdetalles = "SELECT d.tdetpgdocu, d.tdetpgbancocta, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                               d.tdetpgnumche, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        WHERE d.tdetpgformpag='CHEQUES' AND d.tdetpgfecha>=@fecha ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "CRT" Then
                        textdetalles = "SELECT d.tdetpgdocu,  p.pctalia, d.tdetpgusr, d.tdetpgformpag, d.tdetpgmedpag, d.tdetpgbancocta, d.tdetpglote, 
                                           d.tdetpgrefer, d.tdetpgtippg, d.tdetpgplazo, d.tdetpgvalor
                                        FROM dbo.tbdsOrdDetPag d
                                        INNER JOIN dbo.tbdsOrdTrabajo o ON d.tdetpgdocu=o.ordnum 
                                        INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                                        WHERE (d.tdetacrom='CRT' OR d.tdetacrom='EXA') AND d.tdetpgfecha>=@fecha ORDER BY d.tdetpgdocu"
                    ElseIf tiporepor.Trim = "VDT" Then
                        ' Each order line's total is scaled by this payment's share of all
                        ' payments for the same document and code. For example, a line of 30 on an
                        ' order paid 40 and 60 gives 30*40/100 = 12 on the first payment row and
                        ' 18 on the second, so the two rows still add up to 30. If the payments
                        ' sum to 0, NULLIF yields NULL and COALESCE turns the share into 0.
                        textdetalles = "SELECT d.odtdetord, o.tdetpgusr, d.odtdetdescrip, o.tdetpgformpag, o.tdetpgmedpag, o.tdetpgbancocta, o.tdetpglote, 
                                           o.tdetpgrefer, o.tdetpgtippg, o.tdetpgplazo,
                                           COALESCE(d.odtdettotal * o.tdetpgvalor / NULLIF((SELECT SUM(x.tdetpgvalor) FROM dbo.tbdsOrdDetPag x
                                             WHERE x.tdetpgdocu=o.tdetpgdocu AND x.tdetacrom=o.tdetacrom), 0), 0) AS odtdettotal  from dbo.tbdsOrdDetalle d 
                                        INNER JOIN dbo.tbdsOrdDetPag o ON d.odtdetord=o.tdetpgdocu  
                                        WHERE o.tdetacrom=@tipo AND o.tdetpgfecha>=@fecha ORDER BY o.tdetpgdocu"
                    End If
                End If
                ' Tables.Clear after Clear removes the old table itself, not just its rows. Fill
                ' then creates a new Tables(0) with this query's columns instead of merging them
                ' into the previous report's schema.
                detaadp = Nothing
                detaset.Clear()
                detaset.Tables.Clear()
                detaadp = New SqlDataAdapter(textdetalles, mainframe)
                ' All four parameters are bound on every run, whichever query was chosen, so each
                ' query text can use any subset of @usr, @tipo, @fecha and @lote. In the all-users
                ' case @usr holds "USUARIO", but no all-users query refers to it.
                detaadp.SelectCommand.Parameters.AddWithValue("@usr", lblUsr.Text.Trim)
                detaadp.SelectCommand.Parameters.AddWithValue("@tipo", tiporepor.Trim)
                detaadp.SelectCommand.Parameters.AddWithValue("@fecha", capfechac.Trim)
                detaadp.SelectCommand.Parameters.AddWithValue("@lote", TxtLote.Text.Trim)
                detaadp.Fill(detaset)
                ' dettable is pointed at the newly filled table before it is bound, so the grid
                ' builds its columns from this query's result.
                dettable.Table = detaset.Tables(0)
                DtgvDetalles.DataSource = dettable
                Dim UnaFila As DataGridViewRow
                ' Every query except GST and FCT returns the same 11-column shape, so one header
                ' block and one summing loop serve all of them.
                If tiporepor.Trim <> "GST" And tiporepor.Trim <> "FCT" Then
                    With DtgvDetalles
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
                    LblNumer.Text = CStr(DtgvDetalles.Rows.Count)
                    ' The totals restart at zero on each load, so a reload never adds onto the
                    ' previous report.
                    nfila = 0 : efecto = 0.0 : tarjeto = 0.0 : Total = 0.0
                    ' nfila advances in step with the For Each, so Rows(nfila) is the same row as
                    ' UnaFila. For example, rows of EFECTIVO 10, TAR. CREDITO 25 and TAR. DEBITO 5
                    ' give efecto 10, tarjeto 25 and Total 40. Debit and every other payment form
                    ' count only in Total.
                    For Each UnaFila In DtgvDetalles.Rows
                        If DtgvDetalles.Rows(nfila).Cells(3).Value = "EFECTIVO" Then
                            ' Column 10 is parsed with Decimal.Parse, so an empty cell makes the
                            ' parse throw and ends the load in the Catch.
                            efecto += Decimal.Parse(UnaFila.Cells(10).Value)
                        ElseIf DtgvDetalles.Rows(nfila).Cells(3).Value = "TAR. CREDITO" Then
                            tarjeto += Decimal.Parse(UnaFila.Cells(10).Value)
                        End If
                        Total += Decimal.Parse(UnaFila.Cells(10).Value)
                        nfila += 1
                    Next
                    LblTotal.Text = Normalizar(CStr(Total))
                    LblEfectivo.Text = Normalizar(CStr(efecto))
                    LblTarjetas.Text = Normalizar(CStr(tarjeto))
                ElseIf tiporepor.Trim = "GST" Then
                    ' These headers assume the column order that SELECT * returns from tbdsGastos.
                    With DtgvDetalles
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
                    LblNumer.Text = CStr(DtgvDetalles.Rows.Count)
                    nfila = 0 : efecto = 0.0 : Total = 0.0
                    For Each UnaFila In DtgvDetalles.Rows
                        Total += Decimal.Parse(UnaFila.Cells(9).Value)
                        ' efecto is set to the running total on each pass, so the cash label ends
                        ' up equal to the full expense total.
                        efecto = Total
                    Next
                    LblTotal.Text = Normalizar(CStr(Total))
                    LblEfectivo.Text = Normalizar(CStr(efecto))
                    ' Expenses are counted entirely as cash, so the card label is fixed at zero.
                    LblTarjetas.Text = "0,00"
                ElseIf tiporepor.Trim = "FCT" Then
                    ' For invoices only LblTotal is updated. The cash and card labels keep
                    ' whatever the previous report left in them.
                    With DtgvDetalles
                        .Columns(0).HeaderText = "Nº Docum."
                        .Columns(1).HeaderText = "Cod. Paciente"
                        .Columns(2).HeaderText = "Nº Orden"
                        .Columns(3).HeaderText = "Paciente"
                        .Columns(4).HeaderText = "Valor"
                        .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    LblNumer.Text = CStr(DtgvDetalles.Rows.Count)
                    nfila = 0 : efecto = 0.0 : Total = 0.0
                    For Each UnaFila In DtgvDetalles.Rows
                        ' Column 4 is ordtotal of the invoiced work order.
                        Total += Decimal.Parse(UnaFila.Cells(4).Value)
                        efecto = Total
                    Next
                    LblTotal.Text = Normalizar(CStr(Total))
                End If
            End If
        Catch ex As Exception
            ' Any failure, whether in the query or in the parse, is reported to the user and not
            ' thrown.
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            ' Finally runs after both success and the Catch, so Wikclose is called at the end of
            ' every run.
            If IsDBNull(mainframe) = False Then Call Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads xmesfactu from the first row of tbdsCadenas into LblFactu1 and only then shows both
    ''' invoice labels. If there is no row, Read returns False, the Item access throws, and the
    ''' labels stay hidden.
    ''' </summary>
    Private Sub Sumfactus()
        Try
            Call Wikonex()
            texttotfactu = String.Empty
            texttotfactu = "SELECT xmesfactu FROM dbo.tbdsCadenas"
            cmdtotfactu = Nothing
            cmdtotfactu = New SqlCommand(texttotfactu, mainframe)
            lectortotfactu = cmdtotfactu.ExecuteReader
            lectortotfactu.Read()
            LblFactu1.Text = CStr(lectortotfactu.Item("xmesfactu"))
            ' The reader is closed before the labels change and before Finally calls Wikclose.
            lectortotfactu.Close()
            LblFactu.Visible = True : LblFactu1.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then Call Wikclose()
        End Try
    End Sub

    Private Sub OptTodo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptTodo.Click
        If OptTodo.Checked = True Then
            ' Setting lblUsr to "USUARIO" is what sends Cargardatos to its all-users queries. It
            ' also enables the invoice report, which exists only in that branch.
            lblUsr.Text = "USUARIO" : LblFactu.Visible = False : LblFactu1.Visible = False : OptFct.Enabled = True
        End If
    End Sub

    Private Sub OptPRubio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptUsr1.Click
        If OptUsr1.Checked = True Then
            ' Each per-user option copies its label's trimmed text into lblUsr, which becomes
            ' @usr. OptFct is disabled because the per-user branch has no FCT query.
            lblUsr.Text = LblUsr1.Text.Trim : LblFactu.Visible = False : LblFactu1.Visible = False : OptFct.Enabled = False
        End If
    End Sub

    Private Sub OptCIza_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptUsr2.Click
        If OptUsr2.Checked = True Then
            ' Does the same as OptUsr1, using LblUsr2's text.
            lblUsr.Text = LblUsr2.Text.Trim : LblFactu.Visible = False : LblFactu1.Visible = False : OptFct.Enabled = False
        End If
    End Sub

    Private Sub OptRQuinatoa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptUsr3.Click
        If OptUsr3.Checked = True Then
            ' Does the same as OptUsr1, using LblUsr3's text.
            lblUsr.Text = LblUsr3.Text.Trim : LblFactu.Visible = False : LblFactu1.Visible = False : OptFct.Enabled = False
        End If
    End Sub

    Private Sub OptIRosero_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptUsr4.Click
        If OptUsr4.Checked = True Then
            ' Does the same as OptUsr1, using LblUsr4's text.
            lblUsr.Text = LblUsr4.Text.Trim : LblFactu.Visible = False : LblFactu1.Visible = False : OptFct.Enabled = False
        End If
    End Sub

End Class
