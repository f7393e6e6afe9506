' Looks up invoice records in SQL Server and shows them, starting either from the patient text box
' or from an order number. Both search paths put a patient code into the shared codipacy and then
' call Cargarordenes, which lists that patient's orders in DtgvLista and fills the invoice header
' boxes. Clicking an order row loads its detail lines, its invoice header, its totals from the
' order table and a stored document key into keysri. BtnFacturar then passes keysri to
' FrmFactuVisor, so an order must be picked first; until then the key stays empty from Load.
Imports System.Data.SqlClient


Public Class SrptFacturas
    ''' <summary>
    ''' SQL text buffer that each query in the form reuses; it is reset before every new statement.
    ''' </summary>
    Private textfactura As String

    Private cmdfactura As New SqlCommand
    Private lectorfactu As SqlDataReader

    Private ordenelegida As String
    ''' <summary>
    ''' Document key for the selected order, read from tbdsElectroDocs; it is emptied on Load and at
    ''' the start of each row click, so a key from an earlier order never carries over.
    ''' </summary>
    Private keysri As String
    ''' <summary>
    ''' Both adapters are replaced with a new instance on every search, so they hold no state
    ''' between calls.
    ''' </summary>
    Private facadp As SqlDataAdapter = New SqlDataAdapter
    Private actadp As SqlDataAdapter = New SqlDataAdapter
    ''' <summary>
    ''' The ReadOnly sets and views are reused for the whole form's life; each refill clears their
    ''' tables first, so Tables(0) is always the latest result.
    ''' </summary>
    Private ReadOnly facset As DataSet = New DataSet
    Private ReadOnly factable As DataView = New DataView
    Private ReadOnly actset As DataSet = New DataSet
    Private ReadOnly acttable As DataView = New DataView
    Private Sub SrptFacturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        TxtPaciente.AutoCompleteCustomSource = Autocompletar()
        TxtPaciente.AutoCompleteMode = AutoCompleteMode.Suggest
        TxtPaciente.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtPaciente.Visible = True
        keysri = String.Empty
    End Sub

    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Upper-cases each typed character, so the suggestions and the code taken from the text
        ' see upper-case input.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        ' Any non-blank text enables the search button and disables GroupBox3; clearing the box
        ' reverses both.
        If TxtPaciente.Text.Trim <> String.Empty Then
            BtnPaciente.Enabled = True
            GroupBox3.Enabled = False
        Else
            BtnPaciente.Enabled = False
            GroupBox3.Enabled = True
        End If
    End Sub

    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        'Aqui debemos buscar al paciente
        BtnPaciente.Enabled = False
        codipacy = String.Empty
        ' Takes the last eight characters as the patient code, e.g. "PEREZ JUAN 12345678" gives
        ' "12345678"; shorter text is used whole.
        codipacy = Strings.Right(TxtPaciente.Text.Trim, 8)
        textfactura = String.Empty
        Cargarordenes()
    End Sub

    Private Sub Cargarordenes()
        Try
            Call Wikonex()
            textfactura = String.Empty
            ' First query fills the order list, sorted by invoice number; the second below reads
            ' the header fields for the same patient code.
            textfactura = "SELECT facorden FROM dbo.tbdsFactura WHERE faccode=@codigo ORDER BY facnum"
            facadp = Nothing
            facset.Clear()
            facset.Tables.Clear()
            facadp = New SqlDataAdapter(textfactura, mainframe)
            facadp.SelectCommand.Parameters.AddWithValue("@codigo", codipacy.Trim)
            facadp.Fill(facset)
            factable.Table = facset.Tables(0)
            DtgvLista.DataSource = factable
            textfactura = String.Empty
            textfactura = "SELECT facfecha, faccode, facnom, facced, facdir, facfono, facnum, facorden, facmail FROM dbo.tbdsFactura WHERE faccode=@codigo"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            cmdfactura.Parameters.AddWithValue("@codigo", codipacy.Trim)
            lectorfactu = cmdfactura.ExecuteReader
            ' Only the first matching invoice fills the header boxes; with no match the boxes keep
            ' their earlier values.
            If lectorfactu.Read() Then
                TxtFecha.Text = Format(lectorfactu.Item("facfecha"), "Long Date")
                TxtFactura.Text = lectorfactu.Item("facnum")
                TxtNombres.Text = lectorfactu.Item("facnom")
                TxtCedula.Text = lectorfactu.Item("facced")
                TxtTelef.Text = lectorfactu.Item("facfono")
                TxtDire.Text = lectorfactu.Item("facdir")
                TxtMail.Text = lectorfactu.Item("facmail")
                TxtDocum.Text = lectorfactu.Item("facorden")
            End If
            lectorfactu.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Call Wikclose()
            End If
        End Try
        ' Runs after the Try block even when a query failed, naming the first grid column.
        DtgvLista.Columns(0).HeaderText = "Ordenes"  'poner el nombre a la columna
    End Sub

    Private Sub TxtNorden_GotFocus(sender As Object, e As EventArgs) Handles TxtNorden.GotFocus, TxtNorden.Click
        TxtNorden.SelectionStart = 0
        TxtNorden.SelectionLength = TxtNorden.TextLength
    End Sub

    Private Sub TxtNorden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNorden.KeyPress
        ' InStr returns 0 when the key is not a digit, Backspace or Enter; such keys call Numeros
        ' and are replaced by ChrW(0) so nothing is inserted.
        If InStr(1, "0123456789" & ChrW(8) & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ChrW(0)
        End If
        ' Enter is consumed here and moves focus to BtnOrden, so the search is one more keypress
        ' away.
        If e.KeyChar = vbCr Then               'presiona enter
            e.Handled = True
            BtnOrden.Focus()
        End If
    End Sub

    Private Sub TxtNorden_TextChanged(sender As Object, e As EventArgs) Handles TxtNorden.TextChanged
        If TxtNorden.Text.Trim <> String.Empty Then
            GroupBox5.Enabled = False
            BtnOrden.Enabled = True
        Else
            GroupBox5.Enabled = True
            BtnOrden.Enabled = False
        End If
    End Sub

    Private Sub BtnOrden_Click(sender As Object, e As EventArgs) Handles BtnOrden.Click
        'Aqui debemos buscar al paciente
        BtnOrden.Enabled = False
        ' Stored order numbers carry a prefix, so typing 57 searches facorden = "ODT:57".
        caporden = "ODT:" & TxtNorden.Text.Trim
        Try
            Call Wikonex()
            textfactura = String.Empty
            textfactura = "SELECT facnom, faccode FROM dbo.tbdsFactura WHERE facorden=@orden"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            cmdfactura.Parameters.AddWithValue("@orden", caporden.Trim)
            lectorfactu = cmdfactura.ExecuteReader
            ' With several matching rows the last one wins; writing TxtPaciente also fires its
            ' TextChanged handler, which enables BtnPaciente and disables GroupBox3.
            While lectorfactu.Read()
                TxtPaciente.Text = lectorfactu.Item("facnom")
                codipacy = lectorfactu.Item("faccode")
            End While
            lectorfactu.Close()
            ' An empty patient box after the lookup means no order matched: Noceduruc is called
            ' and the order text is reselected for retyping.
            If TxtPaciente.Text.Trim Is String.Empty Then
                Call Noceduruc()
                TxtNorden.SelectionStart = 0
                TxtNorden.SelectionLength = TxtNorden.TextLength
                TxtNorden.Focus()
                Exit Sub
            End If
            textfactura = String.Empty
            ' Cargarordenes reads the codipacy value set by the loop above.
            Cargarordenes()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Call Wikclose()
            End If
        End Try

    End Sub

    Private Sub DtgvLista_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvLista.CellClick
        ' A header click reports RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            ordenelegida = String.Empty
            ordenelegida = DtgvLista.Rows(e.RowIndex).Cells(0).Value
            textauxiliar = String.Empty
            TxtDocum.Text = ordenelegida.Trim
            Try
                'aqui carga la información'
                Call Wikonex()
                textauxiliar = "SELECT odtdetcate, odtdetcode, odtdetnom, odtdetcanti, odtdetpret, odtdettotal FROM dbo.tbdsOrdDetalle WHERE odtdetord=@orden"
                ' The grid is unbound before the data set is cleared and refilled.
                DtgvDetalle.DataSource = Nothing
                actadp = Nothing
                actset.Clear()
                actset.Tables.Clear()
                actadp = New SqlDataAdapter(textauxiliar, mainframe)
                actadp.SelectCommand.Parameters.AddWithValue("@orden", ordenelegida.Trim)
                actadp.Fill(actset)
                acttable.Table = actset.Tables(0)
                DtgvDetalle.DataSource = acttable
                DtgvDetalle.Columns(1).HeaderText = "Categoría"
                DtgvDetalle.Columns(2).HeaderText = "Código"
                DtgvDetalle.Columns(3).HeaderText = "Producto"
                DtgvDetalle.Columns(4).HeaderText = "Cantidad"
                DtgvDetalle.Columns(5).HeaderText = "Precio U."
                DtgvDetalle.Columns(6).HeaderText = "Precio T."
                ' Quantity and unit price stay in the data but are hidden from view.
                DtgvDetalle.Columns(4).Visible = False
                DtgvDetalle.Columns(5).Visible = False
                'Ocultando columnas'
                DtgvDetalle.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight    'alineando la columna hacia la derecha
                'sacando el iva'
                For R As Integer = 0 To DtgvDetalle.Rows.Count - 1
                    ' Each line total is divided by 1.12 and replaces the grid value, e.g. 112.00
                    ' becomes 100.00 before Normalizar formats it.
                    DtgvDetalle.Rows(R).Cells(6).Value = Normalizar(Decimal.Parse(DtgvDetalle.Rows(R).Cells(6).Value / 1.12))
                Next
                textfactura = String.Empty
                textfactura = "SELECT * FROM dbo.tbdsFactura WHERE facorden=@orden"
                cmdfactura = Nothing
                cmdfactura = New SqlCommand(textfactura, mainframe)
                cmdfactura.Parameters.AddWithValue("@orden", TxtDocum.Text.Trim)
                lectorfactu = cmdfactura.ExecuteReader
                ' The result of Read is not checked: if no invoice row matches, Item throws and
                ' the Catch shows the message.
                lectorfactu.Read()
                TxtFecha.Text = Format(lectorfactu.Item("facfecha"), "Long Date")
                TxtUsr.Text = lectorfactu.Item("facusr")
                TxtNombres.Text = lectorfactu.Item("facnom")
                TxtCedula.Text = lectorfactu.Item("facced")
                TxtTelef.Text = lectorfactu.Item("facfono")
                TxtDire.Text = lectorfactu.Item("facdir")
                TxtFactura.Text = lectorfactu.Item("facnum")
                lectorfactu.Close()

                'traendo los valores en la tabla dbo.tbdsOrdTrabajo'
                textfactura = String.Empty
                textfactura = "SELECT ordnum, ordbase, ordiva, ordtotal FROM dbo.tbdsOrdTrabajo WHERE ordnum=@orden"
                cmdfactura = Nothing
                cmdfactura = New SqlCommand(textfactura, mainframe)
                cmdfactura.Parameters.AddWithValue("@orden", TxtDocum.Text.Trim)
                lectorfactu = cmdfactura.ExecuteReader
                lectorfactu.Read()
                ' Subtotal and base both show ordbase.
                TxtSubto.Text = Normalizar(lectorfactu.Item("ordbase"))
                TxtBase.Text = Normalizar(lectorfactu.Item("ordbase"))
                TxtIva.Text = Normalizar(lectorfactu.Item("ordiva"))
                TxtTotal.Text = Normalizar(lectorfactu.Item("ordtotal"))
                lectorfactu.Close()
                ' GroupBox2 is enabled only after the detail, header and totals queries have all
                ' run without error.
                GroupBox2.Enabled = True
                textfactura = String.Empty
                keysri = String.Empty
                textfactura = "SELECT docfile FROM dbo.tbdsElectroDocs WHERE docCode=@orden"
                cmdfactura = Nothing
                cmdfactura = New SqlCommand(textfactura, mainframe)
                cmdfactura.Parameters.AddWithValue("@orden", TxtDocum.Text.Trim)
                lectorfactu = cmdfactura.ExecuteReader
                If lectorfactu.Read() Then
                    keysri = lectorfactu.Item("docfile")
                End If
                lectorfactu.Close()
                ' Without a stored document key Noceduruc is called and the method exits; the
                ' Finally block still runs.
                If keysri.Trim = String.Empty Then
                    Noceduruc()
                    Exit Sub
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Call Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub BtnFacturar_Click(sender As Object, e As EventArgs) Handles BtnFacturar.Click
        'Llamando al visor de fac electronicas'
        FrmFactuVisor.TxtVerfactura.Text = keysri.Trim
        FrmFactuVisor.Show()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

End Class
