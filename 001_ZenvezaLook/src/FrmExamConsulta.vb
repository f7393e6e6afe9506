' Drives a patient exam lookup form. A patient code or a name suggestion loads that patient's exam
' histories from SQL Server into a grid, and clicking a row fills the detail boxes. From there the
' user can attach a .jpg path to an exam whose image is pending, open a stored image, or print
' reports. Every database call opens the shared connection in mainframe with Wikonex and closes it
' with Wikclose in Finally. Reports are built by writing query results as XML files into the
' Filesxml() folder, showing a report form modally, then deleting every file in that folder.
Imports System.Data.SqlClient
Imports System.IO

Public Class FrmExamConsulta
    ''' <summary>
    ''' Replaced with a new adapter on each Buscar call, while busexaset and busexatable live as
    ''' long as the form; the DataView is pointed at the first table of the refilled set.
    ''' </summary>
    Dim busexaadp As New SqlDataAdapter
    ReadOnly busexaset As New DataSet
    ReadOnly busexatable As New DataView
    ''' <summary>
    ''' Holds the exaimg value of the last clicked row whose image column is neither PENDIENTE nor
    ''' NO SOLICITA; BtnVimagen hands it to the viewer through presentaimagen.
    ''' </summary>
    Dim verimagen As String
    ''' <summary>
    ''' The name box suggests entries from the collection returned by Autocompletar, in Suggest
    ''' mode, so typed text is never auto-appended.
    ''' </summary>
    Private Sub FrmExamConsulta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        TxtApelcli.AutoCompleteCustomSource = Autocompletar()
        TxtApelcli.AutoCompleteMode = AutoCompleteMode.Suggest
        TxtApelcli.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    ''' <summary>
    ''' Upper-cases each key, then swallows anything outside A–Z, Ñ, digits, colon, space, backspace
    ''' (Chr 8) and Enter (Chr 13); for example 'a' becomes 'A' and is kept, '-' is dropped. Enter
    ''' is swallowed and moves focus to the search button instead.
    ''' </summary>
    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ:0123456789 " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnBuscar.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Whitespace-only input counts as empty, so "   " keeps the search button disabled.
    ''' </summary>
    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        If TxtPaciente.Text.Trim() <> String.Empty Then
            BtnBuscar.Enabled = True
        Else
            BtnBuscar.Enabled = False
        End If
    End Sub
#Region "Boton Buscar y buscar por paciente"
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        Buscarpaciente()
    End Sub
    ''' <summary>
    ''' Looks up the patient by exact pctcod with a parameterized query and writes "surname name"
    ''' into the name box; if several rows matched, the last one read wins. A non-empty name means
    ''' the patient exists and Buscar loads the histories; otherwise the form is reset.
    ''' </summary>
    Sub Buscarpaciente()
        Try
            Wikonex()
            textpaciente = "SELECT pctcod, pctnom, pctapel, pctfena, pctprf FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdpaciente = Nothing
            cmdpaciente = New SqlCommand(textpaciente, mainframe)
            cmdpaciente.Parameters.AddWithValue("@pctcod", TxtPaciente.Text.Trim())
            lectorpaciente = cmdpaciente.ExecuteReader()
            ' Cleared before reading so that a code with no rows leaves the box empty, which is
            ' the not-found test below.
            TxtApelcli.Clear()
            While lectorpaciente.Read
                TxtApelcli.Text = lectorpaciente.Item("pctapel") & " " & lectorpaciente.Item("pctnom")
                BtnBuscli.Enabled = False
            End While
            ' The reader must be closed before Buscar runs, because Buscar opens the connection
            ' again and runs its own command.
            lectorpaciente.Close()
            If TxtApelcli.Text.Trim() <> String.Empty Then
                Buscar()
            Else
                Nopaciente()
                TxtApelcli.Clear()
                TxtPaciente.Clear()
                BtnActualiza.Enabled = False
                DtgvHistorias.Enabled = False
                grpDatos.Enabled = False
                TxtPaciente.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' IsDBNull is true only for DBNull.Value, so with a connection object this test passes
            ' and Wikclose runs whether the Try succeeded or failed.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Accepts only letters, Ñ, space, backspace and Enter; digits are rejected here, and Enter is
    ''' swallowed without any other action.
    ''' </summary>
    Private Sub TxtApelcli_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtApelcli.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TxtApelcli_TextChanged(sender As Object, e As EventArgs) Handles TxtApelcli.TextChanged
        ' Name search is offered only while the name box has text and the code box is empty, so a
        ' name filled in by a code lookup leaves the button off.
        If TxtApelcli.Text.Trim() <> String.Empty And TxtPaciente.Text.Trim() Is String.Empty Then
            BtnBuscli.Enabled = True
        Else
            BtnBuscli.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Takes the last eight characters of the name text as the patient code, e.g. "PEREZ JUAN
    ''' 12345678" gives "12345678"; text shorter than eight characters is used whole.
    ''' </summary>
    Private Sub BtnBuscli_Click(sender As Object, e As EventArgs) Handles BtnBuscli.Click
        codipacy = TxtApelcli.Text.Trim()
        codipacy = Microsoft.VisualBasic.Right(codipacy, 8)
        TxtPaciente.Text = codipacy.Trim()
        Buscar()
    End Sub
#End Region
    ''' <summary>
    ''' Loads every exam header for the patient code, newest history number first, and binds it to
    ''' the grid. The dataset is cleared before Fill so rows from the previous patient do not
    ''' accumulate. habilitar 1 or 2 decides BtnActualiza, and any other value leaves it as it was.
    ''' </summary>
    Private Sub Buscar()
        Try
            Wikonex()
            textexamen = "SELECT exacodpaci, exanumisto, exafechisto, exaimg FROM dbo.tbdsExaGeneral WHERE exacodpaci=@exacodpaci ORDER BY exanumisto DESC"
            busexaadp = Nothing
            busexaset.Clear()
            busexaadp = New SqlDataAdapter(textexamen, mainframe)
            busexaadp.SelectCommand.Parameters.AddWithValue("@exacodpaci", TxtPaciente.Text.Trim())
            busexaadp.Fill(busexaset)
            busexatable.Table = busexaset.Tables(0)
            DtgvHistorias.DataSource = busexatable
            DtgvHistorias.Enabled = True
            grpDatos.Enabled = True
            If habilitar = 1 Then
                BtnActualiza.Enabled = False
            ElseIf habilitar = 2 Then
                BtnActualiza.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Row index -1 is the header and is ignored. Cells are read by position and match the SELECT
    ''' order in Buscar (0 code, 1 history number, 2 date, 3 image), so reordering that SELECT
    ''' shifts these fields. A date such as 5 March 2021 shows as "2021/03/05".
    ''' </summary>
    Private Sub DtgvHistorias_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvHistorias.CellClick
        If e.RowIndex > -1 Then
            TxtFecnac.Text = Format(DtgvHistorias.Rows(e.RowIndex).Cells(2).Value, "yyyy/MM/dd")
            TxtHistoria.Text = DtgvHistorias.Rows(e.RowIndex).Cells(1).Value
            ' Writing TxtImagen fires TxtImagen_TextChanged, which sets the two image buttons from
            ' the marker written here.
            If DtgvHistorias.Rows(e.RowIndex).Cells(3).Value = "PENDIENTE" Then
                TxtImagen.Text = "PENDIENTE"
            ElseIf DtgvHistorias.Rows(e.RowIndex).Cells(3).Value = "NO SOLICITA" Then
                TxtImagen.Text = "NO SOLICITA"
            Else
                TxtImagen.Text = "IMAGEN"
                verimagen = String.Empty
                verimagen = DtgvHistorias.Rows(e.RowIndex).Cells(3).Value
            End If
            grpDatos.Enabled = True
            BtnHistoria.Enabled = True
            BtnHistoria.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Maps the three markers to button states: PENDIENTE allows loading, IMAGEN allows viewing,
    ''' and NO SOLICITA allows neither. Any other text, including empty, leaves both buttons
    ''' unchanged, which is why Nuevo disables them itself.
    ''' </summary>
    Private Sub TxtImagen_TextChanged(sender As Object, e As EventArgs) Handles TxtImagen.TextChanged
        If TxtImagen.Text.Trim() = "PENDIENTE" Then
            BtnCimagen.Enabled = True
            BtnVimagen.Enabled = False
        ElseIf TxtImagen.Text.Trim() = "NO SOLICITA" Then
            BtnCimagen.Enabled = False
            BtnVimagen.Enabled = False
        ElseIf TxtImagen.Text.Trim() = "IMAGEN" Then
            BtnCimagen.Enabled = False
            BtnVimagen.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick a .jpg starting in Mainpathimg(). Only the chosen file's full path is
    ''' stored in exaimg, on the row matched by patient code and history number.
    ''' </summary>
    Private Sub BtnCimagen_Click(sender As Object, e As EventArgs) Handles BtnCimagen.Click
        FileImage.InitialDirectory = Mainpathimg()
        FileImage.Filter = "Archivo de fotos|*.jpg"
        FileImage.Title = "Cargar Imágen de Examen"
        rutaimg = String.Empty
        If FileImage.ShowDialog() = DialogResult.OK Then
            rutaimg = FileImage.FileName
        Else
            ' A cancelled dialog is mapped to the PENDIENTE marker, the same value an exam without
            ' an image carries, so the check below skips the update.
            rutaimg = "PENDIENTE"
        End If
        If rutaimg <> "PENDIENTE" Then
            response = MsgBox("¿ESTA SEGURO DE CARGAR ESTA IMAGEN?", MsgBoxStyle.YesNo, Titulos() & " - PREGUNTA")
            If response = vbYes Then
                Try
                    Wikonex()
                    textexamen = "UPDATE tbdsExaGeneral SET exaimg=@exaimg WHERE exacodpaci=@exacodpaci AND exanumisto=@exanumisto"
                    cmdexamen = Nothing
                    cmdexamen = New SqlCommand(textexamen, mainframe)
                    cmdexamen.Parameters.AddWithValue("@exaimg", rutaimg)
                    cmdexamen.Parameters.AddWithValue("@exacodpaci", TxtPaciente.Text.Trim())
                    cmdexamen.Parameters.AddWithValue("@exanumisto", TxtHistoria.Text.Trim())
                    cmdexamen.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then
                        Wikclose()
                    End If
                End Try
                ' These steps run even when the update failed; Buscar then reloads the grid so a
                ' stored path shows in the image column.
                TxtHistoria.Clear()
                TxtFecnac.Clear()
                TxtImagen.Clear()
                grpDatos.Enabled = False
                Buscar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The viewer form receives the path through presentaimagen and is shown modally, so this
    ''' handler waits until it closes.
    ''' </summary>
    Private Sub BtnVimagen_Click(sender As Object, e As EventArgs) Handles BtnVimagen.Click
        presentaimagen = verimagen
        FrmExamImag.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds the single-exam report: empties the XML folder, runs one join query per exam section
    ''' for the current patient and history number, writes each non-empty result to its own file,
    ''' shows rptiHistoria, then empties the folder again. The button is disabled first so a second
    ''' click cannot start another run until a grid row is clicked.
    ''' </summary>
    Private Sub BtnHistoria_Click(sender As Object, e As EventArgs) Handles BtnHistoria.Click
        BtnHistoria.Enabled = False
        rptiHistoria.Close()
        Dim files() As String = Directory.GetFiles(Filesxml())
        Dim archivo As String
        For Each archivo In files
            File.Delete(archivo)
        Next
        ' These two values are concatenated into SQL literals below, so single quotes are doubled;
        ' for example O'NEIL becomes O''NEIL.
        Dim historia As String = EscaparTexto(TxtHistoria.Text.Trim())
        Dim paciente As String = EscaparTexto(TxtPaciente.Text.Trim())
        'Pregunta
        textexamen = String.Empty
        ' Clearing removes the rows of every table already in examset, so each file written below
        ' carries only the current section's rows.
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaGeneral a INNER JOIN dbo.tbdsPacientes b ON a.exacodpaci = b.pctcod WHERE a.exanumisto = '" & historia & "' AND a.exacodpaci='" & paciente & "'"
        If Findgeneral(textexamen) Then
            ' A section with no rows raises Nofactura and writes no file for that section; the
            ' report is still shown afterwards.
            If examset.Tables("dbo.tbdsExaGeneral").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "general.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Agudeza Visual
        textexamen = String.Empty
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaAgv a INNER JOIN dbo.tbdsPacientes b on a.agvcodpaci = b.pctcod WHERE a.agvnumisto = '" & historia & "' AND a.agvcodpaci='" & paciente & "'"
        If Findagudeza(textexamen) Then
            If examset.Tables("dbo.tbdsExaAgv").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "agudeza.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Autoref - Queratometro
        textexamen = String.Empty
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaAutoref a INNER JOIN dbo.tbdsPacientes b on a.atrcodpaci = b.pctcod WHERE a.atrnumisto = '" & historia & "' AND a.atrcodpaci='" & paciente & "'"
        If Findautoref(textexamen) Then
            If examset.Tables("dbo.tbdsExaAutoref").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "autoref.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Rx Anteriores
        textexamen = String.Empty
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaRxAn a INNER JOIN dbo.tbdsPacientes b on a.rxacodpaci = b.pctcod WHERE a.rxanumisto = '" & historia & "' AND a.rxacodpaci='" & paciente & "'"
        If Findrxan(textexamen) Then
            If examset.Tables("dbo.tbdsExaRxAn").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "rxante.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Rx Finales
        textexamen = String.Empty
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaRxFi a INNER JOIN dbo.tbdsPacientes b on a.rxfcodpaci = b.pctcod WHERE a.rxfnumisto = '" & historia & "' AND a.rxfcodpaci='" & paciente & "'"
        If Findrxfin(textexamen) Then
            If examset.Tables("dbo.tbdsExaRxFi").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "rxfinal.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Rx Totales
        textexamen = String.Empty
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaRxTo a INNER JOIN dbo.tbdsPacientes b on a.rxtcodpaci = b.pctcod WHERE a.rxtnumisto = '" & historia & "' AND a.rxtcodpaci='" & paciente & "'"
        If Findrxtot(textexamen) Then
            If examset.Tables("dbo.tbdsExaRxTo").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "rxtotal.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Rx Parcial
        textexamen = String.Empty
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaRxPa a INNER JOIN dbo.tbdsPacientes b on a.rxpcodpaci = b.pctcod WHERE a.rxpnumisto = '" & historia & "' AND a.rxpcodpaci='" & paciente & "'"
        If Findrxpar(textexamen) Then
            If examset.Tables("dbo.tbdsExaRxPa").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "rxparcial.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Keratometria
        textexamen = String.Empty
        examset.Clear()
        textexamen = "SELECT * FROM dbo.tbdsExaKerat a INNER JOIN dbo.tbdsPacientes b on a.kercodpaci = b.pctcod WHERE a.kernumisto = '" & historia & "' AND a.kercodpaci='" & paciente & "'"
        If Findkerat(textexamen) Then
            If examset.Tables("dbo.tbdsExaKerat").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "kerato.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        'Lentes de Contacto
        textexamen = String.Empty
        examset.Clear()
        ' This section's columns use the ktm prefix and the table is tbdsExaLentecon, unlike the
        ' three-letter prefixes that match the other tables.
        textexamen = "SELECT * FROM dbo.tbdsExaLentecon a INNER JOIN dbo.tbdsPacientes b on a.ktmcodpaci = b.pctcod WHERE a.ktmnumisto = '" & historia & "' AND a.ktmcodpaci='" & paciente & "'"
        If Findlecon(textexamen) Then
            If examset.Tables("dbo.tbdsExaLentecon").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "lentescon.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        ' After the modal report closes, every file in the folder is deleted so the next report
        ' cannot pick up this patient's sections.
        rptiHistoria.Refresh()
        rptiHistoria.ShowDialog()
        Dim files2() As String = Directory.GetFiles(Filesxml())
        Dim file2 As String
        For Each file2 In files2
            File.Delete(file2)
        Next
    End Sub
    ''' <summary>
    ''' Closes the report form, resets the search state, then closes this form.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        rptiHistoria.Close()
        Nuevo()
        Close()
    End Sub
    Private Sub BtnActualiza_Click(sender As Object, e As EventArgs) Handles BtnActualiza.Click
        Close()
    End Sub
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        Nuevo()
        TxtPaciente.Focus()
    End Sub
    ''' <summary>
    ''' Returns the form to its initial state: grid unbound, detail and search boxes empty, all
    ''' action buttons and the grid disabled.
    ''' </summary>
    Private Sub Nuevo()
        DtgvHistorias.DataSource = Nothing
        TxtHistoria.Clear()
        TxtFecnac.Clear()
        TxtImagen.Clear()
        BtnCimagen.Enabled = False
        BtnVimagen.Enabled = False
        BtnHistoria.Enabled = False
        grpdats.Enabled = False
        DtgvHistorias.Enabled = False
        TxtApelcli.Clear()
        TxtPaciente.Clear()
        BtnBuscar.Enabled = False
        BtnBuscli.Enabled = False
    End Sub
    ''' <summary>
    ''' Escapes only single quotes by doubling them; no other character is changed.
    ''' </summary>
    Private Shared Function EscaparTexto(valor As String) As String
        Return valor.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Builds the all-histories report for the current patient code. It starts from an empty XML
    ''' folder, writes paciente.xml when rows are found, shows rptiExaConsulta, and deletes the
    ''' folder contents again afterwards.
    ''' </summary>
    Private Sub BtnTodohist_Click(sender As Object, e As EventArgs) Handles BtnTodohist.Click
        Dim paciente As String = EscaparTexto(TxtPaciente.Text.Trim())
        Dim files() As String = Directory.GetFiles(Filesxml())
        Dim archivo As String
        For Each archivo In files
            File.Delete(archivo)
        Next
        ' The query below cross-joins eight exam tables and the patient table in its FROM list,
        ' with each one filtered by patient code and the exam tables tied on history number.
        ' Contact-lens data is not part of it, and DISTINCT collapses only rows whose listed
        ' columns are all equal.
        textexamen = String.Empty
        examset.Clear()
        ' An exam appears only when General, RxFi, RxAn, Agv, Autoref, RxPa, RxTo and Kerat all
        ' have a row with its number for this patient.
        textexamen = "SELECT DISTINCT exanumisto, exacodpaci, exaedad, pctalia, pctcod, pctprf, pctfena,   
						exafechisto, exampc, exaante, exasinto, exasignos, 
						atrodesf, atrodcyl, atrodeje, atroiesf, atroicyl, atroieje, 
                        agvod,agvoi, agvodc, agvoic,
						kerodhori, kerodverti, kerodeje, kerodcyl, keroihori, keroiverti, keroieje, keroicyl,
                        rxaodesf, rxaodcyl, rxaodeje, rxaodav, rxaodavc ,rxaoiesf, rxaoicyl, rxaoieje, rxaoiav, rxaoiavc, rxadp, rxaadd, rxaaoav, rxaaoavc, 
						rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfodavc ,rxfoiesf, rxfoicyl, rxfoieje, rxfoiav, rxfoiavc, rxfdp, rxfadd, rxfaoav, rxfaoavc,
						rxfodvalp, rxfodejep, rxfodbasep, rxfoivalp, rxfoiejep, rxfoibasep, 
                        rxpodesf, rxpodcyl, rxpodeje, rxpodav, rxpodavc ,rxpoiesf, rxpoicyl, rxpoieje, rxpoiav, rxpoiavc, rxpdp, rxpadd, rxpaoav, rxpaoavc,
						rxtodesf, rxtodcyl, rxtodeje, rxtodav, rxtodavc ,rxtoiesf, rxtoicyl, rxtoieje, rxtoiav, rxtoiavc, rxtdp, rxtadd, rxtaoav, rxtaoavc,
                        exadiagod, exadiagoi, exacieod, exacieoi, exatrata, exaexam, exaviscro, examoti, exatest, exappc, exaoftal, exaobs, exatpvis 
                      FROM dbo.tbdsExaGeneral, dbo.tbdsExaRxFi, dbo.tbdsExaRxAn, dbo.tbdsExaAgv, dbo.tbdsExaAutoref, dbo.tbdsExaRxPa, dbo.tbdsExaRxTo, 
						   dbo.tbdsExaKerat, dbo.tbdsPacientes 
                      WHERE exacodpaci='" & paciente & "' AND rxfcodpaci='" & paciente & "' AND rxacodpaci='" & paciente & "' 
                        AND agvcodpaci='" & paciente & "' AND atrcodpaci = '" & paciente & "' AND rxpcodpaci='" & paciente & "' 
                        AND rxtcodpaci='" & paciente & "' AND kercodpaci='" & paciente & "' AND pctcod='" & paciente & "'
                        AND exanumisto=rxfnumisto AND exanumisto=rxanumisto AND exanumisto=agvnumisto AND exanumisto=atrnumisto AND exanumisto=rxpnumisto 
						AND exanumisto=rxtnumisto AND exanumisto=kernumisto
                      ORDER BY exanumisto DESC"
        ' The result is checked under the table name dbo.tbdsPacientes; zero rows calls Nofactura
        ' and leaves no file behind.
        If Findpaciente(textexamen) Then
            If examset.Tables("dbo.tbdsPacientes").Rows.Count() = 0 Then
                Nofactura()
            Else
                reportexam = Filesxml() & "paciente.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        ' The viewer is closed, refreshed and reloaded before ShowDialog so it opens on the
        ' freshly written XML.
        rptiExaConsulta.Close()
        rptiExaConsulta.Update()
        rptiExaConsulta.Refresh()
        rptiExaConsulta.CrystalReportViewer1.RefreshReport()
        rptiExaConsulta.ShowDialog()
        ' Runs only after the modal report closes, so the file is removed once the user has
        ' finished viewing it.
        Dim files2() As String = Directory.GetFiles(Filesxml())
        Dim file2 As String
        For Each file2 In files2
            File.Delete(file2)
        Next
    End Sub
End Class
