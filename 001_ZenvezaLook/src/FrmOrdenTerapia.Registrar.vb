' Handles the database side of a therapy-order form. It registers exercises with their materials,
' demands and procedures, fills lookup lists as codes are typed or picked, and on exit saves the
' order header, exports its joined rows to XML and shows the report. Every handler follows one
' pattern: call Wikonex, build cmdterapia on the shared mainframe connection, read through the
' shared lectorterapia, and call Wikclose from Finally. Lookups chain through text changes:
' picking in LstProce writes a code into TxtCoter3, whose TextChanged handler then loads the
' detail text. The measurement boxes form an Enter-driven chain in which each box filters keys and
' puts back a placeholder when emptied.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Partial Public Class FrmOrdenTerapia
    Inherits Form

    ''' <summary>
    ''' Registers one exercise row through sp_teracasa, then one sp_teraprocer row for each selected
    ''' procedure. When the chosen date is today, the handler runs only Fecterapia and writes
    ''' nothing here.
    ''' </summary>
    Private Sub BtnRegistrar_Click(sender As Object, e As EventArgs) Handles BtnRegistrar.Click
        ' Both dates are formatted to day precision, so the time of day is ignored. A DtpFecha
        ' value of today at any hour takes the Fecterapia branch.
        If Format(DtpFecha.Value, "yyyy-MM-dd") = Format(Now, "yyyy-MM-dd") Then
            Fecterapia()

        Else
            ' Both buttons stay disabled while the commands run. Only BtnSalir is re-enabled
            ' afterwards, whether the inserts succeed or fail.
            BtnRegistrar.Enabled = False
            BtnSalir.Enabled = False
            ' The two text boxes are rebuilt from scratch, so each registration sends only the
            ' current list contents.
            TxtMaterial.Clear()
            TxtDemanda.Clear()
            ' Every item in LstMater is joined, not just the selected ones. Items "A", "B" and "C"
            ' become "A, B, C", and an empty list leaves TxtMaterial empty.
            For Each d As Object In LstMater.Items
                If TxtMaterial.Text.Trim Is String.Empty Then
                    TxtMaterial.Text = d.ToString
                Else
                    TxtMaterial.Text = TxtMaterial.Text.Trim & ", " & d.ToString
                End If
            Next
            ' Only the selected demands are joined, in the same comma-separated form as the
            ' materials.
            For Each d As Object In LstDema.SelectedItems
                If TxtDemanda.Text.Trim Is String.Empty Then
                    TxtDemanda.Text = d.ToString
                Else
                    TxtDemanda.Text = TxtDemanda.Text.Trim & ", " & d.ToString
                End If
            Next
            Try
                Wikonex()
                cmdterapia = Nothing
                ' The time label is rebuilt only when both spinners are above zero. With 10 and 20
                ' it becomes "De 10 Hasta 20 min."; otherwise LblTime keeps its earlier text and
                ' that text is saved as @trdtime.
                If (DudIni.Text > 0 And DudFin.Text > 0) Then

                    LblTime.Text = "De " & DudIni.Text & " Hasta " & DudFin.Text & " min."
                End If
                ' The exercise row is written before the procedure rows, and both use the same
                ' TxtTerapia and TxtCoter codes.
                cmdterapia = New SqlCommand("sp_teracasa", mainframe)
                cmdterapia.CommandType = CommandType.StoredProcedure
                With cmdterapia.Parameters
                    .AddWithValue("@trdcode", TxtTerapia.Text.Trim)
                    .AddWithValue("@trdejer", TxtCoter.Text.Trim)
                    .AddWithValue("@trdnom", TxtEjer.Text.Trim)
                    .AddWithValue("@trdtime", LblTime.Text.Trim)
                    .AddWithValue("@trdmater", TxtMaterial.Text.Trim)
                    .AddWithValue("@trddema", TxtDemanda.Text.Trim)
                    .AddWithValue("@trdfecha", DtpFecha.Value)
                    cmdterapia.ExecuteNonQuery()
                End With
                ' A fresh command is built for each selected procedure, so no parameters carry
                ' over between rows. With no selection, only the exercise row is stored.
                For Each d As Object In LstProce.SelectedItems
                    cmdterapia = New SqlCommand("sp_teraprocer", mainframe)
                    cmdterapia.CommandType = CommandType.StoredProcedure
                    With cmdterapia.Parameters
                        .AddWithValue("@trpcode", TxtTerapia.Text.Trim)
                        .AddWithValue("@trpejer", TxtCoter.Text.Trim)
                        ' Each item is split by position, following the code-space-name format
                        ' built when LstProce is filled. The first seven characters go to
                        ' @trpprode, and up to 30 characters from the eighth go to @trpproce.
                        .AddWithValue("@trpprode", Mid(d.ToString, 1, 7))
                        .AddWithValue("@trpproce", Mid(d.ToString, 8, 30))
                        cmdterapia.ExecuteNonQuery()
                    End With
                Next
                ' The spinners are reset only after every insert succeeds. An exception skips this
                ' line and leaves their values in place.
                DudIni.Text = "0"
                DudFin.Text = "0"
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                ' The Finally branch runs Wikclose after both the success path and the error path.
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
            BtnSalir.Enabled = True
            BtnSalir.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Runs on every change to TxtCoter2. An empty or blank value skips the lookup, so both lists
    ''' keep their earlier contents.
    ''' </summary>
    Private Sub TxtCoter2_TextChanged(sender As Object, e As EventArgs) Handles TxtCoter2.TextChanged
        If Not TxtCoter2.Text.Trim = String.Empty Then
            Try
                Wikonex()
                ' The list is cleared before querying, so a code with no rows leaves LstDema empty
                ' rather than stale.
                LstDema.Items.Clear()
                'Localización Demandas
                texterapia = String.Empty
                texterapia = "SELECT trdcode, trdnom FROM dbo.tbdsTeraDeman WHERE trdcode=@trdcode"
                cmdterapia = Nothing
                cmdterapia = New SqlCommand(texterapia, mainframe)
                cmdterapia.Parameters.AddWithValue("@trdcode", TxtCoter2.Text.Trim)
                lectorterapia = cmdterapia.ExecuteReader
                Do While lectorterapia.Read = True
                    LstDema.Items.Add(lectorterapia("trdnom"))
                Loop
                ' The reader must be closed before the next command runs on the same connection,
                ' because an ADO.NET connection allows one open data reader at a time by default.
                lectorterapia.Close()
                texterapia = String.Empty
                LstProce.Items.Clear()
                ' DISTINCT removes repeated code-and-name pairs, so each procedure appears once in
                ' LstProce.
                texterapia = "SELECT DISTINCT tipdnom, tipdcode FROM dbo.tbdsTeraTipo WHERE tiptcode=@tiptcode"
                cmdterapia = Nothing
                cmdterapia = New SqlCommand(texterapia, mainframe)
                cmdterapia.Parameters.AddWithValue("@tiptcode", TxtCoter2.Text.Trim)
                lectorterapia = cmdterapia.ExecuteReader
                Do While lectorterapia.Read = True
                    ' Items are stored as the code, a space, then the name. LstProce_Click and
                    ' BtnRegistrar_Click rely on the code occupying the first seven characters.
                    LstProce.Items.Add(lectorterapia("tipdcode") & " " & lectorterapia("tipdnom"))
                Loop
                lectorterapia.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Copies the picked procedure's code into TxtCoter3, which starts the detail lookup in
    ''' TxtCoter3_TextChanged.
    ''' </summary>
    Private Sub LstProce_Click(sender As Object, e As EventArgs) Handles LstProce.Click
        ' With nothing selected, SelectedItem is Nothing, which Visual Basic compares equal to an
        ' empty string, so the handler does nothing.
        If LstProce.SelectedItem <> String.Empty Then
            ' Clearing first raises TextChanged with empty text, which the guard in
            ' TxtCoter3_TextChanged skips. The assignment below then triggers exactly one query.
            TxtCoter3.Clear()
            TxtCoter3.Text = Mid(LstProce.SelectedItem.ToString, 1, 7)
        End If

    End Sub
    ''' <summary>
    ''' Loads every detail line for the procedure code into TxtDetap, one row per line.
    ''' </summary>
    Private Sub TxtCoter3_TextChanged(sender As Object, e As EventArgs) Handles TxtCoter3.TextChanged
        If Not TxtCoter3.Text.Trim = String.Empty Then
            Try
                Wikonex()
                TxtDetap.Clear()
                texterapia = String.Empty
                texterapia = "SELECT treter FROM dbo.tbdsTeraTidet WHERE trecode=@trecode"
                cmdterapia = Nothing
                cmdterapia = New SqlCommand(texterapia, mainframe)
                cmdterapia.Parameters.AddWithValue("@trecode", TxtCoter3.Text.Trim)
                lectorterapia = cmdterapia.ExecuteReader
                Do While lectorterapia.Read = True
                    ' The existing text is trimmed before each append, which also strips the
                    ' leading line break. Rows "a" and "b" give "a", a break, then "b"; a single
                    ' row leaves the text starting with a break.
                    TxtDetap.Text = (TxtDetap.Text.Trim & vbNewLine) & lectorterapia("treter")
                Loop
                lectorterapia.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Saves the order header, refreshes the XML export, shows the report dialog and closes the
    ''' form. The form closes even when an error has been shown.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        BtnSalir.Enabled = False
        Try
            Wikonex()
            texterapia = String.Empty
            cmdterapia = Nothing
            ' sp_terapia receives the order code, patient, the current time and the chosen date.
            ' Every measurement field is sent as "-".
            cmdterapia = New SqlCommand("sp_terapia", mainframe)
            cmdterapia.CommandType = CommandType.StoredProcedure
            With cmdterapia.Parameters
                .AddWithValue("@trpcode", TxtTerapia.Text.Trim)
                .AddWithValue("@trppaci", TxtPaciente.Text.Trim)
                .AddWithValue("@trpfec", Now)
                .AddWithValue("@trpfecx", DtpFecha.Value)

                .AddWithValue("@agvodvl", "-")
                .AddWithValue("@agvoivl", "-")
                .AddWithValue("@agvodvc", "-")
                .AddWithValue("@agvoivc", "-")

                .AddWithValue("@dsvodmed", "-")
                .AddWithValue("@dsvodeje", "-")
                .AddWithValue("@dsvodbase", "-")
                .AddWithValue("@dsvoimed", "-")
                .AddWithValue("@dsvoieje", "-")
                .AddWithValue("@dsvoibase", "-")

                .AddWithValue("@rsod", "-")
                .AddWithValue("@osod", "-")
                .AddWithValue("@rtod", "-")
                .AddWithValue("@oiod", "-")
                .AddWithValue("@riod", "-")

                .AddWithValue("@rsoi", "-")
                .AddWithValue("@osoi", "-")
                .AddWithValue("@rtoi", "-")
                .AddWithValue("@oioi", "-")
                .AddWithValue("@rioi", "-")
                .AddWithValue("@trpprog", "-")
                cmdterapia.ExecuteNonQuery()

                ' Ingresos runs only after the header insert returns without an exception.
                Ingresos()
            End With
            ' Every file in the Filesxml folder is deleted before export, so only the newly
            ' written terapia.xml is there while the report is shown.
            Dim filesfax() As String = Directory.GetFiles(Filesxml)
            For Each file As String In filesfax
                System.IO.File.Delete(file)
            Next

            texterapia = String.Empty
            'Cargar el ds de la terapia para el Informe XML 
            setterapia.Clear()
            ' This query is built by concatenation instead of parameters. Doubling each single
            ' quote keeps a quote in the code from ending the SQL literal; for example, O'1
            ' becomes 'O''1'.
            texterapia = "SELECT * FROM dbo.tbdsOrdTerEjer a INNER JOIN dbo.tbdsOrdEjerPro b ON a.trdejer = b.trpejer INNER JOIN dbo.tbdsTeraTidet t ON t.trecode=b.trpprode WHERE a.trdcode ='" & Replace(TxtTerapia.Text.Trim(), "'", "''") & "'"
            ' The XML is written only when Findterapia returns True. If the table
            ' dbo.tbdsOrdTerEjer in setterapia then has no rows, Nofactura runs and no file is
            ' written.
            If Findterapia(texterapia) Then
                If setterapia.Tables("dbo.tbdsOrdTerEjer").Rows.Count = 0 Then
                    Nofactura()
                Else
                    ' The file name is appended directly to the Filesxml path, so that path must
                    ' end with a separator for the file to land inside the folder.
                    ordterapia = Filesxml() & "terapia.xml"
                    ' WriteSchema stores the table structure along with the rows, so a reader of
                    ' the file gets column types without a separate schema.
                    setterapia.WriteXml(ordterapia, XmlWriteMode.WriteSchema)
                End If
            End If

            ' The report form is closed and refreshed before ShowDialog, so the viewer reloads its
            ' data when shown again.
            rptiTerapias.Close()
            rptiTerapias.Update()
            rptiTerapias.Refresh()
            rptiTerapias.CrystalReportViewer1.RefreshReport()
            rptiTerapias.ShowDialog()
            ' After the dialog closes, the folder is emptied again, so no export outlives this
            ' order.
            Dim filesfx() As String = Directory.GetFiles(Filesxml)
            For Each file As String In filesfx
                System.IO.File.Delete(file)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' Runs after the Try block on every path, including after an error message.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads a previously saved order: its exercises go into LstTercasa and its header values go
    ''' into the measurement boxes.
    ''' </summary>
    Private Sub LstTera_Click(sender As Object, e As EventArgs) Handles LstTera.Click
        If LstTera.SelectedItem <> String.Empty Then
            caphistera = String.Empty
            LstTercasa.Items.Clear()
            ' The first eight characters of the selected item are taken as the order code; an item
            ' "ABCD1234 rest" yields "ABCD1234".
            caphistera = Mid(LstTera.SelectedItem.ToString, 1, 8)
            If Not caphistera.Trim = String.Empty Then
                Try
                    Wikonex()
                    'CARGAR EJERCICIOS TERAPIAS PINTOR
                    texterapia = String.Empty
                    ' Each exercise is shown with its time, as "name - time", by joining the
                    ' exercise rows for the order to tbdsTerapias.
                    texterapia = "SELECT d.trpterap, e.trdtime FROM dbo.tbdsTerapias d INNER JOIN dbo.tbdsOrdTerEjer e ON e.trdejer=d.trpcode WHERE e.trdcode=@trdcode"
                    cmdterapia = Nothing
                    cmdterapia = New SqlCommand(texterapia, mainframe)
                    cmdterapia.Parameters.AddWithValue("@trdcode", caphistera.Trim)
                    lectorterapia = cmdterapia.ExecuteReader
                    Do While lectorterapia.Read = True
                        LstTercasa.Items.Add(lectorterapia("trpterap") & " - " & lectorterapia("trdtime"))
                    Loop
                    lectorterapia.Close()
                    'CARGAR AGUDEZA VISUAL
                    texterapia = String.Empty
                    texterapia = "SELECT * FROM dbo.tbdsOrdTerapia WHERE trpcode=@trpcode"
                    cmdterapia = Nothing
                    cmdterapia = New SqlCommand(texterapia, mainframe)
                    cmdterapia.Parameters.AddWithValue("@trpcode", caphistera.Trim)
                    lectorterapia = cmdterapia.ExecuteReader
                    ' With no header row every field is emptied, and a NULL column empties its
                    ' field, so no value from the previous selection remains.
                    Dim hayFila As Boolean = lectorterapia.Read()
                    AgvOdl.Text = If(hayFila, lectorterapia("agvodvl").ToString, String.Empty)
                    AgvOil.Text = If(hayFila, lectorterapia("agvoivl").ToString, String.Empty)
                    AgvOdc.Text = If(hayFila, lectorterapia("agvodvc").ToString, String.Empty)
                    AgvOic.Text = If(hayFila, lectorterapia("agvoivc").ToString, String.Empty)
                    'DESVIACION VERTICAL ODVSOD
                    DsvOdm.Text = If(hayFila, lectorterapia("dsvodmed").ToString, String.Empty)
                    DsvOde.Text = If(hayFila, lectorterapia("dsvodeje").ToString, String.Empty)
                    DsvOdb.Text = If(hayFila, lectorterapia("dsvodbase").ToString, String.Empty)
                    DsvOim.Text = If(hayFila, lectorterapia("dsvoimed").ToString, String.Empty)
                    DsvOie.Text = If(hayFila, lectorterapia("dsvoieje").ToString, String.Empty)
                    DsvOib.Text = If(hayFila, lectorterapia("dsvoibase").ToString, String.Empty)
                    'RETINOSCOPIA
                    RsOd.Text = If(hayFila, lectorterapia("rsod").ToString, String.Empty)
                    OsOd.Text = If(hayFila, lectorterapia("osod").ToString, String.Empty)
                    RtOd.Text = If(hayFila, lectorterapia("rtod").ToString, String.Empty)
                    OiOd.Text = If(hayFila, lectorterapia("oiod").ToString, String.Empty)
                    RiOd.Text = If(hayFila, lectorterapia("riod").ToString, String.Empty)
                    RsOi.Text = If(hayFila, lectorterapia("rsoi").ToString, String.Empty)
                    OsOi.Text = If(hayFila, lectorterapia("osoi").ToString, String.Empty)
                    RtOi.Text = If(hayFila, lectorterapia("rtoi").ToString, String.Empty)
                    OiOi.Text = If(hayFila, lectorterapia("oioi").ToString, String.Empty)
                    RiOi.Text = If(hayFila, lectorterapia("rioi").ToString, String.Empty)
                    'LECTURA PROGRESO
                    TxtProgre.Text = If(hayFila, lectorterapia("trpprog").ToString, String.Empty)
                    ' Only the first header row is read. Any further rows for the same code are
                    ' ignored.
                    lectorterapia.Close()
                    ' Moving focus to the first box runs its GotFocus handler, which selects the
                    ' text so typing replaces it.
                    AgvOdl.Focus()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally

                    If Not IsDBNull(mainframe) Then
                        Wikclose()
                    End If
                End Try

            End If
        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole text on click or focus means the first key typed overwrites the
    ''' placeholder.
    ''' </summary>
    Private Sub AgvOdl_GotFocus(sender As Object, e As EventArgs) Handles AgvOdl.Click, AgvOdl.GotFocus
        AgvOdl.SelectionStart = 0
        AgvOdl.SelectionLength = AgvOdl.TextLength
    End Sub
    Private Sub AgvOdl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AgvOdl.KeyPress
        ' InStr returns 0 when the key is not in the allowed set: digits, + - / and ., the letters
        ' shown, Backspace and Enter. Any other key calls Numeros and its character is replaced.
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            AgvOil.Focus()
        End If
    End Sub
    ''' <summary>
    ''' An emptied box gets "-" back and has it selected. Setting the text raises TextChanged again,
    ''' but the box is no longer empty, so the handler does not repeat.
    ''' </summary>
    Private Sub AgvOdl_TextChanged(sender As Object, e As EventArgs) Handles AgvOdl.TextChanged
        If AgvOdl.Text.Trim Is String.Empty Then
            AgvOdl.Text = "-"
            AgvOdl.SelectionStart = 0
            AgvOdl.SelectionLength = AgvOdl.TextLength
            AgvOdl.Focus()
        End If
    End Sub
    Private Sub AgvOil_GotFocus(sender As Object, e As EventArgs) Handles AgvOil.Click, AgvOil.GotFocus
        AgvOil.SelectionStart = 0
        AgvOil.SelectionLength = AgvOil.TextLength
    End Sub
    Private Sub AgvOil_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AgvOil.KeyPress
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            AgvOdc.Focus()
        End If
    End Sub
    Private Sub AgvOil_TextChanged(sender As Object, e As EventArgs) Handles AgvOil.TextChanged
        If AgvOil.Text.Trim Is String.Empty Then
            AgvOil.Text = "-"
            AgvOil.SelectionStart = 0
            AgvOil.SelectionLength = AgvOil.TextLength
            AgvOil.Focus()
        End If
    End Sub
    Private Sub AgvOdc_GotFocus(sender As Object, e As EventArgs) Handles AgvOdc.Click, AgvOdc.GotFocus
        AgvOdc.SelectionStart = 0
        AgvOdc.SelectionLength = AgvOdc.TextLength
    End Sub
    Private Sub AgvOdc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AgvOdc.KeyPress
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            AgvOic.Focus()
        End If
    End Sub
    Private Sub AgvOdc_TextChanged(sender As Object, e As EventArgs) Handles AgvOdc.TextChanged
        If AgvOdc.Text.Trim Is String.Empty Then
            AgvOdc.Text = "-"
            AgvOdc.SelectionStart = 0
            AgvOdc.SelectionLength = AgvOdc.TextLength
            AgvOdc.Focus()
        End If
    End Sub
    Private Sub AgvOic_GotFocus(sender As Object, e As EventArgs) Handles AgvOic.Click, AgvOic.GotFocus
        AgvOic.SelectionStart = 0
        AgvOic.SelectionLength = AgvOic.TextLength
    End Sub
    Private Sub AgvOic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AgvOic.KeyPress
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            DsvOdm.Focus()
        End If
    End Sub
    Private Sub AgvOic_TextChanged(sender As Object, e As EventArgs) Handles AgvOic.TextChanged
        If AgvOic.Text.Trim Is String.Empty Then
            AgvOic.Text = "-"
            AgvOic.SelectionStart = 0
            AgvOic.SelectionLength = AgvOic.TextLength
            AgvOic.Focus()
        End If
    End Sub
    Private Sub DsvOdm_GotFocus(sender As Object, e As EventArgs) Handles DsvOdm.Click, DsvOdm.GotFocus
        DsvOdm.SelectionStart = 0
        DsvOdm.SelectionLength = DsvOdm.TextLength
    End Sub
    ''' <summary>
    ''' The deviation boxes accept any key but convert it to upper case, so "b" is stored as "B".
    ''' </summary>
    Private Sub DsvOdm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DsvOdm.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The deviation chain runs DsvOdm, DsvOde, DsvOdb, DsvOim, DsvOie, DsvOib, then
            ' continues to RsOd.
            DsvOde.Focus()
        End If
    End Sub
    Private Sub DsvOdm_TextChanged(sender As Object, e As EventArgs) Handles DsvOdm.TextChanged
        If DsvOdm.Text.Trim Is String.Empty Then
            DsvOdm.Text = "-"
            DsvOdm.SelectionStart = 0
            DsvOdm.SelectionLength = DsvOdm.TextLength
            DsvOdm.Focus()
        End If
    End Sub
    Private Sub DsvOde_GotFocus(sender As Object, e As EventArgs) Handles DsvOde.Click, DsvOde.GotFocus
        DsvOde.SelectionStart = 0
        DsvOde.SelectionLength = DsvOde.TextLength
    End Sub
    Private Sub DsvOde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DsvOde.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DsvOdb.Focus()
        End If
    End Sub
    Private Sub DsvOde_TextChanged(sender As Object, e As EventArgs) Handles DsvOde.TextChanged
        If DsvOde.Text.Trim Is String.Empty Then
            DsvOde.Text = "-"
            DsvOde.SelectionStart = 0
            DsvOde.SelectionLength = DsvOde.TextLength
            DsvOde.Focus()
        End If
    End Sub
    Private Sub DsvOdb_GotFocus(sender As Object, e As EventArgs) Handles DsvOdb.Click, DsvOdb.GotFocus
        DsvOdb.SelectionStart = 0
        DsvOdb.SelectionLength = DsvOdb.TextLength
    End Sub
    Private Sub DsvOdb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DsvOdb.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DsvOim.Focus()
        End If
    End Sub
    Private Sub DsvOdb_TextChanged(sender As Object, e As EventArgs) Handles DsvOdb.TextChanged
        If DsvOdb.Text.Trim Is String.Empty Then
            DsvOdb.Text = "-"
            DsvOdb.SelectionStart = 0
            DsvOdb.SelectionLength = DsvOdb.TextLength
            DsvOdb.Focus()
        End If
    End Sub
    Private Sub DsvOim_GotFocus(sender As Object, e As EventArgs) Handles DsvOim.Click, DsvOim.GotFocus
        DsvOim.SelectionStart = 0
        DsvOim.SelectionLength = DsvOim.TextLength
    End Sub
    Private Sub DsvOim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DsvOim.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DsvOie.Focus()
        End If
    End Sub
    Private Sub DsvOim_TextChanged(sender As Object, e As EventArgs) Handles DsvOim.TextChanged
        If DsvOim.Text.Trim Is String.Empty Then
            DsvOim.Text = "-"
            DsvOim.SelectionStart = 0
            DsvOim.SelectionLength = DsvOim.TextLength
            DsvOim.Focus()
        End If
    End Sub
    Private Sub DsvOie_GotFocus(sender As Object, e As EventArgs) Handles DsvOie.Click, DsvOie.GotFocus
        DsvOie.SelectionStart = 0
        DsvOie.SelectionLength = DsvOie.TextLength
    End Sub
    Private Sub DsvOie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DsvOie.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            DsvOib.Focus()
        End If
    End Sub
    Private Sub DsvOie_TextChanged(sender As Object, e As EventArgs) Handles DsvOie.TextChanged
        If DsvOie.Text.Trim Is String.Empty Then
            DsvOie.Text = "-"
            DsvOie.SelectionStart = 0
            DsvOie.SelectionLength = DsvOie.TextLength
            DsvOie.Focus()
        End If
    End Sub
    Private Sub DsvOib_GotFocus(sender As Object, e As EventArgs) Handles DsvOib.Click, DsvOib.GotFocus
        DsvOib.SelectionStart = 0
        DsvOib.SelectionLength = DsvOib.TextLength
    End Sub
    Private Sub DsvOib_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DsvOib.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RsOd.Focus()
        End If
    End Sub
    Private Sub DsvOib_TextChanged(sender As Object, e As EventArgs) Handles DsvOib.TextChanged
        If DsvOib.Text.Trim Is String.Empty Then
            DsvOib.Text = "-"
            DsvOib.SelectionStart = 0
            DsvOib.SelectionLength = DsvOib.TextLength
            DsvOib.Focus()
        End If
    End Sub
    Private Sub RsOd_GotFocus(sender As Object, e As EventArgs) Handles RsOd.Click, RsOd.GotFocus
        RsOd.SelectionStart = 0
        RsOd.SelectionLength = RsOd.TextLength
    End Sub
    Private Sub RsOd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RsOd.KeyPress
        ' These boxes accept only +, -, Backspace and Enter; digits are rejected and call Numeros.
        If InStr(1, "+-" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            OsOd.Focus()
        End If
    End Sub
    Private Sub RsOd_TextChanged(sender As Object, e As EventArgs) Handles RsOd.TextChanged
        If RsOd.Text.Trim Is String.Empty Then
            ' These boxes use "*" as their empty placeholder instead of "-". Like the others, it
            ' is selected so the next key replaces it.
            RsOd.Text = "*"
            RsOd.SelectionStart = 0
            RsOd.SelectionLength = RsOd.TextLength
            RsOd.Focus()
        End If
    End Sub
    Private Sub OsOd_GotFocus(sender As Object, e As EventArgs) Handles OsOd.Click, OsOd.GotFocus
        OsOd.SelectionStart = 0
        OsOd.SelectionLength = OsOd.TextLength
    End Sub
    Private Sub OsOd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OsOd.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            RtOd.Focus()
        End If
    End Sub
    Private Sub OsOd_TextChanged(sender As Object, e As EventArgs) Handles OsOd.TextChanged
        If OsOd.Text.Trim Is String.Empty Then
            OsOd.Text = "*"
            OsOd.SelectionStart = 0
            OsOd.SelectionLength = OsOd.TextLength
            OsOd.Focus()
        End If
    End Sub
    Private Sub RtOd_GotFocus(sender As Object, e As EventArgs) Handles RtOd.Click, RtOd.GotFocus
        RtOd.SelectionStart = 0
        RtOd.SelectionLength = RtOd.TextLength
    End Sub
    Private Sub RtOd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RtOd.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter in RtOd moves to OiOd, continuing the chain of measurement boxes.
            OiOd.Focus()
        End If
    End Sub

End Class
