' Browses a supplier's paid or partly paid purchase invoices through three grids chained by
' clicks. Choosing a supplier fills dtgvFacturas, clicking an invoice row fills dtgvDetalle with
' its payment entries, and clicking one of those fills dtgvDetallep with the individual payment
' lines. Each step stores its key (capcodepro, capfactu, capprovis) for the next query. As a
' result, the supplier code from the first step is still used by the invoice query in the second
' step.
Imports System.Data.SqlClient

Public Class rptiProveFactus
    ''' <summary>
    ''' Holds the SQL text for whichever grid is being loaded. Each handler overwrites it, so it
    ''' never carries a query from one step to the next.
    ''' </summary>
    Dim textfacturas As String
    Dim adpfactura As New SqlDataAdapter
    Dim setfactura As New DataSet
    Dim tablefactura As New DataTable
    Dim capfactu As String
    Dim capprovis As String
    Dim adpdetallep As New SqlDataAdapter
    Dim setdetallep As New DataSet
    Dim tabledetallep As New DataTable
    Dim adpdetalle As New SqlDataAdapter
    Dim setdetalle As New DataSet
    Dim tabledetalle As New DataTable
    ''' <summary>
    ''' Activated fires every time the form regains focus, so the supplier list is rebuilt on each
    ''' activation. Clearing the items first keeps entries from being duplicated.
    ''' </summary>
    Private Sub rptiProveFactus_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        cmbProve.Items.Clear()
        Try
            Wikonex()
            textprovee = String.Empty
            textprovee = "SELECT prvemp, prvcod FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            lectorprovee = cmdprovee.ExecuteReader
            Do While lectorprovee.Read
                ' Each entry is "prvemp - prvcod". The selection handler later takes the code back
                ' out of this text, so the order and separator here must match.
                cmbProve.Items.Add(lectorprovee.Item("prvemp") & " - " & lectorprovee.Item("prvcod"))
            Loop
            lectorprovee.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then : Else : Wikclose() : End If
        End Try
    End Sub

    Private Sub rptiProveFactus_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Title, background image path and icon come from shared helpers and resources.
        Me.Text = Titulos()
        'Centramos el formulario en el MdiPrincipal
        Me.Left = (MdiPrincipal.Width - Me.Width) / 2
        Me.Top = ((MdiPrincipal.Height - Me.Height) / 2) - 50
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub cmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbProve.SelectedIndexChanged
        ' The empty-text check skips the refresh when nothing is selected, such as after the item
        ' list has been cleared.
        If cmbProve.Text.Trim = String.Empty Then : Else
            ' All three grids are emptied, so rows from a previous supplier's invoices or payments
            ' never remain on screen.
            dtgvFacturas.DataSource = Nothing
            dtgvDetalle.DataSource = Nothing
            dtgvDetallep.DataSource = Nothing
            capcodepro = String.Empty
            ' This relies on every supplier code being exactly 8 characters long. Example: "X -
            ' 12345678" gives "12345678". With a shorter code, part of the separator would be
            ' taken as well.
            capcodepro = Strings.Right(cmbProve.Text.Trim, 8)
            textfacturas = String.Empty
            textfacturas = "SELECT cmpnum, cmpfem, cmppar, cmptot, cmpsld, cmpcod FROM dbo.tbdsCmpFac WHERE cmpcod=@cmpcod AND (cmpest='CANCELADO' OR cmpest='ABONADO')"
            adpfactura = Nothing
            ' Both the rows and the tables are cleared so that Fill creates a fresh Tables(0)
            ' holding only this query's columns.
            setfactura.Clear()
            setfactura.Tables.Clear()
            ' No Wikonex call comes before this. The adapter's Fill opens the connection itself if
            ' it is closed and closes it again afterward.
            adpfactura = New SqlDataAdapter(textfacturas, mainframe)
            adpfactura.SelectCommand.Parameters.AddWithValue("@cmpcod", capcodepro.Trim)
            adpfactura.Fill(setfactura)
            tablefactura = setfactura.Tables(0)
            dtgvFacturas.DataSource = tablefactura
            ' Column indexes follow the order of the SELECT list. Reordering that list changes
            ' which header, width and format each column receives.
            dtgvFacturas.Columns(0).HeaderText = "Nº Factura"
            dtgvFacturas.Columns(1).HeaderText = "Fec. Emisión"
            dtgvFacturas.Columns(2).HeaderText = "Nº Prod."
            dtgvFacturas.Columns(3).HeaderText = "Total Fac."
            dtgvFacturas.Columns(4).HeaderText = "Saldo Pendi."
            dtgvFacturas.Columns(5).HeaderText = "Codigo proveedor."
            dtgvFacturas.Columns(0).Width = 155
            dtgvFacturas.Columns(1).Width = 100
            dtgvFacturas.Columns(2).Width = 60
            dtgvFacturas.Columns(3).Width = 80
            dtgvFacturas.Columns(4).Width = 80
            dtgvFacturas.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dtgvFacturas.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dtgvFacturas.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dtgvFacturas.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dtgvFacturas.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dtgvFacturas.Columns(1).DefaultCellStyle.Format = "yyyy-MMM-dd"
            dtgvFacturas.Columns(0).ReadOnly = True
            dtgvFacturas.Columns(1).ReadOnly = True
            dtgvFacturas.Columns(2).ReadOnly = True
            dtgvFacturas.Columns(3).ReadOnly = True
            dtgvFacturas.Columns(4).ReadOnly = True
            ' Column 5 (cmpcod) is fetched but kept hidden from the user.
            dtgvFacturas.Columns(5).Visible = False
        End If
    End Sub

    Private Sub dtgvFacturas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgvFacturas.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 holds cmpnum, the invoice number. It is combined with the stored supplier code
        ' to find that invoice's payments.
        capfactu = dtgvFacturas.Rows(e.RowIndex).Cells(0).Value
        ' The payment-lines grid is cleared here so it cannot still show lines from an entry of a
        ' different invoice.
        dtgvDetallep.DataSource = Nothing
        Try
            Wikonex()
            textfacturas = String.Empty
            textfacturas = "SELECT dpgprovi, dpgfec, dpgvalor, dpgsaldo FROM dbo.tbdsCmpPagos WHERE dpgcode=@dpgcode AND dpgfactu=@dpgfactu"
            dtgvDetalle.DataSource = Nothing
            adpdetallep = Nothing
            setdetallep.Clear()
            setdetallep.Tables.Clear()
            adpdetallep = New SqlDataAdapter(textfacturas, mainframe)
            adpdetallep.SelectCommand.Parameters.AddWithValue("@dpgcode", capcodepro.Trim)
            adpdetallep.SelectCommand.Parameters.AddWithValue("@dpgfactu", capfactu.Trim)
            adpdetallep.Fill(setdetallep)
            tabledetallep = setdetallep.Tables(0)
            ' The payment entries go into dtgvDetalle, even though the table is named
            ' tabledetallep. The names of the two lower grids and their tables are crossed.
            dtgvDetalle.DataSource = tabledetallep
            dtgvDetalle.Columns(0).HeaderText = "Nº Provi"
            dtgvDetalle.Columns(1).HeaderText = "Fecha"
            dtgvDetalle.Columns(2).HeaderText = "V. Pagado"
            dtgvDetalle.Columns(3).HeaderText = "Saldo"
            dtgvDetalle.Columns(0).Width = 70
            dtgvDetalle.Columns(1).Width = 80
            dtgvDetalle.Columns(2).Width = 60
            dtgvDetalle.Columns(3).Width = 60
            dtgvDetalle.Columns(1).DefaultCellStyle.Format = "dd/MMM/yyyy"
            dtgvDetalle.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dtgvDetalle.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dtgvDetalle.Columns(0).ReadOnly = True
            dtgvDetalle.Columns(1).ReadOnly = True
            dtgvDetalle.Columns(2).ReadOnly = True
            dtgvDetalle.Columns(3).ReadOnly = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then : Else : Wikclose() : End If
        End Try
    End Sub

    Private Sub dtgvDetalle_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgvDetalle.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 is dpgprovi. This single key is enough to find the payment lines in the next
        ' query, without the supplier or invoice.
        capprovis = dtgvDetalle.Rows(e.RowIndex).Cells(0).Value
        Try
            Wikonex()
            textfacturas = String.Empty
            textfacturas = "SELECT pgpfec, pgptipo, pgpbco, pgpdoc, pgpval FROM dbo.tbdsCmpPagosDeta WHERE pgpprovi=@pgpprovi"
            dtgvDetallep.DataSource = Nothing
            adpdetalle = Nothing
            setdetalle.Clear()
            setdetalle.Tables.Clear()
            adpdetalle = New SqlDataAdapter(textfacturas, mainframe)
            adpdetalle.SelectCommand.Parameters.AddWithValue("@pgpprovi", capprovis.Trim)
            adpdetalle.Fill(setdetalle)
            tabledetalle = setdetalle.Tables(0)
            ' The payment lines go into dtgvDetallep, the third grid. Its own query results have
            ' no other handler that depends on them.
            dtgvDetallep.DataSource = tabledetalle
            dtgvDetallep.Columns(0).HeaderText = "Fecha"
            dtgvDetallep.Columns(1).HeaderText = "F. Pago"
            dtgvDetallep.Columns(2).HeaderText = "Banco"
            dtgvDetallep.Columns(3).HeaderText = "Documento"
            dtgvDetallep.Columns(4).HeaderText = "Valor"
            dtgvDetallep.Columns(0).Width = 80
            dtgvDetallep.Columns(1).Width = 60
            dtgvDetallep.Columns(2).Width = 60
            dtgvDetallep.Columns(3).Width = 50
            dtgvDetallep.Columns(4).Width = 50
            dtgvDetallep.Columns(0).DefaultCellStyle.Format = "dd/MMM/yyyy"
            dtgvDetallep.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dtgvDetallep.Columns(0).ReadOnly = True
            dtgvDetallep.Columns(1).ReadOnly = True
            dtgvDetallep.Columns(2).ReadOnly = True
            dtgvDetallep.Columns(3).ReadOnly = True
            dtgvDetallep.Columns(4).ReadOnly = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then : Else : Wikclose() : End If
        End Try
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        ' Closing the form discards the loaded tables along with it.
        Me.Close()
    End Sub
End Class
