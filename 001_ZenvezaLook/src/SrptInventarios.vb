' Shows a stock report by product category in a grid. Each option button stores a category text in
' tipoprodu and calls Productos. Productos queries product, cost and stock rows for that category,
' binds them through a DataView and totals the stock with Sumarstock. The two text boxes then
' narrow the same view by code or brand prefix and recompute the total. For frames, a second grid
' also receives stock totals per group.
Imports System.Data.SqlClient

Public Class SrptInventarios
    'DECLARACION DE VARIABLES Y DATASETS PARA LAS CONSULTAS
    Dim sproduset As New DataSet, sprodutable As New DataView   'Dataset y DataTable para Datagriview
    Dim sprodusetg As New DataSet, sprodutableg As New DataView 'Dataset y DataTable para Datagriview
    Dim lproduset As New DataSet, lprodutable As New DataView   'Dataset y DataTable para Datagriview
    Dim lbproduset As New DataSet, lbprodutable As New DataView 'Dataset y DataTable para Datagriview
    Dim lcproduset As New DataSet, lcprodutable As New DataView 'Dataset y DataTable para Datagriview
    ''' <summary>
    ''' A new adapter is built for each query, so these instances only hold the most recent one.
    ''' </summary>
    Dim lproduadp As New SqlDataAdapter     'DataAdapter para Datatable
    Dim lbproduadp As New SqlDataAdapter    'DataAdapter para Datatable
    Dim lcproduadp As New SqlDataAdapter    'DataAdapter para Datatable
    Dim sproduadp As New SqlDataAdapter     'DataAdapter para Datatable
    Dim sproduadpg As New SqlDataAdapter    'DataAdapter para Datatable
    ''' <summary>
    ''' Holds the SQL text of the query being built; each loader resets it before use.
    ''' </summary>
    Dim textstock As String
    Dim tipoprodu As String
    ''' <summary>
    ''' Running stock total that Sumarstock rebuilds from zero on every call.
    ''' </summary>
    Dim Total As Single
    Private Sub SrptInventarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Window setup only; no data is loaded until a category option is clicked.
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = System.Drawing.Image.FromFile(Base()) 'Imagen de fondo para el formulario
        Me.Icon = My.Resources.logo 'Icono del formulario
        LblFecha.Text = Localcity() & ", " & Fechactual() 'Devuelve la fecha y la ciudad actual
        PictureBox1.BackgroundImage = System.Drawing.Image.FromFile(Logotipo()) 'Muestra Logotipo Empresarial
        TxtArmcod.Focus()
    End Sub
    ''' <summary>
    ''' Every option handler follows this pattern: set the category text the query matches exactly,
    ''' then reload the grid with Productos.
    ''' </summary>
    Private Sub OptArmazon_Click(sender As Object, e As EventArgs) Handles OptArmazon.Click
        tipoprodu = "ARMAZONES"
        Productos()
    End Sub
    Private Sub OptLenl_Click(sender As Object, e As EventArgs) Handles OptLenl.Click
        tipoprodu = "L. LECTURA"
        Productos()
    End Sub
    Private Sub OptService_Click(sender As Object, e As EventArgs) Handles OptService.Click
        tipoprodu = "SERVICIOS"
        Productos()
    End Sub
    Private Sub TxtArmcod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmcod.KeyPress
        ' Upper-cases each typed character, so the prefix typed into the filter is entered in
        ' capitals.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtArmcod_TextChanged(sender As Object, e As EventArgs) Handles TxtArmcod.TextChanged
        ' Filters the loaded rows to codes starting with the typed text, e.g. "AB" becomes
        ' "prdcode Like 'AB%'". Setting RowFilter replaces any brand filter, so only one box
        ' filters at a time. The stock total is then recomputed over the visible rows.
        sprodutable.RowFilter = String.Format("prdcode Like '{0}%'", EscapaLike(TxtArmcod.Text.Trim))
        Sumarstock()
    End Sub
    Private Sub TxtArmmark_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmmark.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtArmmark_TextChanged(sender As Object, e As EventArgs) Handles TxtArmmark.TextChanged
        ' Same prefix filter as the code box but on the brand column; it replaces the code filter
        ' rather than adding to it.
        sprodutable.RowFilter = String.Format("prdmar Like '{0}%'", EscapaLike(TxtArmmark.Text.Trim))
        Sumarstock()
    End Sub
    Private Sub OptRepar_Click(sender As Object, e As EventArgs) Handles OptRepar.Click
        tipoprodu = "REPUESTOS"
        Productos()
    End Sub
    Private Sub OptVarios_Click(sender As Object, e As EventArgs) Handles OptVarios.Click
        tipoprodu = "VARIOS"
        Productos()
    End Sub
    Private Sub Productos() 'Llena la tabla de productos de la categoría seleccionada
        ' Unbinding first clears the previous category's rows before the new query runs.
        DtgvProductos.DataSource = Nothing
        DtgvProductos.Refresh()
        textstock = String.Empty
        Try
            Wikonex()
            ' The same parameter must match the category in all three tables, and only stock rows
            ' with a quantity above zero are kept. Both prices are the stored values times 1.15,
            ' rounded to two decimals, e.g. 20.00 becomes 23.00. Rows are ordered by code, then by
            ' location.
            textstock = "SELECT p.prdcode, p.prdgrupo, p.prdmar, p.prdmode, p.prdmater, CONVERT(decimal(8,2),(c.prdvpreven * 1.15)) AS premay, 
                                CONVERT(decimal(8,2),(c.prdvpremin * 1.15)) AS premin, s.prdscanti, s.prdslocal
                                FROM dbo.tbdsProductos p 
						        INNER JOIN dbo.tbdsProdCostos c 
                                ON p.prdcode=c.prdvcode AND p.prdmar=c.prdvmarca
                                INNER JOIN dbo.tbdsProdStock s
                                ON p.prdcode=s.prdscode AND p.prdmar = s.prdsmarca
                                WHERE p.prdcate = @tipoprodu AND c.prdvcate = @tipoprodu AND s.prdscate = @tipoprodu AND s.prdscanti>0
                                ORDER BY p.prdcode, s.prdslocal"
            sproduadp = Nothing
            ' Clearing the tables as well as the rows makes Fill create a fresh Tables(0) for this
            ' result.
            sproduset.Clear()
            sproduset.Tables.Clear()
            sproduadp = New SqlDataAdapter(textstock, mainframe)
            sproduadp.SelectCommand.Parameters.AddWithValue("@tipoprodu", tipoprodu.Trim)
            sproduadp.Fill(sproduset)
            sprodutable.Table = sproduset.Tables(0)
            DtgvProductos.DataSource = sprodutable
            With DtgvProductos
                ' Column indexes follow the SELECT order, so changing the query's column list
                ' means changing these indexes too.
                .Columns(0).HeaderText = "Código"
                .Columns(1).HeaderText = "Grupo"
                .Columns(2).HeaderText = "Marca"
                .Columns(3).HeaderText = "Modelo"
                .Columns(4).HeaderText = "Material"
                .Columns(5).HeaderText = "Precio de Venta"
                .Columns(6).HeaderText = "Precio Mínimo"
                .Columns(7).HeaderText = "Inventario Actual"
                .Columns(8).HeaderText = "Ubicación"
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            ' Totals the stock of the newly bound rows, using column 7 for quantity and column 8
            ' for location, as this query places them.
            Sumarstock()
            If tipoprodu.Trim = "ARMAZONES" Then
                textstock = String.Empty
                ' Frames only: sums stock per group across the whole stock table, with no category
                ' filter, skipping rows whose group is '-'.
                textstock = "SELECT prdsgrupo, SUM(prdscanti) as TOTAL FROM dbo.tbdsprodstock WHERE prdsgrupo<>'-' GROUP BY prdsgrupo ORDER BY prdsgrupo"
                sproduadpg = Nothing
                sprodusetg.Clear()
                sprodusetg.Tables.Clear()
                sproduadpg = New SqlDataAdapter(textstock, mainframe)
                sproduadpg.Fill(sprodusetg)
                sprodutableg.Table = sprodusetg.Tables(0)
                DtgvGeneral.DataSource = sprodutableg
                With DtgvGeneral
                    .Columns(0).HeaderText = "Grupo"
                    .Columns(1).HeaderText = "Total"
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
            End If
        Catch ex As Exception
            ' After an error the message is shown and Wikclose is called here; the Finally block
            ' below calls it again whenever mainframe is not DBNull.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        TxtArmcod.Focus()
    End Sub
    Private Sub Produbodes()
        ' Unlike the other loaders, this one also removes the grid's columns before rebinding.
        DtgvProductos.Columns.Clear()
        DtgvProductos.DataSource = Nothing
        DtgvProductos.Refresh()
        textstock = String.Empty
        Try
            Wikonex()
            ' Selects every column of the table, so the header indexes below depend on its column
            ' order.
            textstock = "SELECT * FROM dbo.tbdsProLenBode"
            lbproduadp = Nothing
            lbproduadp = New SqlDataAdapter(textstock, mainframe)
            ' The set is not cleared first here, so Tables(0) is whatever table Fill leaves in
            ' lbproduset.
            lbproduadp.Fill(lbproduset)
            lbprodutable.Table = lbproduset.Tables(0)
            DtgvProductos.DataSource = lbprodutable
            With DtgvProductos
                .Columns(0).HeaderText = "Protección"
                .Columns(1).HeaderText = "Esfera"
                .Columns(2).HeaderText = "Cylindro"
                .Columns(3).HeaderText = "Stock Actual"
                .Columns(4).HeaderText = "Limite"
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub Produlentes()
        DtgvProductos.DataSource = Nothing
        DtgvProductos.Refresh()
        textstock = String.Empty
        Try
            Wikonex()
            ' Joins lens products to stock on category alone and filters by the same @tipoprodu
            ' value, ordered by category and then code.
            textstock = "SELECT dbo.tbdsProduLentes.prdcate, dbo.tbdsProduLentes.prdcode, dbo.tbdsProduLentes.prddise, dbo.tbdsProduLentes.prdmate, 
                                dbo.tbdsProduLentes.prdnom, dbo.tbdsProduLentes.prdcol, dbo.tbdsProduLentes.prddias, dbo.tbdsProdStock.prdscanti 
                                FROM dbo.tbdsProduLentes INNER JOIN dbo.tbdsProdStock ON dbo.tbdsProduLentes.prdcate = dbo.tbdsProdStock.prdscate 
                                WHERE prdcate = @tipoprodu ORDER BY prdcate, prdcode"
            lproduadp = Nothing
            lproduset.Clear()
            lproduset.Tables.Clear()
            lproduadp = New SqlDataAdapter(textstock, mainframe)
            lproduadp.SelectCommand.Parameters.AddWithValue("@tipoprodu", tipoprodu.Trim)
            lproduadp.Fill(lproduset)
            lprodutable.Table = lproduset.Tables(0)
            DtgvProductos.DataSource = lprodutable
            With DtgvProductos
                .Columns(0).HeaderText = "Categoría"
                .Columns(1).HeaderText = "Código"
                .Columns(2).HeaderText = "Diseño"
                .Columns(3).HeaderText = "Material"
                .Columns(4).HeaderText = "Nombre"
                .Columns(5).HeaderText = "Color"
                .Columns(6).HeaderText = "Dias de entrega"
                ' Column 7 is the stock quantity here, matching the index Sumarstock reads.
                .Columns(7).HeaderText = "Stock Actual"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub Produlenconta()
        DtgvProductos.DataSource = Nothing
        DtgvProductos.Refresh()
        textstock = String.Empty
        Try
            Wikonex()
            ' Five columns are selected, filtered by @tipoprodu, with the same clear, fill and
            ' bind steps as the other loaders.
            textstock = "SELECT dbo.tbdsProduLenConta.prdcate, dbo.tbdsProduLenConta.prdcode, dbo.tbdsProduLenConta.prddise, dbo.tbdsProduLenConta.prdmar, 
                                dbo.tbdsProduLenConta.prdcolor  
                                FROM dbo.tbdsProduLenConta INNER JOIN dbo.tbdsProdStock ON dbo.tbdsProductos.prdcate = dbo.tbdsProdStock.prdscate 
                                WHERE prdcate = @tipoprodu ORDER BY prdcate, prdgrupo, prdcode, prdnomdis"
            lcproduadp = Nothing
            lcproduset.Clear()
            lcproduset.Tables.Clear()
            lcproduadp = New SqlDataAdapter(textstock, mainframe)
            lcproduadp.SelectCommand.Parameters.AddWithValue("@tipoprodu", tipoprodu.Trim)
            lcproduadp.Fill(lcproduset)
            lcprodutable.Table = lcproduset.Tables(0)
            DtgvProductos.DataSource = lcprodutable
            With DtgvProductos
                .Columns(0).HeaderText = "Categoría"
                .Columns(1).HeaderText = "Código"
                .Columns(2).HeaderText = "Diseño"
                .Columns(3).HeaderText = "Marca"
                .Columns(4).HeaderText = "Color"
                ' Headers are set for indexes 0 to 5, one more than the SELECT lists.
                .Columns(5).HeaderText = "Stock Actual"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub Sumarstock()
        Total = 0
        ' Walks the grid's rows rather than the table, so after a RowFilter only the visible rows
        ' count.
        For Each r As DataGridViewRow In Me.DtgvProductos.Rows
            ' Parses the quantity in column 7 as an integer, e.g. visible rows with 3 and 5 give a
            ' total of 8.
            Total += Int32.Parse(r.Cells(7).Value)   'Suma el total del stock para mostrarlo
            ' Rows whose location in column 8 is exactly "Principal" get a peach background.
            If r.Cells(8).Value = "Principal" Then
                r.DefaultCellStyle.BackColor = Color.PeachPuff
            End If
        Next
        ' Shows the total for the current category and filter.
        LblStock.Text = Total.ToString
    End Sub
End Class
