' Manages the product lines of a work order: it lists the current user's temporary sale lines,
' deletes a line, lets the user change a line's price and discount, and recomputes the discount
' sum, subtotal, IVA, total and delivery date. Every change goes to the database first. Setting
' TxtCargardatos to "1" then reloads the grid, and the reload runs Sumardescuentos and
' Sumartotales, which goes on to Costos and Decimalitos. These steps share their running sums and
' totals through form-level fields such as sumtotprod, totales and newdescu, so the order of calls
' matters. Nuevo separately resets the patient, prescription and frame-measure inputs.
#Region "Imports"

Imports System.Data.SqlClient

#End Region

Partial Public Class FrmOrdenTrabajo
    Inherits Form

    ''' <summary>
    ''' Only a click in column 0 deletes a line. The data columns start at index 1, in the order of
    ''' the SELECT in TxtCargardatos_TextChanged.
    ''' </summary>
    Private Sub DtgvProductos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvProductos.CellContentClick
        If e.ColumnIndex = 0 Then
            ' Cell 4 holds vtmpcode, the product code that identifies the line to delete.
            codgrilla = Trim(DtgvProductos.Rows(e.RowIndex).Cells(4).Value)
            Try
                Wikonex()
                cmdproducto = Nothing
                ' mainframe is the SqlConnection; Wikonex() runs before the command and Wikclose()
                ' runs in Finally.
                cmdproducto = New SqlCommand("sp_delventaodt", mainframe)
                cmdproducto.CommandType = CommandType.StoredProcedure
                With cmdproducto.Parameters
                    .AddWithValue("@elimcode", codgrilla.Trim)
                    .AddWithValue("@codusa", TxtUsuario.Text.Trim)
                End With
                cmdproducto.ExecuteNonQuery()
                ' Cycling the text through "", "0", "1" and "0" fires TextChanged each time, so
                ' the "1" step forces a grid reload even if the box already held "1". The final
                ' "0" runs the Else branch, which leaves BtnRegistrar disabled.
                TxtCargardatos.Clear()
                TxtCargardatos.Text = "0"
                TxtCargardatos.Text = "1"
                TxtCargardatos.Text = "0"
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
            ' Clears the price-change editor so no values from the deleted line remain, then
            ' recomputes the sums from the reloaded grid.
            TxtPreuor.Clear()
            TxtDestocambi.Clear()
            TxtCangrilla.Clear()
            TxtPreucambi.Clear()
            TxtDescu.Clear()
            TxtTotacambi.Clear()
            BtnCambi.Enabled = False
            Sumardescuentos()
            Sumartotales()
        End If
    End Sub
    ''' <summary>
    ''' Returns the patient, prescription and frame-measure inputs to their blank starting state and
    ''' disables the patient-related groups and buttons.
    ''' </summary>
    Private Sub Nuevo()

        GroupBox4.Enabled = False
        GroupBox5.Enabled = False
        grpRxFi.Enabled = False
        TxtCity.Visible = False
        BtnPaciente.Enabled = False
        PictureBox4.Visible = True
        PictureBox5.Visible = True
        Label4.Visible = True
        Label5.Visible = True
        TxtFecnac.Visible = True
        TxtEdad.Visible = True
        TxtCliente.Visible = False
        TxtCedula.Clear()
        TxtFecnac.Clear()
        TxtEdad.Clear()
        TxtDire.Clear()
        TxtCity.Clear()
        TxtTelef.Clear()
        TxtCelu.Clear()
        TxtProv.Clear()
        TxtLutraba.Clear()
        TxtOcupa.Clear()
        TxtProfe.Clear()
        ChkVinculo.Checked = False
        ChkVinculo.Enabled = False
        TxtNomvinc.ReadOnly = True
        TxtNomvinc.Clear()
        CmbEmprevin.SelectedIndex = -1
        CmbEmprevin.Enabled = False
        BtnVinculo.Enabled = False
        TxtOptica.Clear()
        DtpOptica.Value = Now
        BtnOptica.Enabled = False
        RxfodEsf.Clear()


        RxfodCyl.Clear()
        RxfodEje.Clear()
        RxfodAv.Clear()
        RxfoiEsf.Clear()
        RxfoiCyl.Clear()
        RxfoiEje.Clear()
        RxfoiAv.Clear()
        RxfDp.Clear()
        RxfAlt.Clear()
        RxfAdd.Clear()
        TxtNasceder.Clear()
        TxtNasceizq.Clear()
        TxtNasleder.Clear()
        TxtNasleizq.Clear()
        TxtAltcder.Clear()
        TxtAltcizq.Clear()
        TxtAltmder.Clear()
        TxtAltmizq.Clear()
        TxtInterce.Clear()
        TxtInterle.Clear()
        TxtPuente.Clear()
        TxtHbox.Clear()
        TxtVbox.Clear()
        TxtDiam.Clear()
        TxtPano.Clear()
        TxtPanto.Clear()
        TxtVertice.Clear()
        TxtEspejo.Clear()
        OptVla.Checked = False
        OptVca.Checked = False
        OptMla.Checked = False
        ' Resets two form-level counters along with the visible fields, so a new order starts from
        ' zero.
        opcexout = 0
        descumple = 0

    End Sub
    ''' <summary>
    ''' Reloads the grid only when the text is exactly "1". Any other value, including the
    ''' intermediate values set by the callers, disables BtnRegistrar.
    ''' </summary>
    Private Sub TxtCargardatos_TextChanged(sender As Object, e As EventArgs) Handles TxtCargardatos.TextChanged
        If Trim(TxtCargardatos.Text) = "1" Then
            Try
                Wikonex()
                DtgvProductos.DataSource = Nothing
                findcatego = String.Empty
                ' ORDER BY vtmpcate keeps each category's rows together, and Sumartotales relies
                ' on that to count delivery days once per category.
                findcatego = "SELECT vtmpcodeusr, vtmpcate, vtmpcanti, vtmpcode, vtmpnom, vtmppreu, vtmpdescu, vtmptotal, vtmpdias, vtmpprem, vtmppren, 
                                vtmppret, vtmpsub, vtmpdest, vtmplado, vtmstok, vtmmarka FROM dbo.tbdsVtaTemp WHERE vtmpcodeusr=@codusr ORDER BY vtmpcate"
                venproduadp = Nothing
                ' Clearing the DataSet first makes Fill replace the previous rows instead of
                ' appending to them.
                venproduset.Clear()
                venproduadp = New SqlDataAdapter(findcatego, mainframe)
                venproduadp.SelectCommand.Parameters.AddWithValue("@codusr", TxtUsuario.Text.Trim)
                venproduadp.Fill(venproduset)
                venprodutable.Table = venproduset.Tables(0)
                DtgvProductos.DataSource = venprodutable
                ' Columns 1 to 17 follow the SELECT order. The sums read cell 2 (category), cell 9
                ' (days), cell 13 (total without IVA) and cell 14 (discount without IVA).
                With DtgvProductos
                    .Columns(1).HeaderText = "USUARIO"
                    .Columns(2).HeaderText = "CATEGORIA"
                    .Columns(3).HeaderText = "CANT."
                    .Columns(4).HeaderText = "CODIGO"
                    .Columns(5).HeaderText = "PRODUCTO"
                    .Columns(6).HeaderText = "PRECIO UNIT."
                    .Columns(7).HeaderText = "DESC."
                    .Columns(8).HeaderText = "PRECIO FINAL"
                    .Columns(9).HeaderText = "DIAS"
                    .Columns(10).HeaderText = "PRECIO MENOR"
                    .Columns(11).HeaderText = "PRECIO NORMAL"
                    .Columns(12).HeaderText = "PRECIO CON DESCUENTO"
                    .Columns(13).HeaderText = "TOTAL SIN IVA"
                    .Columns(14).HeaderText = "DESCTO SIN IVA"
                    .Columns(15).HeaderText = "UBICACION"
                    .Columns(16).HeaderText = "DISPONIBLE"
                    .Columns(17).HeaderText = "MARKA"
                    .Columns(1).Width = 10
                    .Columns(2).Width = 10
                    .Columns(3).Width = 33
                    .Columns(4).Width = 70
                    .Columns(5).Width = 145
                    .Columns(6).Width = 55
                    .Columns(7).Width = 45
                    .Columns(8).Width = 55
                    .Columns(9).Width = 10
                    .Columns(10).Width = 10
                    .Columns(11).Width = 10
                    .Columns(12).Width = 10
                    .Columns(13).Width = 10
                    .Columns(14).Width = 10
                    .Columns(15).Width = 10
                    .Columns(16).Width = 70
                    .Columns(17).Width = 10
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    ' The hidden columns still carry the values that the sum methods read.
                    .Columns(1).Visible = False
                    .Columns(2).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False
                    .Columns(11).Visible = False
                    .Columns(12).Visible = False
                    .Columns(13).Visible = False
                    .Columns(14).Visible = False
                    .Columns(15).Visible = False
                    .Columns(17).Visible = False
                End With
                ' The bank list for transfers is loaded only while porceiva is 0.
                If porceiva = 0 Then
                    textauxiliar = "SELECT empbco FROM dbo.tbdsFinanprise"
                    cmdauxiliar = Nothing
                    cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                    lectorauxiliar = cmdauxiliar.ExecuteReader
                    CmbTransfer.Items.Clear()
                    While lectorauxiliar.Read
                        CmbTransfer.Items.Add(lectorauxiliar("empbco"))
                    End While
                    lectorauxiliar.Close()
                End If
                Sumardescuentos()
                Sumartotales()
                ' If cash was already entered, the change in the product list voids it. The cash
                ' payment detail is deleted, the amount is reset to "0,00" and the payment sums
                ' are redone.
                If Trim(TxtEfectivo.Text.Trim) <> "0,00" Then
                    Delepaymendetail(acrom.Trim, TxtUsuario.Text.Trim, codipacy.Trim, "EFECTIVO")
                    TxtEfectivo.Text = "0,00"
                    ChkEfectivo.Checked = False
                    Sumarpagos()
                End If
                ' Payment entry and registration are enabled only after a successful reload.
                GroupBox8.Enabled = True
                GroupBox11.Enabled = True
                BtnRegistrar.Enabled = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        Else
            ' Any value other than "1" leaves the order unregisterable until the next reload.
            BtnRegistrar.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Sums cell 14 (discount without IVA) over every grid row and shows the result in TxtDescu. An
    ''' empty grid gives 0.
    ''' </summary>
    Private Sub Sumardescuentos()
        numfilades = 0
        sumdescu = 0D
        For Each Total As DataGridViewRow In DtgvProductos.Rows
            sumdescu = sumdescu + CDec(DtgvProductos.Rows(numfilades).Cells(14).Value)
            numfilades = numfilades + 1
        Next
        TxtDescu.Clear()
        TxtDescu.Text = Normalizar(sumdescu)
    End Sub
    ''' <summary>
    ''' Sums cell 13 into sumtotprod and derives the delivery day count, then runs Costos and
    ''' Decimalitos, in that order, to set the totals.
    ''' </summary>
    Private Sub Sumartotales()
        numfilatotal = 0
        sumtotprod = 0D
        sumidias = 0
        capcates = String.Empty
        For Each Total As DataGridViewRow In DtgvProductos.Rows
            With DtgvProductos.Rows(numfilatotal)
                sumtotprod = sumtotprod + CDec(.Cells(13).Value)
                ' Days are added only when the category differs from the previous row's category,
                ' so each category counts its first row's days. For example, LUNA(3), LUNA(3),
                ' ARMAZON(1) gives 4 days.
                If Not capcates = Trim(.Cells(2).Value) Then
                    sumidias = Convert.ToInt32(sumidias + CDec(.Cells(9).Value))
                End If
                capcates = Trim(.Cells(2).Value)
                numfilatotal = numfilatotal + 1
            End With
        Next
        currentime = TimeOfDay()
        ' From 17:00 on, the day count grows by one.
        If currentime >= "17:00" Or currentime >= "05:00 PM" Then
            sumidias += 1
        End If
        validardia = DateAdd(DateInterval.Day, sumidias, Now)
        diadomingo = validardia.ToString("dddd").ToLower()
        ' The weekday name is checked in both Spanish and English. A Sunday date gets 2 more days
        ' and a Monday date gets 1 more, so both move to Tuesday.
        If diadomingo = "domingo" Or diadomingo = "sunday" Then
            sumidias += 2
            LblEntrega.Text = String.Empty
            LblEntrega.Text = "Día " + Format(DateAdd(DateInterval.Day, sumidias, Now), "Long Date")
            validardia = DateAdd(DateInterval.Day, sumidias, Now)
        ElseIf diadomingo = "lunes" Or diadomingo = "monday" Then
            sumidias += 1
            LblEntrega.Text = String.Empty
            LblEntrega.Text = "Día " + Format(DateAdd(DateInterval.Day, sumidias, Now), "Long Date")
            validardia = DateAdd(DateInterval.Day, sumidias, Now)
        Else
            LblEntrega.Text = "Día " + Format(DateAdd(DateInterval.Day, sumidias, Now), "Long Date")
        End If


        ' Costos must run first because Decimalitos reads TxtTotal and TxtSubto as Costos leaves
        ' them.
        Costos()
        Decimalitos()
    End Sub
    ''' <summary>
    ''' Computes subtotal, base, IVA and total from sumtotprod and writes each one back to its text
    ''' box.
    ''' </summary>
    Private Sub Costos()
        TxtSubto.Clear()
        TxtSubto.Text = Normalizar(sumtotprod)
        ' Parsing the formatted text back makes the subtotal carry the same rounding as the number
        ' the user sees.
        subtotales = CDec(Normalizar(CDec(TxtSubto.Text.Trim)))
        valorbase = subtotales
        TxtBase.Clear()
        TxtBase.Text = Normalizar(valorbase)
        ' The first row's category decides the IVA for the whole order. When the base is "0,00",
        ' capcategocrt keeps its earlier value.
        If Not TxtBase.Text.Trim = "0,00" Then
            capcategocrt = String.Empty
            capcategocrt = DtgvProductos.Rows(0).Cells(2).Value
        End If
        If capcategocrt <> "CERTIFICADO" Then
            ' porcevaliva is used as a multiplier. With a base of 100,00 and porcevaliva 1,12, IVA
            ' is 12,00 and the total is 112,00. CERTIFICADO orders get no IVA.
            valoriva = valorbase * (porcevaliva - 1)
        Else
            valoriva = 0D
        End If
        TxtIva.Clear()
        TxtIva.Text = Normalizar(valoriva)
        totales = valorbase + valoriva

        TxtTotal.Clear()
        TxtTotal.Text = Normalizar(totales)
    End Sub
    ''' <summary>
    ''' Nudges the total away from certain cents endings, then shows the full total as still owed.
    ''' </summary>
    Private Sub Decimalitos()
        ' TxtTotal must contain a comma-separated decimal part, as Costos writes it, or index 1
        ' does not exist.
        decimalito = Split(TxtTotal.Text.Trim, ",")
        If CInt(decimalito(1)) = 99 Or
            CInt(decimalito(1)) = 89 Or
            CInt(decimalito(1)) = 79 Or
            CInt(decimalito(1)) = 69 Or
            CInt(decimalito(1)) = 59 Or
            CInt(decimalito(1)) = 49 Or
            CInt(decimalito(1)) = 39 Or
            CInt(decimalito(1)) = 29 Or
            CInt(decimalito(1)) = 19 Or
            CInt(decimalito(1)) = 9 Then
            ' For cents of 09, 19 and so on up to 99, the subtotal is raised by 0,01. For cents of
            ' 01, it is lowered by 0,01. The IVA and total are then recomputed from the adjusted
            ' subtotal.
            sumtotprod = CDec(sumtotprod + CDbl(CDec(0.01)))
            totales = CDec(CDbl(CDec(TxtSubto.Text.Trim)) + CDec(CDbl(CDec(0.01))))
            sumtotprod = totales
        ElseIf CInt(decimalito(1)) = 1 Then
            sumtotprod = CDec(sumtotprod - CDbl(CDec(0.01)))
            totales = CDec(CDbl(CDec(TxtSubto.Text.Trim)) - CDec(CDbl(CDec(0.01))))
            sumtotprod = totales
        End If
        ' Costos always runs again, so TxtTotal reflects any adjustment. When no adjustment
        ' applies, it gives the same result as before.
        Costos()
        totales = CDec(TxtTotal.Text.Trim)
        ' Before any payment, the amount still owed equals the total, shown as a negative value in
        ' red.
        TxtDiferencia.Text = FormatNumber(totales * -1, 2)
        TxtDiferencia.ForeColor = Color.Red
        Label28.ForeColor = Color.Red
        Label28.Text = "FALTAN :"

        GroupBox13.Enabled = True
        GroupBox15.Enabled = True
    End Sub
    ''' <summary>
    ''' Whichever of the four boxes raised the event, the text of TxtPreucambi is the text that gets
    ''' selected.
    ''' </summary>
    Private Sub TxtPreucambi_GotFocus(sender As Object, e As EventArgs) Handles TxtPreucambi.GotFocus, TxtPreucambi.Click, TxtPreuor.GotFocus, TxtPreuor.Click, TxtPremeno.GotFocus, TxtPremeno.Click, TxtCangrilla.GotFocus, TxtCangrilla.Click
        TxtPreucambi.SelectionStart = 0
        TxtPreucambi.SelectionLength = TxtPreucambi.TextLength
    End Sub

    Private Sub TxtPreucambi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPreucambi.KeyPress, TxtPreuor.KeyPress, TxtPremeno.KeyPress, TxtCangrilla.KeyPress
        ' Only digits, '.', ',', Backspace and Enter are let through. Any other key is blanked
        ' out.
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPreucambi.Text = Normalizar(TxtPreucambi.Text.Trim)
            newdescu = CDec(TxtDestocambi.Text.Trim)
            newprecio = CDec(TxtPreucambi.Text.Trim)
            newprecio -= newdescu
            TxtTotacambi.Text = Normalizar(newprecio)
            BtnCambi.Enabled = True
            BtnCambi.Focus()
        End If
        ' Either separator becomes a comma appended to the current text. The Backspace and End
        ' keystrokes sent here are processed after the handler returns.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = DirectCast(sender, TextBox).Text.Trim
            longinum = Len(capnumer)
            DirectCast(sender, TextBox).Clear()
            DirectCast(sender, TextBox).Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub

    Private Sub TxtPreucambi_TextChanged(sender As Object, e As EventArgs) Handles TxtPreucambi.TextChanged, TxtPreuor.TextChanged, TxtPremeno.TextChanged, TxtCangrilla.TextChanged
        ' Emptying the new price resets the discount to "0,00" and disables confirmation until a
        ' new price is entered.
        If TxtPreucambi.Text.Trim Is String.Empty Then
            TxtPreucambi.Clear()
            TxtDestocambi.Text = "0,00"
            TxtTotacambi.Clear()
            BtnCambi.Enabled = False
        End If
    End Sub

    Private Sub TxtDestocambi_GotFocus(sender As Object, e As EventArgs) Handles TxtDestocambi.GotFocus, TxtDestocambi.Click
        TxtDestocambi.SelectionStart = 0
        TxtDestocambi.SelectionLength = TxtDestocambi.TextLength
    End Sub

    ''' <summary>
    ''' Applies the same key filter and separator handling as the price boxes. Enter here also
    ''' recomputes the line price from TxtPreucambi.
    ''' </summary>
    Private Sub TxtDestocambi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDestocambi.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDestocambi.Text = Normalizar(TxtDestocambi.Text.Trim)
            newdescu = CDec(TxtDestocambi.Text.Trim)
            newprecio = CDec(TxtPreucambi.Text.Trim)
            newprecio -= newdescu
            TxtTotacambi.Text = Normalizar(newprecio)
            BtnCambi.Enabled = True
            BtnCambi.Focus()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtDestocambi.Text.Trim
            longinum = Len(capnumer)
            TxtDestocambi.Clear()
            TxtDestocambi.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Checks the new price and discount against the original and minimum prices, then stores the
    ''' change and reloads the grid. BtnCambi is disabled at the start, and a rejected change leaves
    ''' it disabled until Enter is pressed again.
    ''' </summary>
    Private Sub BtnCambi_Click(sender As Object, e As EventArgs) Handles BtnCambi.Click
        BtnCambi.Enabled = False
        codgrilla = TxtCodecambi.Text.Trim
        precgrilla = CDec(TxtPreuor.Text.Trim)
        precnewgrilla = CDec(TxtPreucambi.Text.Trim)
        descugrilla = CDec(TxtDestocambi.Text.Trim)
        premingrilla = CDec(TxtPremeno.Text.Trim)
        cantigrilla = CDec(TxtCangrilla.Text.Trim)
        ' Lowering the unit price is never accepted. The original price is restored and the later
        ' check exits before anything is stored.
        If precnewgrilla < precgrilla Then
            Valormal()
            TxtPreucambi.Text = TxtPreuor.Text.Trim
            TxtPreucambi.Focus()
        ElseIf precnewgrilla = precgrilla Then
            newdescu = precgrilla - descugrilla
            ' At the original price, a discount down to the minimum price (TxtPremeno) is allowed.
            ' Going lower needs a registered user's key, which FrmAutorizar leaves in autorizarkey.
            If newdescu < premingrilla Then
                FrmAutorizar.ShowDialog()
                If Keyuser(Encriptar(autorizarkey)) <> String.Empty Then
                    newprecio = CDec(Normalizaro(precnewgrilla - descugrilla))
                    TxtTotacambi.Text = Normalizaro(newprecio)
                Else
                    Badkey()
                    Valormal()
                    TxtDestocambi.Text = "0,00"
                    TxtTotacambi.Text = TxtPreucambi.Text.Trim
                    Exit Sub
                End If
            Else
                newprecio = CDec(Normalizaro(precnewgrilla - descugrilla))
                TxtTotacambi.Text = Normalizaro(newprecio)
            End If
        ElseIf precnewgrilla > precgrilla Then
            newdescu = precnewgrilla - descugrilla
            If newdescu < precgrilla Then
                Valormal()
                TxtDestocambi.Text = "0,00"
                TxtTotacambi.Text = TxtPreucambi.Text.Trim
                Exit Sub
            Else
                newprecio = CDec(Normalizaro(precnewgrilla - descugrilla))
                TxtTotacambi.Text = Normalizaro(newprecio)
            End If
        End If
        ' Only the lowered-price case reaches this point without storing anything, because every
        ' other rejection has already exited.
        If precnewgrilla < precgrilla Then
            Exit Sub
        End If
        newtotal = CDec(Normalizaro(cantigrilla * newprecio))
        newdescu = 0D
        ' Quantity and discount are taken out of IVA before Descontar runs. For example, 2 × 11,20
        ' / 1,12 gives 20,00. newdescu now holds the discount without IVA, no longer the net unit
        ' price.
        newsubto = (cantigrilla * CDec(TxtTotacambi.Text.Trim)) / porcevaliva
        newdescu = (cantigrilla * descugrilla) / porcevaliva
        Descontar()
        ' Setting the text from "" to "1" triggers the reload, which recomputes every sum with the
        ' changed line.
        TxtCargardatos.Clear()
        TxtCargardatos.Text = "1"
        TxtCodecambi.Clear()
    End Sub


End Class
