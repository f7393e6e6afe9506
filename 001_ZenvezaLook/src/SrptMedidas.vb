' Looks up a patient's final prescription measurements, lets the user browse them by history
' number, and prints a full exam report. Typing in TxtPaciente enables BtnPaciente. Its click
' keeps the last eight characters of the text as the patient code in codipacymed, fills the form
' with the newest history's header and final Rx values, and loads every final Rx row into
' DtgvMedidas. Clicking a grid row copies that row back into the form fields and re-reads that
' history's date and reviewer. BtnRevisar is enabled only after a successful search; it writes the
' joined exam data to XML for rptiExaConsulta and empties the XML folder before and after the
' report.
Imports System.Data.SqlClient
Public Class SrptMedidas

    ''' <summary>
    ''' Rebuilt on each patient search. Its select command reuses the final Rx query text, so the
    ''' grid columns follow that SELECT list.
    ''' </summary>
    Private medadp As New SqlDataAdapter
    Private codipacymed As String
    ''' <summary>
    ''' medset holds the grid's single table. medtable is pointed at medset.Tables(0) after each
    ''' search and is the grid's DataSource.
    ''' </summary>
    Private ReadOnly medset As New DataSet
    Private ReadOnly medtable As New DataView
    Private caphisto As String
    Private textfindfec As String
    ''' <summary>
    ''' Command and reader for the per-row date lookup in DtgvMedidas_CellClick; both are replaced
    ''' on each click.
    ''' </summary>
    Private cmdfinfec As New SqlCommand
    Private lectorfindfec As SqlDataReader

    Private Sub SrptMedidas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos() 'TITULO GENERAL + PRODUCTO DE FORMULARIOS
        BackgroundImage = Image.FromFile(Base()) 'IMAGEN DE FONDO DE FORMULARIOS
        Icon = My.Resources.logo 'LOGO GENERAL
        With TxtPaciente
            .AutoCompleteCustomSource = Autocompletar() 'AUTOCOMPLETAR LA BD
            ' Suggest shows a drop-down of matching entries from the custom source without
            ' completing the text inline.
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Runs before each typed character is inserted, so typed text arrives uppercase and matches
    ''' uppercase entries; pasted text does not pass through KeyPress.
    ''' </summary>
    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        'DEJAR TODO EN MAYUSCULAS
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        ' Trim makes whitespace-only input count as empty. Any edit also re-enables the button
        ' after BtnPaciente_Click has disabled it.
        If TxtPaciente.Text.Trim() <> String.Empty Then
            BtnPaciente.Enabled = True
        Else
            BtnPaciente.Enabled = False
        End If
    End Sub

    Private Sub BtnRevisar_Click(sender As Object, e As EventArgs) Handles BtnRevisar.Click
        'ANTES DE LISTAR BORRAR TODOS LAS CONSULTAS Y CUALQUIER ARCHIVO QUE HAYA DE ANTES
        Dim archivosprevios As String() = IO.Directory.GetFiles(Filesxml())
        ' Every file in the Filesxml() folder is deleted, not only paciente.xml, so that folder
        ' must hold nothing else.
        For Each archivo As String In archivosprevios
            IO.File.Delete(archivo)
        Next
        'Buscar todo el examen
        textexamen = String.Empty
        ' Clear empties the rows but keeps any table already in examset, so the next Fill adds
        ' this patient's rows into that table.
        examset.Clear()
        ' Inner join of ten tables on the patient code and the history number, newest first. A
        ' history appears only when every one of the ten tables has a row for it.
        textexamen = "SELECT DISTINCT exanumisto, exacodpaci, exausr, exaedad, pctalia, pctcod, pctprf, pctfena,   
						exafechisto, exampc, exaante, exasinto, exasignos, 
                        exadiagod, exadiagoi, exacieod, exacieoi, exatrata, exaexam, exaviscro, examoti, exatest, exappc, exaoftal, exaobs, exatpvis,
						agvod,agvoi, agvodc, agvoic,
                        atrodesf, atrodcyl, atrodeje, atroiesf, atroicyl, atroieje,  
                        rxaodesf, rxaodcyl, rxaodeje, rxaodav, rxaodavc ,rxaoiesf, rxaoicyl, rxaoieje, rxaoiav, rxaoiavc, rxadp, rxaadd, rxaaoav, rxaaoavc, 
                        rxaodvalp, rxaodejep, rxaodbasep, rxaoivalp, rxaoiejep, rxaoibasep,
						rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfodavc ,rxfoiesf, rxfoicyl, rxfoieje, rxfoiav, rxfoiavc, rxfdp, rxfadd, rxfaoav, rxfaoavc,
						rxfodvalp, rxfodejep, rxfodbasep, rxfoivalp, rxfoiejep, rxfoibasep, 
                        rxpodesf, rxpodcyl, rxpodeje, rxpodav, rxpodavc ,rxpoiesf, rxpoicyl, rxpoieje, rxpoiav, rxpoiavc, rxpdp, rxpadd, rxpaoav, rxpaoavc,
						rxtodesf, rxtodcyl, rxtodeje, rxtodav, rxtodavc ,rxtoiesf, rxtoicyl, rxtoieje, rxtoiav, rxtoiavc, rxtdp, rxtadd, rxtaoav, rxtaoavc,
                        kerodhori, kerodverti, kerodeje, kerodcyl, keroihori, keroiverti, keroieje, keroicyl,
                        ktmpd1d, ktmpd1i, ktmcb1d, ktmcb1i, ktmdim1d, ktmdim1i, ktmdis1d, ktmdis1i, ktmsob1d, ktmsob1i, ktmee1d, ktmee1i, ktmav1d, ktmav1i,
                        ktmrcb1d, ktmrcb1i, ktmrdi1d, ktmrdi1i, ktmpd2d, ktmpd2i, ktmcb2d, ktmcb2i, ktmdim2d, ktmdim2i, ktmdis2d, ktmdis2i, ktmsob2d, ktmsob2i,
                        ktmee2d, ktmee2i, ktmav2d, ktmav2i, ktmrcb2d, ktmrcb2i, ktmrdi2d, ktmrdi2i, ktmpd3d, ktmpd3i, ktmcb3d, ktmcb3i, ktmdim3d, ktmdim3i,
                        ktmdis3d, ktmdis3i, ktmsob3d, ktmsob3i, ktmee3d, ktmee3i, ktmav3d, ktmav3i, ktmrcb3d, ktmrcb3i, ktmrdi3d, ktmrdi3i, ktmpdld, ktmpdli,
                        ktmcbld, ktmcbli, ktmdimld, ktmdimli, ktmdisld, ktmdisli, ktmeeld, ktmeeli, ktmmatd, ktmmati, ktmcold, ktmcoli, ktmotrd, ktmotri
                      FROM dbo.tbdsExaGeneral, dbo.tbdsPacientes, dbo.tbdsExaAgv, dbo.tbdsExaAutoref, 
                                  dbo.tbdsExaRxAn, dbo.tbdsExaRxFi, dbo.tbdsExaRxPa, dbo.tbdsExaRxTo, dbo.tbdsExaKerat, dbo.tbdsExaLentecon
                      WHERE exacodpaci=@codpaci AND pctcod=@codpaci 
                                    AND agvcodpaci=@codpaci AND atrcodpaci = @codpaci 
                                    AND rxacodpaci=@codpaci AND rxfcodpaci=@codpaci 
                                    AND rxpcodpaci=@codpaci AND rxtcodpaci=@codpaci 
                                    AND kercodpaci=@codpaci AND ktmcodpaci=@codpaci
                                    AND agvnumisto=exanumisto AND atrnumisto=exanumisto 
                                    AND rxanumisto=exanumisto  AND rxfnumisto=exanumisto AND rxpnumisto=exanumisto AND rxtnumisto=exanumisto 
                                    AND kernumisto=exanumisto AND ktmnumisto=exanumisto
                      ORDER BY exanumisto DESC"
        Try
            Wikonex()
            Using examadp As New SqlDataAdapter(textexamen, mainframe)
                ' codipacymed is set only by BtnPaciente_Click, so the patient search must run
                ' before this report.
                examadp.SelectCommand.Parameters.AddWithValue("@codpaci", codipacymed.Trim)
                ' This table name must match the Rows lookup on the next line.
                examadp.Fill(examset, "dbo.tbdsPacientes")
            End Using
            ' With zero rows no XML is written, yet the report below still opens.
            If examset.Tables("dbo.tbdsPacientes").Rows.Count = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "paciente.xml"
                ' WriteSchema puts the column definitions in the file beside the data, so the file
                ' can be loaded back with its column types.
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
        ' The viewer is reset and refreshed only after the XML file has been written.
        rptiExaConsulta.Close()
        rptiExaConsulta.Update()
        rptiExaConsulta.Refresh()
        rptiExaConsulta.CrystalReportViewer1.RefreshReport()
        ' ShowDialog is modal, so the cleanup below runs only after the report window is closed.
        rptiExaConsulta.ShowDialog()
        'DESPUES DEL REPORTE BORRAR LOS ARCHIVOS QUE QUEDARON
        Dim archivosrestantes As String() = IO.Directory.GetFiles(Filesxml())
        For Each archivo As String In archivosrestantes
            IO.File.Delete(archivo)
        Next
    End Sub

    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        ' Disabled to stop a repeated search until the text changes. The code kept is the last 8
        ' characters of the trimmed text: "ANA 00012345" gives "00012345", and text shorter than
        ' eight characters comes back whole.
        BtnPaciente.Enabled = False
        'OJO PARA ENVIAR A IMPRIMIR
        codipacymed = Strings.Right(TxtPaciente.Text.Trim(), 8)
        textpaciente = String.Empty
        DtgvMedidas.DataSource = Nothing
        grpRxFi.Enabled = True
        Try
            'INICIAR LA BUSQUEDA GENERAL DEL PACIENTE
            Wikonex()
            ' Descending order makes the single Read below land on the newest history. With
            ' histories 3, 2 and 1, the form shows history 3.
            textpaciente = "SELECT exacodpaci, exanumisto, exausr, exafechisto FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codpaci ORDER BY exanumisto DESC"
            cmdpaciente = Nothing
            cmdpaciente = New SqlClient.SqlCommand(textpaciente, mainframe)
            cmdpaciente.Parameters.AddWithValue("@codpaci", codipacymed.Trim)
            lectorpaciente = cmdpaciente.ExecuteReader
            lectorpaciente.Read()
            TxtHistoria.Text = lectorpaciente("exanumisto")
            TxtFechaexa.Text = Format(lectorpaciente("exafechisto"), "dd MMM yyyy")
            LblRev.Text = lectorpaciente("exausr")
            lectorpaciente.Close()
            'BUSCA RX FINAL
            textpaciente = String.Empty
            ' Same newest-first order. This query text is reused below to fill the grid, so the
            ' form fields and the grid's top row show the same history.
            textpaciente = "SELECT rxfcodpaci, rxfnumisto, rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfodavc, rxfoiesf, rxfoicyl, rxfoieje, rxfoiav, 
                                    rxfoiavc, rxfdp, rxfadd, rxfodvalp, rxfodejep, rxfodbasep, rxfoivalp, rxfoiejep, rxfoibasep
                                    FROM dbo.tbdsExaRxfi WHERE rxfcodpaci=@codpaci ORDER BY rxfnumisto DESC "
            cmdpaciente = Nothing
            cmdpaciente = New SqlClient.SqlCommand(textpaciente, mainframe)
            cmdpaciente.Parameters.AddWithValue("@codpaci", codipacymed.Trim)
            lectorpaciente = cmdpaciente.ExecuteReader
            lectorpaciente.Read()
            'OJO ROBO
            RxfodEsf.Text = lectorpaciente("rxfodesf")
            RxfodCyl.Text = lectorpaciente("rxfodcyl")
            RxfodEje.Text = lectorpaciente("rxfodeje")
            RxfodAv.Text = lectorpaciente("rxfodav")
            RxfodAvc.Text = lectorpaciente("rxfodavc")
            RxfoiEsf.Text = lectorpaciente("rxfoiesf")
            RxfoiCyl.Text = lectorpaciente("rxfoicyl")
            RxfoiEje.Text = lectorpaciente("rxfoieje")
            RxfoiAv.Text = lectorpaciente("rxfoiav")
            RxfoiAvc.Text = lectorpaciente("rxfoiavc")
            'ROBO
            RxfodValp.Text = lectorpaciente("rxfodvalp")
            RxfodEjep.Text = lectorpaciente("rxfodejep")
            RxfodBasep.Text = lectorpaciente("rxfodbasep")
            RxfoiValp.Text = lectorpaciente("rxfoivalp")
            RxfoiEjep.Text = lectorpaciente("rxfoiejep")
            RxfoiBasep.Text = lectorpaciente("rxfoibasep")
            'OTROS
            RxfDp.Text = lectorpaciente("rxfdp")
            RxfAdd.Text = lectorpaciente("rxfadd")
            lectorpaciente.Close()
            'INICIAR LA BUSQUEDA PARA EL DATA GRID MOSTRAR LAS HISTORIAS
            medadp = Nothing
            ' Clearing the tables as well as the rows lets Fill create a fresh Tables(0) with the
            ' columns of the current query.
            medset.Clear()
            medset.Tables.Clear()
            medadp = New SqlClient.SqlDataAdapter(textpaciente, mainframe)
            medadp.SelectCommand.Parameters.AddWithValue("@codpaci", codipacymed.Trim)
            medadp.Fill(medset)
            medtable.Table = medset.Tables(0)
            DtgvMedidas.DataSource = medtable
            ' Column indexes follow the SELECT order of the final Rx query: 0 code, 1 history, 2-6
            ' right eye, 7-11 left eye, 12 DP, 13 addition, 14-19 prisms. Reordering that SELECT
            ' means changing these indexes and the ones in DtgvMedidas_CellClick.
            With DtgvMedidas
                .Columns.Item(0).HeaderText = "CODIGO"
                .Columns.Item(1).HeaderText = "HISTORIA"
                .Columns.Item(2).HeaderText = "OJO DER. - ESFERA"
                .Columns.Item(3).HeaderText = "OJO DER. - CYLINDRO"
                .Columns.Item(4).HeaderText = "OJO DER. - EJE"
                .Columns.Item(5).HeaderText = "OJO DER. - VIS. LEJANA"
                .Columns.Item(6).HeaderText = "OJO DER. - VIS. CERCANA"
                .Columns.Item(7).HeaderText = "OJO IZQ. - ESFERA"
                .Columns.Item(8).HeaderText = "OJO IZQ. - CYLINDRO"
                .Columns.Item(9).HeaderText = "OJO IZQ. - EJE"
                .Columns.Item(10).HeaderText = "OJO IZQ. - VIS. LEJANA"
                .Columns.Item(11).HeaderText = "OJO IZQ. - VIS. CERCANA"
                .Columns.Item(12).HeaderText = "DISTANCIA PUPILAR"
                .Columns.Item(13).HeaderText = "ADICION"
                .Columns.Item(14).HeaderText = "VAL PRISMA OJO DER"
                .Columns.Item(15).HeaderText = "EJE PRISMA OJO DER"
                .Columns.Item(16).HeaderText = "BASE PRISMA OJO DER"
                .Columns.Item(17).HeaderText = "VAL PRIMA OJO IZQ"
                .Columns.Item(18).HeaderText = "EJE PRISMA OJO IZQ"
                .Columns.Item(19).HeaderText = "BASE PRISMA OJO IZQ"
                ' Hidden columns still carry their values, which the cell click copies into the
                ' prism fields.
                .Columns.Item(0).Visible = False
                .Columns.Item(14).Visible = False
                .Columns.Item(15).Visible = False
                .Columns.Item(16).Visible = False
                .Columns.Item(17).Visible = False
                .Columns.Item(18).Visible = False
                .Columns.Item(19).Visible = False
                ' The colours group the visible columns: right eye, left eye, pupillary distance,
                ' addition.
                .Columns.Item(2).DefaultCellStyle.BackColor = Color.PaleGoldenrod
                .Columns.Item(3).DefaultCellStyle.BackColor = Color.PaleGoldenrod
                .Columns.Item(4).DefaultCellStyle.BackColor = Color.PaleGoldenrod
                .Columns.Item(5).DefaultCellStyle.BackColor = Color.PaleGoldenrod
                .Columns.Item(6).DefaultCellStyle.BackColor = Color.PaleGoldenrod
                .Columns.Item(7).DefaultCellStyle.BackColor = Color.PaleGreen
                .Columns.Item(8).DefaultCellStyle.BackColor = Color.PaleGreen
                .Columns.Item(9).DefaultCellStyle.BackColor = Color.PaleGreen
                .Columns.Item(10).DefaultCellStyle.BackColor = Color.PaleGreen
                .Columns.Item(11).DefaultCellStyle.BackColor = Color.PaleGreen
                .Columns.Item(12).DefaultCellStyle.BackColor = Color.PeachPuff
                .Columns.Item(13).DefaultCellStyle.BackColor = Color.SkyBlue
            End With
            ' Reached only when every query and grid step above succeeds.
            BtnRevisar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' The Finally calls Wikclose after both success and failure.
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    Private Sub DtgvMedidas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvMedidas.CellClick
        ' RowIndex is -1 for the column header row, so clicks on the header do nothing.
        If e.RowIndex > -1 Then
            Dim filas As DataGridViewRow
            filas = DtgvMedidas.Rows(e.RowIndex)
            ' Cell 1 holds the history number (rxfnumisto), which keys the date and reviewer
            ' lookup below.
            caphisto = filas.Cells(1).Value
            'OJO DERECHO - ESFERA
            RxfodEsf.Text = filas.Cells(2).Value
            'OJO DERECHO - CYLINDRO
            RxfodCyl.Text = filas.Cells(3).Value
            'OJO DERECHO - EJE
            RxfodEje.Text = filas.Cells(4).Value
            'OJO DERECHO - AGUDEZA VISUAL LEJANA
            RxfodAv.Text = filas.Cells(5).Value
            'OJO DERECHO - AGUDEZA VISUAL CERCANA
            RxfodAvc.Text = filas.Cells(6).Value
            'OJO IZQUIERDO - ESFERA
            RxfoiEsf.Text = filas.Cells(7).Value
            'OJO IZQUIERDO - CYLINDRO
            RxfoiCyl.Text = filas.Cells(8).Value
            'OJO IZQUIERDO - EJE
            RxfoiEje.Text = filas.Cells(9).Value
            'OJO IZQUIERDO - AGUDEZA VISUAL LEJANA
            RxfoiAv.Text = filas.Cells(10).Value
            'OJO IZQUIERDO - AGUDEZA VISUAL CERCANA
            RxfoiAvc.Text = filas.Cells(11).Value
            'PRISMAS DERECHOS
            RxfodValp.Text = filas.Cells(14).Value
            RxfodEjep.Text = filas.Cells(15).Value
            RxfodBasep.Text = filas.Cells(16).Value
            'PRISMAS IZQUIERDOS
            RxfoiValp.Text = filas.Cells(17).Value
            RxfoiEjep.Text = filas.Cells(18).Value
            RxfoiBasep.Text = filas.Cells(19).Value
            'OTROS
            RxfDp.Text = filas.Cells(12).Value
            RxfAdd.Text = filas.Cells(13).Value
            filas = Nothing
            Try
                Wikonex()
                'BUSCA FECHA DEL EXAMEN
                textfindfec = String.Empty
                ' Both the history number and the patient code are bound, so the date comes from
                ' this patient's own history.
                textfindfec = "SELECT exafechisto, exausr, exanumisto FROM dbo.tbdsExaGeneral WHERE exanumisto=@numisto AND exacodpaci=@codpaci"
                cmdfinfec = Nothing
                cmdfinfec = New SqlCommand(textfindfec, mainframe)
                cmdfinfec.Parameters.AddWithValue("@numisto", caphisto.Trim)
                cmdfinfec.Parameters.AddWithValue("@codpaci", codipacymed.Trim)
                lectorfindfec = cmdfinfec.ExecuteReader
                ' Read moves to the first matching row. Its fields replace the reviewer, history
                ' and date that were loaded for the newest history.
                lectorfindfec.Read()
                LblRev.Text = lectorfindfec("exausr")
                TxtHistoria.Text = lectorfindfec("exanumisto")
                TxtFechaexa.Text = Format(lectorfindfec("exafechisto"), "dd MMM yyyy")
                lectorfindfec.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Close()
    End Sub

End Class
