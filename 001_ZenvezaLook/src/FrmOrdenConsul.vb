' Lets staff look up a patient's work orders, either by picking a patient from the autocomplete
' box or by typing an order number, and lists them in DtgvOrdenes. Clicking an order row loads its
' optician, observation, prescription measurements, product lines and the lens measurements sold
' per side. It also enables the buttons that go on to the cashier form or mark the order as
' delivered. Buscadatos and the cell-click handler each open the connection with Wikonex, run
' their queries on mainframe and close it with Wikclose. capodt, capestado and capsaldo carry the
' clicked row's values over to BtnEntrega_Click.
Option Explicit On
Imports System.Data.SqlClient
Public Class FrmOrdenConsul
    ''' <summary>
    ''' The datasets and views are reused on every search or row click; each is cleared and refilled
    ''' rather than replaced, and the grids stay bound to the views.
    ''' </summary>
    ReadOnly odtcliset As New DataSet
    ReadOnly prodset As New DataSet
    ReadOnly odtclitable As New DataView
    ReadOnly prodtable As New DataView
    ReadOnly codcliaux As String
    ''' <summary>
    ''' State captured from the last clicked order row; BtnEntrega_Click reads capodt, so a row must
    ''' be clicked first.
    ''' </summary>
    Dim capfila As Integer
    Dim capodt As String
    Dim textmedidas As String
    Dim cmdmedidas As New SqlCommand
    Dim lectormedidas As SqlDataReader
    Dim capestado As String
    Dim capsaldo As String
    Dim codcli As String
    Dim odtcliadp As New SqlDataAdapter
    Dim prodadp As New SqlDataAdapter
    Dim textoptica As String
    Dim cmdoptica As New SqlCommand
    Dim lectoroptica As SqlDataReader
    Dim textbusr As String
    Dim cmdbusur As New SqlCommand
    Dim lectorbusr As SqlDataReader
    ''' <summary>
    ''' Sizes and styles the form from shared helper values and loads the patient suggestions that
    ''' TxtPaciente offers.
    ''' </summary>
    Private Sub FrmOrdenConsul_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.Height = Altura()
        Me.Width = Anchura()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo

        With TxtPaciente
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With

    End Sub
    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Upper-cases every typed character, so patient text is always entered in capitals.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        ' A blank or whitespace-only entry keeps the patient search button disabled.
        If TxtPaciente.Text.Trim = String.Empty Then
            BtnPaciente.Enabled = False
        Else
            BtnPaciente.Enabled = True
        End If
    End Sub
    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        ' Disabled until the text changes again, which keeps the same search from being re-run by
        ' repeated clicks.
        BtnPaciente.Enabled = False
        TxtCedula.Text = String.Empty
        ' The patient code is taken as the last 8 characters of the trimmed entry, e.g. "JUAN
        ' PEREZ 00001234" gives "00001234".
        codipacyb = Strings.Right(TxtPaciente.Text.Trim, 8)
        TxtCodigo.Text = codipacyb.Trim
        LblEstado.Text = "-"
        Buscadatos()
    End Sub
    Private Sub BtnOrden_Click(sender As Object, e As EventArgs) Handles BtnOrden.Click
        LblEstado.Text = "-"
        ' Buscadatos searches by order number whenever TxtOrden has text; otherwise it falls back
        ' to the patient code in TxtCodigo.
        Buscadatos()
    End Sub
    ''' <summary>
    ''' Chooses one of two searches: by patient code when TxtOrden is blank, or by order number
    ''' otherwise. It fills the order grid, then loads the patient's contact data and the value
    ''' Buscarusuario finds. Everything runs on one connection opened here, and any failure is shown
    ''' as a message box.
    ''' </summary>
    Private Sub Buscadatos()
        Try
            Dim valorOrden As String = String.Empty
            Wikonex()
            textpaciente = String.Empty
            If TxtOrden.Text.Trim = String.Empty Then
                textpaciente = "SELECT pctcod, pctced, pctdir, pctciu, pcttela, pcttelc FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", TxtCodigo.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                ' Only the first matching patient row is read; when no row matches, the column
                ' reads raise and the Catch block reports the error.
                lectorpaciente.Read()
                TxtCedula.Text = CStr(lectorpaciente("pctced"))
                TxtDire.Text = CStr(lectorpaciente("pctdir"))
                TxtCity.Text = CStr(lectorpaciente("pctciu"))
                TxtTelef.Text = CStr(lectorpaciente("pcttela"))
                TxtCelu.Text = CStr(lectorpaciente("pcttelc"))
                lectorpaciente.Close()
                ' The orders group is unlocked in this branch only when the patient has a
                ' non-blank cedula.
                If TxtCedula.Text.Trim <> String.Empty Then
                    GroupBox6.Enabled = True
                End If
                textordent = String.Empty
                textordent = "SELECT ordcodcli, ordnum, ordfec, ordusr, ordtrabajo, ordtotal, ordsaldo, ordestado FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@valor ORDER BY ordnum DESC"
                valorOrden = TxtCodigo.Text.Trim
                ' Called while the connection opened above is still open; Buscarusuario relies on
                ' that.
                Buscarusuario(TxtCodigo.Text.Trim)
            ElseIf TxtOrden.Text.Trim <> String.Empty Then
                textordent = String.Empty
                codcli = String.Empty
                textordent = "SELECT ordcodcli, ordnum, ordfec, ordusr, ordtrabajo, ordtotal, ordsaldo, ordestado FROM dbo.tbdsOrdTrabajo WHERE ordnum=@valor ORDER BY ordnum DESC"
                ' Stored order numbers carry an "ODT:" prefix, so typing 123 searches for
                ' "ODT:123".
                valorOrden = "ODT:" & TxtOrden.Text.Trim
                GroupBox6.Enabled = True
            End If
            odtcliadp = Nothing
            ' Clearing first keeps rows from an earlier search from piling up, since Fill appends
            ' to the existing table.
            odtcliset.Clear()
            odtcliadp = New SqlDataAdapter(textordent, mainframe)
            odtcliadp.SelectCommand.Parameters.AddWithValue("@valor", valorOrden)
            odtcliadp.Fill(odtcliset)
            odtclitable.Table = odtcliset.Tables(0)
            DtgvOrdenes.DataSource = odtclitable
            With DtgvOrdenes
                ' Indexes follow the SELECT's column order: 0 ordcodcli, 1 ordnum, 2 ordfec, 3
                ' ordusr, 4 ordtrabajo, 5 ordtotal, 6 ordsaldo, 7 ordestado.
                .Columns(0).HeaderText = "Codigo"
                .Columns(1).HeaderText = "Nº ODT."
                .Columns(2).HeaderText = "FECHA ODT."
                .Columns(3).HeaderText = "VENDEDOR"
                .Columns(4).HeaderText = "ESTADO"
                .Columns(5).HeaderText = "TOTAL"
                .Columns(6).HeaderText = "SALDO"
                .Columns(0).Visible = False
                ' ordestado stays hidden but is still read into LblEstado when a row is clicked.
                .Columns(7).Visible = False
                .Columns(2).DefaultCellStyle.Format = "yyyy-MMM-dd"
                .Columns(5).DefaultCellStyle.Format = "##,##0.00"
                .Columns(6).DefaultCellStyle.Format = "##,##0.00"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(1).DefaultCellStyle.BackColor = Color.Beige
                .Columns(6).DefaultCellStyle.BackColor = Color.PeachPuff
            End With
            If TxtOrden.Text.Trim <> String.Empty Then
                ' In an order-number search, the patient code comes from the first grid row; if no
                ' order matched, Rows(0) raises and the Catch block reports it.
                codcli = Trim(Convert.ToString(DtgvOrdenes.Rows(0).Cells(0).Value))
                textpaciente = "SELECT pctcod, pctced, pctdir, pctciu, pcttela, pcttelc, pctalia FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", codcli.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                TxtCedula.Text = CStr(lectorpaciente("pctced"))
                TxtDire.Text = CStr(lectorpaciente("pctdir"))
                TxtCity.Text = CStr(lectorpaciente("pctciu"))
                TxtTelef.Text = CStr(lectorpaciente("pcttela"))
                TxtCelu.Text = CStr(lectorpaciente("pcttelc"))
                ' This query also returns pctalia, shown in TxtPacy, which the patient-code branch
                ' does not load.
                TxtPacy.Text = CStr(lectorpaciente("pctalia"))
                lectorpaciente.Close()
                TxtPacy.Visible = True
                Buscarusuario(codcli.Trim)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' mainframe is a connection object rather than DBNull, so Wikclose runs here on every
            ' path, including after the Catch's own call.
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub
    ''' <summary>
    ''' Expects mainframe to be open already. It shows "-" when no exam row exists; otherwise each
    ''' row overwrites TxtUsr, so the shown value comes from the row with the highest exanumisto.
    ''' </summary>
    Private Sub Buscarusuario(ByVal codusuario As String)
        textbusr = String.Empty
        TxtUsr.Text = "-"
        textbusr = "SELECT exausr FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codusuario ORDER BY exanumisto ASC"
        cmdbusur = Nothing
        cmdbusur = New SqlCommand(textbusr, mainframe)
        cmdbusur.Parameters.AddWithValue("@codusuario", codusuario.Trim)
        lectorbusr = cmdbusur.ExecuteReader
        While lectorbusr.Read
            TxtUsr.Text = CStr(lectorbusr("exausr"))
        End While
        lectorbusr.Close()
    End Sub
    Private Sub DtgvOrdenes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvOrdenes.CellClick
        ' A header click gives RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            capfila = Nothing
            capodt = String.Empty
            capestado = String.Empty
            capsaldo = String.Empty
            ' Every detail field is cleared first, so an order whose queries return no rows shows
            ' blanks instead of the previous order's values.
            TxtOpti.Clear()
            LblEstado.Text = "-"
            'Limpiar Original
            RxfodEsf.Clear()
            RxfodCyl.Clear()
            RxfodEje.Clear()
            RxfodAv.Clear()
            RxfodAvc.Clear()
            RxfoiEsf.Clear()
            RxfoiCyl.Clear()
            RxfoiEje.Clear()
            RxfoiAv.Clear()
            RxfoiAvc.Clear()
            RxfDp.Clear()
            RxfAdd.Clear()
            'Limpiar vendido
            LblEstadoV.Text = "-"
            RxfodEsfV.Clear()
            RxfodCylV.Clear()
            RxfodEjeV.Clear()
            RxfoiEsfV.Clear()
            RxfoiCylV.Clear()
            RxfoiEjeV.Clear()
            RxfDpV.Clear()
            RxfAddV.Clear()
            'Limpiar OPD y OPI
            TxtPod.Clear()
            TxtPoi.Clear()
            LblTras.Text = "-"

            capfila = e.RowIndex
            With DtgvOrdenes.Rows(capfila)
                ' Cells 1, 4 and 6 are ordnum, ordtrabajo and ordsaldo, per the order grid's
                ' SELECT.
                capodt = Trim(Convert.ToString(.Cells(1).Value))
                capestado = Trim(Convert.ToString(.Cells(4).Value))
                capsaldo = Trim(Convert.ToString(.Cells(6).Value))
            End With
            LblEstado.Text = Trim(Convert.ToString(DtgvOrdenes.Rows(capfila).Cells(7).Value))
            Try
                Wikonex()
                textoptica = String.Empty
                textoptica = "SELECT ordopt, ordnum, ordobser FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdoptica = Nothing
                cmdoptica = New SqlCommand(textoptica, mainframe)
                cmdoptica.Parameters.AddWithValue("@ordnum", capodt.Trim)
                lectoroptica = cmdoptica.ExecuteReader
                ' Assumes the order row exists; with no row, the reads raise and the Catch block
                ' shows the message.
                lectoroptica.Read()
                TxtOpti.Text = CStr(lectoroptica("ordopt"))
                LblTras.Text = CStr(lectoroptica("ordobser"))
                lectoroptica.Close()
                'Verificacion de las medidas
                textmedidas = String.Empty
                textmedidas = "SELECT odtmednum, odtmedrxfodesf, odtmedrxfodcyl, odtmedrxfodeje, odtmedrxfodav, odtmedrxfodavc,
                               odtmedrxfoiesf, odtmedrxfoicyl, odtmedrxfoieje, odtmedrxfoiav, odtmedrxfoiavc, odtmedrxfdp, odtmedrxfadd 
                               FROM dbo.tbdsOrdMedidas WHERE odtmednum=@ordnum "
                cmdmedidas = Nothing
                cmdmedidas = New SqlCommand(textmedidas, mainframe)
                cmdmedidas.Parameters.AddWithValue("@ordnum", capodt.Trim)
                lectormedidas = cmdmedidas.ExecuteReader
                ' If several measurement rows share the order number, the last row read wins.
                While lectormedidas.Read()
                    RxfodEsf.Text = CStr(lectormedidas("odtmedrxfodesf"))
                    RxfodCyl.Text = CStr(lectormedidas("odtmedrxfodcyl"))
                    RxfodEje.Text = CStr(lectormedidas("odtmedrxfodeje"))
                    RxfodAv.Text = CStr(lectormedidas("odtmedrxfodav"))
                    RxfodAvc.Text = CStr(lectormedidas("odtmedrxfodavc"))
                    RxfoiEsf.Text = CStr(lectormedidas("odtmedrxfoiesf"))
                    RxfoiCyl.Text = CStr(lectormedidas("odtmedrxfoicyl"))
                    RxfoiEje.Text = CStr(lectormedidas("odtmedrxfoieje"))
                    RxfoiAv.Text = CStr(lectormedidas("odtmedrxfoiav"))
                    RxfoiAvc.Text = CStr(lectormedidas("odtmedrxfoiavc"))
                    RxfDp.Text = CStr(lectormedidas("odtmedrxfdp"))
                    RxfAdd.Text = CStr(lectormedidas("odtmedrxfadd"))
                End While
                lectormedidas.Close()
                'Verificacion de productos
                textproducto = String.Empty
                DtgvProdus.DataSource = Nothing
                textproducto = "SELECT odtdetord, odtdetdescrip, odtdetcode, odtdetcanti, odtdettotal FROM dbo.tbdsOrdDetalle WHERE odtdetord=@ordnum"
                prodadp = Nothing
                ' The prodset table is cleared and refilled, and DataSource is unset first so the
                ' grid rebinds to the refreshed view.
                prodset.Clear()
                prodadp = New SqlDataAdapter(textproducto, mainframe)
                prodadp.SelectCommand.Parameters.AddWithValue("@ordnum", capodt.Trim)
                prodadp.Fill(prodset)
                prodtable.Table = prodset.Tables(0)
                DtgvProdus.DataSource = prodtable
                With DtgvProdus
                    .Columns(0).HeaderText = "Orden"
                    .Columns(1).HeaderText = "PRODUCTO"
                    .Columns(2).HeaderText = "CODIGO"
                    .Columns(3).HeaderText = "CANTIDAD"
                    .Columns(4).HeaderText = "TOTAL"
                    .Columns(0).Visible = False
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                For C As Integer = 0 To DtgvProdus.Rows.Count - 1
                    ' The comparison is string-wise on the order code, so "ODT:100" counts as
                    ' before "ODT:16616" but "ODT:2" does not.
                    If DtgvProdus.Rows(C).Cells(0).Value < "ODT:16616" Then
                        ' For those older orders the displayed total is multiplied by 1.12 and
                        ' passed through Normalizar; only the grid cell changes, not the database.
                        DtgvProdus.Rows(C).Cells(4).Value = Normalizar(CStr(DtgvProdus.Rows(C).Cells(4).Value * 1.12))
                    End If
                Next
                'coloca medidas de lo vendido
                textmedidas = String.Empty
                textmedidas = "SELECT sltnesf, sltncyl, sltneje, sltnlente, sltubica FROM tbdsSolicitud WHERE sltnumord=@ordnum ORDER BY sltubica"
                cmdmedidas = Nothing
                cmdmedidas = New SqlCommand(textmedidas, mainframe)
                cmdmedidas.Parameters.AddWithValue("@ordnum", capodt.Trim)
                lectormedidas = cmdmedidas.ExecuteReader
                While lectormedidas.Read()
                    ' Rows marked DERECHO fill the od-side sold fields and TxtPod; IZQUIERDO rows
                    ' fill the oi-side fields and TxtPoi; any other value fills neither.
                    If lectormedidas("sltubica") = "DERECHO" Then
                        RxfodEsfV.Text = CStr(lectormedidas("sltnesf"))
                        RxfodCylV.Text = CStr(lectormedidas("sltncyl"))
                        RxfodEjeV.Text = CStr(lectormedidas("sltneje"))
                        TxtPod.Text = CStr(lectormedidas("sltnlente"))
                    End If
                    If lectormedidas("sltubica") = "IZQUIERDO" Then
                        RxfoiEsfV.Text = CStr(lectormedidas("sltnesf"))
                        RxfoiCylV.Text = CStr(lectormedidas("sltncyl"))
                        RxfoiEjeV.Text = CStr(lectormedidas("sltneje"))
                        TxtPoi.Text = CStr(lectormedidas("sltnlente"))
                    End If
                    ' DP, ADD and the status are copied from the original fields inside the loop,
                    ' so they appear on the sold side only when at least one solicitud row exists.
                    RxfDpV.Text = RxfDp.Text.Trim
                    RxfAddV.Text = RxfAdd.Text.Trim
                    LblEstadoV.Text = LblEstado.Text.Trim
                End While
                lectormedidas.Close()
                BtnCaja.Enabled = True
                ' Delivery is allowed only for "POR ENTREGAR" with a zero balance. capsaldo is the
                ' raw cell value turned to text, not the grid's displayed format, so matching
                ' "0,00" depends on the stored scale and a comma decimal separator.
                If capestado.Trim = "POR ENTREGAR" And capsaldo = "0,00" Then
                    BtnEntrega.Enabled = True
                Else
                    BtnEntrega.Enabled = False
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub
    Private Sub BtnCaja_Click(sender As Object, e As EventArgs) Handles BtnCaja.Click
        BtnCaja.Enabled = False
        ' Hands the patient text to the cashier form, shows it inside MdiPrincipal, and closes
        ' this form.
        With FrmOrdenCcaja
            .TxtFindPatient.Text = TxtPaciente.Text.Trim
            .MdiParent = MdiPrincipal
            .Show()
            Me.Close()
        End With
    End Sub
    Private Sub BtnEntrega_Click(sender As Object, e As EventArgs) Handles BtnEntrega.Click
        BtnEntrega.Enabled = False
        Try
            Wikonex()
            textauxiliar = String.Empty
            ' Marks only the clicked order (capodt) as ENTREGADO; the form closes after Modificado
            ' runs, so the list is not refreshed here.
            textauxiliar = "UPDATE dbo.tbdsOrdTrabajo SET ordtrabajo='ENTREGADO' WHERE ordnum=@ordnum"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@ordnum", capodt.Trim)
            cmdauxiliar.ExecuteNonQuery()
            Modificado()
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try

    End Sub
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        ' Enter moves focus to the order search button without running the search; Handled stops
        ' the key's default processing.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            BtnOrden.Focus()
        End If
    End Sub
End Class
