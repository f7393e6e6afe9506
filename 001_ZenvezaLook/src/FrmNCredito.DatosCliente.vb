' Loads a chosen work order into the credit-note form and lets the user choose or enter the
' customer the invoice is issued to. A click in DtgvLista reads the order's detail lines, its
' totals and any matching invoice from SQL Server, and the invoice found decides whether
' BtnFacElec can be used. Customer data can also come from the patient code at the end of the name
' box (BtnNomfactu), from an ID or RUC typed in TxtRuc, or from a REST lookup that also issues a
' new patient code. Form-level fields such as optpacynew, capcodepacy and the shared command and
' reader variables carry state between handlers, and the handlers that query call Wikonex first
' and Wikclose in Finally.
Imports System.Data.SqlClient
Imports System.Net
Imports RestSharp

Partial Public Class FrmNCredito
    Inherits System.Windows.Forms.Form

    Private Sub DtgvLista_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvLista.CellClick
        ' RowIndex is -1 for the header row, so clicks on column headers load nothing.
        If e.RowIndex > -1 Then
            tipobuscar = String.Empty
            ' The first cell of the clicked row is the work order number, and it is the key for
            ' all three queries below.
            tipobuscar = CType(DtgvLista.Rows(e.RowIndex).Cells(0).Value, String)
            textauxiliar = String.Empty
            TxtDocum.Text = tipobuscar.Trim
            optpacynew = 0
            Try
                Wikonex()
                '--Cargo detalle de la orden de trabajo--'
                textauxiliar = "SELECT odtid, odtdetcate, odtdetcode, odtdetnom, odtdetcanti, odtdetpret, odtdettotal, odtdetdescrip, odtdetpren, odtdetdescu, odtid 
                                       FROM dbo.tbdsOrdDetalle WHERE odtdetord=@odtdetord"
                DtgvDetalle.DataSource = Nothing
                actadp = Nothing
                ' Both the rows and the table objects are cleared so that Tables(0) after Fill is
                ' this order's detail and not a table left from an earlier click.
                actset.Clear()
                actset.Tables.Clear()
                actadp = New SqlDataAdapter(textauxiliar, mainframe)
                actadp.SelectCommand.Parameters.AddWithValue("@odtdetord", tipobuscar.Trim)
                actadp.Fill(actset)
                acttable.Table = actset.Tables(0)
                DtgvDetalle.DataSource = acttable
                With DtgvDetalle
                    ' Column indexes follow the SELECT list order, so adding or reordering
                    ' selected columns means updating these indexes and the cell indexes used
                    ' below.
                    .Columns(0).HeaderText = "Id"
                    .Columns(1).HeaderText = "Categoría"
                    .Columns(2).HeaderText = "Código"
                    .Columns(3).HeaderText = "Producto"
                    .Columns(4).HeaderText = "Cantidad"
                    .Columns(5).HeaderText = "Precio U."
                    .Columns(6).HeaderText = "Precio T."
                    .Columns(7).HeaderText = "descrip"
                    .Columns(8).HeaderText = "preciou"
                    .Columns(9).HeaderText = "descu"
                    .Columns(10).HeaderText = "Id"

                    ' Hidden columns still hold their values, and the loop below reads and
                    ' rewrites cell 9 even though it is not shown.
                    .Columns(0).Visible = False
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                    .Columns(7).Visible = False
                    .Columns(8).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False

                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    '--Resto el iva a la orden de detalle--'
                    capcatecrt = CType(DtgvDetalle.Rows(0).Cells(1).Value, String)
                    If capcatecrt.Trim <> "CERTIFICADO" Then
                        For fila As Integer = 0 To DtgvDetalle.Rows.Count - 1
                            ' The line total and its discount are divided by porcevaliva to show
                            ' amounts without tax; for example, with a divisor of 1.12, a total of
                            ' 112 becomes 100 before Normalizar formats it.
                            DtgvDetalle.Rows(fila).Cells(6).Value = Normalizar(DtgvDetalle.Rows(fila).Cells(6).Value / porcevaliva)
                            DtgvDetalle.Rows(fila).Cells(9).Value = Normalizar(DtgvDetalle.Rows(fila).Cells(9).Value / porcevaliva)
                        Next
                    End If
                End With

                '--Cargo total de la orden de trabajo--'
                textauxiliar = String.Empty
                ' This query runs on the same connection as the adapter above and reads a single
                ' order row by its number.
                textauxiliar = "SELECT ordnum, ordusr, ordfec, ordtotal, ordabono, ordsaldo, ordsubto, orddesc, ordbase, ordiva, ordfpago FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@ordnum", tipobuscar.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader
                ' The result of Read is not checked, so if the order has no row, the field reads
                ' below throw and the Catch shows the message.
                lectorauxiliar.Read()

                txtAodt.Text = lectorauxiliar("ordnum")
                TxtAfecha.Text = lectorauxiliar("ordfec")
                TxtAusr.Text = lectorauxiliar("ordusr")
                TxtDodt.Text = lectorauxiliar("ordtotal")
                TxtDabo.Text = lectorauxiliar("ordabono")
                TxtDtotal.Text = lectorauxiliar("ordsaldo")

                '--Totales Factura--'
                basefv = Decimal.Parse(lectorauxiliar("ordsubto")) + Decimal.Parse(lectorauxiliar("orddesc"))
                subto = Puntos2(CType(basefv, String))
                descu = Puntos2(lectorauxiliar("orddesc"))
                basef = Puntos2(lectorauxiliar("ordbase"))
                iva = Puntos2(lectorauxiliar("ordiva"))
                totfac = Puntos2(lectorauxiliar("ordtotal"))
                fpagos = lectorauxiliar("ordfpago")
                ' The reader must be closed before the invoice command executes, because an
                ' ADO.NET connection allows only one open reader by default.
                lectorauxiliar.Close()

                '-- Cargo factura si se realizo--'
                textfactura = String.Empty
                textfactura = "SELECT facorden, facnum, facfecha, facnom, facced, facdir, facfono, facmail, facnomu, faccedu, facdiru, facfonou, facmailu  FROM dbo.tbdsFactura WHERE facorden=@facorden"
                cmdfactura = Nothing
                cmdfactura = New SqlCommand(textfactura, mainframe)
                cmdfactura.Parameters.AddWithValue("@facorden", TxtDocum.Text.Trim)
                lectorfactu = cmdfactura.ExecuteReader
                ' The dash means no invoice was found; if several invoice rows match, the loop
                ' keeps the values of the last one.
                numfactu = "-"

                While lectorfactu.Read
                    numfactu = lectorfactu("facnum")
                    fechafacmodif = lectorfactu("facfecha")
                    fctpacientep = lectorfactu("facnom")
                    fctrucp = lectorfactu("facced")
                    fctdirep = lectorfactu("facdir")
                    fcttelefp = lectorfactu("facfono")
                    fctmailp = lectorfactu("facmail")
                    fctpaciente = lectorfactu("facnomu")
                    fctruc = lectorfactu("faccedu")
                    fctdire = lectorfactu("facdiru")
                    fcttelef = lectorfactu("facfonou")
                    fctmail = lectorfactu("facmailu")
                End While

                lectorfactu.Close()

                '--Verifico la factura para activar su modificación--'
                If numfactu.Trim <> "-" Then
                    lblCondi.Text = "FACTURADO EN: " & numfactu.Trim
                    lblCondi.Visible = True
                    If fctpaciente.Trim <> "-" Then
                        TxtNombres.Text = fctpaciente.Trim
                        TxtDire.Text = fctdire.Trim
                        TxtRuc.Text = fctruc.Trim
                        TxtTelef.Text = fcttelef.Trim
                        TxtMail.Text = fctmail.Trim
                    End If

                    ' In both branches the customer boxes become read-only, so the data for an
                    ' invoiced order cannot be edited here.
                    TxtNombres.ReadOnly = True
                    TxtDire.ReadOnly = True
                    TxtRuc.ReadOnly = True
                    TxtTelef.ReadOnly = True
                    TxtMail.ReadOnly = True
                    BtnFacElec.Enabled = True
                Else
                    lblCondi.Text = "NO SE PUEDE REALIZAR LA NOTA DE CREDITO"
                    lblCondi.Visible = True
                    BtnFacElec.Enabled = False
                    TxtNombres.ReadOnly = True
                    TxtDire.ReadOnly = True
                    TxtRuc.ReadOnly = True
                    TxtTelef.ReadOnly = True
                    TxtMail.ReadOnly = True
                    BtnFacElec.Enabled = False
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    Private Sub TxtNombres_GotFocus(sender As Object, e As EventArgs) Handles TxtNombres.GotFocus, TxtNombres.Click
        ' Selecting the whole text on focus or click lets a new entry replace the old value in one
        ' keystroke.
        TxtNombres.SelectionStart = 0
        TxtNombres.SelectionLength = TxtNombres.TextLength
    End Sub

    Private Sub TxtNombres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNombres.KeyPress
        ' Names are typed in upper case whatever the keyboard state.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtNombres_TextChanged(sender As Object, e As EventArgs) Handles TxtNombres.TextChanged
        ' When the name shrinks to one character the user is starting a new name, so the other
        ' customer data and the invoice button are reset.
        If Len(TxtNombres.Text.Trim) = 1 Then
            TxtRuc.Clear()
            TxtDire.Clear()
            TxtMail.Clear()
            TxtTelef.Clear()
            BtnFacElec.Enabled = False
            optpacynew = 0
        End If
        ' BtnNomfactu is only enabled when there is a name and optpacynew is 0; while a patient
        ' from the REST lookup is being entered (optpacynew 1) it stays disabled.
        If TxtNombres.Text.Trim <> String.Empty And optpacynew = 0 Then
            BtnNomfactu.Enabled = True
        ElseIf TxtNombres.Text.Trim <> String.Empty And optpacynew = 1 Then
            BtnNomfactu.Enabled = False
        ElseIf TxtNombres.Text.Trim = String.Empty And (optpacynew = 0 Or optpacynew = 1) Then
            BtnNomfactu.Enabled = False
        End If
    End Sub

    Private Sub BtnNomfactu_Click(sender As Object, e As EventArgs) Handles BtnNomfactu.Click
        ' The button disables itself so that it cannot run the lookup again until the name
        ' changes.
        BtnNomfactu.Enabled = False
        Try
            Wikonex()
            textfactura = String.Empty
            TxtDire.Clear()
            TxtRuc.Clear()
            TxtTelef.Clear()
            TxtMail.Clear()
            optpacynew = 0
            textfactura = "SELECT pctalia, pctcod, pctdir, pcttelc, pctmail, pctced FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            ' The patient code is taken as the last eight characters of the name box, matching the
            ' "alias / code" text written by the ID lookup; for example, a name ending in " /
            ' ABCD1234" searches for ABCD1234.
            cmdfactura.Parameters.AddWithValue("@pctcod", Strings.Right(TxtNombres.Text.Trim, 8))
            lectorfactu = cmdfactura.ExecuteReader
            While lectorfactu.Read
                TxtRuc.Text = lectorfactu("pctced")
                TxtDire.Text = lectorfactu("pctdir")
                TxtTelef.Text = lectorfactu("pcttelc")
                TxtMail.Text = lectorfactu("pctmail")
                capcodepacy = lectorfactu("pctcod")
            End While
            lectorfactu.Close()
            ' For the fixed value 9999999999 the customer boxes are locked, while any other value,
            ' including an empty one, leaves them editable.
            If TxtRuc.Text.Trim = "9999999999" Then
                TxtRuc.ReadOnly = True
                TxtDire.ReadOnly = True
                TxtTelef.ReadOnly = True
                TxtMail.ReadOnly = True
            ElseIf TxtRuc.Text.Trim <> "9999999999" Then
                TxtRuc.ReadOnly = False
                TxtDire.ReadOnly = False
                TxtTelef.ReadOnly = False
                TxtMail.ReadOnly = False
            End If
            If TxtRuc.Text.Trim Is String.Empty Then
                TxtRuc.Focus()
                optpacynew = 1
                capcodepacy = String.Empty
            Else
                optpacynew = 0
                BtnFacElec.Enabled = True
                BtnFacElec.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    Private Sub TxtRuc_GotFocus(sender As Object, e As EventArgs) Handles TxtRuc.GotFocus, TxtRuc.Click
        TxtRuc.SelectionStart = 0
        TxtRuc.SelectionLength = TxtRuc.TextLength
    End Sub
    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        ' Keys other than digits, Backspace and Enter call Numeros and are replaced with Chr(0),
        ' which the text box does not insert.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If
        If e.KeyChar = vbCr Then
            e.Handled = True
            ' Only 10- or 13-character entries are looked up; shorter or longer text does nothing
            ' when Enter is pressed.
            If Len(TxtRuc.Text.Trim) = 10 Or Len(TxtRuc.Text.Trim) = 13 Then
                capturuc = String.Empty
                capturuc = TxtRuc.Text.Trim
                Try
                    Wikonex()
                    ' The lookup only runs while the name box is empty; with a name already
                    ' present, Enter just moves on to the address.
                    If TxtNombres.Text.Trim Is String.Empty Then
                        textfactura = String.Empty
                        TxtNombres.Clear()
                        TxtDire.Clear()
                        TxtTelef.Clear()
                        TxtMail.Clear()
                        optpacynew = 0
                        If Len(TxtRuc.Text.Trim) = 13 Then
                            ' A 13-character RUC is matched on its first 10 characters, so
                            ' 1234567890001 looks up the patient stored as 1234567890.
                            capturuc = Mid(TxtRuc.Text.Trim, 1, 10)
                        End If
                        textfactura = "SELECT pctalia, pctcod, pctdir, pcttelc, pctmail FROM dbo.tbdsPacientes WHERE pctced=@pctced"
                        cmdfactura = Nothing
                        cmdfactura = New SqlCommand(textfactura, mainframe)
                        cmdfactura.Parameters.AddWithValue("@pctced", capturuc.Trim)
                        lectorfactu = cmdfactura.ExecuteReader
                        While lectorfactu.Read
                            ' The name box gets "alias / code", the form BtnNomfactu later splits
                            ' by taking the last eight characters.
                            TxtNombres.Text = lectorfactu("pctalia") & " / " & lectorfactu("pctcod")
                            TxtDire.Text = lectorfactu("pctdir")
                            TxtTelef.Text = lectorfactu("pcttelc")
                            TxtMail.Text = lectorfactu("pctmail")
                            capcodepacy = lectorfactu("pctcod")
                        End While
                        lectorfactu.Close()
                        ' With no local patient for this ID, the name is fetched from the REST
                        ' service whose base address is held in ApiCedula, with the ID appended.
                        If TxtNombres.Text.Trim Is String.Empty Then
                            '--Recupera datos desde la API--'
                            Dim clientapaciente = New RestClient(My.Settings.ApiCedula & capturuc.Trim)
                            ' A timeout of -1 makes RestSharp wait without a time limit, so the
                            ' form blocks until the service answers.
                            clientapaciente.Timeout = -1
                            Dim rqstpaciente = New RestRequest(Method.GET)
                            rqstpaciente.AddHeader("Accept", "application/json")
                            rqstpaciente.AddHeader("Authorization", " Bearer YOUR_API_TOKEN")
                            Dim responpaciente As IRestResponse = clientapaciente.Execute(rqstpaciente)
                            capnombres = String.Empty
                            If responpaciente.StatusCode = HttpStatusCode.OK Then
                                capnombres = responpaciente.Content
                            End If
                            ' An empty reply, from a non-OK status or no content, or a reply whose
                            ' characters 3 to 7 read "error", is treated as an unknown ID:
                            ' Cedulmal runs and focus returns to the ID box.
                            If capnombres.Trim Is String.Empty Or Mid(capnombres.Trim, 3, 5) = "error" Then
                                Cedulmal()
                                capturuc = String.Empty
                                TxtRuc.Focus()
                            ElseIf capnombres.Trim <> String.Empty And Mid(capnombres, 3, 5) <> "error" Then
                                textpaciente = String.Empty
                                loginombres = 0
                                '--Creo el código del paciente
                                textpaciente = "SELECT xapicedu FROM dbo.tbdsCadenas"
                                cmdpaciente = Nothing
                                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                                lectorpaciente = cmdpaciente.ExecuteReader
                                lectorpaciente.Read()
                                loginombres = lectorpaciente("xapicedu") + 1
                                lectorpaciente.Close()
                                textpaciente = String.Empty
                                textpaciente = "UPDATE dbo.tbdsCadenas SET xapicedu=@xapicedu"
                                cmdpaciente = Nothing
                                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                                cmdpaciente.Parameters.AddWithValue("@xapicedu", CStr(loginombres))
                                cmdpaciente.ExecuteNonQuery()
                                ' Setting optpacynew to 1 before the name box is filled makes the
                                ' TextChanged handler keep BtnNomfactu disabled for this new
                                ' patient.
                                optpacynew = 1
                                ' loginombres is reused here as a length: the trimmed response
                                ' length minus 72. For example, 120 characters gives 48 characters
                                ' read from position 70, where the name starts.
                                loginombres = Len(capnombres.Trim) - 72
                                capcodepacy = ""
                                ' Codpaciente is given an empty string, and its result gets the
                                ' PC: prefix to form the new patient's code.
                                capcodepacy = "PC:" & Codpaciente(capcodepacy)
                                ' Mid is 1-based, so the name is the text starting at character 70
                                ' of the reply, followed by the new code.
                                TxtNombres.Text = Mid(capnombres, 70, loginombres) & " / " & capcodepacy
                                TxtDire.Clear()
                                TxtMail.Clear()
                                TxtTelef.Clear()
                                TxtDire.Focus()
                            End If
                        End If
                    Else
                        TxtDire.Focus()
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then Wikclose()
                End Try
            End If
        End If
    End Sub
    Private Sub TxtRuc_TextChanged(sender As Object, e As EventArgs) Handles TxtRuc.TextChanged
        ' Clearing the ID while an address is present clears the name and contact boxes too, and
        ' clearing the name also fires its TextChanged handler.
        If TxtDire.Text.Trim <> String.Empty And TxtRuc.Text.Trim Is String.Empty Then
            TxtNombres.Clear()
            TxtDire.Clear()
            TxtMail.Clear()
            TxtTelef.Clear()
        End If
    End Sub

    Private Sub TxtDire_GotFocus(sender As Object, e As EventArgs) Handles TxtDire.GotFocus, TxtDire.Click
        TxtDire.SelectionStart = 0
        TxtDire.SelectionLength = TxtDire.TextLength
    End Sub
    Private Sub TxtDire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDire.KeyPress
        ' Addresses are upper-cased; Enter moves to e-mail, e-mail moves to phone, and phone
        ' enables the invoice button, giving a fixed order for entering data.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtMail.Focus()
        End If
    End Sub

    Private Sub TxtTelef_GotFocus(sender As Object, e As EventArgs) Handles TxtTelef.GotFocus, TxtTelef.Click
        TxtTelef.SelectionStart = 0
        TxtTelef.SelectionLength = TxtTelef.TextLength
    End Sub
    Private Sub TxtTelef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelef.KeyPress
        ' Phone numbers accept only digits, Backspace and Enter, with the same Numeros call and
        ' Chr(0) replacement used for the ID.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If
        If e.KeyChar = vbCr Then
            e.Handled = True
            ' Finishing the phone with Enter is the point where the entered customer data is taken
            ' as complete and the invoice button is enabled.
            BtnFacElec.Enabled = True
            BtnFacElec.Focus()
        End If
    End Sub

    Private Sub TxtMail_GotFocus(sender As Object, e As EventArgs) Handles TxtMail.GotFocus, TxtMail.Click
        TxtMail.SelectionStart = 0
        TxtMail.SelectionLength = TxtMail.TextLength
    End Sub
    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        ' The key is lower-cased first, so the allowed-character test below only needs lower-case
        ' letters.
        e.KeyChar = LCase(e.KeyChar)
        ' Characters outside letters, digits, the symbols listed, Backspace and Enter are marked
        ' handled and dropped without any message.
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890&.-_" & "@" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        End If
        If e.KeyChar = vbCr Then
            e.Handled = True
            TxtTelef.Focus()
        End If
    End Sub
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        ' Close ends the form without saving anything, since this part only fills the form and
        ' enables the invoice button.
        Close()
    End Sub
End Class
