''' <summary>
''' Windows form for recording a frame warranty against a patient's work order (ODT) and for listing
''' recorded warranties. The path runs from the patient box to BtnBuscar, which lists that patient's
''' orders. Clicking an order loads its detail lines, date, invoice and any existing warranty note,
''' and opens the entry group only when no note exists. A frame code and a reason then enable
''' BtnAceptar, which writes the warranty, returns one item to stock, takes the new frame out, and
''' logs both moves in the kardex. The form fields codpacygar and capnumodt carry the selection
''' between handlers, and every database handler calls Wikonex first and Wikclose in its Finally
''' block.
''' </summary>
Public Class FrmGarantia

    Private Sub FrmGarantia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The caption is the two title strings joined with nothing between them.
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo

        With TxtPaciente
            ' Suggestions come from Autocompletar's list while typing. BtnBuscar later uses only
            ' the last eight characters of the chosen text as the patient code.
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With

    End Sub

    Private Sub TxtPaciente_GotFocus(sender As Object, e As EventArgs) Handles TxtPaciente.GotFocus, TxtPaciente.Click
        ' Selecting the whole text on focus or click means the next keystroke replaces the old
        ' value instead of appending to it.
        TxtPaciente.SelectionStart = 0
        TxtPaciente.SelectionLength = TxtPaciente.TextLength
    End Sub

    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Typed characters are forced to upper case before they reach the box. Pasted text is not
        ' altered.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        ' Search is enabled only for non-blank text. This is also how BtnBuscar comes back on
        ' after it disables itself on click, since any edit raises this event.
        If TxtPaciente.Text.Trim <> String.Empty Then
            BtnBuscar.Enabled = True
        Else
            BtnBuscar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Query text, adapter, table and dataset for the list of work orders that BtnBuscar fills.
    ''' </summary>
    Dim textodt As String
    Dim adpodt As New SqlClient.SqlDataAdapter
    Dim tableodt As New DataTable
    Private ReadOnly setodt As New DataSet
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        ' The button stays off until the patient text changes again, so the same search cannot be
        ' repeated by clicking.
        BtnBuscar.Enabled = False
        Inicia()
        ' Takes the last eight characters of the trimmed text as the patient code, e.g. "JUAN
        ' PEREZ 00001234" gives "00001234". Text shorter than eight characters is used whole.
        codpacygar = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
        Try
            Call Wikonex()
            textodt = String.Empty
            adpodt = Nothing
            ' setodt is a reused field, and DataAdapter.Fill appends rows to an existing table of
            ' the same name. Clearing first keeps one patient's orders from piling onto the
            ' previous search's rows.
            setodt.Tables.Clear()
            ' Only rows of type 'Ord. Trabajo' for this patient are listed, newest order number
            ' first.
            textodt = "SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@codcli AND ordtip='Ord. Trabajo' ORDER BY ordnum DESC"
            adpodt = New SqlClient.SqlDataAdapter(textodt, mainframe)
            adpodt.SelectCommand.Parameters.AddWithValue("@codcli", codpacygar.Trim)
            adpodt.Fill(setodt)
            tableodt = setodt.Tables(0)
            DtgvOdt.DataSource = tableodt
            With DtgvOdt
                .Columns(0).HeaderText = "Nº ODT"
                .Width = 170
            End With
            ' Opens the order-selection group only after the list has loaded. An exception skips
            ' this line and leaves the group as it was.
            GroupBox2.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            ' Wikclose runs after every attempt, success or failure.
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' capnumodt holds the order number chosen in DtgvOdt. It is reused by the warranty insert and
    ''' the kardex document labels.
    ''' </summary>
    Dim capnumodt As String
    Dim textodtd As String
    Dim adpodtd As New SqlClient.SqlDataAdapter
    Dim tableodtd As New DataTable
    Private ReadOnly setodtd As New DataSet
    Dim textodtf As String
    Dim cmdodtf As New SqlClient.SqlCommand
    Dim lectorodtf As SqlClient.SqlDataReader
    Dim textodtm As String
    Dim cmdodtm As New SqlClient.SqlCommand
    Dim lectorodtm As SqlClient.SqlDataReader

    Private Sub DtgvOdt_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvOdt.CellClick
        ' RowIndex is -1 for a header click, which must not be treated as an order.
        If e.RowIndex > -1 Then
            capnumodt = CStr(DtgvOdt.Rows(e.RowIndex).Cells(0).Value)
            ' Clears every field from a previously chosen order and locks the entry group before
            ' the new data loads.
            LblFecha.Text = String.Empty
            LblFactura.Text = String.Empty
            LblObserva.Text = String.Empty
            TxtCodigo.Clear()
            TxtMarca.Clear()
            TxtMotivo.Clear()
            CmbMotivo.SelectedIndex = -1
            GroupBox3.Enabled = False
            BtnAceptar.Enabled = False
            Try
                Call Wikonex()
                textodtd = String.Empty
                adpodtd = Nothing
                setodtd.Tables.Clear()
                ' Joins each detail line to the kardex rows whose document equals the order number
                ' and drops the ARMESTUCHE category. Rows are sorted by category, and row 0 is the
                ' item BtnAceptar returns to stock.
                textodtd = "SELECT d.odtdetcate, d.odtdetcode, d.odtdetnom, d.odtdettotal, m.krdmarca 
                                  FROM dbo.tbdsOrdDetalle d 
                                  INNER JOIN dbo.tbdsKardex m
                                  ON d.odtdetord=m.krddocu
                                  WHERE d.odtdetord=@odt AND odtdetcate<>'ARMESTUCHE' ORDER BY odtdetcate"
                adpodtd = New SqlClient.SqlDataAdapter(textodtd, mainframe)
                adpodtd.SelectCommand.Parameters.AddWithValue("@odt", capnumodt.Trim)
                adpodtd.Fill(setodtd)
                tableodtd = setodtd.Tables(0)
                DtgvDetal.DataSource = tableodtd
                With DtgvDetal
                    .Columns(0).HeaderText = "Categoría"
                    .Columns(1).HeaderText = "Código"
                    .Columns(2).HeaderText = "Descripción"
                    .Columns(3).HeaderText = "Precio"
                    .Columns(4).HeaderText = "Marca"
                    .Columns(2).Width = 145
                    .Columns(3).Width = 60
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    ' The brand column is hidden but stays in the table, because BtnAceptar reads
                    ' it from cell 4 of row 0.
                    .Columns(4).Visible = False
                End With
                textodtf = String.Empty
                textodtf = "SELECT ordfec FROM dbo.tbdsOrdTrabajo WHERE ordnum=@odt"
                cmdodtf = Nothing
                cmdodtf = New SqlClient.SqlCommand(textodtf, mainframe)
                cmdodtf.Parameters.AddWithValue("@odt", capnumodt.Trim)
                lectorodtf = cmdodtf.ExecuteReader
                ' Reads a single row. If the order has no date row, reading the item raises an
                ' error, and the Catch shows it.
                lectorodtf.Read()
                LblFecha.Text = Format(lectorodtf.Item("ordfec"), "Long Date")
                lectorodtf.Close()
                textodtf = String.Empty
                textodtf = "SELECT facnum FROM dbo.tbdsFactura WHERE facorden=@odt"
                cmdodtf = Nothing
                cmdodtf = New SqlClient.SqlCommand(textodtf, mainframe)
                cmdodtf.Parameters.AddWithValue("@odt", capnumodt.Trim)
                lectorodtf = cmdodtf.ExecuteReader
                ' If several invoices reference the order, the label ends up with the last one
                ' read. With none, it stays empty.
                While lectorodtf.Read
                    LblFactura.Text = lectorodtf.Item("facnum")
                End While
                lectorodtf.Close()
                textodtg = String.Empty
                ' Looks for a warranty already recorded for this order and patient pair. Its note
                ' text decides whether a new one may be entered.
                textodtg = "SELECT grtobs FROM dbo.tbdsGarantias WHERE grtodt=@odt AND grtpacy=@pacy"
                cmdodtg = Nothing
                cmdodtg = New SqlClient.SqlCommand(textodtg, mainframe)
                cmdodtg.Parameters.AddWithValue("@odt", capnumodt.Trim)
                cmdodtg.Parameters.AddWithValue("@pacy", codpacygar.Trim)
                lectorodtg = cmdodtg.ExecuteReader
                While lectorodtg.Read
                    LblObserva.Text = lectorodtg.Item("grtobs")
                End While
                lectorodtg.Close()
                ' An empty note means no warranty exists yet, so the entry group opens with the
                ' cursor on the frame code. Otherwise the group stays locked, which allows one
                ' warranty per order and patient through this form.
                If LblObserva.Text.Trim Is String.Empty Then
                    GroupBox3.Enabled = True
                    TxtCodigo.Focus()
                Else
                    GroupBox3.Enabled = False
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Call Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub TxtCodigo_GotFocus(sender As Object, e As EventArgs) Handles TxtCodigo.GotFocus, TxtCodigo.Click
        TxtCodigo.SelectionStart = 0
        TxtCodigo.SelectionLength = TxtCodigo.TextLength
    End Sub


    ''' <summary>
    ''' Counts how many brands exist for the typed frame code and decides whether the user must
    ''' choose one.
    ''' </summary>
    Dim variamarca As Integer
    Private Sub TxtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCodigo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Allows only letters A–Z, digits, hyphen, space, backspace (Chr 8) and Enter (Chr 13),
        ' checked after upper-casing. Any other key, such as "Ñ", calls Numeros and is discarded.
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789- " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            ' Handled stops the Enter key from reaching the textbox. The brand lookup runs only on
            ' Enter, not on each keystroke.
            e.Handled = True
            Try
                Call Wikonex()
                '** Tomamos la cantidad de marcas para asignar
                textodtm = String.Empty
                variamarca = 0
                CmbArmmarca.Items.Clear()
                TxtMarca.Clear()
                ' Only products in the ARMAZONES category are matched, and each matching row adds
                ' its brand to the combo.
                textodtm = "SELECT prdmar FROM dbo.tbdsProductos WHERE prdcode=@code AND prdcate='ARMAZONES'"
                cmdodtm = Nothing
                cmdodtm = New SqlClient.SqlCommand(textodtm, mainframe)
                cmdodtm.Parameters.AddWithValue("@code", TxtCodigo.Text.Trim)
                lectorodtm = cmdodtm.ExecuteReader
                While lectorodtm.Read
                    CmbArmmarca.Items.Add(lectorodtm.Item("prdmar"))
                    variamarca += 1
                End While
                lectorodtm.Close()
                ' With more than one brand, the user is told and must pick from the combo. With
                ' exactly one, it is chosen automatically and locked. With none, the combo and
                ' TxtMarca stay empty.
                If variamarca > 1 Then
                    Call MdlMessage.Marcasodt()
                    CmbArmmarca.Enabled = True
                ElseIf variamarca = 1 Then
                    CmbArmmarca.SelectedIndex = 0
                    CmbArmmarca.Enabled = False
                    TxtMarca.Text = CmbArmmarca.Text.Trim
                End If
                ' Focus moves to the reason list whatever the brand count was.
                CmbMotivo.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Call Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub CmbArmmarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbArmmarca.SelectedIndexChanged
        ' Copies the picked brand into TxtMarca. Clearing the combo's items gives empty text and
        ' leaves TxtMarca alone.
        If CmbArmmarca.Text.Trim <> String.Empty Then
            TxtMarca.Text = CmbArmmarca.Text.Trim
        End If
    End Sub

    Private Sub CmbMotivo_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbMotivo.SelectedValueChanged
        ' "Otros" requires a typed reason, so Aceptar waits for TxtMotivo_TextChanged. Any other
        ' choice becomes the reason text, read-only, and enables Aceptar at once.
        If CmbMotivo.Text.Trim = "Otros" Then
            BtnAceptar.Enabled = False
            TxtMotivo.Clear()
            TxtMotivo.ReadOnly = False
            TxtMotivo.Focus()
        Else
            TxtMotivo.Text = CmbMotivo.Text.Trim
            TxtMotivo.ReadOnly = True
            BtnAceptar.Enabled = True
            BtnAceptar.Focus()
        End If
    End Sub

    Private Sub TxtMotivo_GotFocus(sender As Object, e As EventArgs) Handles TxtMotivo.GotFocus, TxtMotivo.Click
        TxtMotivo.SelectionStart = 0
        TxtMotivo.SelectionLength = TxtMotivo.TextLength
    End Sub

    Private Sub TxtMotivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMotivo.KeyPress
        ' Enter jumps to the accept button instead of being inserted in the reason box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            BtnAceptar.Focus()
        End If
    End Sub

    Private Sub TxtMotivo_TextChanged(sender As Object, e As EventArgs) Handles TxtMotivo.TextChanged
        ' Aceptar is enabled only when a reason is chosen in the combo and the reason text is
        ' non-blank.
        If CmbMotivo.Text.Trim <> String.Empty And TxtMotivo.Text.Trim <> String.Empty Then
            BtnAceptar.Enabled = True
        Else
            BtnAceptar.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Working values for BtnAceptar: the warranty text, the code and brand of the returned item,
    ''' and the stock figure read back after each change.
    ''' </summary>
    Dim garantia As String
    Dim capcodiante As String
    Dim capmarcas As String
    Dim cantiante As Integer
    Dim cmdkardex As New SqlClient.SqlCommand
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        ' Locks all three input groups before any write, so the same warranty cannot be submitted
        ' again from this screen.
        BtnAceptar.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        Try
            Call Wikonex()
            garantia = String.Empty
            ' Builds the stored note, e.g. reason "Rotura", order 1050, code AR-22, brand X gives
            ' "…por «Rotura», de la Orden de Trabajo 1050, código del armazón AR-22, de marca X,
            ' con fecha …" with today's long date.
            garantia = "Se entregó la garantía del armazón por «" & TxtMotivo.Text.Trim & "», de la Orden de Trabajo " &
                capnumodt.Trim & ", código del armazón " & TxtCodigo.Text.Trim & ", de marca " & TxtMarca.Text.Trim & ", con fecha " &
                Format(Now, "Long Date") & "."
            cmdodtm = Nothing
            ' Saves the warranty through sp_garantias, keyed by patient code and order number.
            ' Later clicks on this order then find a note and keep the entry group locked.
            cmdodtm = New SqlClient.SqlCommand("sp_garantias", mainframe)
            cmdodtm.CommandType = CommandType.StoredProcedure
            With cmdodtm.Parameters
                .AddWithValue("@grtpacy", codpacygar.Trim)
                .AddWithValue("@grtodt", capnumodt.Trim)
                .AddWithValue("@grtobs", garantia.Trim)
            End With
            cmdodtm.ExecuteNonQuery()
            '** Aumentamos el Stock del Artículo Entregado
            capcodiante = String.Empty
            ' The returned item is whatever sits in row 0 of the detail grid: its code in column 1
            ' and its hidden brand in column 4.
            capcodiante = Trim(DtgvDetal.Rows(0).Cells(1).Value)
            capmarcas = Trim(DtgvDetal.Rows(0).Cells(4).Value)
            cmdproducto = Nothing
            cmdproducto = New SqlClient.SqlCommand("sp_addprodustok", mainframe)
            cmdproducto.CommandType = CommandType.StoredProcedure
            With cmdproducto.Parameters
                .AddWithValue("@capcodigo", capcodiante.Trim)
                .AddWithValue("@capmarca", capmarcas.Trim)
                .AddWithValue("@cantidad", 1)
            End With
            cmdproducto.ExecuteNonQuery()
            '** Tomamos el último valor de cantidad de Stock por ODT
            textauxiliar = String.Empty
            cantiante = Nothing
            textauxiliar = "SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode=@code AND prdsmarca=@marca"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@code", capcodiante)
            cmdauxiliar.Parameters.AddWithValue("@marca", capmarcas.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            ' cantiante takes the stock quantity read back after the add, so the kardex row below
            ' records the resulting balance.
            cantiante = lectorauxiliar.Item("prdscanti")
            lectorauxiliar.Close()
            '** Ingresamos la nueva cantidad de Stock por ODT al Kardex
            cmdkardex = Nothing
            cmdkardex = New SqlClient.SqlCommand("sp_kardexin", mainframe)
            cmdkardex.CommandType = CommandType.StoredProcedure
            With cmdkardex.Parameters
                .AddWithValue("@krdfec", Now)
                ' The document label marks the incoming move, e.g. order 1050 gives "GARING-
                ' 1050".
                .AddWithValue("@krddocu", "GARING- " & capnumodt.Trim)
                .AddWithValue("@krdmarca", capmarcas.Trim)
                ' The group is the first character of the product code, e.g. "AR-22" gives "A".
                .AddWithValue("@krdgrupo", Mid(capcodiante.Trim, 1, 1))
                .AddWithValue("@krdcode", capcodiante.Trim)
                ' An incoming move: one unit in and none out, with the balance read just before.
                .AddWithValue("@krding", "1")
                .AddWithValue("@krdegr", "0")
                .AddWithValue("@krdtotal", cantiante)
            End With
            cmdkardex.ExecuteNonQuery()
            '** Dato para dsProdutsock
            cmdproducto = Nothing
            ' The new frame comes from the typed code and brand, not from the grid, and one unit
            ' is taken out of its stock.
            cmdproducto = New SqlClient.SqlCommand("sp_delprodustok", mainframe)
            cmdproducto.CommandType = CommandType.StoredProcedure
            With cmdproducto.Parameters
                .AddWithValue("@capcodigo", TxtCodigo.Text.Trim)
                .AddWithValue("@capmarca", TxtMarca.Text.Trim)
                .AddWithValue("@cantidad", 1)
            End With
            cmdproducto.ExecuteNonQuery()
            '** Tomamos el último valor de cantidad de Stock por ODT
            textauxiliar = String.Empty
            cantiante = Nothing
            textauxiliar = "SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode=@code  AND prdsmarca=@marca"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@code", TxtCodigo.Text.Trim)
            cmdauxiliar.Parameters.AddWithValue("@marca", TxtMarca.Text.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            cantiante = lectorauxiliar.Item("prdscanti")
            lectorauxiliar.Close()
            '** Ingresamos la nueva cantidad de Stock por ODT al Kardex
            cmdkardex = Nothing
            cmdkardex = New SqlClient.SqlCommand("sp_kardexin", mainframe)
            cmdkardex.CommandType = CommandType.StoredProcedure
            With cmdkardex.Parameters
                .AddWithValue("@krdfec", Now)
                ' The outgoing move is labelled "GAREGR- " plus the order number and records one
                ' unit out, zero in.
                .AddWithValue("@krddocu", "GAREGR- " & capnumodt.Trim)
                .AddWithValue("@krdmarca", TxtMarca.Text.Trim)
                .AddWithValue("@krdgrupo", Mid(TxtCodigo.Text.Trim, 1, 1))
                .AddWithValue("@krdcode", TxtCodigo.Text.Trim)
                .AddWithValue("@krding", "0")
                .AddWithValue("@krdegr", "1")
                .AddWithValue("@krdtotal", cantiante)
            End With
            cmdkardex.ExecuteNonQuery()
            ' Ingresos runs only after every write above has finished without an exception.
            Call Ingresos()
            BtnSalir.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Patient code shared by the search, warranty lookup, warranty insert and individual list.
    ''' DtgvGeneral_CellClick overwrites it with the clicked row's patient, and later actions then
    ''' use that code.
    ''' </summary>
    Dim codpacygar As String

    Private Sub OptGeneral_Click(sender As Object, e As EventArgs) Handles OptGeneral.Click
        ' The handler runs on click, so it acts only when the option ends up checked.
        If OptGeneral.Checked = True Then
            LblPaciente.Text = String.Empty
            Try
                Call Wikonex()
                DtgvGeneral.DataSource = Nothing
                textodtg = String.Empty
                adpodtg = Nothing
                setodtg.Tables.Clear()
                ' Lists every warranty, grouped by patient code. The code column is hidden but is
                ' read by DtgvGeneral_CellClick.
                textodtg = "SELECT grtobs, grtpacy FROM dbo.tbdsGarantias ORDER BY grtpacy"
                adpodtg = New SqlClient.SqlDataAdapter(textodtg, mainframe)
                adpodtg.Fill(setodtg)
                tableodtg = setodtg.Tables(0)
                DtgvGeneral.DataSource = tableodtg
                With DtgvGeneral
                    .Columns(0).HeaderText = "Detalle de Garantías Entregadas"
                    .Columns(0).Width = 640
                    .Columns(1).Visible = False
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Call Wikclose()
                End If
            End Try
        End If
    End Sub

    Dim textodtg As String
    Dim adpodtg As New SqlClient.SqlDataAdapter
    Dim tableodtg As New DataTable
    Private ReadOnly setodtg As New DataSet
    Private Sub OptIndi_Click(sender As Object, e As EventArgs) Handles OptIndi.Click
        ' The individual list needs both a patient in the search box and the option checked.
        ' Otherwise the grid and patient label are cleared.
        If TxtPaciente.Text.Trim <> String.Empty And OptIndi.Checked = True Then
            Try
                Call Wikonex()
                DtgvGeneral.DataSource = Nothing
                textodtg = String.Empty
                adpodtg = Nothing
                setodtg.Tables.Clear()
                ' Filters by codpacygar, set by the last search or grid click, not re-read from
                ' TxtPaciente. Rows are sorted by order number.
                textodtg = "SELECT grtobs, grtpacy FROM dbo.tbdsGarantias WHERE grtpacy=@pacy ORDER BY grtodt"
                adpodtg = New SqlClient.SqlDataAdapter(textodtg, mainframe)
                adpodtg.SelectCommand.Parameters.AddWithValue("@pacy", codpacygar.Trim)
                adpodtg.Fill(setodtg)
                tableodtg = setodtg.Tables(0)
                DtgvGeneral.DataSource = tableodtg
                With DtgvGeneral
                    .Columns(0).Width = 650
                    .Columns(1).Visible = False
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Call Wikclose()
                End If
            End Try
        Else
            DtgvGeneral.DataSource = Nothing
            LblPaciente.Text = String.Empty
        End If
    End Sub

    Private Sub DtgvGeneral_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvGeneral.CellClick
        If e.RowIndex > -1 Then
            ' Takes the patient code from the hidden column and shows the full warranty note in
            ' the observation label.
            codpacygar = CStr(DtgvGeneral.Rows(e.RowIndex).Cells(1).Value)
            LblObserva.Text = CStr(DtgvGeneral.Rows(e.RowIndex).Cells(0).Value)
            Try
                Call Wikonex()
                textodtg = String.Empty
                ' Only the general list mixes patients, so the patient's alias is looked up only
                ' in that mode. The individual list already belongs to the searched patient.
                If OptGeneral.Checked = True Then
                    textodtg = "SELECT pctalia FROM dbo.tbdsPacientes WHERE pctcod=@pacy"
                    cmdodtg = Nothing
                    cmdodtg = New SqlClient.SqlCommand(textodtg, mainframe)
                    cmdodtg.Parameters.AddWithValue("@pacy", codpacygar.Trim)
                    lectorodtg = cmdodtg.ExecuteReader
                    lectorodtg.Read()
                    LblPaciente.Text = CStr(lectorodtg.Item("pctalia"))
                    lectorodtg.Close()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Call Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    Dim cmdodtg As New SqlClient.SqlCommand
    Dim lectorodtg As SqlClient.SqlDataReader
    ''' <summary>
    ''' Resets the order details, warranty entry fields and list options for a new search, then
    ''' shows the first tab.
    ''' </summary>
    Private Sub Inicia()
        DtgvDetal.DataSource = Nothing
        LblObserva.Text = String.Empty
        LblFecha.Text = String.Empty
        LblFactura.Text = String.Empty
        TxtCodigo.Clear()
        TxtMarca.Clear()
        TxtMotivo.Clear()
        CmbMotivo.SelectedIndex = -1
        OptGeneral.Checked = False
        OptIndi.Checked = False
        LblPaciente.Text = String.Empty
        DtgvGeneral.DataSource = Nothing
        GroupBox3.Enabled = False
        ' Returns to the first tab so the new search results are visible.
        TbcPanel.SelectTab(0)
    End Sub

End Class
