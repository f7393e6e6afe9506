' Cancels a work order or reverses a cash receipt, and puts the stock back when an order is
' cancelled. The user picks a mode with the option buttons. They then search by patient, order
' number or today's receipt number, and pick a row in DtgvLista to load its detail. Last, they
' type an authorization key. BtnAutor_Click validates the key and runs the cancellation stored
' procedures. For a cancelled order it also raises lens stock, and Stockback returns frames to
' stock with a kardex entry. The handlers share state through form fields such as tipobuscar and
' codipacya, and through module-level objects: the connection mainframe, opened by Wikonex and
' closed by Wikclose, plus textauxiliar, cmdauxiliar and lectorauxiliar, which each query step
' overwrites.
Imports RestSharp
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports LibreriaFacturacionElectronica.Controladores
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices
Imports AxAcroPDFLib
Public Class FrmOrdenAnular
    Inherits Form
    ''' <summary>
    ''' tipobuscar has two roles. Obtenerdatos uses it as the search kind ("Paciente", "Orden" or
    ''' "Comprobante"), and DtgvLista_CellClick then overwrites it with the selected document
    ''' number. codipacya holds the search key, which Obtenerdatos may prefix with "ODT:" or "CMP:".
    ''' </summary>
    Private tipobuscar, capfecha, caphora, capcategoria, capcodiprod, codipacya, caplocal As String
    Private ReadOnly nuevaorden As String
    ''' <summary>
    ''' Each search or row click replaces these adapters with new ones built on the current query
    ''' text.
    ''' </summary>
    Private antadp As New SqlDataAdapter
    Private actadp As New SqlDataAdapter
    Private cmdanular As New SqlCommand
    ''' <summary>
    ''' antset and anttable feed the result list in DtgvLista. actset and acttable are shared by the
    ''' order-detail grid and the receipt grid, so whichever row click ran last decides what both
    ''' views hold.
    ''' </summary>
    Private ReadOnly antset As New DataSet
    Private ReadOnly anttable As New DataView
    Private ReadOnly actset As New DataSet
    Private ReadOnly acttable As New DataView
    Private ReadOnly nwtadp As New SqlDataAdapter
    Private ReadOnly nwtset As New DataSet
    Private ReadOnly nwttable As New DataView
    Private ReadOnly caporden As SqlParameter
    Private ReadOnly pvpn, pvpm, saldos As Decimal
    Private valos As Decimal
    Private capcantidad As Integer
    Private capmarka As String
    ''' <summary>
    ''' Prescription values read from tbdsOrdMedidas for the order being cancelled. The fod... set
    ''' goes with the lens on the DERECHO side and the foi... set with the IZQUIERDO side. The ...c
    ''' fields are the values used for "Visión Cercana".
    ''' </summary>
    Private fodtmedtipo, fodtmedrxfodesf, fodtmedrxfodcyl, fodtmedrxfodesfc, fodtmedrxfodcylc, fodtmedrxfodeje, fodtmedrxfoiesf As String
    Private fodtmedrxfoicyl, fodtmedrxfoiesfc, fodtmedrxfoicylc, fodtmedrxfoieje As String
    ''' <summary>
    ''' lenderven and lenizqven hold the lens product codes found for each side in the order detail.
    ''' lenprotdven and lenprotiven hold their lenprotA values, which are the key into
    ''' tbdsProLenBode.
    ''' </summary>
    Private lenderven, lenizqven, lenladoven, lenprotdven, lenprotiven As String
    ''' <summary>
    ''' New stock count for one lens, computed as the stored bdgstock plus one. It stays 0 when no
    ''' stock row matches.
    ''' </summary>
    Private stoval As Integer
    Private cmdkardex As New SqlCommand
    ''' <summary>
    ''' Sets up the form's title, background image and icon. It also loads the patient autocomplete
    ''' list from Autocompletar in suggest mode.
    ''' </summary>
    Private Sub FrmOrdenAnular_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        tipobuscar = String.Empty
        With TxtPaciente
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With
        valos = 0
    End Sub


    ''' <summary>
    ''' Cancel mode searches by patient or order number, so the receipt search is switched off.
    ''' </summary>
    Private Sub OptAnular_Click(sender As Object, e As EventArgs) Handles OptAnular.Click
        If OptAnular.Checked = True Then
            GroupBox1.Enabled = True
            TxtCmp.Enabled = False
            BtnCmp.Enabled = False
            TxtOdt.Enabled = True
            TxtPaciente.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Receipt-reversal mode searches by patient or receipt number, so the order search is switched
    ''' off.
    ''' </summary>
    Private Sub OptTraspaso_Click(sender As Object, e As EventArgs) Handles OptTraspaso.Click
        If OptTraspaso.Checked = True Then
            GroupBox1.Enabled = True
            TxtOdt.Enabled = False
            BtnOdt.Enabled = False
            TxtCmp.Enabled = True
            TxtPaciente.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enables only the search group. DtgvLista_CellClick enables BtnAnular only for OptAnular or
    ''' OptTraspaso, so this option never reaches the authorization step.
    ''' </summary>
    Private Sub OptAnulaDef_Click(sender As Object, e As EventArgs) Handles OptAnulaDef.Click
        If OptAnulaDef.Checked = True Then
            GroupBox1.Enabled = True
            TxtPaciente.Focus()
        End If
    End Sub
    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Upper-cases each typed key so the text matches the autocomplete entries.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    ''' <summary>
    ''' The search button can be used only while the box holds non-blank text.
    ''' </summary>
    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        If TxtPaciente.Text.Trim() <> String.Empty Then
            BtnPaciente.Enabled = True
        Else
            BtnPaciente.Enabled = False
        End If
    End Sub
    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        ' Treats the last 8 characters as the patient code, so an entry like "CLIENTE X 00001234"
        ' searches for "00001234". The order box is then locked, so only one search key is used.
        BtnPaciente.Enabled = False
        codipacya = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim(), 8)
        tipobuscar = "Paciente"
        Obtenerdatos()
        TxtOdt.ReadOnly = True
    End Sub


    Private Sub TxtOdt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOdt.KeyPress
        ' Lets through only digits, Backspace and Enter. Any other key calls Numeros and is
        ' swallowed by replacing it with a null character. Enter is marked handled and moves focus
        ' to the search button.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = vbNullChar
        Else
            If e.KeyChar = vbCr Then
                e.Handled = True
                BtnOdt.Focus()
            End If
        End If
    End Sub
    Private Sub TxtOdt_TextChanged(sender As Object, e As EventArgs) Handles TxtOdt.TextChanged
        If TxtOdt.Text.Trim() <> String.Empty Then
            BtnOdt.Enabled = True
        Else
            BtnOdt.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The bare number goes into codipacya, and Obtenerdatos adds the "ODT:" prefix, so typing 1520
    ''' searches for "ODT:1520".
    ''' </summary>
    Private Sub BtnOdt_Click(sender As Object, e As EventArgs) Handles BtnOdt.Click
        BtnOdt.Enabled = False
        codipacya = TxtOdt.Text.Trim()
        tipobuscar = "Orden"
        Obtenerdatos()
        TxtPaciente.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Same key filter as the order box: digits, Backspace and Enter only, with Enter moving focus
    ''' to the receipt search button.
    ''' </summary>
    Private Sub TxtCmp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCmp.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = vbNullChar
        Else
            If e.KeyChar = vbCr Then
                e.Handled = True
                BtnCmp.Focus()
            End If
        End If
    End Sub
    Private Sub TxtCmp_TextChanged(sender As Object, e As EventArgs) Handles TxtCmp.TextChanged
        If TxtCmp.Text.Trim() <> String.Empty Then
            BtnCmp.Enabled = True
        Else
            BtnCmp.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Receipt search. Obtenerdatos prefixes the number with "CMP:" and limits the match to
    ''' receipts dated today.
    ''' </summary>
    Private Sub BtnCmp_Click(sender As Object, e As EventArgs) Handles BtnCmp.Click
        BtnCmp.Enabled = False
        codipacya = TxtCmp.Text.Trim()
        tipobuscar = "Comprobante"
        Obtenerdatos()
        TxtPaciente.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Runs the search chosen by tipobuscar and binds the document list to DtgvLista. It also
    ''' empties dbo.tbdsTraspasos on every search, before any query runs.
    ''' </summary>
    Private Sub Obtenerdatos()
        Try
            Wikonex()
            textauxiliar = Nothing
            textproducto = String.Empty
            textproducto = "TRUNCATE TABLE dbo.tbdsTraspasos"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            cmdproducto.ExecuteNonQuery()
            ' Patient searches list all of the patient's orders, newest number first. Order and
            ' receipt searches match one exact, prefixed number.
            If tipobuscar.Trim() = "Paciente" Then
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@codigo ORDER BY ordnum DESC"
            ElseIf tipobuscar.Trim() = "Orden" Then
                codipacya = "ODT:" & codipacya.Trim()
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordnum=@codigo"
            ElseIf tipobuscar.Trim() = "Comprobante" Then
                codipacya = "CMP:" & codipacya.Trim()
                textauxiliar = "SELECT cmpnum, cmpfec FROM dbo.tbdsCmpCaja WHERE cmpnum=@codigo AND cmpfec=@fecha"
            End If
            ' Unbinds the grid and clears the old tables so that Tables(0) below is this search's
            ' result.
            DtgvLista.DataSource = Nothing
            antadp = Nothing
            antset.Clear()
            antset.Tables.Clear()
            antadp = New SqlDataAdapter(textauxiliar, mainframe)
            ' Both parameters are added for every query, but only the receipt query uses @fecha.
            ' That parameter is today's date in yyyy-MM-dd form, for example 2024-03-05.
            antadp.SelectCommand.Parameters.AddWithValue("@codigo", codipacya.Trim())
            antadp.SelectCommand.Parameters.AddWithValue("@fecha", Format(Now, "yyyy-MM-dd"))
            antadp.Fill(antset)
            anttable.Table = antset.Tables(0)
            With DtgvLista
                .DataSource = anttable
                ' Column 0 is the document number that DtgvLista_CellClick reads. The date column
                ' stays bound but is hidden.
                .Columns(0).HeaderText = "Nº Dcum."
                .Columns(1).HeaderText = "Fecha"
                .Columns(1).Visible = False
            End With
            ' Enables the next step, picking a row in the list.
            GroupBox2.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' The connection is closed here whether the search worked or not.
            If IsDBNull(mainframe) = False Then Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the document picked in DtgvLista. An order fills the detail grid and header boxes, and
    ''' a receipt fills DtgvNuevo and the amount boxes. Row index -1 is the header row, so header
    ''' clicks are ignored.
    ''' </summary>
    Private Sub DtgvLista_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvLista.CellClick
        If e.RowIndex > -1 Then
            ' The picked number is also written to TxtOdt, which is read-only after a patient
            ' search.
            TxtOdt.Text = DtgvLista.Rows(e.RowIndex).Cells(0).Value
            ' A receipt search (TxtCmp) lists receipts; every other search lists orders.
            If TxtCmp.Text.Trim() = String.Empty Then
                tipobuscar = String.Empty
                ' From here on, tipobuscar holds the selected order number, not the search kind.
                tipobuscar = DtgvLista.Rows(e.RowIndex).Cells(0).Value
                textauxiliar = String.Empty
                Try
                    Wikonex()
                    ' Order lines joined to their kardex movements, where the kardex document
                    ' equals the order number. This gives each line the brand and local that
                    ' Stockback needs to return frames.
                    textauxiliar = "SELECT d.odtdetcate, d.odtdetcode, d.odtdetnom, d.odtdetcanti, d.odtdetpret, d.odtdettotal, m.krdmarca, m.krdlocal
                                           FROM dbo.tbdsOrdDetalle d 
                                           INNER JOIN dbo.tbdsKardex m
                                           ON d.odtdetord=m.krddocu
                                           WHERE d.odtdetord=@orden"
                    DtgvDetalle.DataSource = Nothing
                    actadp = Nothing
                    actset.Clear()
                    actset.Tables.Clear()
                    actadp = New SqlDataAdapter(textauxiliar, mainframe)
                    actadp.SelectCommand.Parameters.AddWithValue("@orden", tipobuscar.Trim())
                    actadp.Fill(actset)
                    acttable.Table = actset.Tables(0)
                    DtgvDetalle.DataSource = acttable
                    With DtgvDetalle
                        ' These column positions must match what Stockback reads: category 1, code
                        ' 2, quantity 4, brand 7, local 8. Hidden columns stay in the grid and can
                        ' still be read.
                        .Columns(1).HeaderText = "Categoría"
                        .Columns(2).HeaderText = "Código"
                        .Columns(3).HeaderText = "Producto"
                        .Columns(4).HeaderText = "Cantidad"
                        .Columns(5).HeaderText = "Precio U."
                        .Columns(6).HeaderText = "Precio T."
                        .Columns(7).HeaderText = "Marca"
                        .Columns(8).HeaderText = "Local"
                        .Columns(4).Visible = False
                        .Columns(5).Visible = False
                        .Columns(7).Visible = False
                        .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' Reformats each line total with Normalizar for display only.
                        For fila As Integer = 0 To DtgvDetalle.Rows.Count - 1
                            DtgvDetalle.Rows(fila).Cells(6).Value = Normalizar(DtgvDetalle.Rows(fila).Cells(6).Value)
                        Next
                    End With
                    textauxiliar = String.Empty


                    ' Reads the order header into the text boxes. TxtAodt becomes the order number
                    ' for every later stored procedure. TxtCondicion (from ordestado) picks the
                    ' LLEGADO or TERMINADO lens branch in BtnAutor_Click.
                    textauxiliar = "SELECT ordnum, ordusr, ordfec, ordtotal, ordabono, ordsaldo, ordtrabajo, ordestado FROM dbo.tbdsOrdTrabajo WHERE ordnum=@orden"
                    cmdauxiliar = Nothing
                    cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                    cmdauxiliar.Parameters.AddWithValue("@orden", tipobuscar.Trim())
                    lectorauxiliar = cmdauxiliar.ExecuteReader()
                    ' Read is not checked, so if the number has no header row the field access
                    ' throws and the Catch shows the message.
                    lectorauxiliar.Read()
                    TxtAodt.Text = lectorauxiliar("ordnum")
                    TxtAfecha.Text = lectorauxiliar("ordfec")
                    TxtAusr.Text = lectorauxiliar("ordusr")
                    TxtDodt.Text = lectorauxiliar("ordtotal")
                    TxtDabo.Text = lectorauxiliar("ordabono")
                    TxtDtotal.Text = lectorauxiliar("ordsaldo")
                    TxtCondicion.Text = lectorauxiliar("ordestado")
                    TxtEstado.Text = lectorauxiliar("ordtrabajo")
                    lectorauxiliar.Close()

                    ' An order already marked ANULADO goes to Odtanula and has its controls
                    ' disabled. Exit Sub skips the BtnAnular enabling below, and the Finally block
                    ' still closes the connection.
                    If TxtEstado.Text.Trim() = "ANULADO" Then
                        Odtanula()
                        BtnAnular.Enabled = False
                        DtgvDetalle.Enabled = False
                        Exit Sub
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If IsDBNull(mainframe) = False Then Wikclose()
                End Try
            ElseIf TxtCmp.Text.Trim() <> String.Empty Then
                ' Receipt branch: tipobuscar holds the receipt number picked from the list.
                tipobuscar = String.Empty
                tipobuscar = DtgvLista.Rows(e.RowIndex).Cells(0).Value
                textauxiliar = String.Empty
                Try
                    Wikonex()
                    ' Receipt amounts are bound to DtgvNuevo, and the first row is copied into the
                    ' text boxes below.
                    textauxiliar = "SELECT cmpodt, cmpcodcli, cmpabo, cmptotal, cmpsaldo FROM dbo.tbdsCmpCaja WHERE cmpnum=@numcmp"
                    DtgvNuevo.DataSource = Nothing
                    actadp = Nothing
                    actset.Clear()
                    actset.Tables.Clear()
                    actadp = New SqlDataAdapter(textauxiliar, mainframe)
                    actadp.SelectCommand.Parameters.AddWithValue("@numcmp", tipobuscar.Trim())
                    actadp.Fill(actset)
                    acttable.Table = actset.Tables(0)
                    DtgvNuevo.DataSource = acttable
                    With DtgvNuevo
                        .Columns(0).HeaderText = "Nº Orden T."
                        .Columns(1).HeaderText = "Cod. Paciente"
                        .Columns(2).HeaderText = "Valor"
                        .Columns(3).HeaderText = "Saldo"
                        .Columns(4).HeaderText = "Total"
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(3).Visible = False
                        .Columns(4).Visible = False
                    End With

                    ' Cells(0) is the order number and Cells(2) is cmpabo. TxtNodt's value is
                    ' later parsed and sent as @valor when the receipt is reversed.
                    With DtgvNuevo.Rows(0)
                        TxtAodt.Text = .Cells(0).Value
                        TxtNodt.Text = .Cells(2).Value
                        TxtNabo.Text = .Cells(3).Value
                        TxtNtotal.Text = .Cells(4).Value
                    End With

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If IsDBNull(mainframe) = False Then Wikclose()
                End Try

            End If

            ' The cancel button is offered only for the two modes that have an action in
            ' BtnAutor_Click.
            If OptAnular.Checked = True Or OptTraspaso.Checked = True Then
                BtnAnular.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the authorization key box instead of acting right away. The work happens in
    ''' BtnAutor_Click.
    ''' </summary>
    Private Sub BtnAnular_Click(sender As Object, e As EventArgs) Handles BtnAnular.Click
        BtnAnular.Enabled = False
        Label15.Visible = True
        TxtAutor.Visible = True
        TxtAutor.Focus()
    End Sub
    Private Sub TxtAutor_TextChanged(sender As Object, e As EventArgs) Handles TxtAutor.TextChanged
        ' Once a key is typed, the search inputs are locked so the loaded document can't change
        ' before authorization.
        If TxtAutor.Text.Trim() <> String.Empty Then
            TxtPaciente.ReadOnly = True
            BtnPaciente.Enabled = False
            TxtOdt.ReadOnly = True
            BtnOdt.Enabled = False
            BtnAutor.Visible = True
            BtnAutor.Enabled = True
            TxtAutor.Focus()
        Else
            BtnAutor.Visible = False
            BtnAutor.Enabled = False
        End If
    End Sub
    Private Sub BtnAutor_Click(sender As Object, e As EventArgs) Handles BtnAutor.Click
        BtnAutor.Enabled = False
        ' Keyuser looks up the encrypted form of the key while the box keeps the typed key. An
        ' empty result means no matching employee.
        capcode = String.Empty
        capcode = Keyuser(Encriptar(TxtAutor.Text.Trim()))
        ' Date and time are sent to sp_anulcambi as text. "hh" is the 12-hour clock, so 15:05
        ' becomes "03:05".
        capfecha = Format(Now, "yyyy/MM/dd")
        caphora = Format(Now, "hh:mm")
        If capcode <> String.Empty Then
            Try
                Wikonex()
                If OptAnular.Checked = True Then
                    If TxtAfecha.Text.Trim() = Format(Now, "yyyy/MM/dd") Or TxtAfecha.Text.Trim() <> Format(Now, "yyyy/MM/dd") Then
                        cmdanular = Nothing
                        ' Cancels the order in the database under the authorizing user's code,
                        ' with the captured date and time.
                        cmdanular = New SqlCommand("sp_anulcambi", mainframe) With {.CommandType = CommandType.StoredProcedure}
                        With cmdanular.Parameters
                            .AddWithValue("@numodt", TxtAodt.Text.Trim())
                            .AddWithValue("@usuario", capcode.Trim())
                            .AddWithValue("@fecha", capfecha.Trim())
                            .AddWithValue("@hora", caphora.Trim())
                        End With
                        cmdanular.ExecuteNonQuery()
                        ' For an order in LLEGADO state, reads its prescription, registers the
                        ' lenses with sp_reglenanula and raises lens stock. The TERMINADO branch
                        ' only does the registration.
                        If TxtCondicion.Text.Trim() = "LLEGADO" Then
                            textauxiliar = String.Empty
                            textauxiliar = "SELECT odtmedtipo, odtmedrxfodesf, odtmedrxfodcyl, odtmedrxfodesfc, odtmedrxfodcylc, odtmedrxfodeje, odtmedrxfoiesf, odtmedrxfoicyl, 
                                                                  odtmedrxfoiesfc, odtmedrxfoicylc, odtmedrxfoieje FROM dbo.tbdsOrdMedidas WHERE odtmednum=@numodt"

                            cmdauxiliar = Nothing
                            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                            cmdauxiliar.Parameters.AddWithValue("@numodt", TxtAodt.Text.Trim())
                            lectorauxiliar = cmdauxiliar.ExecuteReader()
                            ' Read is not checked. An order with no row in tbdsOrdMedidas throws
                            ' here, after sp_anulcambi has already run.
                            lectorauxiliar.Read()
                            fodtmedtipo = lectorauxiliar("odtmedtipo")
                            fodtmedrxfodesf = lectorauxiliar("odtmedrxfodesf")
                            fodtmedrxfodcyl = lectorauxiliar("odtmedrxfodcyl")
                            fodtmedrxfodesfc = lectorauxiliar("odtmedrxfodesfc")
                            fodtmedrxfodcylc = lectorauxiliar("odtmedrxfodcylc")
                            fodtmedrxfodeje = lectorauxiliar("odtmedrxfodeje")
                            fodtmedrxfoiesf = lectorauxiliar("odtmedrxfoiesf")
                            fodtmedrxfoicyl = lectorauxiliar("odtmedrxfoicyl")
                            fodtmedrxfoiesfc = lectorauxiliar("odtmedrxfoiesfc")
                            fodtmedrxfoicylc = lectorauxiliar("odtmedrxfoicylc")
                            fodtmedrxfoieje = lectorauxiliar("odtmedrxfoieje")
                            lectorauxiliar.Close()

                            textauxiliar = String.Empty

                            ' "Visión Lejana" and "Multifocal" send the distance sphere and
                            ' cylinder. "Visión Cercana" sends the ...c values. Both send the same
                            ' axis fields.
                            If fodtmedtipo.Trim() = "Visión Lejana" Or fodtmedtipo.Trim() = "Multifocal" Then
                                cmdauxiliar = Nothing
                                cmdauxiliar = New SqlCommand("sp_reglenanula", mainframe) With {.CommandType = CommandType.StoredProcedure}
                                With cmdauxiliar.Parameters
                                    .AddWithValue("@lterodt", TxtAodt.Text.Trim())
                                    .AddWithValue("@ltertipo", fodtmedtipo.Trim())
                                    .AddWithValue("@lterestado", "LLEGADO")
                                    .AddWithValue("@lteresfd", fodtmedrxfodesf.Trim())
                                    .AddWithValue("@ltercyld", fodtmedrxfodcyl.Trim())
                                    .AddWithValue("@lterejed", fodtmedrxfodeje.Trim())
                                    .AddWithValue("@lteresfi", fodtmedrxfoiesf.Trim())
                                    .AddWithValue("@ltercyli", fodtmedrxfoicyl.Trim())
                                    .AddWithValue("@lterejei", fodtmedrxfoieje.Trim())
                                End With
                                cmdauxiliar.ExecuteNonQuery()
                            ElseIf fodtmedtipo.Trim() = "Visión Cercana" Then
                                cmdauxiliar = Nothing
                                cmdauxiliar = New SqlCommand("sp_reglenanula", mainframe) With {.CommandType = CommandType.StoredProcedure}
                                With cmdauxiliar.Parameters
                                    .AddWithValue("@lterodt", TxtAodt.Text.Trim())
                                    .AddWithValue("@ltertipo", fodtmedtipo.Trim())
                                    .AddWithValue("@lterestado", "LLEGADO")
                                    .AddWithValue("@lteresfd", fodtmedrxfodesfc.Trim())
                                    .AddWithValue("@ltercyld", fodtmedrxfodcylc.Trim())
                                    .AddWithValue("@lterejed", fodtmedrxfodeje.Trim())
                                    .AddWithValue("@lteresfi", fodtmedrxfoiesfc.Trim())
                                    .AddWithValue("@ltercyli", fodtmedrxfoicylc.Trim())
                                    .AddWithValue("@lterejei", fodtmedrxfoieje.Trim())
                                End With
                                cmdauxiliar.ExecuteNonQuery()
                            End If


                            ' Lens stock is raised only for single-vision types, so a Multifocal
                            ' order is registered but its lens stock is not changed.
                            If fodtmedtipo = "Visión Lejana" Or fodtmedtipo = "Visión Cercana" Then
                                textauxiliar = String.Empty
                                lenderven = String.Empty
                                lenizqven = String.Empty
                                lenladoven = String.Empty
                                lenprotdven = String.Empty
                                lenprotiven = String.Empty
                                ' Finds the lens code for each side. If several LENTES lines share
                                ' a side, the last one read wins, and a side with no line keeps an
                                ' empty code.
                                textauxiliar = "SELECT odtdetcate, odtdetcode, odtdetlado FROM dbo.tbdsOrdDetalle WHERE odtdetord=@numodt AND odtdetcate='LENTES'"
                                cmdauxiliar = Nothing
                                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                cmdauxiliar.Parameters.AddWithValue("@numodt", TxtAodt.Text.Trim())
                                lectorauxiliar = cmdauxiliar.ExecuteReader()
                                While lectorauxiliar.Read
                                    lenladoven = lectorauxiliar("odtdetlado")
                                    If lenladoven.Trim() = "DERECHO" Then
                                        lenderven = lectorauxiliar("odtdetcode")
                                    ElseIf lenladoven.Trim() = "IZQUIERDO" Then
                                        lenizqven = lectorauxiliar("odtdetcode")
                                    End If
                                End While
                                lectorauxiliar.Close()

                                textauxiliar = String.Empty
                                ' Looks up lenprotA for each side that has a lens code. An empty
                                ' result leaves that side's stock unchanged below.
                                If lenderven.Trim() <> String.Empty Then
                                    textauxiliar = "SELECT lenprotA FROM dbo.tbdsProduLentes WHERE lencode=@lencode"
                                    cmdauxiliar = Nothing
                                    cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                    cmdauxiliar.Parameters.AddWithValue("@lencode", lenderven.Trim())
                                    lectorauxiliar = cmdauxiliar.ExecuteReader()
                                    lectorauxiliar.Read()
                                    lenprotdven = lectorauxiliar("lenprotA")
                                    lectorauxiliar.Close()
                                End If
                                textauxiliar = String.Empty
                                If lenizqven.Trim() <> String.Empty Then
                                    textauxiliar = "SELECT lenprotA FROM dbo.tbdsProduLentes WHERE lencode=@lencode"
                                    cmdauxiliar = Nothing
                                    cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                    cmdauxiliar.Parameters.AddWithValue("@lencode", lenizqven.Trim())
                                    lectorauxiliar = cmdauxiliar.ExecuteReader()
                                    lectorauxiliar.Read()
                                    lenprotiven = lectorauxiliar("lenprotA")
                                    lectorauxiliar.Close()
                                End If

                                ' Right lens, distance prescription. A "-" value is replaced with
                                ' "+0.00" for sphere and "-0.00" for cylinder before matching, so
                                ' a plano eye looks up the zero-power row.
                                If lenprotdven.Trim() <> String.Empty Then
                                    textauxiliar = String.Empty
                                    stoval = 0
                                    If fodtmedtipo.Trim() = "Visión Lejana" Then
                                        If fodtmedrxfodesf.Trim() = "-" Then
                                            fodtmedrxfodesf = "+0.00"
                                        End If
                                        If fodtmedrxfodcyl.Trim() = "-" Then
                                            fodtmedrxfodcyl = "-0.00"
                                        End If
                                        textauxiliar = "SELECT bdgstock FROM dbo.tbdsProLenBode WHERE bdgprot=@prot AND bdgesf=@esf
                                                                              AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@prot", lenprotdven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfodesf.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfodcyl.Trim())
                                        End With
                                        lectorauxiliar = cmdauxiliar.ExecuteReader()
                                        ' Takes the matching bdgstock plus one, so a stock of 4
                                        ' gives 5. With no matching row, stoval stays 0 and the
                                        ' UPDATE changes no rows.
                                        While lectorauxiliar.Read
                                            stoval = lectorauxiliar("bdgstock") + 1
                                        End While
                                        lectorauxiliar.Close()

                                        ' Writes the new count back under the same prot, sphere
                                        ' and cylinder key used in the read.
                                        textauxiliar = "UPDATE dbo.tbdsProLenBode SET bdgstock=@stock WHERE bdgprot=@prot 
                                                                              AND bdgesf=@esf AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@stock", CStr(stoval))
                                            .AddWithValue("@prot", lenprotdven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfodesf.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfodcyl.Trim())
                                        End With
                                        cmdauxiliar.ExecuteNonQuery()

                                    End If
                                End If

                                ' Left lens, distance prescription. It follows the same
                                ' placeholder replacement and read-then-update steps as the right
                                ' lens.
                                If lenprotiven.Trim() <> String.Empty Then
                                    textauxiliar = String.Empty
                                    stoval = 0
                                    If fodtmedtipo.Trim() = "Visión Lejana" Then
                                        If fodtmedrxfoiesf.Trim() = "-" Then
                                            fodtmedrxfoiesf = "+0.00"
                                        End If
                                        If fodtmedrxfoicyl.Trim() = "-" Then
                                            fodtmedrxfoicyl = "-0.00"
                                        End If
                                        textauxiliar = "SELECT bdgstock FROM dbo.tbdsProLenBode WHERE bdgprot=@prot AND bdgesf=@esf 
                                                                             AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@prot", lenprotiven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfoiesf.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfoicyl.Trim())
                                        End With
                                        lectorauxiliar = cmdauxiliar.ExecuteReader()
                                        While lectorauxiliar.Read
                                            stoval = lectorauxiliar("bdgstock") + 1
                                        End While
                                        lectorauxiliar.Close()

                                        textauxiliar = "UPDATE dbo.tbdsProLenBode SET bdgstock=@stock WHERE bdgprot=@prot 
                                                                              AND bdgesf=@esf AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@stock", CStr(stoval))
                                            .AddWithValue("@prot", lenprotiven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfoiesf.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfoicyl.Trim())
                                        End With
                                        cmdauxiliar.ExecuteNonQuery()

                                    End If
                                End If

                                ' Right lens, near prescription. It matches on the ...c sphere and
                                ' cylinder values.
                                If lenprotdven.Trim() <> String.Empty Then
                                    textauxiliar = String.Empty
                                    stoval = 0
                                    If fodtmedtipo.Trim() = "Visión Cercana" Then
                                        If fodtmedrxfodesfc.Trim() = "-" Then
                                            fodtmedrxfodesfc = "+0.00"
                                        End If
                                        If fodtmedrxfodcylc.Trim() = "-" Then
                                            fodtmedrxfodcylc = "-0.00"
                                        End If
                                        textauxiliar = "SELECT bdgstock FROM dbo.tbdsProLenBode WHERE bdgprot=@prot AND bdgesf=@esf 
                                                                             AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@prot", lenprotdven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfodesfc.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfodcylc.Trim())
                                        End With
                                        lectorauxiliar = cmdauxiliar.ExecuteReader()
                                        While lectorauxiliar.Read
                                            stoval = lectorauxiliar("bdgstock") + 1
                                        End While
                                        lectorauxiliar.Close()

                                        textauxiliar = "UPDATE dbo.tbdsProLenBode SET bdgstock=@stock WHERE bdgprot=@prot 
                                                                              AND bdgesf=@esf AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@stock", CStr(stoval))
                                            .AddWithValue("@prot", lenprotdven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfodesfc.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfodcylc.Trim())
                                        End With
                                        cmdauxiliar.ExecuteNonQuery()

                                    End If
                                End If

                                ' Left lens, near prescription. It matches on the ...c sphere and
                                ' cylinder values.
                                If lenprotiven.Trim() <> String.Empty Then
                                    textauxiliar = String.Empty
                                    stoval = 0
                                    If fodtmedtipo = "Visión Cercana" Then
                                        If fodtmedrxfoiesfc.Trim() = "-" Then
                                            fodtmedrxfoiesfc = "+0.00"
                                        End If
                                        If fodtmedrxfoicylc.Trim() = "-" Then
                                            fodtmedrxfoicylc = "-0.00"
                                        End If
                                        textauxiliar = "SELECT bdgstock FROM dbo.tbdsProLenBode WHERE bdgprot=@prot AND bdgesf=@esf 
                                                                             AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@prot", lenprotiven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfoiesfc.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfoicylc.Trim())
                                        End With
                                        lectorauxiliar = cmdauxiliar.ExecuteReader()
                                        While lectorauxiliar.Read
                                            stoval = lectorauxiliar("bdgstock") + 1
                                        End While
                                        lectorauxiliar.Close()

                                        textauxiliar = "UPDATE dbo.tbdsProLenBode SET bdgstock=@stock WHERE bdgprot=@prot 
                                                                              AND bdgesf=@esf AND bdgcyl=@cyl"
                                        cmdauxiliar = Nothing
                                        cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                                        With cmdauxiliar.Parameters
                                            .AddWithValue("@stock", CStr(stoval))
                                            .AddWithValue("@prot", lenprotiven.Trim())
                                            .AddWithValue("@esf", fodtmedrxfoiesfc.Trim())
                                            .AddWithValue("@cyl", fodtmedrxfoicylc.Trim())
                                        End With
                                        cmdauxiliar.ExecuteNonQuery()


                                    End If
                                End If

                            End If

                        ElseIf TxtCondicion.Text.Trim() = "TERMINADO" Then
                            textauxiliar = String.Empty
                            textauxiliar = "SELECT odtmedtipo, odtmedrxfodesf, odtmedrxfodcyl, odtmedrxfodesfc, odtmedrxfodcylc, odtmedrxfodeje, odtmedrxfoiesf, odtmedrxfoicyl, 
                                                                  odtmedrxfoiesfc, odtmedrxfoicylc, odtmedrxfoieje FROM dbo.tbdsOrdMedidas WHERE odtmednum=@numodt"

                            cmdauxiliar = Nothing
                            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                            cmdauxiliar.Parameters.AddWithValue("@numodt", TxtAodt.Text.Trim())
                            lectorauxiliar = cmdauxiliar.ExecuteReader()
                            lectorauxiliar.Read()
                            fodtmedtipo = lectorauxiliar("odtmedtipo")
                            fodtmedrxfodesf = lectorauxiliar("odtmedrxfodesf")
                            fodtmedrxfodcyl = lectorauxiliar("odtmedrxfodcyl")
                            fodtmedrxfodesfc = lectorauxiliar("odtmedrxfodesfc")
                            fodtmedrxfodcylc = lectorauxiliar("odtmedrxfodcylc")
                            fodtmedrxfodeje = lectorauxiliar("odtmedrxfodeje")
                            fodtmedrxfoiesf = lectorauxiliar("odtmedrxfoiesf")
                            fodtmedrxfoicyl = lectorauxiliar("odtmedrxfoicyl")
                            fodtmedrxfoiesfc = lectorauxiliar("odtmedrxfoiesfc")
                            fodtmedrxfoicylc = lectorauxiliar("odtmedrxfoicylc")
                            fodtmedrxfoieje = lectorauxiliar("odtmedrxfoieje")
                            lectorauxiliar.Close()

                            textauxiliar = String.Empty

                            If fodtmedtipo.Trim() = "Visión Lejana" Or fodtmedtipo.Trim() = "Multifocal" Then
                                cmdauxiliar = Nothing
                                cmdauxiliar = New SqlCommand("sp_reglenanula", mainframe) With {.CommandType = CommandType.StoredProcedure}
                                With cmdauxiliar.Parameters
                                    .AddWithValue("@lterodt", TxtAodt.Text.Trim())
                                    .AddWithValue("@ltertipo", fodtmedtipo.Trim())
                                    .AddWithValue("@lterestado", "TERMINADO")
                                    .AddWithValue("@lteresfd", fodtmedrxfodesf.Trim())
                                    .AddWithValue("@ltercyld", fodtmedrxfodcyl.Trim())
                                    .AddWithValue("@lterejed", fodtmedrxfodeje.Trim())
                                    .AddWithValue("@lteresfi", fodtmedrxfoiesf.Trim())
                                    .AddWithValue("@ltercyli", fodtmedrxfoicyl.Trim())
                                    .AddWithValue("@lterejei", fodtmedrxfoieje.Trim())
                                End With
                                cmdauxiliar.ExecuteNonQuery()
                            ElseIf fodtmedtipo.Trim() = "Visión Cercana" Then
                                cmdauxiliar = Nothing
                                cmdauxiliar = New SqlCommand("sp_reglenanula", mainframe) With {.CommandType = CommandType.StoredProcedure}
                                With cmdauxiliar.Parameters
                                    .AddWithValue("@lterodt", TxtAodt.Text.Trim())
                                    .AddWithValue("@ltertipo", fodtmedtipo.Trim())
                                    .AddWithValue("@lterestado", "TERMINADO")
                                    .AddWithValue("@lteresfd", fodtmedrxfodesfc.Trim())
                                    .AddWithValue("@ltercyld", fodtmedrxfodcylc.Trim())
                                    .AddWithValue("@lterejed", fodtmedrxfodeje.Trim())
                                    .AddWithValue("@lteresfi", fodtmedrxfoiesfc.Trim())
                                    .AddWithValue("@ltercyli", fodtmedrxfoicylc.Trim())
                                    .AddWithValue("@lterejei", fodtmedrxfoieje.Trim())
                                End With
                                cmdauxiliar.ExecuteNonQuery()
                            End If
                        End If


                        ' Runs for every authorized cancellation, whatever the order's condition.
                        ' Stockback returns frames, and Ingresos runs after it.
                        Stockback()
                        Ingresos()
                        BtnAutor.Enabled = False
                        BtnSalir.Focus()
                    End If

                ElseIf OptTraspaso.Checked = True Then
                    cmdanular = Nothing
                    cmdanular = New SqlCommand("sp_anulcomcaja", mainframe) With {.CommandType = CommandType.StoredProcedure}
                    With cmdanular.Parameters
                        .AddWithValue("@numodt", TxtAodt.Text.Trim())
                        .AddWithValue("@numcmp", "CMP:" & TxtCmp.Text.Trim())
                        .AddWithValue("@valor", Puntos(Decimal.Parse(TxtNodt.Text.Trim())))
                    End With
                    cmdanular.ExecuteNonQuery()
                    Ingresos()
                    BtnAutor.Enabled = False
                    BtnSalir.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then Wikclose()
            End Try
        Else
            ' An unknown key shows Noempleado and closes the form without changing anything.
            Noempleado()
            Close()
        End If


    End Sub
    ''' <summary>
    ''' Returns every ARMAZONES line of the loaded order to stock and logs a kardex entry for each.
    ''' It must run inside BtnAutor_Click's Try, because it uses the open connection and relies on
    ''' that handler to catch parse or query errors. numfila walks the rows in step with the For
    ''' Each, and lines of other categories are skipped.
    ''' </summary>
    Private Sub Stockback()
        numfila = 0
        For Each row As DataGridViewRow In DtgvDetalle.Rows
            capcategoria = Trim(DtgvDetalle.Rows(numfila).Cells(1).Value)
            caplocal = String.Empty
            If capcategoria = "ARMAZONES" Then
                capcantidad = 0
                capcodiprod = Trim(DtgvDetalle.Rows(numfila).Cells(2).Value)
                ' Integer.Parse throws on a blank or non-integer quantity. The error then stops
                ' the loop partway, after the earlier rows have already been restocked.
                capcantidad = Integer.Parse(Trim(DtgvDetalle.Rows(numfila).Cells(4).Value))
                capmarka = Trim(DtgvDetalle.Rows(numfila).Cells(7).Value)
                caplocal = Trim(DtgvDetalle.Rows(numfila).Cells(8).Value)
                cmdproducto = Nothing
                ' Adds the line quantity back to the product's stock at the local recorded in its
                ' kardex movement.
                cmdproducto = New SqlCommand("sp_addprodustok", mainframe) With {.CommandType = CommandType.StoredProcedure}
                With cmdproducto.Parameters
                    .AddWithValue("@capcodigo", capcodiprod.Trim())
                    .AddWithValue("@capmarca", capmarka.Trim())
                    .AddWithValue("@caplocal", caplocal.Trim())
                    .AddWithValue("@cantidad", capcantidad)
                End With
                cmdproducto.ExecuteNonQuery()
                textauxiliar = String.Empty
                capcantidad = 0
                ' Reads the stock after the addition. It becomes the running total in the kardex
                ' entry, so 3 on hand plus 1 returned records 4.
                textauxiliar = "SELECT prdscanti, prdslocal FROM dbo.tbdsProdStock WHERE prdscode = @codigo AND prdslocal=@local"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@codigo", capcodiprod.Trim())
                cmdauxiliar.Parameters.AddWithValue("@local", caplocal.Trim())
                lectorauxiliar = cmdauxiliar.ExecuteReader()
                lectorauxiliar.Read()
                capcantidad = lectorauxiliar("prdscanti")
                lectorauxiliar.Close()

                cmdkardex = Nothing
                cmdkardex = New SqlCommand("sp_kardexin", mainframe) With {.CommandType = CommandType.StoredProcedure}
                With cmdkardex.Parameters
                    ' The kardex document is "ANUL - " plus the order number. The group is the
                    ' first character of the product code, so "A0123" gives "A". The entry is
                    ' recorded with ingreso "1" and egreso "0".
                    .AddWithValue("@krdfec", Now)
                    .AddWithValue("@krdlocal", caplocal.Trim())
                    .AddWithValue("@krddocu", "ANUL - " & TxtAodt.Text.Trim())
                    .AddWithValue("@krdmarca", capmarka.Trim())
                    .AddWithValue("@krdgrupo", Mid(capcodiprod.Trim(), 1, 1))
                    .AddWithValue("@krdcode", capcodiprod.Trim())
                    .AddWithValue("@krding", "1")
                    .AddWithValue("@krdegr", "0")
                    .AddWithValue("@krdtotal", capcantidad)
                End With
                cmdkardex.ExecuteNonQuery()
            End If
            numfila += 1
        Next

    End Sub

    ''' <summary>
    ''' Closes the form. It is also where focus lands after a successful action.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Close()
    End Sub

End Class
