' Fills a product line on the work-order form and saves it. A code typed in TxtProducto, or an
' exact description typed in TxtDescrip, is looked up in the product, discount and cost tables to
' fill the description, category, id, side flag and price. Pressing Enter then checks stock and
' inserts the line through sp_salesprodus. The lookup runs in a fixed order:
' TxtProducto_TextChanged fills the brand combo, Validararmazon decides whether a discount-table
' price applies and leaves a query or an empty string in the shared textproducto field, and
' Registro runs that query. Each database method calls Wikonex first and Wikclose in its Finally
' block, around the shared mainframe connection, while grid clicks and BtnProductos_Click move
' values into the editing boxes and FrmOrdenPresu.
Imports System.Data.SqlClient
Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter in the code box runs up to three stock queries to decide whether the line may be
    ''' added, then inserts it with sp_salesprodus and resets the entry boxes for the next product.
    ''' </summary>
    Private Sub TxtProducto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtProducto.KeyPress
        ' Every typed character is upper-cased before it reaches the box, so codes are always sent
        ' upper-case.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            ' Marking Enter as handled keeps it from being inserted into the text or sounding a
            ' beep.
            e.Handled = True
            TxtCargardatos.Text = 0
            ' An empty description means no product was resolved by the lookups, so nothing is
            ' checked or saved.
            If TxtDescrip.Text.Trim = String.Empty Then
                Exit Sub
            End If
            Try
                Wikonex()
                textauxiliar = String.Empty
                capstockactual = 0
                capcateactual = String.Empty
                capcodeactual = String.Empty
                '//////////////////////////////////////////////////////////////////////////////////////
                textauxiliar = "SELECT prdscode, prdscanti, prdscate FROM dbo.tbdsProdStock WHERE prdscate<>'ARMAZONES' AND prdscode=@codigo AND prdsmarca=@marca"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
                cmdauxiliar.Parameters.AddWithValue("@marca", CmbArmmarca.Text.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader()
                While lectorauxiliar.Read = True
                    capstockactual = lectorauxiliar("prdscanti")
                    capcateactual = lectorauxiliar("prdscate")
                End While
                lectorauxiliar.Close()
                'VALIDAR CERTIFICADOS TAMBIEN
                textauxiliar = "SELECT prdscode, prdscanti, prdscate FROM dbo.tbdsProdStock WHERE prdscate='CERTIFICADO' AND prdscode=@codigo"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader()
                While lectorauxiliar.Read = True
                    capstockactual = lectorauxiliar("prdscanti")
                    capcateactual = lectorauxiliar("prdscate")
                End While
                lectorauxiliar.Close()
                'VALIDAR LUNAS STOCKS SIN ARMAZON
                If (capcateactual = "VARIOS" Or capcateactual = "L. LECTURA") And capstockactual <= 0 Then
                    MdlMessage.Nostock()
                    TxtProducto.Focus()
                    Exit Sub
                End If
                'VALIDAR ARMAZONES CON STOCK
                If capcateactual = String.Empty Then
                    textauxiliar = "SELECT prdscode, prdscanti, prdscate FROM dbo.tbdsProdStock WHERE prdscate='ARMAZONES' AND prdscode=@codigo AND prdsmarca=@marca AND prdslocal=@local"
                    cmdauxiliar = Nothing
                    cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                    cmdauxiliar.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
                    cmdauxiliar.Parameters.AddWithValue("@marca", CmbArmmarca.Text.Trim)
                    cmdauxiliar.Parameters.AddWithValue("@local", optlocal.Trim)
                    lectorauxiliar = cmdauxiliar.ExecuteReader()
                    While lectorauxiliar.Read = True
                        capstockactual = lectorauxiliar("prdscanti")
                        capcateactual = lectorauxiliar("prdscate")
                    End While
                    lectorauxiliar.Close()
                    ' A frame stocked only at another local leaves the category empty and is
                    ' refused the same way as an unknown code.
                    If capcateactual = String.Empty Then
                        MdlMessage.Nostock()
                        TxtProducto.Focus()
                        Exit Sub
                    Else
                        If capcateactual = "ARMAZONES" And capstockactual <= 0 Then
                            MdlMessage.Nostock()
                            TxtProducto.Focus()
                            Exit Sub
                        End If
                    End If
                End If
                '///////////////////////////////////////////////////////////////////////////////////////
                cmdproducto = Nothing
                cmdproducto = New SqlCommand("sp_salesprodus", mainframe)
                cmdproducto.CommandType = CommandType.StoredProcedure
                ' The procedure gets "-" in place of a blank side or brand, so neither parameter
                ' is sent empty.
                If lado.Trim Is String.Empty Then
                    lado = "-"
                End If
                If CmbArmmarca.Text.Trim Is String.Empty Then
                    capmarcactual = "-"
                Else
                    If CmbArmmarca.Text.Trim <> String.Empty Then
                        capmarcactual = CmbArmmarca.Text.Trim
                    End If
                End If
                ' The values come straight from the boxes that Registro or Validararmazon filled.
                ' The category may carry the trailing "." that Validararmazon adds for
                ' discount-table items.
                With cmdproducto.Parameters
                    .AddWithValue("@chiusur", TxtUsuario.Text.Trim)
                    .AddWithValue("@cantidad", TxtCanti.Text.Trim)
                    .AddWithValue("@categoria", TxtCategoria.Text.Trim)
                    .AddWithValue("@identis", TxtId.Text)
                    .AddWithValue("@codigo", TxtProducto.Text.Trim)
                    .AddWithValue("@descrip", TxtDescrip.Text.Trim)
                    .AddWithValue("@lado", lado.Trim)
                    .AddWithValue("@stok", "-")
                    .AddWithValue("@marka", capmarcactual.Trim)
                    .AddWithValue("@local", optlocal.Trim)
                End With
                ' The insert runs only after every stock check above has passed, since each
                ' refusal leaves through Exit Sub first.
                cmdproducto.ExecuteNonQuery()
                TxtCargardatos.Text = 1
                TxtCategoria.Clear() : TxtId.Clear()
                ' Clearing TxtProducto raises TxtProducto_TextChanged with empty text, which
                ' clears the description and price again and returns before any query.
                TxtCanti.Text = "1" : TxtProducto.Clear()
                TxtDescrip.Clear() : TxtPrecio.Text = "0,00"
                TxtCargardatos.Text = 0
                ' Emptying the brand list means the next code starts without a stale brand, which
                ' the stock queries would otherwise use as @marca.
                CmbArmmarca.Items.Clear()
                DtgvProductos.Refresh()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                ' Finally also runs after the Exit Sub branches inside Try, so the stock-check
                ' refusals reach Wikclose as well.
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Each edit of the code box starts a fresh lookup. In order, work-order, credit or sale mode
    ''' the brand combo is filled first and the price is resolved through Validararmazon and
    ''' Registro.
    ''' </summary>
    Private Sub TxtProducto_TextChanged(sender As Object, e As EventArgs) Handles TxtProducto.TextChanged
        If TxtProducto.Text.Trim = String.Empty Then
            TxtDescrip.Clear()
            TxtPrecio.Text = "0,00"
            Exit Sub
        End If
        Try
            Wikonex()
            textproducto = String.Empty
            ' If none of the four option buttons is checked, textproducto stays empty and Registro
            ' returns at once.
            If OptOrden.Checked = True Or OptCredito.Checked = True Or OptVenta.Checked = True Then
                textproducto = String.Empty
                CmbArmmarca.Items.Clear()
                valicantimarca = 0
                '//////////////////////////////////////////////////////////////////
                textproducto = "SELECT prdmar FROM dbo.tbdsProductos WHERE prdcode=@codigo ORDER BY prdmar"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader()
                ' valicantimarca counts the brands found for the code and decides what follows:
                ' more than one asks the user to pick, exactly one is selected automatically, and
                ' none goes straight to Validararmazon with an empty brand.
                While lectorproducto.Read = True
                    CmbArmmarca.Items.Add(lectorproducto("prdmar"))
                    valicantimarca += 1
                End While
                lectorproducto.Close()
                If valicantimarca > 1 Then
                    ' With several brands the user is told to choose one. Validararmazon and
                    ' Registro still run below with no brand selected, and they run again from
                    ' CmbArmmarca_SelectedIndexChanged once a brand is picked.
                    MdlMessage.Marcasodt()
                    CmbArmmarca.Enabled = True
                    CmbArmmarca.Focus()
                ElseIf valicantimarca = 1 Then
                    ' Setting SelectedIndex from -1 to 0 raises CmbArmmarca_SelectedIndexChanged.
                    ' Validararmazon and Registro therefore run from that handler and are not
                    ' called again below.
                    CmbArmmarca.SelectedIndex = 0
                    ' The exit applies only when the automatic selection produced a brand, because
                    ' the selection handler has already done the lookup.
                    If CmbArmmarca.Text.Trim <> String.Empty Then Exit Sub
                End If

                '//////////////////////////////////////////////////////////////////
                Validararmazon()
            ElseIf OptCertificado.Checked = True Then
                textproducto = String.Empty
                ' Certificates skip the brand and discount steps, and this query filters on code
                ' only. Registro later leaves its price without the porcevaliva factor.
                textproducto = "SELECT p.prdid, p.prdcate, p.prdcode,  prdnomdis, p.prdmar, c.prdvpreven FROM dbo.tbdsProductos p INNER JOIN dbo.tbdsProdCostos c 
                                             ON c.prdvcode=p.prdcode 
                                             WHERE p.prdcode = @codigo AND p.prdcate='CERTIFICADO' AND c.prdvcate='CERTIFICADO'"

            End If

            ' Registro consumes whatever query is left in textproducto, and does nothing when that
            ' is empty.
            Registro()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub CmbArmmarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbArmmarca.SelectedIndexChanged
        If CmbArmmarca.Text.Trim = String.Empty Then
            Exit Sub
        End If
        Validararmazon()
        Registro()
        TxtProducto.Focus()
    End Sub
    ''' <summary>
    ''' Checks the discount table (tbdsProduDesto) for the code and chooses between its price and
    ''' the regular cost price. It communicates the choice to Registro only through textproducto.
    ''' </summary>
    Private Sub Validararmazon()
        Try
            Wikonex()
            ' textproducto still holds this query in the branch below, where it is executed again
            ' to read the discount price.
            textproducto = "SELECT prdcated, prdcoded, prdmard, prdpred FROM dbo.tbdsProduDesto WHERE prdcoded=@codigo"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            cmdproducto.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
            lectorproducto = cmdproducto.ExecuteReader()
            TxtCategoria.Text = String.Empty
            While lectorproducto.Read = True
                ' A "." is appended to the category so a discount-table item reads, for example,
                ' "ARMAZONES." rather than the plain "ARMAZONES" that Registro writes. If several
                ' rows match, the last one read wins.
                TxtCategoria.Text = lectorproducto("prdcated") & "."
            End While
            lectorproducto.Close()
            '//////////////////////////////////////////////////////////////////
            If TxtCategoria.Text.Trim = "ARMAZONES." And TxtCedula.Text.Trim = "9999999999" Then
                MdlMessage.Noventaconsumidor()
                TxtProducto.Clear() : TxtDescrip.Clear()
                TxtProducto.Focus()
                Exit Sub
            End If
            '//////////////////////////////////////////////////////////////////
            If TxtCategoria.Text.Trim Is String.Empty Then
                textproducto = "SELECT p.prdid, p.prdcate, p.prdcode,  prdnomdis, p.prdmar, c.prdvpreven FROM dbo.tbdsProductos p INNER JOIN dbo.tbdsProdCostos c 
                                                 ON c.prdvcode=p.prdcode 
                                                 WHERE p.prdcode = @codigo 
                                                 AND p.prdmar=@marca 
                                                 AND p.prdcate<>'ARMESTUCHE' 
                                                 AND p.prdcate<>'CERTIFICADO' 
                                                 AND c.prdvmarca=@marca
                                                 AND c.prdvcate<>'ARMESTUCHE' 
                                                 AND c.prdvcate<>'CERTIFICADO'"
            ElseIf TxtCategoria.Text.Trim <> String.Empty Then
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader()
                ' The discount price (prdpred) is multiplied by porcevaliva and passed through
                ' Normalizar twice. For example, a base of 20 with a factor of 1.15 becomes 23
                ' before normalizing.
                While lectorproducto.Read = True
                    TxtDescrip.Text = "ARMAZON  / " & lectorproducto("prdcoded")
                    lado = "SI"
                    precioprod = Decimal.Parse(lectorproducto("prdpred"))
                    precioprod = Normalizar(precioprod * porcevaliva)
                    TxtPrecio.Text = Normalizar(precioprod)
                End While
                lectorproducto.Close()
                ' auxcanti stays 0 when the frame has no stock row at this local, so the question
                ' below is not asked.
                auxcanti = 0
                '///////////////////////////////////////////////////////////////////////////
                textproducto = "SELECT prdscanti, prdscate, prdscode FROM dbo.tbdsProdStock WHERE prdscode=@codigo AND prdsmarca=@marca AND prdscate='ARMAZONES' AND prdslocal=@local"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
                cmdproducto.Parameters.AddWithValue("@marca", CmbArmmarca.Text.Trim)
                cmdproducto.Parameters.AddWithValue("@local", optlocal.Trim)
                lectorproducto = cmdproducto.ExecuteReader()
                While lectorproducto.Read = True
                    auxcanti = lectorproducto("prdscanti")
                End While
                lectorproducto.Close()
                ' Clearing textproducto makes Registro skip its query and keep the discount price
                ' already shown. This happens when there is no local stock or when the user
                ' answers Yes.
                textproducto = String.Empty
                ' With stock of at least 1, the user is asked whether to apply the discount.
                ' Answering No loads the regular cost price instead.
                If auxcanti >= 1 Then
                    response = MsgBox("EL CODIGO DEL ARMAZON EXISTE SIN DESCUENTO" & vbCrLf & vbCrLf & "¿DESEA APLICAR EL DESCUENTO AL ARMAZON?",
                                      MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                      Titulos() & " - PREGUNTA")
                    If response = MsgBoxResult.No Then
                        textproducto = "SELECT p.prdid, p.prdcate, p.prdcode,  prdnomdis, p.prdmar, c.prdvpreven FROM dbo.tbdsProductos p INNER JOIN dbo.tbdsProdCostos c 
                                                         ON c.prdvcode=p.prdcode 
                                                         WHERE p.prdcode = @codigo 
                                                         AND p.prdmar=@marca 
                                                         AND p.prdcate<>'ARMESTUCHE' 
                                                         AND p.prdcate<>'CERTIFICADO'
                                                         AND c.prdvmarca=@marca
                                                         AND c.prdvcate<>'ARMESTUCHE' 
                                                         AND c.prdvcate<>'CERTIFICADO'"
                        ' The regular query is run here and left in textproducto, so Registro runs
                        ' it once more and writes the same values.
                        cmdproducto = Nothing
                        cmdproducto = New SqlCommand(textproducto, mainframe)
                        cmdproducto.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
                        cmdproducto.Parameters.AddWithValue("@marca", CmbArmmarca.Text.Trim)
                        lectorproducto = cmdproducto.ExecuteReader()
                        While lectorproducto.Read = True
                            TxtCategoria.Text = lectorproducto("prdcate")
                            If TxtCategoria.Text.Trim = "ARMAZONES" Then
                                TxtDescrip.Text = "ARMAZON  / " & lectorproducto("prdcode")
                                TxtId.Text = lectorproducto("prdid")
                                lado = "SI"
                            ElseIf TxtCategoria.Text.Trim <> "ARMAZONES" Then
                                TxtDescrip.Text = lectorproducto("prdnomdis")
                                TxtId.Text = lectorproducto("prdid")
                                lado = "-"
                            End If
                            precioprod = Decimal.Parse(lectorproducto("prdvpreven"))
                            precioprod = Normalizar(precioprod * porcevaliva)
                            TxtPrecio.Text = Normalizar(precioprod)
                        End While
                        lectorproducto.Close()
                    End If
                End If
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
    ''' Runs the query that TxtProducto_TextChanged or Validararmazon left in textproducto and fills
    ''' category, description, id, side flag and price from its rows.
    ''' </summary>
    Private Sub Registro()
        If String.IsNullOrEmpty(textproducto) Then Exit Sub
        Try
            Wikonex()
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            cmdproducto.Parameters.AddWithValue("@codigo", TxtProducto.Text.Trim)
            ' All three parameters are always added, because textproducto may be the certificate
            ' query (code only) or the cost query (code and brand).
            cmdproducto.Parameters.AddWithValue("@marca", CmbArmmarca.Text.Trim)
            cmdproducto.Parameters.AddWithValue("@local", Trim(optlocal))
            lectorproducto = cmdproducto.ExecuteReader()
            While lectorproducto.Read = True
                TxtCategoria.Text = lectorproducto("prdcate")
                ' Frames get a generated "ARMAZON  / code" description and side "SI". Every other
                ' category uses prdnomdis and side "-", which the save step later passes as @lado.
                If TxtCategoria.Text.Trim = "ARMAZONES" Then
                    TxtDescrip.Text = "ARMAZON  / " & lectorproducto("prdcode")
                    TxtId.Text = lectorproducto("prdid")

                    lado = "SI"
                ElseIf TxtCategoria.Text.Trim <> "ARMAZONES" Then
                    TxtDescrip.Text = lectorproducto("prdnomdis")
                    TxtId.Text = lectorproducto("prdid")
                    lado = "-"
                End If
                precioprod = Decimal.Parse(lectorproducto("prdvpreven"))
                ' Certificates keep the stored sale price. Every other category is multiplied by
                ' porcevaliva and normalized, so a base of 10 with a factor of 1.12 becomes 11.2
                ' before Normalizar.
                If TxtCategoria.Text.Trim <> "CERTIFICADO" Then
                    precioprod = Normalizar(precioprod * porcevaliva)
                End If

                TxtPrecio.Text = Normalizar(precioprod)
            End While
            lectorproducto.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub TxtDescrip_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDescrip.KeyPress
        ' Upper-cases typed characters so the exact-match search on prdnomdis compares upper-case
        ' text.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtDescrip_TextChanged(sender As Object, e As EventArgs) Handles TxtDescrip.TextChanged
        ' The search starts only after at least 5 characters and only while the code box is empty.
        ' This stops the code box filled below from triggering it again.
        If Len(TxtDescrip.Text.Trim) >= 5 And TxtProducto.Text.Trim Is String.Empty Then
            textproducto = String.Empty
            vrproducto = String.Empty
            ' The brand list is reset and locked until TxtProducto_TextChanged fills it again for
            ' the code that is found.
            CmbArmmarca.Items.Clear()
            CmbArmmarca.Enabled = False
            Try
                Wikonex()
                ' The match is on exact description, and only the first returned code is used.
                ' With no match nothing is filled in.
                textproducto = "SELECT prdcode FROM dbo.tbdsProductos WHERE prdnomdis = @descrip"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@descrip", TxtDescrip.Text.Trim)
                lectorrepuesto = cmdproducto.ExecuteReader()
                If lectorrepuesto.Read() Then
                    vrproducto = lectorrepuesto("prdcode")
                End If
                lectorrepuesto.Close()
                ' Exit Sub inside Try still passes through Finally, so the connection is closed
                ' even when nothing matches.
                If vrproducto.Trim = String.Empty Then Exit Sub
                '/////////////////////////////////////////////////////////////////////////// 
                TxtProducto.Text = vrproducto.Trim
                TxtProducto.Focus()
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
    ''' Clicking or entering the description box selects all of its text, so typing replaces the old
    ''' description.
    ''' </summary>
    Private Sub TxtDescrip_GotFocus(sender As Object, e As EventArgs) Handles TxtDescrip.Click, TxtDescrip.GotFocus
        TxtDescrip.SelectionStart = 0
        TxtDescrip.SelectionLength = TxtDescrip.TextLength
    End Sub


    ''' <summary>
    ''' Loads the nearby or far/multifocal data when opcpresu is 1, works out buscafinal from the
    ''' order label, and then opens FrmOrdenPresu with the history values it reads.
    ''' </summary>
    Private Sub BtnProductos_Click(sender As Object, e As EventArgs) Handles BtnProductos.Click
        If opcpresu = 1 And (OptVla.Checked = True Or OptMla.Checked = True) Then
            Cargalejanosymulti()
            '////////////////////////////////////////////////////////////////////////////////////////
        ElseIf opcpresu = 1 And OptVca.Checked = True Then
            Cargacercanos()
        End If
        If LbllOdt.Text.Trim <> "-" Then
            ' Mid takes five characters starting at position 5. A label whose characters 5 to 9
            ' are 16620 gives 16620, which is at least 16617, so buscafinal keeps the whole label,
            ' while smaller numbers set it to "-".
            numanterior = Integer.Parse(Mid(LbllOdt.Text.Trim, 5, 5))
            If numanterior >= 16617 Then
                buscafinal = LbllOdt.Text.Trim
            Else
                buscafinal = "-"
            End If
        Else
            numanterior = 0
            buscafinal = "-"
        End If
        ' opcpresu is reset so that a second click does not reload the nearby or far/multifocal
        ' data.
        opcpresu = 0
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        ' When a history number is present, it and codipacy are handed over through reclhisto and
        ' reclpacy, and the matching vision option is checked on FrmOrdenPresu.
        If numrxfinhistory.Trim <> String.Empty Then
            reclhisto = numrxfinhistory.Trim
            reclpacy = codipacy.Trim
            TxtCargardatos.Text = "0"
            FrmOrdenPresu.TxtUsrp.Text = TxtUsuario.Text.Trim
            FrmOrdenPresu.MdiParent = MdiPrincipal
            If OptVca.Checked = True Then
                FrmOrdenPresu.OptCerca.Checked = True
            ElseIf OptVla.Checked = True Then
                FrmOrdenPresu.OptVlejos.Checked = True
            ElseIf OptMla.Checked = True Then
                FrmOrdenPresu.OptMulti.Checked = True
            End If
            FrmOrdenPresu.OptLconta.Enabled = True
            FrmOrdenPresu.Show()
            Exit Sub
        ElseIf numrxfinhistory.Trim Is String.Empty And (OptVenta.Checked = True Or OptOrden.Checked = True) Then
            reclhisto = "HS:0001"
            TxtCargardatos.Text = "0"
            FrmOrdenPresu.TxtUsrp.Text = TxtUsuario.Text.Trim
            FrmOrdenPresu.MdiParent = MdiPrincipal
            FrmOrdenPresu.Show()
        End If
    End Sub
    ''' <summary>
    ''' RowIndex -1 is the header row and is ignored. Every other click copies the row's cells into
    ''' the editing boxes by fixed column position, so reordering the grid columns would fill the
    ''' wrong boxes.
    ''' </summary>
    Private Sub DtgvProductos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvProductos.CellClick
        If e.RowIndex > -1 Then
            capfila = e.RowIndex
            With DtgvProductos.Rows(capfila)
                capcatepro = Trim(.Cells(2).Value)
                capcodepro = Trim(.Cells(4).Value)
                capubica = Trim(.Cells(15).Value)
                TxtCodecambi.Text = .Cells(4).Value
                TxtPreucambi.Text = Normalizar(.Cells(6).Value)
                ' Cells 6, 7, 8 and 10 pass through Normalizar, while cell 3 and cell 4 are copied
                ' as they are.
                TxtDestocambi.Text = Normalizar(.Cells(7).Value)
                TxtTotacambi.Text = Normalizar(.Cells(8).Value)
                '///////////////////////////////
                TxtPreuor.Text = Normalizar(.Cells(6).Value)
                TxtPremeno.Text = Normalizar(.Cells(10).Value)
                TxtCangrilla.Text = .Cells(3).Value
                capcate = Trim(.Cells(2).Value)
                TxtPreucambi.Focus()
            End With
            ' Only LENTES rows fill TxtLentes with the code and label the side from cell 15. A
            ' cell value X shows "LADO X", and any other category just clears TxtLentes.
            If capcatepro.Trim = "LENTES" Then
                TxtLentes.Clear()
                TxtLentes.Text = capcodepro.Trim
                Label70.Text = "LADO " & capubica.Trim
            Else
                TxtLentes.Clear()
            End If
        End If
    End Sub
End Class
