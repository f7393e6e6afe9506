' Fills the invoice form's customer fields from the patient table and the work-order tables,
' reached through a patient code, an order number or a sale number. Selecting a row in DtgvLista
' loads that document's detail lines, totals and invoice status, and decides whether the customer
' fields can still be edited. The remaining handlers drive data entry: the name field looks a
' patient up by its trailing code, and the RUC field looks a patient up by ID number or falls back
' to an external REST ID service to create a new patient. Every database path calls Wikonex before
' its queries and Wikclose afterwards, sharing the mainframe connection. The module-level fields
' capcodepacy and optpacynew carry the chosen patient and the new-patient flag between handlers.
Imports System.Data.SqlClient
Imports System.Net
Imports RestSharp
Partial Public Class FrmFactura
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Picks one lookup path, checked in this order: TxtPaciente, then TxtOrden, then TxtVenta. The
    ''' order and sale paths first resolve the patient code from tbdsOrdTrabajo and then run the
    ''' same patient query as the first path.
    ''' </summary>
    Private Sub Datospacy()
        Try
            Wikonex()
            If TxtPaciente.Text.Trim <> String.Empty Then
                textpaciente = String.Empty
                ' The patient code is taken as the last 8 characters of the field, so for "ABC /
                ' 12345678" the query gets "12345678".
                capcodepacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail, pctcod FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                ' The name is shown as "alias / code", the same shape that BtnNomfactu_Click later
                ' cuts with Right(…, 8).
                TxtNombres.Text = lectorpaciente("pctalia") & " / " & capcodepacy.Trim
                TxtRuc.Text = lectorpaciente("pctced")
                TxtDire.Text = lectorpaciente("pctdir")
                TxtTelef.Text = lectorpaciente("pcttelc")
                TxtMail.Text = lectorpaciente("pctmail")
                lectorpaciente.Close()
            ElseIf TxtOrden.Text.Trim <> String.Empty Then
                ' Order numbers are stored in ordnum with an "ODT:" prefix, so typing "150"
                ' searches for "ODT:150".
                textpaciente = String.Empty
                textpaciente = "SELECT ordcodcli, ordnum FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@ordnum", "ODT:" & TxtOrden.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                capcodepacy = lectorpaciente("ordcodcli")
                lectorpaciente.Close()
                textpaciente = String.Empty
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail, pctcod FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                TxtNombres.Text = lectorpaciente("pctalia") & " / " & capcodepacy.Trim
                TxtRuc.Text = lectorpaciente("pctced")
                TxtDire.Text = lectorpaciente("pctdir")
                TxtTelef.Text = lectorpaciente("pcttelc")
                TxtMail.Text = lectorpaciente("pctmail")
                lectorpaciente.Close()
            ElseIf TxtVenta.Text.Trim <> String.Empty Then
                textpaciente = String.Empty
                textpaciente = "SELECT ordcodcli, ordnum FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                ' Sale numbers share the ordnum column of tbdsOrdTrabajo but carry a "VDT:"
                ' prefix.
                cmdpaciente.Parameters.AddWithValue("@ordnum", "VDT:" & TxtVenta.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                ' The client code from the order becomes the key for the patient query that
                ' follows.
                capcodepacy = lectorpaciente("ordcodcli")
                lectorpaciente.Close()
                textpaciente = String.Empty
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail, pctcod FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                TxtNombres.Text = lectorpaciente("pctalia") & " / " & capcodepacy.Trim
                TxtRuc.Text = lectorpaciente("pctced")
                TxtDire.Text = lectorpaciente("pctdir")
                TxtTelef.Text = lectorpaciente("pcttelc")
                TxtMail.Text = lectorpaciente("pctmail")
                lectorpaciente.Close()
            End If
        Catch ex As Exception
            ' Any failure, such as an unmatched code making the reader column access throw, ends
            ' up here and shows only the message.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Clicks on the header row come in with RowIndex -1 and are ignored. Any other row loads the
    ''' document whose number is in its first cell.
    ''' </summary>
    Private Sub DtgvLista_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvLista.CellClick
        If e.RowIndex > -1 Then
            tipobuscar = String.Empty
            tipobuscar = DtgvLista.Rows(e.RowIndex).Cells(0).Value
            textauxiliar = String.Empty
            TxtDocum.Text = tipobuscar.Trim
            ' Resets the new-patient flag, so the name field's TextChanged handler treats the
            ' loaded customer as an existing patient.
            optpacynew = 0
            Try
                Wikonex()
                textauxiliar = "SELECT odtid, odtdetcate, odtdetcode, odtdetnom, odtdetcanti, odtdetpret, odtdettotal, odtdetdescrip, " &
                                       "odtdetpren, odtdetdescu, odtid " &
                                       "FROM dbo.tbdsOrdDetalle WHERE odtdetord=@odtdetord"
                ' The grid is unbound and the shared dataset cleared before refilling, so stale
                ' tables from a previous click do not stay behind as Tables(0).
                DtgvDetalle.DataSource = Nothing
                actadp = Nothing
                actset.Clear()
                actset.Tables.Clear()
                actadp = New SqlDataAdapter(textauxiliar, mainframe)
                actadp.SelectCommand.Parameters.AddWithValue("@odtdetord", tipobuscar.Trim)
                actadp.Fill(actset)
                ' Columns follow the SELECT order: 0 odtid, 1 category, 2 code, 3 name, 4
                ' quantity, 5 unit price, 6 total, 7 description, 8 unit price, 9 discount, 10
                ' odtid again.
                acttable.Table = actset.Tables(0)
                DtgvDetalle.DataSource = acttable
                With DtgvDetalle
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
                    ' Only category, code, product and total stay visible. The hidden columns
                    ' still hold values for other code that reads the grid.
                    .Columns(0).Visible = False
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                    .Columns(7).Visible = False
                    .Columns(8).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                ' The category of the first detail line decides the treatment of the whole
                ' document.
                capcatecrt = DtgvDetalle.Rows(0).Cells(1).Value
                If capcatecrt.Trim <> "CERTIFICADO" Then
                    For i = 0 To DtgvDetalle.Rows.Count - 1 Step 1
                        ' Unless the category is CERTIFICADO, line totals and discounts are
                        ' divided by porcevaliva in place. For example, if porcevaliva held 1.12,
                        ' a total of 11.20 would become 10.00 before Normalizar.
                        DtgvDetalle.Rows(i).Cells(6).Value = Normalizar(DtgvDetalle.Rows(i).Cells(6).Value / porcevaliva)
                        DtgvDetalle.Rows(i).Cells(9).Value = Normalizar(DtgvDetalle.Rows(i).Cells(9).Value / porcevaliva)
                    Next
                End If
                textauxiliar = String.Empty
                textauxiliar = "SELECT ordnum, ordusr, ordfec, ordtotal, ordabono, ordsaldo, ordsubto, orddesc, ordbase, ordiva, " &
                                "ordfpago " &
                                "FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@ordnum", tipobuscar.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader
                lectorauxiliar.Read()
                txtAodt.Text = lectorauxiliar("ordnum")
                TxtAfecha.Text = lectorauxiliar("ordfec")
                TxtAusr.Text = lectorauxiliar("ordusr")
                TxtDodt.Text = lectorauxiliar("ordtotal")
                TxtDabo.Text = lectorauxiliar("ordabono")
                TxtDtotal.Text = lectorauxiliar("ordsaldo")
                ' The gross subtotal adds the discount back to the stored subtotal: ordsubto 90
                ' and orddesc 10 give basefv 100.
                basefv = Decimal.Parse(lectorauxiliar("ordsubto")) + Decimal.Parse(lectorauxiliar("orddesc"))
                subto = Puntos2(basefv)
                descu = Puntos2(lectorauxiliar("orddesc"))
                basef = Puntos2(lectorauxiliar("ordbase"))
                iva = Puntos2(lectorauxiliar("ordiva"))
                totfac = Puntos2(lectorauxiliar("ordtotal"))
                ' These totals and the payment form stay in fields for later use by the rest of
                ' the form.
                fpagos = lectorauxiliar("ordfpago")
                lectorauxiliar.Close()
                textfactura = String.Empty
                textfactura = "SELECT facorden, facnum FROM dbo.tbdsFactura WHERE facorden=@facorden"
                cmdfactura = Nothing
                cmdfactura = New SqlCommand(textfactura, mainframe)
                cmdfactura.Parameters.AddWithValue("@facorden", TxtDocum.Text.Trim)
                lectorfactu = cmdfactura.ExecuteReader
                ' "-" marks that no invoice was found. If several invoices reference the order,
                ' the loop leaves the last facnum read.
                numfactu = "-"
                While lectorfactu.Read()
                    numfactu = lectorfactu("facnum")
                End While
                lectorfactu.Close()
                ' An invoiced order locks the customer fields and disables modify and electronic
                ' invoicing. An uninvoiced order unlocks them.
                If numfactu.Trim <> "-" Then
                    lblCondi.Text = "FACTURADO EN: " & numfactu.Trim
                    lblCondi.Visible = True
                    TxtNombres.ReadOnly = True
                    TxtDire.ReadOnly = True
                    TxtRuc.ReadOnly = True
                    TxtTelef.ReadOnly = True
                    TxtMail.ReadOnly = True
                    BtnModificar.Enabled = False
                    BtnFacElec.Enabled = False
                ElseIf numfactu.Trim = "-" Then
                    lblCondi.Visible = False
                    TxtNombres.ReadOnly = False
                    TxtDire.ReadOnly = False
                    TxtRuc.ReadOnly = False
                    TxtTelef.ReadOnly = False
                    TxtMail.ReadOnly = False
                    BtnModificar.Enabled = True
                    BtnFacElec.Enabled = True
                End If
                ' This check runs after the invoice check and overrides it. Any balance text other
                ' than "0,00" locks the form again with "NO SE PUEDE FACTURAR".
                If TxtDtotal.Text.Trim <> "0,00" Then
                    lblCondi.Text = "NO SE PUEDE FACTURAR"
                    lblCondi.Visible = True
                    TxtNombres.ReadOnly = True
                    TxtDire.ReadOnly = True
                    TxtRuc.ReadOnly = True
                    TxtTelef.ReadOnly = True
                    TxtMail.ReadOnly = True
                    BtnModificar.Enabled = False
                    BtnFacElec.Enabled = False
                End If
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
    ''' Selects the whole text on click or focus, so typing replaces the current value.
    ''' </summary>
    Private Sub TxtNombres_GotFocus(sender As Object, e As EventArgs) Handles TxtNombres.Click, TxtNombres.GotFocus
        TxtNombres.SelectionStart = 0
        TxtNombres.SelectionLength = TxtNombres.TextLength
    End Sub
    Private Sub TxtNombres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNombres.KeyPress
        ' Upper-cases each typed character as it is entered.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtNombres_TextChanged(sender As Object, e As EventArgs) Handles TxtNombres.TextChanged
        ' A trimmed length of exactly 1 means a new name is being started. The dependent fields
        ' are cleared and the patient is treated as existing again.
        If Len(TxtNombres.Text.Trim) = 1 Then
            TxtRuc.Clear()
            TxtDire.Clear()
            TxtMail.Clear()
            TxtTelef.Clear()
            BtnFacElec.Enabled = False
            optpacynew = 0
        End If
        ' The lookup button is enabled only for a non-empty name while optpacynew is 0. When
        ' optpacynew is 1, the name came from the ID service and has no row to look up yet.
        If TxtNombres.Text.Trim <> String.Empty And optpacynew = 0 Then
            BtnNomfactu.Enabled = True
        ElseIf TxtNombres.Text.Trim <> String.Empty And optpacynew = 1 Then
            BtnNomfactu.Enabled = False
        ElseIf TxtNombres.Text.Trim = String.Empty And (optpacynew = 0 Or optpacynew = 1) Then
            BtnNomfactu.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Looks up the patient whose code is the last 8 characters of the name field and fills RUC,
    ''' address, phone and mail from it.
    ''' </summary>
    Private Sub BtnNomfactu_Click(sender As Object, e As EventArgs) Handles BtnNomfactu.Click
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
            cmdfactura.Parameters.AddWithValue("@pctcod", Microsoft.VisualBasic.Right(TxtNombres.Text.Trim, 8))
            lectorfactu = cmdfactura.ExecuteReader
            ' If the code matches no row, the loop never runs and the fields stay cleared.
            While lectorfactu.Read()
                TxtRuc.Text = lectorfactu("pctced")
                TxtDire.Text = lectorfactu("pctdir")
                TxtTelef.Text = lectorfactu("pcttelc")
                TxtMail.Text = lectorfactu("pctmail")
                capcodepacy = lectorfactu("pctcod")
            End While
            lectorfactu.Close()
            ' The fixed RUC value 9999999999 makes the contact fields read-only. Any other value,
            ' including empty, leaves them editable.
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
            If TxtRuc.Text.Trim Is String.Empty Then 'No hay ruc en tbdsPacientes
                TxtRuc.Focus()
                ' With no RUC on file, the patient is flagged as new and the code is dropped, so
                ' the RUC must be entered and resolved through TxtRuc_KeyPress.
                optpacynew = 1
                capcodepacy = String.Empty
            Else 'Hay ruc en tbdsPacientes
                optpacynew = 0
                BtnFacElec.Enabled = True
                BtnFacElec.Focus()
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
    Private Sub TxtRuc_GotFocus(sender As Object, e As EventArgs) Handles TxtRuc.Click, TxtRuc.GotFocus
        TxtRuc.SelectionStart = 0
        TxtRuc.SelectionLength = TxtRuc.TextLength
    End Sub
    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        ' Only digits, Backspace and Enter pass through. Any other key calls Numeros and is
        ' replaced with Chr(0).
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter triggers a lookup only for 10- or 13-character entries. Other lengths do
            ' nothing.
            If Len(TxtRuc.Text.Trim) = 10 Or Len(TxtRuc.Text.Trim) = 13 Then
                capturuc = String.Empty
                capturuc = TxtRuc.Text.Trim
                Try
                    Wikonex()
                    ' The lookup runs only when no name is loaded yet. Otherwise Enter just moves
                    ' focus to the address.
                    If TxtNombres.Text.Trim Is String.Empty Then
                        textfactura = String.Empty
                        TxtNombres.Clear()
                        TxtDire.Clear()
                        TxtTelef.Clear()
                        TxtMail.Clear()
                        optpacynew = 0
                        ' A 13-character RUC is reduced to its first 10 characters before
                        ' searching pctced: "1234567890001" becomes "1234567890".
                        If Len(TxtRuc.Text.Trim) = 13 Then
                            capturuc = Mid(TxtRuc.Text.Trim, 1, 10)
                        End If
                        textfactura = "SELECT pctalia, pctcod, pctdir, pcttelc, pctmail FROM dbo.tbdsPacientes WHERE pctced=@pctced"
                        cmdfactura = Nothing
                        cmdfactura = New SqlCommand(textfactura, mainframe)
                        cmdfactura.Parameters.AddWithValue("@pctced", capturuc.Trim)
                        lectorfactu = cmdfactura.ExecuteReader
                        While lectorfactu.Read()
                            TxtNombres.Text = lectorfactu("pctalia") & " / " & lectorfactu("pctcod")
                            TxtDire.Text = lectorfactu("pctdir")
                            TxtTelef.Text = lectorfactu("pcttelc")
                            TxtMail.Text = lectorfactu("pctmail")
                            capcodepacy = lectorfactu("pctcod")
                        End While
                        lectorfactu.Close()
                        ' When no local patient matched, the ID number is sent to the service at
                        ' My.Settings.ApiCedula. A Timeout of -1 is passed to the RestClient.
                        If TxtNombres.Text.Trim Is String.Empty Then
                            Dim client As New RestClient(My.Settings.ApiCedula & capturuc.Trim)
                            client.Timeout = -1
                            Dim request As New RestRequest(Method.GET)
                            request.AddHeader("Accept", "application/json")
                            request.AddHeader("Authorization", " Bearer YOUR_API_TOKEN")
                            capnombres = String.Empty
                            Dim response As IRestResponse = client.Execute(request)
                            ' Only an HTTP 200 response body is kept. Any other status leaves
                            ' capnombres empty, which the next check treats as invalid.
                            If response.StatusCode = HttpStatusCode.OK Then
                                capnombres = response.Content
                            End If
                            ' The ID is rejected when the body is empty or when characters 3 to 7
                            ' read "error". Cedulmal is called and focus goes back to the RUC
                            ' field.
                            If capnombres.Trim Is String.Empty Or Mid(capnombres.Trim, 3, 5) = "error" Then
                                Cedulmal()
                                capturuc = String.Empty
                                TxtRuc.Focus()
                            ElseIf capnombres.Trim <> String.Empty And Mid(capnombres, 3, 5) <> "error" Then
                                textpaciente = String.Empty
                                loginombres = 0
                                textpaciente = "SELECT xapicedu FROM dbo.tbdsCadenas"
                                cmdpaciente = Nothing
                                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                                lectorpaciente = cmdpaciente.ExecuteReader
                                lectorpaciente.Read()
                                ' Every accepted service response increments the xapicedu counter
                                ' in tbdsCadenas by reading it, adding 1 and writing it back.
                                loginombres = lectorpaciente("xapicedu") + 1
                                lectorpaciente.Close()
                                textpaciente = String.Empty
                                ' The UPDATE has no WHERE clause, so it sets xapicedu on every row
                                ' of tbdsCadenas.
                                textpaciente = "UPDATE dbo.tbdsCadenas SET xapicedu='" & loginombres & "'"
                                cmdpaciente = Nothing
                                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                                cmdpaciente.ExecuteNonQuery()
                                optpacynew = 1
                                newpacys = String.Empty
                                capascii = 0
                                ' The name is copied from the response starting at character 70
                                ' and stops at the first double quote (ASCII 34). If no quote
                                ' appears, copying runs to the end of the content.
                                For indice As Integer = 70 To Len(capnombres)
                                    capascii = Asc(Mid(capnombres, indice, 1))
                                    If capascii = 34 Then Exit For
                                    newpacys = newpacys & Mid(capnombres, indice, 1)
                                Next
                                capcodepacy = ""
                                ' The new patient gets a code built by Codpaciente with a "PC:"
                                ' prefix. It is only shown in the name field here, and optpacynew
                                ' 1 marks it as not yet stored.
                                capcodepacy = "PC:" & Codpaciente(capcodepacy)
                                TxtNombres.Text = newpacys & " / " & capcodepacy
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
                    If Not IsDBNull(mainframe) Then
                        Wikclose()
                    End If
                End Try
            End If
        End If
    End Sub
    Private Sub TxtRuc_TextChanged(sender As Object, e As EventArgs) Handles TxtRuc.TextChanged
        ' Clearing the RUC while an address is loaded wipes the whole customer block, so a
        ' half-replaced customer is not left on screen.
        If TxtDire.Text.Trim <> String.Empty And TxtRuc.Text.Trim Is String.Empty Then
            TxtNombres.Clear()
            TxtDire.Clear()
            TxtMail.Clear()
            TxtTelef.Clear()
        End If
    End Sub
    Private Sub TxtDire_GotFocus(sender As Object, e As EventArgs) Handles TxtDire.Click, TxtDire.GotFocus
        TxtDire.SelectionStart = 0
        TxtDire.SelectionLength = TxtDire.TextLength
    End Sub
    Private Sub TxtDire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDire.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Enter moves from address to mail. Mail goes on to phone, and phone goes on to the
        ' invoice button.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtMail.Focus()
        End If
    End Sub
    Private Sub TxtTelef_GotFocus(sender As Object, e As EventArgs) Handles TxtTelef.Click, TxtTelef.GotFocus
        TxtTelef.SelectionStart = 0
        TxtTelef.SelectionLength = TxtTelef.TextLength
    End Sub
    Private Sub TxtTelef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelef.KeyPress
        ' Same digits-only filter as the RUC field. Enter here also enables and focuses
        ' BtnFacElec, ending the entry sequence.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnFacElec.Enabled = True
            BtnFacElec.Focus()
        End If
    End Sub
    Private Sub TxtMail_GotFocus(sender As Object, e As EventArgs) Handles TxtMail.Click, TxtMail.GotFocus
        TxtMail.SelectionStart = 0
        TxtMail.SelectionLength = TxtMail.TextLength
    End Sub
    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        ' The key is lower-cased first, so the filter only needs lower-case letters. Characters
        ' outside the list, including spaces, are swallowed through Handled.
        e.KeyChar = LCase(e.KeyChar)
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890&.-_@" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTelef.Focus()
        End If
    End Sub
End Class
