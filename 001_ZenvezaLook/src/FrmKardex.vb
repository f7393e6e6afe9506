' Lets the user list stock movements from dbo.tbdsKardex for one local, filtered by brand, group
' and code, and move one unit of a product between the Principal and Sucursal locals. The search
' path starts at the OptPrin and OptSsal radio buttons, which set optlocal. It continues through
' the brand and group combos and the code box to BtnBuscar, which fills the grid and sums its
' Ingreso and Egreso columns into LblStock. The transfer path runs from TxtTcodigo to BtnTcodigo,
' which loads the brands, then to CmbTmarca, which sets the source and destination locals from
' dbo.tbdsProdStock, and ends at BtnTtransferir, which moves the unit and logs each side through
' sp_kardexin. Every database step calls Wikonex before using the shared mainframe connection and
' Wikclose afterwards, and the form-level command, reader and capture fields are reused across
' handlers.
Imports System.Data.SqlClient

Public Class FrmKardex
    ''' <summary>
    ''' Adapter, data set and table used only by BtnBuscar; krdset's tables are cleared before each
    ''' fill so Tables(0) holds the result of the latest search.
    ''' </summary>
    Dim krdadp As New SqlDataAdapter
    Dim krdset As New DataSet
    Dim krdtable As New DataTable
    ''' <summary>
    ''' SQL text shared by the search and transfer handlers; each handler assigns it before building
    ''' its command.
    ''' </summary>
    Dim textkardex As String
    Dim krdcmd As New SqlCommand
    Dim lectorkrd As SqlDataReader
    Dim resmens As MsgBoxResult
    ''' <summary>
    ''' Loop counter for character codes 65 through 90, which fill CmbGrupo with the 26 letters A to
    ''' Z.
    ''' </summary>
    Dim lts As Integer
    ''' <summary>
    ''' Stock shown in LblStock: the sum of the grid's Ingreso column (tstoing) minus the sum of its
    ''' Egreso column (tstoege).
    ''' </summary>
    Dim tkardex As Integer
    Dim tstoing As Integer
    Dim tstoege As Integer
    Dim optlocal As String
    ''' <summary>
    ''' Number of brands found for the transfer code; more than one lets the user pick, exactly one
    ''' is selected automatically.
    ''' </summary>
    Dim nmarkas As Integer
    ''' <summary>
    ''' Quantities read from dbo.tbdsProdStock during a transfer; capstockingresa also tells the
    ''' loading step whether the destination row was just created with its unit.
    ''' </summary>
    Dim capstocksalida As Integer
    Dim capstockingresa As Integer
    ''' <summary>
    ''' Group of the product at a local as read from dbo.tbdsProdStock; an empty value means no
    ''' stock row was found there.
    ''' </summary>
    Dim capgrupo As String
    ''' <summary>
    ''' Set after a failed brand load so the next Activated event is skipped once; closing the error
    ''' box reactivates the form, and without this the failing query would run again immediately.
    ''' </summary>
    Dim omitiractivar As Boolean

    ''' <summary>
    ''' Reloads the brand names (category ARM, code MRK) on every activation, so the brand list
    ''' reflects the database each time the user returns to the form.
    ''' </summary>
    Private Sub FrmKardex_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If omitiractivar Then omitiractivar = False : Exit Sub
        Try
            Wikonex()
            CmbArmmarca.Items.Clear()
            textfindmark = "SELECT prdnombre FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MRK' ORDER BY prdnombre"
            cmdfindmark = Nothing
            cmdfindmark = New SqlCommand(textfindmark, mainframe)
            lectorfindmark = cmdfindmark.ExecuteReader
            While lectorfindmark.Read
                CmbArmmarca.Items.Add(lectorfindmark.Item("prdnombre"))
            End While
            lectorfindmark.Close()
        Catch ex As Exception
            omitiractivar = True
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' The connection is closed here whether or not the load failed; on failure the Catch
            ' block has already called Wikclose as well.
            If IsDBNull(mainframe) = False Then Wikclose()
        End Try
    End Sub


    Private Sub FrmKardex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base)
        Me.Icon = My.Resources.logo
        ' Fills CmbGrupo with the letters A to Z as the default group list;
        ' CmbArmmarca_TextChanged and BtnBuscar rebuild this same list.
        lts = 65
        CmbGrupo.Items.Clear()
        While lts <= 90
            CmbGrupo.Items.Add(Chr(lts))
            lts += 1
        End While
        ' optlocal stays empty until OptPrin or OptSsal is checked, so a search run before that
        ' binds an empty @krdlocal.
        optlocal = String.Empty
    End Sub

    ''' <summary>
    ''' Only checking acts: unchecking, as BtnNuevo does, leaves GroupBox1 and optlocal as they
    ''' were.
    ''' </summary>
    Private Sub OptPrin_CheckedChanged(sender As Object, e As EventArgs) Handles OptPrin.CheckedChanged
        If OptPrin.Checked = True Then
            GroupBox1.Enabled = True
            optlocal = "Principal"
            TxtArmcod.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same as OptPrin_CheckedChanged with Sucursal as the local.
    ''' </summary>
    Private Sub OptSsal_CheckedChanged(sender As Object, e As EventArgs) Handles OptSsal.CheckedChanged
        If OptSsal.Checked = True Then
            GroupBox1.Enabled = True
            optlocal = "Sucursal"
            TxtArmcod.Focus()
        End If
    End Sub

    Private Sub CmbArmmarca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbArmmarca.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Replaces the A to Z group list with the groups (prdsgl) stored for the selected brand in
    ''' dbo.tbdsProduMarks, so only groups that exist for that brand are offered.
    ''' </summary>
    Private Sub CmbArmmarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbArmmarca.SelectedIndexChanged
        If CmbArmmarca.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                CmbGrupo.Items.Clear()
                textfindmark = String.Empty
                textfindmark = "SELECT prdsgl FROM dbo.tbdsProduMarks WHERE prdmrk=@prdmrk ORDER BY prdsgl"
                cmdfindmark = Nothing
                cmdfindmark = New SqlCommand(textfindmark, mainframe)
                cmdfindmark.Parameters.AddWithValue("@prdmrk", CmbArmmarca.Text.Trim)
                lectorfindmark = cmdfindmark.ExecuteReader
                While lectorfindmark.Read
                    CmbGrupo.Items.Add(lectorfindmark.Item("prdsgl"))
                End While
                lectorfindmark.Close()
                CmbGrupo.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then Wikclose()
            End Try
            ' Focus ends on TxtArmcod, overriding the move to CmbGrupo made inside the Try.
            TxtArmcod.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clearing the brand restores the full A to Z list that CmbArmmarca_SelectedIndexChanged had
    ''' narrowed; any other text only enables BtnBuscar.
    ''' </summary>
    Private Sub CmbArmmarca_TextChanged(sender As Object, e As EventArgs) Handles CmbArmmarca.TextChanged
        If CmbArmmarca.Text.Trim = String.Empty Then
            lts = 65
            CmbGrupo.Items.Clear()
            While lts <= 90
                CmbGrupo.Items.Add(Chr(lts))
                lts += 1
            End While
        Else
            BtnBuscar.Enabled = True
            Exit Sub
        End If
    End Sub

    Private Sub CmbGrupo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbGrupo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Choosing a group clears the code, because BtnBuscar has no query that filters by group and
    ''' code together.
    ''' </summary>
    Private Sub CmbGrupo_TextChanged(sender As Object, e As EventArgs) Handles CmbGrupo.TextChanged
        If CmbGrupo.Text.Trim <> String.Empty Then
            TxtArmcod.Clear()
            BtnBuscar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole code on focus so typing replaces it.
    ''' </summary>
    Private Sub TxtArmcod_GotFocus(sender As Object, e As EventArgs) Handles TxtArmcod.GotFocus
        TxtArmcod.SelectionStart = 0
        TxtArmcod.SelectionLength = TxtArmcod.TextLength
    End Sub

    Private Sub TxtArmcod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmcod.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Only letters A to Z, digits, hyphen, space, backspace and Enter pass; anything else is
        ' replaced by Chr(0) after Numeros() runs. For example, a typed ñ becomes Ñ after
        ' upper-casing and is still rejected.
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890- " & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0) : Exit Sub
        End If
        ' Enter is consumed instead of inserted and moves focus to BtnBuscar.
        If e.KeyChar = Chr(13) Then
            e.Handled = True : BtnBuscar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps BtnBuscar enabled or disabled to match whether the code box has text.
    ''' </summary>
    Private Sub TxtArmcod_TextChanged(sender As Object, e As EventArgs) Handles TxtArmcod.TextChanged
        If TxtArmcod.Text.Trim Is String.Empty Then
            BtnBuscar.Enabled = False
            Exit Sub
        Else
            BtnBuscar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs one of five SELECTs on dbo.tbdsKardex, chosen by which of brand, group and code are
    ''' filled and always restricted to the optlocal local, then shows the rows and their net stock.
    ''' </summary>
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        ' The button is disabled on every click and is enabled again only by the text-changed
        ' handlers of the brand, group and code controls.
        BtnBuscar.Enabled = False
        ' When group and code are both filled, the group is dropped by resetting the list to A to
        ' Z and clearing its text, so the code-based query is chosen below.
        If CmbGrupo.Text.Trim <> String.Empty And TxtArmcod.Text.Trim <> String.Empty Then
            CmbGrupo.Items.Clear()
            lts = 65
            CmbGrupo.Items.Clear()
            While lts <= 90
                CmbGrupo.Items.Add(Chr(lts))
                lts += 1
            End While
            CmbGrupo.Text = String.Empty
        End If
        Try
            Wikonex()
            ' Branches by filled fields (brand, group, code): code only; brand and code; brand
            ' only; brand and group; group only. Any other combination matches no branch and
            ' leaves textkardex with its previous value.
            If CmbArmmarca.Text.Trim Is String.Empty And CmbGrupo.Text.Trim Is String.Empty And TxtArmcod.Text.Trim <> String.Empty Then
                textkardex = "SELECT krdfec, krdlocal, krdmarca, krdcode, krddocu, krding, krdegr, krdtotal 
                                      FROM dbo.tbdsKardex 
                                      WHERE krdlocal=@krdlocal AND krdcode=@krdcode 
                                      ORDER BY krdlocal, krdmarca, krdid"
            ElseIf CmbArmmarca.Text.Trim <> String.Empty And CmbGrupo.Text.Trim Is String.Empty And TxtArmcod.Text.Trim <> String.Empty Then
                textkardex = "SELECT krdfec, krdlocal, krdmarca, krdcode, krddocu, krding, krdegr, krdtotal 
                                      FROM dbo.tbdsKardex 
                                      WHERE krdlocal=@krdlocal AND krdmarca=@krdmarca AND krdcode=@krdcode 
                                      ORDER BY krdlocal, krdid"
            ElseIf CmbArmmarca.Text.Trim <> String.Empty And CmbGrupo.Text.Trim Is String.Empty And TxtArmcod.Text.Trim Is String.Empty Then
                textkardex = "SELECT krdfec, krdlocal, krdmarca, krdcode, krddocu, krding, krdegr, krdtotal 
                                      FROM dbo.tbdsKardex 
                                      WHERE krdlocal=@krdlocal AND krdmarca=@krdmarca 
                                      ORDER BY krdlocal, krdid, krdmarca, krdcode"
            ElseIf CmbArmmarca.Text.Trim <> String.Empty And CmbGrupo.Text.Trim <> String.Empty And TxtArmcod.Text.Trim Is String.Empty Then
                textkardex = "SELECT krdfec, krdlocal, krdmarca, krdcode, krddocu, krding, krdegr, krdtotal 
                                      FROM dbo.tbdsKardex 
                                      WHERE krdlocal=@krdlocal AND krdmarca=@krdmarca AND krdgrupo=@krdgrupo 
                                      ORDER BY krdlocal, krdmarca, krdid"
            ElseIf CmbArmmarca.Text.Trim Is String.Empty And CmbGrupo.Text.Trim <> String.Empty And TxtArmcod.Text.Trim Is String.Empty Then
                textkardex = "SELECT krdfec, krdlocal, krdmarca, krdcode, krddocu, krding, krdegr, krdtotal 
                                      FROM dbo.tbdsKardex 
                                      WHERE krdlocal=@krdlocal AND krdgrupo=@krdgrupo 
                                      ORDER BY krdlocal, krdmarca, krdid"
            End If
            krdadp = Nothing
            krdset.Tables.Clear()
            krdadp = New SqlDataAdapter(textkardex, mainframe)
            ' All four parameters are added whatever branch was taken; each query text refers only
            ' to the ones it needs.
            krdadp.SelectCommand.Parameters.AddWithValue("@krdlocal", optlocal.Trim)
            krdadp.SelectCommand.Parameters.AddWithValue("@krdmarca", CmbArmmarca.Text.Trim)
            krdadp.SelectCommand.Parameters.AddWithValue("@krdgrupo", CmbGrupo.Text.Trim)
            krdadp.SelectCommand.Parameters.AddWithValue("@krdcode", TxtArmcod.Text.Trim)
            krdadp.Fill(krdset)
            ' Tables were cleared before Fill, so Tables(0) is the table this query just returned.
            krdtable = krdset.Tables(0)
            dtgvKardex.DataSource = krdtable
            ' Column positions follow the SELECT list: 0 krdfec, 1 krdlocal, 2 krdmarca, 3
            ' krdcode, 4 krddocu, 5 krding, 6 krdegr, 7 krdtotal; reordering the SELECT changes
            ' which header and style each column gets.
            With dtgvKardex
                .Columns(0).HeaderText = "Fecha"
                .Columns(1).HeaderText = "Local"
                .Columns(2).HeaderText = "Marca de Armazón"
                .Columns(3).HeaderText = "Código de Armazón"
                .Columns(4).HeaderText = "Movimiento"
                .Columns(5).HeaderText = "Ingreso"
                .Columns(6).HeaderText = "Egreso"
                .Columns(7).HeaderText = "Stock"
                .Columns(0).Width = 90
                .Columns(1).Width = 90
                .Columns(2).Width = 115
                .Columns(3).Width = 125
                .Columns(4).Width = 163
                .Columns(5).Width = 60
                .Columns(6).Width = 60
                .Columns(7).Width = 60
                .Columns(0).DefaultCellStyle.Format = "yyyy-MMM-dd"
                .Columns(5).DefaultCellStyle.BackColor = Color.PeachPuff
                .Columns(5).DefaultCellStyle.ForeColor = Color.Blue
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).DefaultCellStyle.BackColor = Color.LightCoral
                .Columns(6).DefaultCellStyle.ForeColor = Color.Black
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).DefaultCellStyle.BackColor = Color.Azure
                .Columns(7).DefaultCellStyle.ForeColor = Color.DarkBlue
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            tkardex = 0
            tstoing = 0
            tstoege = 0

            ' Net stock is summed from the grid's Ingreso and Egreso cells, not read from
            ' krdtotal. Example: Ingreso 1, 1, 0 and Egreso 0, 0, 1 give tstoing 2, tstoege 1 and
            ' LblStock 1.
            For Each dgvr As DataGridViewRow In dtgvKardex.Rows
                tstoing += Integer.Parse(dgvr.Cells(5).Value)
            Next

            For Each dgvr As DataGridViewRow In dtgvKardex.Rows
                tstoege += Integer.Parse(dgvr.Cells(6).Value)
            Next
            tkardex = tstoing - tstoege
            LblStock.Text = tkardex.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' Also handles Click, so clicking into the box selects the whole code as well.
    ''' </summary>
    Private Sub TxtTcodigo_GotFocus(sender As Object, e As EventArgs) Handles TxtTcodigo.GotFocus, TxtTcodigo.Click
        TxtTcodigo.SelectionStart = 0
        TxtTcodigo.SelectionLength = TxtTcodigo.TextLength
    End Sub

    ''' <summary>
    ''' Same character filter as TxtArmcod_KeyPress; Enter moves focus to BtnTcodigo instead.
    ''' </summary>
    Private Sub TxtTcodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTcodigo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890- " & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0) : Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True : BtnTcodigo.Focus()
        End If
    End Sub

    Private Sub TxtTcodigo_TextChanged(sender As Object, e As EventArgs) Handles TxtTcodigo.TextChanged
        If TxtTcodigo.Text.Trim Is String.Empty Then
            BtnTcodigo.Enabled = False
            Exit Sub
        Else
            BtnTcodigo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the brands (prdmar) stored for the code in dbo.tbdsProductos and counts them in
    ''' nmarkas to decide how the brand is chosen.
    ''' </summary>
    Private Sub BtnTcodigo_Click(sender As Object, e As EventArgs) Handles BtnTcodigo.Click
        textfindmark = String.Empty
        nmarkas = 0
        CmbTmarca.Items.Clear()
        Try
            Wikonex()
            textfindmark = "SELECT prdmar FROM dbo.tbdsProductos WHERE prdcode=@prdcode"
            cmdfindmark = Nothing
            cmdfindmark = New SqlCommand(textfindmark, mainframe)
            cmdfindmark.Parameters.AddWithValue("@prdcode", TxtTcodigo.Text.Trim)
            lectorfindmark = cmdfindmark.ExecuteReader
            While lectorfindmark.Read
                CmbTmarca.Items.Add(lectorfindmark.Item("prdmar"))
                nmarkas += 1
            End While
            lectorfindmark.Close()
            ' Several brands: the user must choose one, and both local combos stay disabled until
            ' CmbTmarca_SelectedValueChanged sets them.
            If nmarkas > 1 Then
                Marcasodt()
                CmbTmarca.Enabled = True
                CmbTmarca.SelectedIndex = -1
                CmbTdsalida.Enabled = False
                CmbTingresa.Enabled = False
                CmbTmarca.Focus()
            ElseIf nmarkas = 1 Then
                CmbTmarca.SelectedIndex = 0
                CmbTmarca.Enabled = False
                CmbTdsalida.Enabled = True
                CmbTingresa.Enabled = False
                CmbTdsalida.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the transfer direction from which locals have a dbo.tbdsProdStock row for this code and
    ''' brand; if a query returns several rows, the last one read sets capgrupo.
    ''' </summary>
    Private Sub CmbTmarca_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbTmarca.SelectedValueChanged
        If CmbTmarca.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                textkardex = String.Empty
                capgrupo = String.Empty
                textkardex = "SELECT prdsgrupo FROM dbo.tbdsProdStock WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal='Principal'"
                krdcmd = Nothing
                krdcmd = New SqlCommand(textkardex, mainframe)
                krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                lectorkrd = krdcmd.ExecuteReader
                While lectorkrd.Read
                    capgrupo = lectorkrd.Item("prdsgrupo")
                End While
                lectorkrd.Close()
                CmbTdsalida.SelectedIndex = -1
                CmbTingresa.SelectedIndex = -1
                ' No group at Principal: the source combo is set to index 1 and the destination to
                ' index 0, and both are locked so the user can only confirm the transfer.
                If capgrupo.Trim Is String.Empty Then
                    CmbTdsalida.SelectedIndex = 1
                    CmbTingresa.SelectedIndex = 0
                    CmbTdsalida.Enabled = False
                    CmbTingresa.Enabled = False
                    BtnTtransferir.Enabled = True
                    BtnTtransferir.Focus()
                    Exit Sub
                End If
                ' Reached only when Principal has a group; Sucursal is checked next, and if it has
                ' none the indices are set the opposite way.
                textkardex = String.Empty
                capgrupo = String.Empty
                textkardex = "SELECT prdsgrupo FROM dbo.tbdsProdStock WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal='Sucursal'"
                krdcmd = Nothing
                krdcmd = New SqlCommand(textkardex, mainframe)
                krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                lectorkrd = krdcmd.ExecuteReader
                While lectorkrd.Read
                    capgrupo = lectorkrd.Item("prdsgrupo")
                End While
                lectorkrd.Close()
                CmbTdsalida.SelectedIndex = -1
                CmbTingresa.SelectedIndex = -1
                If capgrupo.Trim Is String.Empty Then
                    CmbTdsalida.SelectedIndex = 0
                    CmbTingresa.SelectedIndex = 1
                    CmbTdsalida.Enabled = False
                    CmbTingresa.Enabled = False
                    BtnTtransferir.Enabled = True
                    BtnTtransferir.Focus()
                    Exit Sub
                End If
                ' Both locals have a group: the combos were just reset to -1, so both are enabled
                ' and the user picks the source; CmbTdsalida_SelectedValueChanged then sets the
                ' destination.
                If CmbTdsalida.Text.Trim Is String.Empty And CmbTingresa.Text.Trim Is String.Empty Then
                    CmbTdsalida.Enabled = True
                    CmbTingresa.Enabled = True
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then Wikclose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sets the destination to the other local: a Principal source selects destination index 1 and
    ''' a Sucursal source selects index 0.
    ''' </summary>
    Private Sub CmbTdsalida_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbTdsalida.SelectedValueChanged
        If CmbTdsalida.Text.Trim = "Principal" Then
            CmbTingresa.SelectedIndex = 1
            BtnTtransferir.Enabled = True
            BtnTtransferir.Focus()
        ElseIf CmbTdsalida.Text.Trim = "Sucursal" Then
            CmbTingresa.SelectedIndex = 0
            BtnTtransferir.Enabled = True
            BtnTtransferir.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Moves one unit from the CmbTdsalida local to the CmbTingresa local in this order: check the
    ''' source stock, create the destination row if missing, take one unit off the source, add one
    ''' unit to an existing destination, then call TranferKardex. Each stock change writes a kardex
    ''' row through sp_kardexin. The steps are separate commands, so an exception partway through
    ''' leaves the earlier writes in place.
    ''' </summary>
    Private Sub BtnTtransferir_Click(sender As Object, e As EventArgs) Handles BtnTtransferir.Click
        BtnTtransferir.Enabled = False
        ' Blanco() runs and nothing else happens when the code or brand is empty; the button stays
        ' disabled.
        If TxtTcodigo.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        If CmbTmarca.Text.Trim Is String.Empty Then Blanco() : Exit Sub
        resmens = MsgBox("¿Confirma la transferencia del Armazón desde los locales seleccionados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Transferencia de Armazones")
        If resmens = MsgBoxResult.Yes Then
            'DESCARGAR STOCK EN SALIDA
            Try
                Wikonex()
                ' Both capture fields start at 0; capstockingresa must stay 0 unless the
                ' destination row is created below.
                capstocksalida = 0
                capstockingresa = 0
                capgrupo = String.Empty
                textkardex = String.Empty
                textkardex = "SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal=@prdslocal"
                krdcmd = Nothing
                krdcmd = New SqlCommand(textkardex, mainframe)
                krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdslocal", CmbTdsalida.Text.Trim)
                lectorkrd = krdcmd.ExecuteReader
                While lectorkrd.Read
                    capstocksalida = lectorkrd.Item("prdscanti")
                End While
                lectorkrd.Close()
                ' With no unit to move, Nostock() runs and the handler returns; Finally still
                ' calls Wikclose. A source with no stock row reads as 0 and is refused too.
                If capstocksalida <= 0 Then Nostock() : Exit Sub
                capstocksalida = 0
                textkardex = String.Empty
                ' Looks up the destination local; an empty group here means no stock row exists
                ' there yet.
                textkardex = "SELECT prdsgrupo FROM dbo.tbdsProdStock WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal=@prdslocal"
                krdcmd = Nothing
                krdcmd = New SqlCommand(textkardex, mainframe)
                krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdslocal", CmbTingresa.Text.Trim)
                lectorkrd = krdcmd.ExecuteReader
                While lectorkrd.Read
                    capgrupo = Trim(lectorkrd.Item("prdsgrupo"))
                End While
                lectorkrd.Close()
                If capgrupo.Trim = String.Empty Then
                    CrearKardex()
                    ' The new row's group is the first character of the code; for code A123 the
                    ' group is A.
                    capgrupo = Mid(TxtTcodigo.Text.Trim, 1, 1)
                    ' The new destination row starts with quantity 1, the unit being transferred;
                    ' no column list is given, so the values follow the table's column order.
                    textkardex = "INSERT INTO dbo.tbdsProdStock VALUES ('ARMAZONES',@prdsmarca,@prdsgrupo,@prdscode,'1',@prdslocal)"
                    krdcmd = Nothing
                    krdcmd = New SqlCommand(textkardex, mainframe)
                    krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                    krdcmd.Parameters.AddWithValue("@prdsgrupo", capgrupo.Trim)
                    krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                    krdcmd.Parameters.AddWithValue("@prdslocal", CmbTingresa.Text.Trim)
                    krdcmd.ExecuteNonQuery()
                    ' Setting the destination quantity here makes the loading step further down
                    ' skip. The new row already holds the transferred unit, so adding it again
                    ' would count the frame twice.
                    capstockingresa = 1
                    krdcmd = Nothing
                    ' Records the destination's first entry: one unit in, none out, running total
                    ' 1.
                    krdcmd = New SqlCommand("sp_kardexin", mainframe)
                    krdcmd.CommandType = CommandType.StoredProcedure
                    With krdcmd.Parameters
                        .AddWithValue("@krdfec", Now)
                        .AddWithValue("@krdlocal", CmbTingresa.Text.Trim)
                        .AddWithValue("@krddocu", "TRANSFERENCIA")
                        .AddWithValue("@krdmarca", CmbTmarca.Text.Trim)
                        .AddWithValue("@krdgrupo", capgrupo.Trim)
                        .AddWithValue("@krdcode", TxtTcodigo.Text.Trim)
                        .AddWithValue("@krding", "1")
                        .AddWithValue("@krdegr", "0")
                        .AddWithValue("@krdtotal", 1)
                    End With
                    krdcmd.ExecuteNonQuery()
                End If
                textkardex = String.Empty
                textkardex = "SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal=@prdslocal"
                krdcmd = Nothing
                krdcmd = New SqlCommand(textkardex, mainframe)
                krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdslocal", CmbTdsalida.Text.Trim)
                lectorkrd = krdcmd.ExecuteReader
                While lectorkrd.Read
                    ' The new source quantity is the stored quantity minus 1; a stored 3 becomes
                    ' 2, and the egress kardex row below records total 2.
                    capstocksalida = lectorkrd.Item("prdscanti") - 1
                End While
                lectorkrd.Close()
                textkardex = String.Empty
                textkardex = "UPDATE dbo.tbdsProdStock SET prdscanti='" & capstocksalida & "' WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal=@prdslocal"
                krdcmd = Nothing
                krdcmd = New SqlCommand(textkardex, mainframe)
                krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                krdcmd.Parameters.AddWithValue("@prdslocal", CmbTdsalida.Text.Trim)
                krdcmd.ExecuteNonQuery()
                krdcmd = Nothing
                krdcmd = New SqlCommand("sp_kardexin", mainframe)
                krdcmd.CommandType = CommandType.StoredProcedure
                With krdcmd.Parameters
                    .AddWithValue("@krdfec", Now)
                    .AddWithValue("@krdlocal", CmbTdsalida.Text.Trim)
                    .AddWithValue("@krddocu", "TRANSFERENCIA")
                    .AddWithValue("@krdmarca", CmbTmarca.Text.Trim)
                    ' capgrupo holds the destination's group here, or the code's first character
                    ' when the destination row was just created, and it is written as the group of
                    ' the source's kardex row.
                    .AddWithValue("@krdgrupo", capgrupo.Trim)
                    .AddWithValue("@krdcode", TxtTcodigo.Text.Trim)
                    .AddWithValue("@krding", "0")
                    .AddWithValue("@krdegr", "1")
                    .AddWithValue("@krdtotal", capstocksalida)
                End With
                krdcmd.ExecuteNonQuery()

                'CARGAR STOCK EN INGRESO
                If capgrupo.Trim <> String.Empty And capstockingresa = 0 Then
                    textkardex = String.Empty
                    textkardex = "SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal=@prdslocal"
                    krdcmd = Nothing
                    krdcmd = New SqlCommand(textkardex, mainframe)
                    krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                    krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                    krdcmd.Parameters.AddWithValue("@prdslocal", CmbTingresa.Text.Trim)
                    lectorkrd = krdcmd.ExecuteReader
                    While lectorkrd.Read
                        ' The destination quantity is the stored quantity plus 1; a stored 4
                        ' becomes 5, and the kardex row records total 5.
                        capstockingresa = lectorkrd.Item("prdscanti") + 1
                    End While
                    lectorkrd.Close()
                    textkardex = String.Empty
                    textkardex = "UPDATE dbo.tbdsProdStock SET prdscanti='" & capstockingresa & "' WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal=@prdslocal"
                    krdcmd = Nothing
                    krdcmd = New SqlCommand(textkardex, mainframe)
                    krdcmd.Parameters.AddWithValue("@prdscode", TxtTcodigo.Text.Trim)
                    krdcmd.Parameters.AddWithValue("@prdsmarca", CmbTmarca.Text.Trim)
                    krdcmd.Parameters.AddWithValue("@prdslocal", CmbTingresa.Text.Trim)
                    krdcmd.ExecuteNonQuery()
                    krdcmd = Nothing
                    krdcmd = New SqlCommand("sp_kardexin", mainframe)
                    krdcmd.CommandType = CommandType.StoredProcedure
                    With krdcmd.Parameters
                        .AddWithValue("@krdfec", Now)
                        .AddWithValue("@krdlocal", CmbTingresa.Text.Trim)
                        .AddWithValue("@krddocu", "TRANSFERENCIA")
                        .AddWithValue("@krdmarca", CmbTmarca.Text.Trim)
                        .AddWithValue("@krdgrupo", capgrupo.Trim)
                        .AddWithValue("@krdcode", TxtTcodigo.Text.Trim)
                        .AddWithValue("@krding", "1")
                        .AddWithValue("@krdegr", "0")
                        .AddWithValue("@krdtotal", capstockingresa)
                    End With
                    krdcmd.ExecuteNonQuery()
                End If
                ' TranferKardex() runs only after every stock and kardex write above has
                ' succeeded; an exception skips it.
                TranferKardex()
                BtnNuevo.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then Wikclose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Clears both the search and transfer controls and returns to the first tab; optlocal keeps
    ''' its value because the radio handlers act only on checking.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        CmbTmarca.SelectedIndex = -1
        TxtArmcod.Clear()
        dtgvKardex.DataSource = Nothing
        LblStock.Text = "0"
        CmbTdsalida.SelectedIndex = -1
        CmbTingresa.SelectedIndex = -1
        CmbTdsalida.Enabled = False
        CmbTingresa.Enabled = False
        TxtTcodigo.Clear()
        BtnTtransferir.Enabled = False
        OptPrin.Checked = False
        OptSsal.Checked = False
        TbcTablero.SelectTab(0)
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

End Class
