''' <summary>
''' Maintains a lens stock table keyed by protection, sphere and cylinder, letting the user list
''' every row, look up one combination, add stock or produce a reorder report. Two radio options
''' switch the shared input group between register mode, where stock and limit are editable and the
''' register button shows, and search mode, which uses only the key fields. KeyPress handlers filter
''' characters and, on Enter, move focus from sphere to cylinder to stock to limit, ending on
''' whichever button the mode shows. Each database action opens the connection, fills the reused
''' dataset, rebinds the grid, closes the connection in Finally and then reapplies headers,
''' alignment and widths.
''' </summary>
Public Class FrmProdLenBode
    ''' <summary>
    ''' validar holds the stock value read for the entered key as text; it stays empty when no row
    ''' matched, and that is what chooses insert over update.
    ''' </summary>
    Private textbodega, validar As String
    Private newsaldo As Integer
    ''' <summary>
    ''' Reused by every load; callers clear both rows and tables first so Tables(0) is always the
    ''' result of the latest query.
    ''' </summary>
    Private ReadOnly bodeset As DataSet = New DataSet
    Private bodetable As DataTable = New DataTable
    Private bodecmd As SqlClient.SqlCommand = New SqlClient.SqlCommand
    Private lectorlenbode As SqlClient.SqlDataReader
    Private bodeadp As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter

    Private Sub FrmProdLenBode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        validar = String.Empty
        newsaldo = 0
    End Sub

    Private Sub OptRegis_Click(sender As Object, e As EventArgs) Handles OptRegis.Click
        ' Register mode unlocks stock and limit so TxtLimite's Enter can reach BtnRegistra.
        If OptRegis.Checked = True Then
            GroupBox1.Enabled = True
            TxtStok.ReadOnly = False
            TxtLimite.ReadOnly = False
            BtnRegistra.Visible = True
            BtnBuscar.Visible = False
            CmbProte.Focus()
        End If
    End Sub

    Private Sub OptBuscar_Click(sender As Object, e As EventArgs) Handles OptBuscar.Click
        If OptBuscar.Checked = True Then
            GroupBox1.Enabled = True
            ' Search mode locks stock and limit because only the three key fields feed the lookup
            ' query.
            TxtStok.ReadOnly = True
            TxtLimite.ReadOnly = True
            BtnRegistra.Visible = False
            BtnBuscar.Visible = True
            CmbProte.Focus()
        End If
    End Sub
    Private Sub OptLentes_Click(sender As Object, e As EventArgs) Handles OptLentes.Click
        Try
            Wikonex()
            ' Unbinding the grid before clearing the dataset keeps it from showing the old table
            ' while the new one is filled.
            DtgvStock.DataSource = Nothing
            bodeadp = Nothing
            bodeset.Clear()
            bodeset.Tables.Clear()
            textbodega = String.Empty
            textbodega = "SELECT * FROM dbo.tbdsProLenBode ORDER BY bdgprot, bdgesf, bdgcyl"
            bodeadp = New SqlClient.SqlDataAdapter(textbodega, mainframe)
            bodeadp.Fill(bodeset)
            bodetable = bodeset.Tables(0)
            DtgvStock.DataSource = bodetable
            ' Column indices assume the table's first five columns are protection, sphere,
            ' cylinder, stock and limit, in that order.
            With DtgvStock
                .Columns(0).HeaderText = "PROTECCION"
                .Columns(1).HeaderText = "ESFERA"
                .Columns(2).HeaderText = "CYLINDRO"
                .Columns(3).HeaderText = "STOCK ACTUAL"
                .Columns(4).HeaderText = "LIMITE"
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(1).Width = 80
                .Columns(2).Width = 80
                .Columns(3).Width = 80
                .Columns(4).Width = 80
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

    Private Sub CmbProte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProte.SelectedIndexChanged
        ' Only a non-blank selection advances focus, so clearing the combo leaves focus where it
        ' is.
        If CmbProte.Text.Trim <> String.Empty Then
            TxtEsf.Focus()
        End If
    End Sub

    Private Sub TxtEsf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEsf.KeyPress
        ' InStr returns 0 when the key is not in the allowed set, and setting KeyChar to Chr(0)
        ' drops it; sphere accepts a leading plus or minus, plus a decimal point.
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCyl.Focus()
        End If
    End Sub

    Private Sub TxtCyl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCyl.KeyPress
        ' Unlike sphere, cylinder allows no plus sign, only minus and the decimal point.
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter on cylinder continues to stock in register mode, but in search mode it enables
            ' the search button and jumps straight to it.
            If OptRegis.Checked = True Then
                TxtStok.Focus()
            ElseIf OptBuscar.Checked = True Then
                BtnBuscar.Enabled = True
                BtnBuscar.Focus()
            End If
        End If
    End Sub

    Private Sub TxtStok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtStok.KeyPress
        ' Stock and limit accept digits only, so Integer.Parse later sees no sign or decimal
        ' point; an empty box still fails to parse and ends up in the Catch.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtLimite.Focus()
        End If
    End Sub
    Private Sub TxtLimite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLimite.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnRegistra.Enabled = True
            BtnRegistra.Focus()
        End If
    End Sub

    Private Sub BtnRegistra_Click(sender As Object, e As EventArgs) Handles BtnRegistra.Click
        ' The button stays disabled after the click and is enabled again only by Enter in
        ' TxtLimite, so each registration needs the limit field to be confirmed.
        BtnRegistra.Enabled = False
        Try
            Wikonex()
            textbodega = String.Empty
            validar = String.Empty
            textbodega = "SELECT * FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
            bodecmd = Nothing
            bodecmd = New SqlClient.SqlCommand(textbodega.Trim, mainframe)
            With bodecmd.Parameters
                .AddWithValue("@bdgprot", CmbProte.Text.Trim)
                .AddWithValue("@bdgesf", TxtEsf.Text.Trim)
                .AddWithValue("@bdgcyl", TxtCyl.Text.Trim)
            End With
            lectorlenbode = bodecmd.ExecuteReader()
            ' If several rows match, only the last row's bdgstock is kept; if none match, validar
            ' stays empty.
            Do While lectorlenbode.Read()
                validar = lectorlenbode.Item("bdgstock")
            Loop
            lectorlenbode.Close()
            If validar.Trim <> String.Empty Then
                ' Entered stock is added to the existing amount, not written over it: stored 12
                ' plus entered 5 sends 17. The limit box is not passed on this path.
                newsaldo = Integer.Parse(validar.Trim) + Integer.Parse(TxtStok.Text.Trim)
                bodecmd = Nothing
                bodecmd = New SqlClient.SqlCommand("sp_lenbodegaup", mainframe)
                bodecmd.CommandType = CommandType.StoredProcedure
                With bodecmd.Parameters
                    .AddWithValue("@bdgprot", CmbProte.Text.Trim)
                    .AddWithValue("@bdgesf", TxtEsf.Text.Trim)
                    .AddWithValue("@bdgcyl", TxtCyl.Text.Trim)
                    .AddWithValue("@bdgstock", newsaldo)
                End With
                bodecmd.ExecuteNonQuery()
            ElseIf validar.Trim = String.Empty Then
                bodecmd = Nothing
                bodecmd = New SqlClient.SqlCommand("sp_lenbodega", mainframe)
                bodecmd.CommandType = CommandType.StoredProcedure
                With bodecmd.Parameters
                    .AddWithValue("@bdgprot", CmbProte.Text.Trim)
                    .AddWithValue("@bdgesf", TxtEsf.Text.Trim)
                    .AddWithValue("@bdgcyl", TxtCyl.Text.Trim)
                    .AddWithValue("@bdgstock", TxtStok.Text.Trim)
                    .AddWithValue("@bdglimite", TxtLimite.Text.Trim)
                End With
                bodecmd.ExecuteNonQuery()
            End If
            ' Reloads the full ordered table so the grid shows the row just inserted or updated.
            DtgvStock.DataSource = Nothing
            bodeadp = Nothing
            bodeset.Clear()
            bodeset.Tables.Clear()
            textbodega = String.Empty
            textbodega = "SELECT * FROM dbo.tbdsProLenBode ORDER BY bdgprot, bdgesf, bdgcyl"
            bodeadp = New SqlClient.SqlDataAdapter(textbodega, mainframe)
            bodeadp.Fill(bodeset)
            bodetable = bodeset.Tables(0)
            DtgvStock.DataSource = bodetable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' The grid has no columns if the reload failed, and indexing Columns(0) to Columns(4)
        ' would then throw outside the Try.
        If DtgvStock.Columns.Count > 4 Then
            With DtgvStock
                .Columns(0).HeaderText = "PROTECCION"
                .Columns(1).HeaderText = "ESFERA"
                .Columns(2).HeaderText = "CYLINDRO"
                .Columns(3).HeaderText = "STOCK ACTUAL"
                .Columns(4).HeaderText = "LIMITE"
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(1).Width = 80
                .Columns(2).Width = 80
                .Columns(3).Width = 80
                .Columns(4).Width = 80
            End With
        End If
        ' The protection choice is kept and only the numeric fields are cleared, so several sphere
        ' and cylinder rows can be entered for the same protection.
        TxtEsf.Clear()
        TxtCyl.Clear()
        TxtStok.Clear()
        TxtLimite.Clear()
        TxtEsf.Focus()
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        BtnBuscar.Enabled = True
        Try
            Wikonex()
            textbodega = String.Empty
            DtgvStock.DataSource = Nothing
            bodeadp = Nothing
            bodeset.Clear()
            bodeset.Tables.Clear()
            ' Exact equality on all three keys means the grid shows zero or one row; the values
            ' are trimmed text taken straight from the inputs.
            textbodega = "SELECT * FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
            bodeadp = New SqlClient.SqlDataAdapter(textbodega, mainframe)
            With bodeadp.SelectCommand.Parameters
                .AddWithValue("@bdgprot", CmbProte.Text.Trim)
                .AddWithValue("@bdgesf", TxtEsf.Text.Trim)
                .AddWithValue("@bdgcyl", TxtCyl.Text.Trim)
            End With
            bodeadp.Fill(bodeset)
            bodetable = bodeset.Tables(0)
            DtgvStock.DataSource = bodetable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' An empty result still carries the table's columns, so headers are set even when nothing
        ' matched.
        If DtgvStock.Columns.Count > 4 Then
            With DtgvStock
                .Columns(0).HeaderText = "PROTECCION"
                .Columns(1).HeaderText = "ESFERA"
                .Columns(2).HeaderText = "CYLINDRO"
                .Columns(3).HeaderText = "STOCK ACTUAL"
                .Columns(4).HeaderText = "LIMITE"
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(1).Width = 80
                .Columns(2).Width = 80
                .Columns(3).Width = 80
                .Columns(4).Width = 70
            End With
        End If
    End Sub

    Private Sub BtnRepo_Click(sender As Object, e As EventArgs) Handles BtnRepo.Click
        BtnRepo.Enabled = False
        ' Clears every file in the XML folder so the report cannot pick up data from an earlier
        ' run.
        Dim archivos() As String = System.IO.Directory.GetFiles(Filesxml())
        For i As Integer = 0 To archivos.Length - 1
            System.IO.File.Delete(archivos(i))
        Next
        textauxiliar = String.Empty
        ' Two result sets: lenses of one fixed protection whose stock is strictly below the limit,
        ' with the shortfall as total, plus the company table. For example, limit 10 and stock 4
        ' gives total 6, while stock equal to the limit is left out.
        textauxiliar = "SELECT bdgprot, bdgesf, bdgcyl, bdglimite-bdgstock AS total FROM dbo.tbdsProLenBode WHERE bdgprot='SMART BLUE' AND bdgstock < bdglimite ; SELECT * FROM dbo.tbdsCompany ;"
        setaux.Clear()
        If Findreponerlente(textauxiliar) Then
            ' The report data is written only when at least one lens needs restocking; otherwise
            ' Nofactura is called and no XML file is produced.
            If setaux.Tables("dbo.tbdsProLenBode").Rows.Count = 0 Then
                Nofactura()
            Else
                reponerlente = Filesxml() & "reponer.xml"
                ' WriteSchema stores the column types along with the data, so whatever reads
                ' reponer.xml gets a typed dataset.
                setaux.WriteXml(reponerlente, XmlWriteMode.WriteSchema)
            End If
        End If
        ' The report form is refreshed and shown whether or not the XML was written.
        rptiRepoLentes.Close()
        rptiRepoLentes.Update()
        rptiRepoLentes.Refresh()
        rptiRepoLentes.CrystalReportViewer1.RefreshReport()
        rptiRepoLentes.ShowDialog()
        ' ShowDialog blocks until the report closes, so the XML is deleted only after the viewer
        ' is done with it.
        Dim archivosx() As String = System.IO.Directory.GetFiles(Filesxml())
        For i As Integer = 0 To archivosx.Length - 1
            System.IO.File.Delete(archivosx(i))
        Next
        BtnRepo.Enabled = True
    End Sub
End Class
