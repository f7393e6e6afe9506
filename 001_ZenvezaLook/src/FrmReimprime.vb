' Lets the user find work orders either by patient or by order number, list them in a grid and
' reprint the chosen one. Buscadatos fills the grid, and a row click stores the order number,
' history and seller in shared fields. The print button then runs two stored procedures for that
' order and writes two XML datasets with schema into the Filesxml folder. It shows three report
' forms modally, then empties the folder and calls Deleproduser. The steps must go in order
' (search, click a row, print), because printing reads the values that the click captured.
Imports System.Data.SqlClient
Imports System.IO
Public Class FrmReimprime
    ''' <summary>
    ''' The adapter is replaced on every search, while the same DataSet and DataView are reused so
    ''' the grid stays bound to one view.
    ''' </summary>
    Dim odtcliadp As New SqlDataAdapter
    ReadOnly odtcliset As New DataSet
    ReadOnly odtclitable As New DataView
    Dim codcli As String
    ''' <summary>
    ''' Captured from the clicked row: usuario goes to sp_llenarprint and the employee query, and
    ''' caphistoria narrows the lens exam query.
    ''' </summary>
    Dim capfila As Integer
    Dim usuario As String
    Dim caphistoria As String

    Private Sub FrmReimprime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        acrom = String.Empty
        With TxtPaciente
            ' BtnPaciente_Click takes the patient code from the last eight characters of the text,
            ' so a suggestion made of a name followed by an eight-character code yields that code.
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With
    End Sub
    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Turns each typed character to upper case before the box receives it.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        ' Blank or whitespace-only text keeps the patient search disabled.
        If TxtPaciente.Text.Trim <> String.Empty Then
            BtnPaciente.Enabled = True
        Else
            BtnPaciente.Enabled = False
        End If
    End Sub

    Private Sub BtnOdt_Click(sender As Object, e As EventArgs) Handles BtnOdt.Click
        Buscadatos()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        ' Disabled until the text changes again, so one patient text gives one search.
        BtnPaciente.Enabled = False
        ' Trimming before Right drops trailing spaces, so "GARCIA 00001234 " gives "00001234";
        ' text shorter than eight characters is taken whole.
        codipacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
        Buscadatos()
    End Sub
    Private Sub Buscadatos()
        Dim valorfiltro As String = String.Empty
        Try
            Wikonex()
            textpaciente = String.Empty
            ' A non-blank order number wins; only an empty order box searches by the stored
            ' patient code.
            If TxtOrden.Text.Trim = String.Empty Then
                textordent = String.Empty
                textordent = "SELECT o.ordcodcli, p.pctalia, o.ordnum, o.ordfec, o.ordusr, o.ordtotal, o.ordsaldo, o.ordhistory " &
                             "FROM dbo.tbdsOrdTrabajo o " &
                             "INNER JOIN dbo.tbdsPacientes p " &
                             "ON o.ordcodcli=p.pctcod " &
                             "WHERE o.ordcodcli=@filtro " &
                             "ORDER BY o.ordnum DESC"
                valorfiltro = codipacy.Trim
            Else
                If TxtOrden.Text.Trim <> String.Empty Then
                    textordent = String.Empty
                    codcli = String.Empty
                    textordent = "SELECT o.ordcodcli, p.pctalia, o.ordnum, o.ordfec, o.ordusr, o.ordtotal, o.ordsaldo, o.ordhistory " &
                                 "FROM dbo.tbdsOrdTrabajo o " &
                                 "INNER JOIN dbo.tbdsPacientes p " &
                                 "ON o.ordcodcli=p.pctcod " &
                                 "WHERE o.ordnum=@filtro " &
                                 "ORDER BY o.ordnum DESC"
                    ' The entered number gets the "ODT:" prefix, so typing 125 matches ordnum
                    ' 'ODT:125'.
                    valorfiltro = "ODT:" & TxtOrden.Text.Trim
                End If
            End If
            odtcliadp = Nothing
            ' Clearing both rows and tables makes Fill build a fresh table, so Tables(0) holds
            ' only this search's result.
            odtcliset.Clear()
            odtcliset.Tables.Clear()
            odtcliadp = New SqlDataAdapter(textordent, mainframe)
            odtcliadp.SelectCommand.Parameters.AddWithValue("@filtro", valorfiltro)
            odtcliadp.Fill(odtcliset)
            ' Grid columns follow the SELECT order, which the column indexes below rely on.
            odtclitable.Table = odtcliset.Tables(0)
            DtgvOrdenes.DataSource = odtclitable
            With DtgvOrdenes
                .Columns(0).HeaderText = "Codigo"
                .Columns(1).HeaderText = "Paciente"
                .Columns(2).HeaderText = "Nº ODT."
                .Columns(3).HeaderText = "FECHA ODT."
                .Columns(4).HeaderText = "VENDEDOR"
                .Columns(5).HeaderText = "TOTAL"
                .Columns(6).HeaderText = "SALDO"
                .Columns(7).HeaderText = "HISTORIA"
                .Columns(3).DefaultCellStyle.Format = "yyyy-MMM-dd"
                ' A total of 1234.5 displays as 1,234.50.
                .Columns(5).DefaultCellStyle.Format = "##,##0.00"
                .Columns(6).DefaultCellStyle.Format = "##,##0.00"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).DefaultCellStyle.BackColor = Color.Beige
                .Columns(6).DefaultCellStyle.BackColor = Color.PeachPuff
                ' Hidden, yet CellClick still reads the history from Cells(7).
                .Columns(7).Visible = False
            End With
        Catch ex As Exception
            ' Errors only show a message; the grid keeps whatever it had before.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then mainframe.Close()
        End Try
    End Sub

    Private Sub BtnPrinter_Click(sender As Object, e As EventArgs) Handles BtnPrinter.Click
        BtnPrinter.Enabled = False
        ' The printer name is read only while nomprinter is empty, taken from the first row of
        ' tbdsCadeDocum.
        If nomprinter Is String.Empty Then
            Try
                Wikonex()
                textauxiliar = "SELECT xprinter FROM dbo.tbdsCadeDocum"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                lectorauxiliar = cmdauxiliar.ExecuteReader
                lectorauxiliar.Read()
                nomprinter = lectorauxiliar.Item("xprinter")
                lectorauxiliar.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If

        ' Leftover files are removed so the reports read only the XML written below.
        Dim filesx As String() = Directory.GetFiles(Filesxml())
        For Each archivo As String In filesx
            File.Delete(archivo)
        Next
        Try
            Wikonex()
            cmdordenti = Nothing
            cmdordenti = New SqlCommand("sp_printtempo", mainframe) With {
                .CommandType = CommandType.StoredProcedure
            }
            ' sp_printtempo runs before sp_llenarprint; both are keyed by the selected order
            ' number.
            cmdordenti.Parameters.AddWithValue("@odtdetord", capcatepro.Trim)
            cmdordenti.ExecuteNonQuery()
            cmdordenti = Nothing
            cmdordenti = New SqlCommand("sp_llenarprint", mainframe) With {
                .CommandType = CommandType.StoredProcedure
            }
            With cmdordenti.Parameters
                .AddWithValue("@numorden", capcatepro.Trim)
                .AddWithValue("@codechief", usuario.Trim)
            End With
            cmdordenti.ExecuteNonQuery()
            textprinorden = String.Empty
            cmdprinorden.Clear()
            ' One batch returns five result sets. Single quotes are doubled so values stay inside
            ' their literals, e.g. O'NEIL becomes O''NEIL. The lens exam rows match both the
            ' patient code and the history number.
            textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod WHERE a.ordnum = '" & capcatepro.Trim.Replace("'", "''") & "'; " &
                            "SELECT * FROM dbo.tbdsVtaTempi WHERE odtdetord= '" & capcatepro.Trim.Replace("'", "''") & "'; " &
                            "SELECT * FROM dbo.tbdsCompany ; " &
                            "SELECT * FROM dbo.tbdsOrdMedidas WHERE odtmednum='" & capcatepro.Trim.Replace("'", "''") & "'; " &
                            "SELECT * FROM dbo.tbdsExaLentecon WHERE ktmcodpaci='" & codipacy.Trim.Replace("'", "''") & "' AND ktmnumisto='" & caphistoria.Trim.Replace("'", "''") & "';"
            If Findordentrab(textprinorden) Then
                ' If the order header comes back empty, Nofactura is called and no XML file is
                ' written.
                If cmdprinorden.Tables("dbo.tbdsOrdTrabajo").Rows.Count = 0 Then
                    Nofactura()
                Else
                    ordentrab = Filesxml() & "ordendetalle.xml"
                    ' The schema is written with the data so the report reads typed columns.
                    cmdprinorden.WriteXml(ordentrab, XmlWriteMode.WriteSchema)
                End If
            End If

            textprinorden = String.Empty
            cmdprinorden.Clear()
            ' The second dataset holds the order header plus the employee row of the order's
            ' seller.
            textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod WHERE a.ordnum = '" & capcatepro.Trim.Replace("'", "''") & "'; " &
                            "SELECT * FROM dbo.tbdsEmpleados WHERE trbusr= '" & usuario.Trim.Replace("'", "''") & "';"
            If Findordenretiro(textprinorden) Then
                If cmdprinorden.Tables("dbo.tbdsOrdTrabajo").Rows.Count = 0 Then
                    Nofactura()
                Else
                    ordentrab = Filesxml() & "ordenretiro.xml"
                    cmdprinorden.WriteXml(ordentrab, XmlWriteMode.WriteSchema)
                End If
            End If

            ' Each report form is closed, refreshed and shown modally in turn: rptiOrdendeTrabajo,
            ' then 3, then 2, and each ShowDialog waits until the user closes it.
            rptiOrdendeTrabajo.Close()
            rptiOrdendeTrabajo.Update()
            rptiOrdendeTrabajo.Refresh()
            rptiOrdendeTrabajo.CrystalReportViewer1.RefreshReport()
            rptiOrdendeTrabajo.ShowDialog()

            rptiOrdendeTrabajo3.Close()
            rptiOrdendeTrabajo3.Update()
            rptiOrdendeTrabajo3.Refresh()
            rptiOrdendeTrabajo3.CrystalReportViewer1.RefreshReport()
            rptiOrdendeTrabajo3.ShowDialog()
            rptiOrdendeTrabajo2.Close()

            rptiOrdendeTrabajo2.Update()
            rptiOrdendeTrabajo2.Refresh()
            rptiOrdendeTrabajo2.CrystalReportViewer1.RefreshReport()
            rptiOrdendeTrabajo2.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try

        ' Runs after all three reports have closed, or after an error, and removes the XML files.
        Dim filesxz As String() = Directory.GetFiles(Filesxml())
        For Each archivo As String In filesxz
            File.Delete(archivo)
        Next
        BtnSalir.Enabled = True
        ' Sits outside the Try, so it runs with the captured seller and order even when printing
        ' failed.
        Deleproduser(usuario.Trim, capcatepro.Trim)
    End Sub

    Private Sub DtgvOrdenes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvOrdenes.CellClick
        ' A header click gives RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            capfila = e.RowIndex
            ' Cells 2, 7 and 4 hold the order number, history and seller, following the SELECT
            ' column order.
            capcatepro = Trim(CStr(DtgvOrdenes.Rows(capfila).Cells(2).Value))
            caphistoria = Trim(CStr(DtgvOrdenes.Rows(capfila).Cells(7).Value))
            usuario = Trim(CStr(DtgvOrdenes.Rows(capfila).Cells(4).Value))

            BtnPrinter.Enabled = True
            ' After a search by order number the patient comes from the clicked row, also when the
            ' box still shows the patient of an earlier order; filling it here sets codipacy for the
            ' lens exam query.
            If TxtOrden.Text.Trim <> String.Empty Then
                TxtPaciente.Text = Trim(CStr(DtgvOrdenes.Rows(capfila).Cells(1).Value)) & " " & Trim(CStr(DtgvOrdenes.Rows(capfila).Cells(0).Value))
                codipacy = Trim(CStr(DtgvOrdenes.Rows(capfila).Cells(0).Value))
            End If
        End If
    End Sub

    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        ' Enter moves focus to the search button instead of searching, and Handled stops the key
        ' reaching the box.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnOdt.Focus()
        End If
    End Sub
End Class
