' Lets the user tick received lens orders that have not been invoiced yet and register them under
' one supplier invoice. Activated fills the supplier combo and the order grid. Selecting the
' supplier fills its tax id and sequence, and Enter in the invoice number may fill the
' authorization. BtnCarga sums the ticked costs into TxtSubto, whose TextChanged derives base, VAT
' and total, and TxtTrans can add transport on top of that total. BtnRegistra writes the invoice
' header and then links each ticked order to it, sharing module-level state such as capcodepro,
' numfila and the mainframe connection.
Imports System.Data.SqlClient

Public Class SrptSoliLenteElens
    ''' <summary>
    ''' Holds the header command first and is then rebuilt once for each ticked order that is
    ''' linked.
    ''' </summary>
    Dim cmdfactura As New SqlCommand
    Dim sumfactus As Decimal
    ''' <summary>
    ''' These amounts carry values from TxtSubto_TextChanged to TxtTrans_KeyPress, which reads total
    ''' when adding transport.
    ''' </summary>
    Dim subto, baseimp, iva, total As Decimal
    Dim numelens As String
    ''' <summary>
    ''' Stops Activated from reloading until OtraPantalla clears it.
    ''' </summary>
    Dim cargado As Boolean
    ''' <summary>
    ''' Activated fires every time the form regains focus. The order list is loaded the first time
    ''' and again after the user has been on another screen, so ticks already made are kept while
    ''' only a message box takes the focus.
    ''' </summary>
    Private Sub SrptSoliLenteElens_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        If cargado Then Exit Sub
        cargado = True
        Try
            Wikonex()
            CmbProve.Items.Clear()
            textprovee = String.Empty
            ' Only one supplier code is queried. If no row comes back, setting SelectedIndex to 0
            ' raises an exception that the Catch shows.
            textprovee = "SELECT prvemp, prvcod FROM dbo.tbdsProvee WHERE prvcod='PR.30013'"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            lectorprovee = cmdprovee.ExecuteReader
            Do While lectorprovee.Read = True
                CmbProve.Items.Add(lectorprovee.Item("prvemp") & " - " & lectorprovee.Item("prvcod"))
            Loop
            lectorprovee.Close()
            ' Setting the index fires CmbProve_SelectedIndexChanged, which sets capcodepro and
            ' fills TxtRuc and TxtSecu. Disabling the combo keeps that supplier fixed.
            CmbProve.SelectedIndex = 0
            CmbProve.Enabled = False

            textordent = String.Empty
            ' Lists only orders that have an order number, have no invoice yet and are marked
            ' RECIBIDO. The cost is kept so BtnCarga can sum it.
            textordent = "SELECT sltordelen, sltncosto FROM dbo.tbdsSolicitud WHERE sltordelen<>'-' AND sltfactu='-' AND sltfecsoli='RECIBIDO' ORDER BY sltordelen"
            ordenadp = Nothing
            ' The dataset and its tables are cleared, so a reload builds a fresh table instead of
            ' appending rows to the old one.
            ordenset.Clear()
            ordenset.Tables.Clear()
            DtgvOrden.DataSource = Nothing
            ordenadp = New SqlDataAdapter(textordent, mainframe)
            ordenadp.Fill(ordenset)
            ordentable = ordenset.Tables(0)
            DtgvOrden.DataSource = ordentable
            ' Index 0 is the tick column that the other methods read as Boolean, so the bound
            ' order and cost columns sit at 1 and 2.
            With DtgvOrden
                .Columns(1).HeaderText = "ORDEN ELENS"
                .Columns(1).Width = 80
                .Columns(1).ReadOnly = True
                .Columns(2).HeaderText = "COSTO"
                .Columns(2).Visible = False
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    Private Sub SrptSoliLenteElens_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = System.Drawing.Image.FromFile(Base)
        Icon = My.Resources.logo
        ' Listening to the parent's child activation lets OtraPantalla notice when another screen
        ' takes over. The handler is removed when the form closes.
        If MdiParent IsNot Nothing Then AddHandler MdiParent.MdiChildActivate, AddressOf OtraPantalla
    End Sub

    ''' <summary>
    ''' Another screen may receive or invoice orders, so the list loads again when the user comes
    ''' back.
    ''' </summary>
    Private Sub OtraPantalla(sender As Object, e As EventArgs)
        ' Once a different child is active, the next Activated reloads the grid, and ticks made
        ' before leaving are lost.
        If MdiParent IsNot Nothing AndAlso MdiParent.ActiveMdiChild IsNot Me Then cargado = False
    End Sub

    Private Sub SrptSoliLenteElens_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If MdiParent IsNot Nothing Then RemoveHandler MdiParent.MdiChildActivate, AddressOf OtraPantalla
    End Sub

    Private Sub CmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProve.SelectedIndexChanged
        If CmbProve.Text.Trim <> String.Empty Then
            capcodepro = String.Empty
            ' The supplier code is the last 8 characters of the item text "name - code". For
            ' example, "X - PR.30013" gives "PR.30013".
            capcodepro = Strings.Right(CmbProve.Text.Trim, 8)
            Try
                Wikonex()
                textprovee = String.Empty
                textprovee = "SELECT prvruc, prvsecu FROM dbo.tbdsProvee WHERE prvcod=@prvcod"
                cmdprovee = Nothing
                cmdprovee = New SqlCommand(textprovee, mainframe)
                cmdprovee.Parameters.AddWithValue("@prvcod", capcodepro.Trim)
                lectorprovee = cmdprovee.ExecuteReader
                ' The result of Read is not checked. With no matching row, Item throws and the
                ' Catch shows the message.
                lectorprovee.Read()
                TxtRuc.Text = lectorprovee.Item("prvruc")
                TxtSecu.Text = lectorprovee.Item("prvsecu")
                lectorprovee.Close()
                TxtFactu.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    Private Sub TxtFactu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFactu.KeyPress
        ' Only digits, Backspace and Enter pass. Any other key calls Numeros and is replaced by
        ' Chr(0), so nothing is typed.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Two tax ids get their sequence and authorization filled automatically. The first
            ' uses the last 8 digits of the invoice number as its sequence, and the second uses a
            ' fixed sequence. For any other tax id the user types TxtSri.
            If TxtRuc.Text.Trim = "1700000000001" Then
                TxtSecu.Clear()
                TxtSecu.Text = Strings.Right(TxtFactu.Text.Trim, 8)
                ' The date is passed as dd/MM/yyyy text. A non-empty result enables BtnRegistra
                ' through TxtSri_TextChanged.
                TxtSri.Text = Autorizarsri(Format(DtpFecha.Value, "dd/MM/yyyy"), TxtRuc.Text.Trim, TxtFactu.Text.Trim, TxtSecu.Text.Trim)
            End If
            If TxtRuc.Text.Trim = "1790827356001" Then
                TxtSecu.Clear()
                TxtSecu.Text = "20082010"
                TxtSri.Text = Autorizarsri(Format(DtpFecha.Value, "dd/MM/yyyy"), TxtRuc.Text.Trim, TxtFactu.Text.Trim, TxtSecu.Text.Trim)
            End If
        End If
    End Sub

    Private Sub BtnRegistra_Click(sender As Object, e As EventArgs) Handles BtnRegistra.Click
        ' The button is disabled at once to block a second submission. It is re-enabled only on
        ' error, because success closes the form.
        BtnRegistra.Enabled = False
        Try
            Wikonex()
            cmdfactura = Nothing
            cmdfactura = New SqlCommand("usp_facturaenca", mainframe)
            cmdfactura.CommandType = CommandType.StoredProcedure

            With cmdfactura.Parameters
                .AddWithValue("@cmpcod", capcodepro.Trim)
                .AddWithValue("@cmpruc", TxtRuc.Text.Trim)
                ' The invoice number is split into parts. For example, "001002000000123" gives
                ' "001-002" for cmpcfac and "000000123" (the last 9 digits) for cmpnfac.
                .AddWithValue("@cmpcfac", Mid(TxtFactu.Text.Trim, 1, 3) & "-" & Mid(TxtFactu.Text.Trim, 4, 3))
                .AddWithValue("@cmpnfac", Strings.Right(TxtFactu.Text.Trim, 9))
                .AddWithValue("@cmpnum", TxtFactu.Text.Trim)
                .AddWithValue("@cmpsri", TxtSri.Text.Trim)
                .AddWithValue("@cmpfem", DtpFecha.Value)
                .AddWithValue("@cmphor", DtpFecha.Value.Hour)
                .AddWithValue("@cmpfev", DtpFecha.Value)
                .AddWithValue("@cmpest", "PENDIENTE")
                .AddWithValue("@cmppar", "1")
                ' Amounts are parsed from the text boxes, so the total shown, including any
                ' transport, is stored as both the total and the balance.
                .AddWithValue("@cmpsub", Puntos(Decimal.Parse(TxtSubto.Text.Trim)))
                .AddWithValue("@cmpdesc", 0)
                .AddWithValue("@cmpbase", Puntos(Decimal.Parse(TxtBase.Text.Trim)))
                .AddWithValue("@cmpiva", Puntos(Decimal.Parse(TxtIva.Text.Trim)))
                .AddWithValue("@cmptot", Puntos(Decimal.Parse(TxtTotal.Text.Trim)))
                .AddWithValue("@cmpret", "0")
                .AddWithValue("@cmpdev", "0")
                .AddWithValue("@cmpabo", "0")
                .AddWithValue("@cmpsld", Puntos(Decimal.Parse(TxtTotal.Text.Trim)))
            End With

            ' The header is written before any order is linked. No transaction wraps these calls,
            ' so a failure in the loop leaves the header and any earlier links in place.
            cmdfactura.ExecuteNonQuery()

            numfila = 0
            numelens = String.Empty
            ' Rows are addressed through numfila, which advances in step with the loop. EndEdit
            ' commits a tick that is still being edited so that it is counted.
            For Each fila As DataGridViewRow In DtgvOrden.Rows
                DtgvOrden.EndEdit()
                ' Each ticked row links its order number to the typed invoice number through
                ' usp_facturaelens.
                If DtgvOrden.Rows(numfila).Cells(0).Value = True Then
                    numelens = Trim(DtgvOrden.Rows(numfila).Cells(1).Value)
                    cmdfactura = Nothing
                    cmdfactura = New SqlCommand("usp_facturaelens", mainframe)
                    cmdfactura.CommandType = CommandType.StoredProcedure

                    With cmdfactura.Parameters
                        .AddWithValue("@numorden", numelens)
                        .AddWithValue("@numfactura", TxtFactu.Text.Trim)
                    End With

                    cmdfactura.ExecuteNonQuery()
                End If
                numfila = numfila + 1
            Next
            ' Ingresos runs only after every link has succeeded, and then the form closes.
            Ingresos()
            Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            BtnRegistra.Enabled = True
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try

    End Sub

    ''' <summary>
    ''' Registration stays possible only while an authorization is present.
    ''' </summary>
    Private Sub TxtSri_TextChanged(sender As Object, e As EventArgs) Handles TxtSri.TextChanged
        If TxtSri.Text.Trim = String.Empty Then
            BtnRegistra.Enabled = False
        Else
            BtnRegistra.Enabled = True
        End If
    End Sub

    Private Sub BtnCarga_Click(sender As Object, e As EventArgs) Handles BtnCarga.Click
        BtnCarga.Enabled = False
        numfila = 0
        sumfactus = 0
        For Each fila As DataGridViewRow In DtgvOrden.Rows
            DtgvOrden.EndEdit()
            If DtgvOrden.Rows(numfila).Cells(0).Value = True Then
                ' The hidden costs of the ticked rows are summed. For example, costs of 40 and 60
                ' give 100. Writing the sum to TxtSubto triggers the tax calculation.
                sumfactus += Decimal.Parse(DtgvOrden.Rows(numfila).Cells(2).Value)
            End If
            numfila = numfila + 1
        Next
        TxtSubto.Text = Normalizar(sumfactus)
    End Sub

    Private Sub TxtSubto_TextChanged(sender As Object, e As EventArgs) Handles TxtSubto.TextChanged
        If TxtSubto.Text.Trim <> String.Empty Then
            subto = Decimal.Parse(TxtSubto.Text.Trim)
            ' The base equals the subtotal as passed through Normalizar, and VAT is 12% of it. For
            ' example, 100,00 gives IVA 12,00 and a total of 112,00.
            baseimp = Normalizar(subto)
            TxtBase.Text = Normalizar(baseimp)
            iva = baseimp * 0.12
            TxtIva.Text = Normalizar(iva)
            total = baseimp + iva
            TxtTotal.Text = Normalizar(total)
        End If
    End Sub

    Private Sub TxtTrans_TextChanged(sender As Object, e As EventArgs) Handles TxtTrans.TextChanged
        If TxtTrans.Text.Trim = String.Empty Then
            ' An emptied transport box resets to 0,00 with all of its text selected, so the next
            ' digits replace it.
            TxtTrans.Text = "0,00"
            TxtTrans.SelectionStart = 0
            TxtTrans.SelectionLength = TxtTrans.TextLength
            TxtTrans.Focus()
        End If
    End Sub

    Private Sub TxtTrans_GotFocus(sender As Object, e As EventArgs) Handles TxtTrans.GotFocus, TxtTrans.Click
        ' Selecting everything on focus or click lets a new amount overwrite the old one.
        TxtTrans.SelectionStart = 0
        TxtTrans.SelectionLength = TxtTrans.TextLength
    End Sub

    Private Sub TxtTrans_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTrans.KeyPress
        ' Digits, point, comma, Backspace and Enter are allowed. Both separators are accepted
        ' because the next block turns them into a comma.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            subto = 0
            ' Transport is added on top of the computed total, after VAT, so it is not taxed. For
            ' example 112,00 + 5,00 = 117,00. Any later change to TxtSubto recomputes TxtTotal
            ' without it, so transport must be entered after the selection is loaded.
            subto = total + Decimal.Parse(TxtTrans.Text.Trim)
            TxtTotal.Text = Normalizar(subto)
            TxtTotal.Focus()
        End If
        'Tips de Decimales
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtTrans.Text.Trim
            longinum = Len(capnumer)
            TxtTrans.Clear()
            TxtTrans.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
        'Fin Tips Decimales
    End Sub
End Class
