' Looks up cash receipts by patient code or by receipt number, lists them in a grid, and reprints
' the one the user picks. A search runs either from the patient box, which sets the shared
' codipacy, or from the order box. Clicking a row stores its receipt number in the shared
' capcatepro and its work-order number in LblOrden, and it enables printing. Printing reads both
' values, writes the query results to an XML file in the Filesxml() folder, and shows the Crystal
' report form. That folder is emptied before and after printing.
Imports System.Data.SqlClient
Imports System.IO

Public Class FrmReimpricmp

    Private odtcliadp As New SqlDataAdapter
    Private ReadOnly odtcliset As New DataSet
    Private ReadOnly odtclitable As New DataView
    Private codcli As String
    Private capfila As Integer
    Private usuario As String

    Private Sub FrmReimpricmp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        With TxtPaciente
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With
    End Sub

    Private Sub TxtPaciente_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Each typed character is turned to uppercase as it is entered.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        ' A box that is empty or holds only spaces disables the patient search. Any other text
        ' enables it again.
        If TxtPaciente.Text.Trim = String.Empty Then
            BtnPaciente.Enabled = False
        Else
            BtnPaciente.Enabled = True
        End If
    End Sub

    Private Sub BtnOdt_Click(sender As Object, e As EventArgs) Handles BtnOdt.Click
        Buscadatos()
    End Sub

    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        ' The button stays disabled until the text changes, which blocks repeated searches on the
        ' same entry.
        BtnPaciente.Enabled = False
        ' Keeps the last eight characters of the entry, so an autocomplete entry that ends in an
        ' eight-character code passes only that code to the search.
        codipacy = Strings.Right(TxtPaciente.Text.Trim(), 8)
        Buscadatos()
    End Sub

    Private Sub DtgvOrdenes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvOrdenes.CellClick
        If e.RowIndex > -1 Then
            capfila = e.RowIndex
            ' Cell indexes follow the SELECT order: 2 is cmpnum, 4 is cmpusr and 7 is the hidden
            ' cmpodt column.
            capcatepro = Trim(DtgvOrdenes.Rows(capfila).Cells(2).Value)
            usuario = Trim(DtgvOrdenes.Rows(capfila).Cells(4).Value)
            LblOrden.Text = Trim(DtgvOrdenes.Rows(capfila).Cells(7).Value)
            BtnPrinter.Enabled = True
        End If
    End Sub

    Private Sub Buscadatos()
        Try
            Call Wikonex()
            Dim valorbusqueda As String = String.Empty
            textpaciente = String.Empty
            ' An empty order box means a search by patient code, using whatever codipacy last
            ' held. Otherwise the order number is searched.
            If TxtOrden.Text.Trim = String.Empty Then
                textordent = String.Empty
                textordent = "SELECT DISTINCT o.cmpcodcli, p.pctalia, o.cmpnum, o.cmpfec, o.cmpusr, o.cmpabo, o.cmptotal, o.cmpodt FROM dbo.tbdsCmpCaja o INNER JOIN dbo.tbdsPacientes p ON o.cmpcodcli=p.pctcod WHERE o.cmpcodcli=@valor ORDER BY o.cmpnum DESC"
                valorbusqueda = codipacy.Trim
            ElseIf TxtOrden.Text.Trim <> String.Empty Then
                textordent = String.Empty
                codcli = String.Empty
                textordent = "SELECT DISTINCT o.cmpcodcli, p.pctalia, o.cmpnum, o.cmpfec, o.cmpusr, o.cmpabo, o.cmptotal, o.cmpodt FROM dbo.tbdsCmpCaja o INNER JOIN dbo.tbdsPacientes p ON o.cmpcodcli=p.pctcod WHERE o.cmpnum=@valor ORDER BY o.cmpnum DESC"
                ' The stored receipt number carries a prefix, so typing 125 searches for cmpnum
                ' "CMP:125".
                valorbusqueda = "CMP:" & TxtOrden.Text.Trim
            End If
            odtcliadp = Nothing
            ' Both the rows and the tables are cleared so that Tables(0) below is this query's
            ' result, not an earlier one.
            odtcliset.Clear()
            odtcliset.Tables.Clear()
            odtcliadp = New SqlDataAdapter(textordent, mainframe)
            odtcliadp.SelectCommand.Parameters.AddWithValue("@valor", valorbusqueda)
            odtcliadp.Fill(odtcliset)
            odtclitable.Table = odtcliset.Tables(0)
            DtgvOrdenes.DataSource = odtclitable
            With DtgvOrdenes
                ' Header indexes match the eight columns of the SELECT.
                .Columns(0).HeaderText = "Codigo"
                .Columns(1).HeaderText = "Paciente"
                .Columns(2).HeaderText = "Nº CMP."
                .Columns(3).HeaderText = "FECHA ODT."
                .Columns(4).HeaderText = "VENDEDOR"
                .Columns(5).HeaderText = "TOTAL"
                .Columns(6).HeaderText = "SALDO"
                .Columns(7).HeaderText = "ODT"
                .Columns(3).DefaultCellStyle.Format = "yyyy-MMM-dd"
                .Columns(5).DefaultCellStyle.Format = "##,##0.00"
                .Columns(6).DefaultCellStyle.Format = "##,##0.00"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).DefaultCellStyle.BackColor = Color.Beige
                .Columns(6).DefaultCellStyle.BackColor = Color.PeachPuff
                .Columns(7).Visible = False
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnPrinter_Click(sender As Object, e As EventArgs) Handles BtnPrinter.Click
        BtnPrinter.Enabled = False
        Dim xs() As String
        ' Old files are removed so that the report sees only the XML written for this receipt.
        xs = Directory.GetFiles(Filesxml())
        For i As Integer = 0 To xs.Length - 1
            File.Delete(xs(i))
        Next i
        textprincompro = String.Empty
        cmdprincompro.Clear()
        ''''''''''''''''''''''''''TOMAR DATOS'''''''''''''''''''''''''''''''
        textprincompro = "SELECT * FROM dbo.tbdsCmpCaja a INNER JOIN dbo.tbdsPacientes b ON a.cmpcodcli = b.pctcod WHERE a.cmpnum = '" & LiteralSql(capcatepro.Trim()) & "'; SELECT * FROM dbo.tbdsOrdDetPag WHERE tdetpgtipo= '" & LiteralSql(capcatepro.Trim()) & "'; SELECT * FROM dbo.tbdsCompany ; SELECT * FROM dbo.tbdsOrdTrabajo WHERE ordnum='" & LiteralSql(LblOrden.Text.Trim()) & "';"
        If Findcomprobox(textprincompro) Then
            ' With no receipt row, Nofactura runs and no XML is written. The report form is still
            ' shown afterwards.
            If cmdprincompro.Tables("dbo.tbdsCmpCaja").Rows.Count = 0 Then
                Nofactura()
            Else
                comprobox = Filesxml() & "comprobantecaja.xml"
                cmdprincompro.WriteXml(comprobox, XmlWriteMode.WriteSchema)
            End If
        End If
        rptiComprobanteCaja.Close()
        rptiComprobanteCaja.Update()
        rptiComprobanteCaja.Refresh()
        rptiComprobanteCaja.CrystalReportViewer1.RefreshReport()
        ' The report opens modally, so the cleanup below runs only after it is closed.
        rptiComprobanteCaja.ShowDialog()
        Dim xs2() As String
        xs2 = Directory.GetFiles(Filesxml())
        For i As Integer = 0 To xs2.Length - 1
            File.Delete(xs2(i))
        Next i
        BtnSalir.Enabled = True
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string, and each single quote is doubled, so O'NEIL becomes O''NEIL
    ''' inside a SQL literal.
    ''' </summary>
    Private Shared Function LiteralSql(ByVal valor As String) As String
        If valor Is Nothing Then
            Return String.Empty
        End If
        Return valor.Replace("'", "''")
    End Function

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        ' Enter (character 13) is swallowed and only moves focus to the search button. It does not
        ' start a search.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
            BtnOdt.Focus()
        End If
    End Sub

End Class
