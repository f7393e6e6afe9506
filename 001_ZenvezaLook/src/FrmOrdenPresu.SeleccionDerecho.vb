' Builds the right-eye lens options of a quote and confirms the first option. BtnSelDer_Click
' checks bodega stock for a narrow set of single-vision lenses. It then writes the lens held in
' mdlVariables into the first free of three option slots and prices it with the extras checked in
' CmbAdicion2 and the factor porcevaliva. Each slot keeps its extras as a string of
' "CODE:description*" entries in TxtCadN, which BtnOpc1_Click splits back into codes to register
' products, or copies to FrmExamen when opcpresu is 2. Both database blocks open the shared
' mainframe connection through Wikonex and close it through Wikclose.
Imports System.Data.SqlClient
Imports RestSharp
Imports LibreriaFacturacionElectronica
Partial Public Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Locks the right-eye selection controls, sets mdlVariables.lenbodeA to a stock flag, then
    ''' fills the next empty right-eye option slot with code, id, stock flag, option text, extras
    ''' and price. Afterwards it enables the left-lens button.
    ''' </summary>
    Private Sub BtnSelDer_Click(sender As Object, e As EventArgs) Handles BtnSelDer.Click

        GroupBox2.Enabled = False
        BtnSelDer.Enabled = False
        BtnNolender.Enabled = True
        TxtLenderN.Visible = True

        ' codeder is kept so the stock check can tell whether the left eye already took the same
        ' lens code.
        codeder = mdlVariables.reccode.Trim


        'consulta de proteccion
        mdlVariables.lenbodeA = "-"
        ' Stock is looked up only for white CR-39 monofocal lenses with one of these two
        ' protections. Every other combination keeps lenbodeA as "-", unless the design rule below
        ' sets it.
        If mdlVariables.recdise.Trim = "MONOFOCALES" And mdlVariables.recmater.Trim = "CR-39" And mdlVariables.reccolor.Trim = "BLANCO" And (mdlVariables.recprot.Trim = "ANTIREFLEJO" Or mdlVariables.recprot.Trim = "SMART BLUE") Then
            prote = String.Empty
            mesf = String.Empty
            mcyl = String.Empty
            textbodega = String.Empty
            stobode = 0
            Try
                Wikonex()
                prote = mdlVariables.recprot.Trim
                ' A blank or "-" sphere becomes "+0.00", and a blank or "-" cylinder becomes
                ' "-0.00", so they match the sphere and cylinder text stored in tbdsProLenBode.
                ' Any other typed value is passed through as is.
                If RxfodEsf.Text.Trim = "-" Or RxfodEsf.Text.Trim = String.Empty Then
                    mesf = "+0.00"
                ElseIf RxfodEsf.Text.Trim <> "-" Or RxfodEsf.Text.Trim <> String.Empty Then
                    mesf = RxfodEsf.Text.Trim
                End If
                If RxfodCyl.Text.Trim = "-" Or RxfodCyl.Text.Trim = String.Empty Then
                    mcyl = "-0.00"
                ElseIf RxfodCyl.Text.Trim <> "-" Or RxfodCyl.Text.Trim <> String.Empty Then
                    mcyl = RxfodCyl.Text.Trim
                End If
                textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock, bdglimite FROM dbo.tbdsProLenBode WHERE bdgprot=@prot AND bdgesf=@esf AND bdgcyl=@cyl"
                cmdbode = Nothing
                cmdbode = New SqlCommand(textbodega.Trim, mdlVariables.mainframe)
                cmdbode.Parameters.AddWithValue("@prot", prote.Trim)
                cmdbode.Parameters.AddWithValue("@esf", mesf.Trim)
                cmdbode.Parameters.AddWithValue("@cyl", mcyl.Trim)
                lectorbode = cmdbode.ExecuteReader
                ' If several rows match, the last row read sets stobode. If none match, stobode
                ' stays 0 and the flag becomes "NO".
                Do While lectorbode.Read
                    stobode = Integer.Parse(lectorbode("bdgstock"))
                Loop
                lectorbode.Close()
                ' When the left eye already uses the same code with the same sphere and cylinder,
                ' one unit is taken as used. For example, a stock of 1 drops to 0, so this eye
                ' reads "NO".
                If codeizq.Trim <> String.Empty Then
                    If RxfodEsf.Text.Trim = RxfoiEsf.Text.Trim And RxfodCyl.Text.Trim = RxfoiCyl.Text.Trim And codeder.Trim = codeizq.Trim Then
                        stobode -= 1
                    End If
                End If
                ' The flag also records the protection: "SI." for ANTIREFLEJO and "SI*" for SMART
                ' BLUE.
                If stobode > 0 Then
                    If prote.Trim = "ANTIREFLEJO" Then
                        mdlVariables.lenbodeA = "SI."
                    ElseIf prote.Trim = "SMART BLUE" Then
                        mdlVariables.lenbodeA = "SI*"
                    End If
                ElseIf stobode <= 0 Then
                    mdlVariables.lenbodeA = "NO"
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                ' A connection object is never DBNull, so Wikclose runs on every exit from this
                ' block, including after the Catch has already called it.
                If Not IsDBNull(mdlVariables.mainframe) Then
                    Wikclose()
                End If
            End Try
        End If
        ' Progressive and bifocal designs are always flagged "NO", whatever the earlier check
        ' found.
        If mdlVariables.recdise.Trim = "PROGRESIVOS" Or mdlVariables.recdise.Trim = "BIFOCALES" Then
            mdlVariables.lenbodeA = "NO"
        End If

        Try
            Wikonex()

            ' A non-empty codederlejos replaces the code and a non-empty codederpre replaces the
            ' price in mdlVariables. The replaced values remain in mdlVariables after this click.
            If codederlejos.Trim <> String.Empty Then
                mdlVariables.reccode = codederlejos.Trim
            End If
            If codederpre.Trim <> String.Empty Then
                mdlVariables.recprec = codederpre.Trim
            End If
            ' Slots fill in order 1, 2, 3. Once slots 1 and 2 both hold a code, every later click
            ' overwrites slot 3.
            If TxtCodd1.Text.Trim = String.Empty Then
                TxtCodd1.Text = mdlVariables.reccode.Trim
                TxtIdd1.Text = mdlVariables.recid
                TxtInvd1.Text = mdlVariables.lenbodeA.Trim
                TxtOpcd1.Text = TxtLenderN.Text.Trim
                precios = mdlVariables.recprec
                BtnOpc1.Enabled = True

                precioadicion = 0
                buscadicional = String.Empty
                ' Extras are priced one by one only when codederlejos is empty; otherwise the
                ' ready total precioderrec is used.
                If codederlejos.Trim = String.Empty Then
                    For Each checked In CmbAdicion2.CheckedItems
                        codeadicion = String.Empty
                        valadprisma = 0
                        ' Adds "CODE:description*" to TxtAdider: the first four characters of the
                        ' item are the product code and characters 5 to 129 the text. TxtAdider is
                        ' appended to and never cleared in this file, so any text it already holds
                        ' carries into the slot.
                        TxtAdider.Text = TxtAdider.Text.Trim & Mid(CmbAdicion2.GetItemText(checked), 1, 4) & ":" & Mid(CmbAdicion2.GetItemText(checked), 5, 125) & "*"
                        buscadicional = "SELECT prdvcode, prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@code"
                        cmdadicion = Nothing
                        cmdadicion = New SqlCommand(buscadicional, mdlVariables.mainframe)
                        cmdadicion.Parameters.AddWithValue("@code", Mid(CmbAdicion2.GetItemText(checked), 1, 4))
                        lectoradicion = cmdadicion.ExecuteReader
                        ' Only the first row is read, and its price is taken as the extra's price.
                        lectoradicion.Read()
                        codeadicion = lectoradicion("prdvcode")
                        If codeadicion.Trim = "AD09" Then
                            ' The prism extra AD09 is priced per unit of the right-eye prism
                            ' value. For example, a price of 5 with a prism of 2 adds 10.
                            valadprisma = Decimal.Parse(lectoradicion("prdvpreven")) * Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            precioadicion += valadprisma
                        Else
                            precioadicion += lectoradicion("prdvpreven")
                        End If
                        lectoradicion.Close()
                    Next
                ElseIf codederlejos.Trim <> String.Empty Then
                    precioadicion = precioderrec
                End If

                TxtCad1.Text = TxtAdider.Text.Trim
                If TxtCad1.Text.Trim <> String.Empty Then
                    textadiid = String.Empty
                    textadiid = "SELECT adsId FROM dbo.tbdsProLenAdi WHERE adscode=@code"
                    cmdadiid = Nothing
                    cmdadiid = New SqlCommand(textadiid, mdlVariables.mainframe)
                    ' Only the first four characters are looked up, so TxtIad1 gets the id of the
                    ' first extra in the string.
                    cmdadiid.Parameters.AddWithValue("@code", Mid(TxtCad1.Text.Trim, 1, 4))
                    lectoradiid = cmdadiid.ExecuteReader
                    lectoradiid.Read()
                    TxtIad1.Text = lectoradiid("adsid")
                    lectoradiid.Close()
                End If

                ' porcevaliva scales only the extras, not the base price. For example, base 50 and
                ' extras 20 with a factor of 1.12 give 50 + 22.4 = 72.4.
                precioadicion *= porcevaliva

                ' When option 1 already has a left lens and LblPre1 is not the zero text "0,00",
                ' the label's current amount is added. The label then shows the total for both
                ' eyes.
                If LblPre1.Text.Trim <> "0,00" And TxtOpci1.Text.Trim <> String.Empty Then
                    precios = precios + precioadicion + Decimal.Parse(LblPre1.Text.Trim)
                Else
                    precios += precioadicion
                End If
                LblPre1.Text = Normalizar(precios)

            ElseIf TxtCodd1.Text.Trim <> String.Empty And TxtCodd2.Text.Trim = String.Empty Then
                ' Slot 2 repeats the slot 1 steps, but its price never includes an amount already
                ' shown in LblPre2.
                TxtCodd2.Text = mdlVariables.reccode.Trim
                TxtIdd2.Text = mdlVariables.recid
                TxtInvd2.Text = mdlVariables.lenbodeA.Trim
                TxtOpcd2.Text = TxtLenderN.Text.Trim
                precios = mdlVariables.recprec
                BtnOpc2.Enabled = True

                precioadicion = 0
                buscadicional = String.Empty
                If codederlejos.Trim = String.Empty Then
                    For Each checked In CmbAdicion2.CheckedItems
                        codeadicion = String.Empty
                        valadprisma = 0
                        TxtAdider.Text = TxtAdider.Text.Trim & Mid(CmbAdicion2.GetItemText(checked), 1, 4) & ":" & Mid(CmbAdicion2.GetItemText(checked), 5, 125) & "*"
                        buscadicional = "SELECT prdvcode, prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@code"
                        cmdadicion = Nothing
                        cmdadicion = New SqlCommand(buscadicional, mdlVariables.mainframe)
                        cmdadicion.Parameters.AddWithValue("@code", Mid(CmbAdicion2.GetItemText(checked), 1, 4))
                        lectoradicion = cmdadicion.ExecuteReader
                        lectoradicion.Read()
                        codeadicion = lectoradicion("prdvcode")
                        If codeadicion.Trim = "AD09" Then
                            valadprisma = Decimal.Parse(lectoradicion("prdvpreven")) * Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            precioadicion += valadprisma
                        Else
                            precioadicion += lectoradicion("prdvpreven")
                        End If
                        lectoradicion.Close()
                    Next
                ElseIf codederlejos.Trim <> String.Empty Then
                    precioadicion = precioderrec
                End If

                TxtCad2.Text = TxtAdider.Text.Trim
                If TxtCad2.Text.Trim <> String.Empty Then
                    textadiid = String.Empty
                    textadiid = "SELECT adsid FROM dbo.tbdsProLenAdi WHERE adscode=@code"
                    cmdadiid = Nothing
                    cmdadiid = New SqlCommand(textadiid, mdlVariables.mainframe)
                    cmdadiid.Parameters.AddWithValue("@code", Mid(TxtCad2.Text.Trim, 1, 4))
                    lectoradiid = cmdadiid.ExecuteReader
                    lectoradiid.Read()
                    TxtIad2.Text = lectoradiid("adsid")
                    lectoradiid.Close()
                End If

                precioadicion *= porcevaliva
                precios = precios + precioadicion
                LblPre2.Text = Normalizar(precios)

            ElseIf TxtCodd1.Text.Trim <> String.Empty And TxtCodd2.Text.Trim <> String.Empty Then
                ' Slot 3 takes the lens whenever slots 1 and 2 are both filled, replacing what it
                ' held before.
                TxtCodd3.Text = mdlVariables.reccode.Trim
                TxtIdd3.Text = mdlVariables.recid
                TxtInvd3.Text = mdlVariables.lenbodeA.Trim
                TxtOpcd3.Text = TxtLenderN.Text.Trim
                precios = mdlVariables.recprec
                BtnOpc3.Enabled = True

                precioadicion = 0
                buscadicional = String.Empty
                If codederlejos.Trim = String.Empty Then
                    For Each checked In CmbAdicion2.CheckedItems
                        codeadicion = String.Empty
                        valadprisma = 0
                        TxtAdider.Text = TxtAdider.Text.Trim & Mid(CmbAdicion2.GetItemText(checked), 1, 4) & ":" & Mid(CmbAdicion2.GetItemText(checked), 5, 125) & "*"
                        buscadicional = "SELECT prdvcode, prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@code"
                        cmdadicion = Nothing
                        cmdadicion = New SqlCommand(buscadicional, mdlVariables.mainframe)
                        cmdadicion.Parameters.AddWithValue("@code", Mid(CmbAdicion2.GetItemText(checked), 1, 4))
                        lectoradicion = cmdadicion.ExecuteReader
                        lectoradicion.Read()
                        codeadicion = lectoradicion("prdvcode")
                        If codeadicion.Trim = "AD09" Then
                            valadprisma = Decimal.Parse(lectoradicion("prdvpreven")) * Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            precioadicion += valadprisma
                        Else
                            precioadicion += lectoradicion("prdvpreven")
                        End If
                        lectoradicion.Close()
                    Next
                ElseIf codederlejos.Trim <> String.Empty Then
                    precioadicion = precioderrec
                End If
                TxtCad3.Text = TxtAdider.Text.Trim
                If TxtCad3.Text.Trim <> String.Empty Then
                    textadiid = String.Empty
                    textadiid = "SELECT adsid FROM dbo.tbdsProLenAdi WHERE adscode=@code"
                    cmdadiid = Nothing
                    cmdadiid = New SqlCommand(textadiid, mdlVariables.mainframe)
                    cmdadiid.Parameters.AddWithValue("@code", Mid(TxtCad3.Text.Trim, 1, 4))
                    lectoradiid = cmdadiid.ExecuteReader
                    lectoradiid.Read()
                    TxtIad3.Text = lectoradiid("adsid")
                    lectoradiid.Close()
                End If

                ' Same tax and pricing as slot 2; LblPre3 is overwritten, not added to.
                precioadicion *= porcevaliva
                precios = precios + precioadicion
                LblPre3.Text = Normalizar(precios)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mdlVariables.mainframe) Then
                Wikclose()
            End If
        End Try
        ' The left-lens button becomes available only after a right lens has been placed.
        BtnLenteIzq.Enabled = True
    End Sub

    ''' <summary>
    ''' Confirms quote option 1. For opcpresu 0 or 1 it registers the right lens, the left lens,
    ''' their extras and the frame. For opcpresu 2 it only copies option 1's values into FrmExamen.
    ''' </summary>
    Private Sub BtnOpc1_Click(sender As Object, e As EventArgs) Handles BtnOpc1.Click
        BtnOpc1.Enabled = False
        GroupBox6.Enabled = False
        GroupBox7.Enabled = False
        If mdlVariables.opcpresu = 0 Or mdlVariables.opcpresu = 1 Then
            ' cantisda is set before each Registraproducto call: the prism value for AD09, and 1
            ' for everything else.
            cantisda = 1
            If TxtOpcd1.Text.Trim <> String.Empty Then
                Registraproducto("LENTES", TxtIdd1.Text.Trim, TxtCodd1.Text.Trim, TxtOpcd1.Text.Trim, "DERECHO", TxtInvd1.Text.Trim)

                If TxtCad1.Text.Trim <> String.Empty Then
                    ' Splits the extras string back into codes. With "AD01:ANTI*AD09:PRISMA*", i =
                    ' 4 registers AD01 and i = 10 (a "*") registers AD09 from positions 11 to 14.
                    ' The loop stops one short of the end, so the final "*" starts no further
                    ' code.
                    For i = 1 To Len(TxtCad1.Text.Trim) - 1
                        ' The leading code has no "*" before it, so it is registered once, when i
                        ' reaches 4.
                        If i = 4 And Mid(TxtCad1.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad1.Text.Trim, Mid(TxtCad1.Text.Trim, 1, 4), "-", "DERECHO", "-")
                        ElseIf i = 4 And Mid(TxtCad1.Text.Trim, 1, 4) <> "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad1.Text.Trim, Mid(TxtCad1.Text.Trim, 1, 4), "-", "DERECHO", "-")
                        End If
                        ' Each "*" marks the start of the next code in the following four
                        ' characters. Every extra is registered with the same id from TxtIad1.
                        If Mid(TxtCad1.Text.Trim, i, 1) = "*" And Mid(TxtCad1.Text.Trim, i + 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad1.Text.Trim, Mid(TxtCad1.Text.Trim, i + 1, 4), "-", "DERECHO", "-")
                        ElseIf Mid(TxtCad1.Text.Trim, i, 1) = "*" And Mid(TxtCad1.Text.Trim, i + 1, 4) <> "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad1.Text.Trim, Mid(TxtCad1.Text.Trim, i + 1, 4), "-", "DERECHO", "-")
                        End If
                    Next
                End If
            End If
            ' Reset so the left lens is not registered with a prism value left over from a
            ' right-eye AD09.
            cantisda = 1
            If TxtOpci1.Text.Trim <> String.Empty Then
                ' The left lens and its extras follow the same parsing, using TxtCad11, TxtIad11
                ' and the left-eye prism value RxfoiValp.
                Registraproducto("LENTES", TxtIdi1.Text.Trim, TxtCodi1.Text.Trim, TxtOpci1.Text.Trim, "IZQUIERDO", TxtInvi1.Text.Trim)

                If TxtCad11.Text.Trim <> String.Empty Then
                    For i = 1 To Len(TxtCad11.Text.Trim) - 1
                        If i = 4 And Mid(TxtCad11.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad11.Text.Trim, Mid(TxtCad11.Text.Trim, 1, 4), "-", "IZQUIERDO", "-")
                        ElseIf i = 4 And Mid(TxtCad11.Text.Trim, 1, 4) <> "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad11.Text.Trim, Mid(TxtCad11.Text.Trim, 1, 4), "-", "IZQUIERDO", "-")
                        End If
                        If Mid(TxtCad11.Text.Trim, i, 1) = "*" And Mid(TxtCad11.Text.Trim, i + 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad11.Text.Trim, Mid(TxtCad11.Text.Trim, i + 1, 4), "-", "IZQUIERDO", "-")
                        ElseIf Mid(TxtCad11.Text.Trim, i, 1) = "*" And Mid(TxtCad11.Text.Trim, i + 1, 4) <> "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad11.Text.Trim, Mid(TxtCad11.Text.Trim, i + 1, 4), "-", "IZQUIERDO", "-")
                        End If
                    Next
                End If
            End If

            ' The frame is registered only when a frame code has been entered.
            If TxtCode.Text.Trim <> String.Empty Then
                Registraproducto("ARMAZONES", TxtCodeId.Text.Trim, TxtCode.Text.Trim, TxtDescrip.Text.Trim, "SI", "-")
            End If

            BtnSalir.Focus()
        ElseIf mdlVariables.opcpresu = 2 Then
            With FrmExamen
                .TxtLdcod.Text = TxtCodd1.Text.Trim
                .TxtLicod.Text = TxtCodi1.Text.Trim
                .TxtLder.Text = TxtOpcd1.Text.Trim
                .TxtLizq.Text = TxtOpci1.Text.Trim
                .TxtLdadd.Text = TxtCad1.Text.Trim
                .TxtLiadd.Text = TxtCad11.Text.Trim
            End With
        End If
    End Sub

End Class
