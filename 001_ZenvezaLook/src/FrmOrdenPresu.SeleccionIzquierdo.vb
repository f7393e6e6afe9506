' Handles the left-eye lens selection on the quote form and the shared helpers that record
' products and clean up when the form closes. BtnSelIzq_Click works out a stock flag for the
' chosen lens from dbo.tbdsProLenBode. It then fills the first free of three option slots with the
' lens code, id, stock flag and selected additions, pricing the additions from dbo.tbdsProdCostos.
' Every database step calls Wikonex before using mainframe and calls Wikclose in its Finally, so
' connection state is shared through those calls and form-level fields. On exit,
' elimardatosateriores runs a stored procedure for the current user and, depending on opcpresu,
' hands the prescription to another form.
Imports System.Data.SqlClient
Partial Public Class FrmOrdenPresu
    Inherits Form

    ''' <summary>
    ''' Disabling the button and showing TxtLenIzqN stops a second left selection until BtnNolenizq
    ''' is used.
    ''' </summary>
    Private Sub BtnSelIzq_Click(sender As Object, e As EventArgs) Handles BtnSelIzq.Click
        BtnSelIzq.Enabled = False
        BtnNolenizq.Enabled = True
        TxtLenIzqN.Visible = True
        codeizq = reccode.Trim
        ' "-" is the stock flag kept for any lens that matches neither the monofocal check nor the
        ' progressive/bifocal override below.
        lenbodeB = "-"
        ' Stock is checked only for white CR-39 monofocals with ANTIREFLEJO or SMART BLUE
        ' treatment, because only those are looked up in dbo.tbdsProLenBode.
        If recdise.Trim = "MONOFOCALES" And recmater.Trim = "CR-39" And reccolor.Trim = "BLANCO" And (recprot.Trim = "ANTIREFLEJO" Or recprot.Trim = "SMART BLUE") Then
            prote = String.Empty : mesf = String.Empty : mcyl = String.Empty : textbodega = String.Empty : stobode = 0
            Try
                Wikonex()
                prote = recprot.Trim
                ' A blank or "-" sphere is stored as "+0.00" and a blank cylinder as "-0.00", so
                ' the lookup compares against the signed text that the table rows hold.
                If RxfoiEsf.Text.Trim = "-" Or RxfoiEsf.Text.Trim Is String.Empty Then
                    mesf = "+0.00"
                ElseIf RxfoiEsf.Text.Trim <> "-" Or RxfoiEsf.Text.Trim <> String.Empty Then
                    mesf = RxfoiEsf.Text.Trim
                End If
                If RxfoiCyl.Text.Trim = "-" Or RxfoiCyl.Text.Trim Is String.Empty Then
                    mcyl = "-0.00"
                ElseIf RxfoiCyl.Text.Trim <> "-" Or RxfoiCyl.Text.Trim <> String.Empty Then
                    mcyl = RxfoiCyl.Text.Trim
                End If
                textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock, bdglimite FROM dbo.tbdsProLenBode WHERE bdgprot=@bdgprot AND bdgesf=@bdgesf AND bdgcyl=@bdgcyl"
                cmdbode = Nothing
                cmdbode = New SqlCommand(textbodega.Trim, mainframe)
                cmdbode.Parameters.AddWithValue("@bdgprot", prote.Trim)
                cmdbode.Parameters.AddWithValue("@bdgesf", mesf.Trim)
                cmdbode.Parameters.AddWithValue("@bdgcyl", mcyl.Trim)
                lectorbode = cmdbode.ExecuteReader
                ' If several rows match, the last one's stock wins. If none match, stobode stays 0
                ' and the flag becomes "NO".
                While lectorbode.Read
                    stobode = Integer.Parse(lectorbode("bdgstock"))
                End While
                lectorbode.Close()
                If codeder.Trim <> String.Empty Then
                    ' When the right eye already holds the same code, sphere and cylinder, one
                    ' unit is counted for it. For example, a stock of 1 drops to 0 and the left
                    ' eye shows "NO".
                    If RxfodEsf.Text.Trim = RxfoiEsf.Text.Trim And RxfodCyl.Text.Trim = RxfoiCyl.Text.Trim And codeder.Trim = codeizq.Trim Then stobode -= 1
                End If
                ' The suffix tells the treatments apart: "SI." means in stock with ANTIREFLEJO and
                ' "SI*" means in stock with SMART BLUE.
                If stobode > 0 Then
                    If prote.Trim = "ANTIREFLEJO" Then
                        lenbodeB = "SI."
                    ElseIf prote.Trim = "SMART BLUE" Then
                        lenbodeB = "SI*"
                    End If
                ElseIf stobode <= 0 Then
                    lenbodeB = "NO"
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
        ' Progressive and bifocal lenses always get "NO", because they are never looked up in
        ' stock.
        If recdise.Trim = "PROGRESIVOS" Or recdise.Trim = "BIFOCALES" Then lenbodeB = "NO"
        Try
            Wikonex()
            ' A non-empty codeizqlejos replaces the selected code and price with the values held
            ' in codeizqlejos and codeizqpre.
            If codeizqlejos.Trim <> String.Empty Then reccode = codeizqlejos.Trim
            If codeizqpre.Trim <> String.Empty Then recprec = codeizqpre.Trim
            ' Slots fill in order: slot 1 if its code is empty, else slot 2, else slot 3. Once
            ' slots 1 and 2 hold codes, every later selection overwrites slot 3.
            If TxtCodi1.Text.Trim Is String.Empty Then
                TxtCodi1.Text = reccode.Trim
                TxtIdi1.Text = recid
                TxtInvi1.Text = lenbodeB.Trim
                TxtOpci1.Text = TxtLenIzqN.Text.Trim
                ' For slot 1, precios is seeded from LblPre1 when it is still 0, the label is not
                ' "0,00" and right option 1 is filled. The right-eye price already shown there is
                ' then carried into the total.
                If precios = 0 And LblPre1.Text.Trim <> "0,00" And TxtOpcd1.Text.Trim <> String.Empty Then precios = Decimal.Parse(LblPre1.Text.Trim)
                precios += recprec
                precioadicion = 0 : buscadicional = String.Empty
                If codeizqlejos.Trim Is String.Empty Then
                    codeadicion = String.Empty : valadprisma = 0
                    ' Each checked addition is appended to TxtAdiizq as its first four characters,
                    ' ":", then characters 5 to 129, then "*". For example, "AD09PRISMA" becomes
                    ' "AD09:PRISMA*".
                    For Each elige As Object In CmbAdicion2.CheckedItems
                        TxtAdiizq.Text = TxtAdiizq.Text.Trim & Mid(CmbAdicion2.GetItemText(elige), 1, 4) & ":" & Mid(CmbAdicion2.GetItemText(elige), 5, 125) & "*"
                        buscadicional = "SELECT prdvcode, prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@prdvcode"
                        cmdadicion = Nothing
                        cmdadicion = New SqlCommand(buscadicional, mainframe)
                        cmdadicion.Parameters.AddWithValue("@prdvcode", Mid(CmbAdicion2.GetItemText(elige), 1, 4))
                        lectoradicion = cmdadicion.ExecuteReader
                        ' Read is not checked. If no cost row exists for the code, reading the
                        ' column throws and the Catch below shows the message.
                        lectoradicion.Read()
                        codeadicion = lectoradicion("prdvcode")
                        If codeadicion.Trim = "AD09" Then
                            ' The AD09 addition is priced per unit of the left prism value. For
                            ' example, a cost of 5 with a prism value that parses to 2 adds 10.
                            valadprisma = Decimal.Parse(lectoradicion("prdvpreven")) * Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            precioadicion += valadprisma
                        Else
                            precioadicion += lectoradicion("prdvpreven")
                        End If
                        lectoradicion.Close()
                    Next
                Else
                    ' When a distance code is in use, the addition total comes from precioizqrec,
                    ' but only if codederlejos is also set. Otherwise it stays 0.
                    If codederlejos.Trim <> String.Empty Then precioadicion = precioizqrec
                End If
                TxtCad11.Text = TxtAdiizq.Text.Trim
                If TxtCad11.Text.Trim <> String.Empty Then
                    textadiid = String.Empty
                    textadiid = "SELECT adsid FROM dbo.tbdsProLenAdi WHERE adscode=@adscode"
                    cmdadiid = Nothing
                    cmdadiid = New SqlCommand(textadiid, mainframe)
                    ' Only the first four characters are used, so only the first listed addition's
                    ' adsid is stored for the slot.
                    cmdadiid.Parameters.AddWithValue("@adscode", Mid(TxtCad11.Text.Trim, 1, 4))
                    lectoradiid = cmdadiid.ExecuteReader
                    lectoradiid.Read()
                    TxtIad11.Text = lectoradiid("adsid")
                    lectoradiid.Close()
                End If
                ' Additions are scaled by porcevaliva before being added, while the lens price is
                ' not. For example, 10 in additions with a factor of 1.5 adds 15.
                precioadicion *= porcevaliva
                precios += precioadicion : LblPre1.Text = Normalizar(precios)
                BtnOpc1.Enabled = True
            ElseIf TxtCodi1.Text.Trim <> String.Empty And TxtCodi2.Text.Trim Is String.Empty Then
                TxtCodi2.Text = reccode.Trim
                TxtIdi2.Text = recid
                TxtInvi2.Text = lenbodeB.Trim
                TxtOpci2.Text = TxtLenIzqN.Text.Trim
                precios += recprec
                precioadicion = 0 : buscadicional = String.Empty
                If codeizqlejos.Trim Is String.Empty Then
                    codeadicion = String.Empty : valadprisma = 0
                    For Each elige As Object In CmbAdicion2.CheckedItems
                        TxtAdiizq.Text = TxtAdiizq.Text.Trim & Mid(CmbAdicion2.GetItemText(elige), 1, 4) & ":" & Mid(CmbAdicion2.GetItemText(elige), 5, 125) & "*"
                        buscadicional = "SELECT prdvcode, prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@prdvcode"
                        cmdadicion = Nothing
                        cmdadicion = New SqlCommand(buscadicional, mainframe)
                        cmdadicion.Parameters.AddWithValue("@prdvcode", Mid(CmbAdicion2.GetItemText(elige), 1, 4))
                        lectoradicion = cmdadicion.ExecuteReader
                        lectoradicion.Read()
                        codeadicion = lectoradicion("prdvcode")
                        If codeadicion.Trim = "AD09" Then
                            valadprisma = Decimal.Parse(lectoradicion("prdvpreven")) * Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            precioadicion += valadprisma
                        Else
                            precioadicion += lectoradicion("prdvpreven")
                        End If
                        lectoradicion.Close()
                    Next
                Else
                    If codederlejos.Trim <> String.Empty Then precioadicion = precioizqrec
                End If
                TxtCad22.Text = TxtAdiizq.Text.Trim
                If TxtCad22.Text.Trim <> String.Empty Then
                    textadiid = String.Empty
                    textadiid = "SELECT adsid FROM dbo.tbdsProLenAdi WHERE adscode=@adscode"
                    cmdadiid = Nothing
                    cmdadiid = New SqlCommand(textadiid, mainframe)
                    cmdadiid.Parameters.AddWithValue("@adscode", Mid(TxtCad22.Text.Trim, 1, 4))
                    lectoradiid = cmdadiid.ExecuteReader
                    lectoradiid.Read()
                    TxtIad22.Text = lectoradiid("adsid")
                    lectoradiid.Close()
                End If
                precioadicion *= porcevaliva
                precios += precioadicion : LblPre2.Text = Normalizar(precios)
                BtnOpc2.Enabled = True
            ElseIf TxtCodi1.Text.Trim <> String.Empty And TxtCodi2.Text.Trim <> String.Empty Then
                TxtCodi3.Text = reccode.Trim
                TxtIdi3.Text = recid
                TxtInvi3.Text = lenbodeB.Trim
                TxtOpci3.Text = TxtLenIzqN.Text.Trim
                precios += recprec
                precioadicion = 0 : buscadicional = String.Empty
                If codeizqlejos.Trim Is String.Empty Then
                    For Each elige As Object In CmbAdicion2.CheckedItems
                        codeadicion = String.Empty : valadprisma = 0
                        TxtAdiizq.Text = TxtAdiizq.Text.Trim & Mid(CmbAdicion2.GetItemText(elige), 1, 4) & ":" & Mid(CmbAdicion2.GetItemText(elige), 5, 125) & "*"
                        buscadicional = "SELECT prdvcode, prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@prdvcode"
                        cmdadicion = Nothing
                        cmdadicion = New SqlCommand(buscadicional, mainframe)
                        cmdadicion.Parameters.AddWithValue("@prdvcode", Mid(CmbAdicion2.GetItemText(elige), 1, 4))
                        lectoradicion = cmdadicion.ExecuteReader
                        lectoradicion.Read()
                        codeadicion = lectoradicion("prdvcode")
                        If codeadicion.Trim = "AD09" Then
                            valadprisma = Decimal.Parse(lectoradicion("prdvpreven")) * Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            precioadicion += valadprisma
                        Else
                            precioadicion += lectoradicion("prdvpreven")
                        End If
                        lectoradicion.Close()
                    Next
                Else
                    If codederlejos.Trim <> String.Empty Then precioadicion = precioizqrec
                End If
                TxtCad33.Text = TxtAdiizq.Text.Trim
                If TxtCad33.Text.Trim <> String.Empty Then
                    textadiid = String.Empty
                    textadiid = "SELECT adsid FROM dbo.tbdsProLenAdi WHERE adscode=@adscode"
                    cmdadiid = Nothing
                    cmdadiid = New SqlCommand(textadiid, mainframe)
                    cmdadiid.Parameters.AddWithValue("@adscode", Mid(TxtCad33.Text.Trim, 1, 4))
                    lectoradiid = cmdadiid.ExecuteReader
                    lectoradiid.Read()
                    TxtIad33.Text = lectoradiid("adsid")
                    lectoradiid.Close()
                End If
                precioadicion *= porcevaliva
                precios += precioadicion : LblPre3.Text = Normalizar(precios)
                BtnOpc3.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' Exit is enabled only after a selection attempt, whether or not it succeeded.
        BtnSalir.Enabled = True
    End Sub
    ''' <summary>
    ''' Records one sold product line through sp_salesprodus for the user in TxtUsrp. Quantity comes
    ''' from the form-level cantisda, so for every category but ARMAZONES the value set earlier
    ''' elsewhere is what gets sent.
    ''' </summary>
    Public Sub Registraproducto(categoria As String, identis As Integer, codigo As String, detalle As String, lado As String, stoking As String)
        ' Both statements after Then belong to the single-line If, so only frames get quantity 1
        ' and a "-" stock flag.
        If categoria.Trim = "ARMAZONES" Then cantisda = 1 : stoking = "-"
        ' For additions, the passed id is replaced by the adsId that dbo.tbdsProLenAdi holds for
        ' the code, and is left unchanged when the looked-up value is empty.
        If categoria.Trim = "ADICIONALES" Then
            Try
                Wikonex()
                textadcion = String.Empty : capcodeadicion = String.Empty
                textadcion = "SELECT adsId FROM dbo.tbdsProLenAdi WHERE adscode=@adscode"
                cmdadiciones = Nothing
                cmdadiciones = New SqlCommand(textadcion, mainframe)
                cmdadiciones.Parameters.AddWithValue("@adscode", codigo.Trim)
                lectoradiciones = cmdadiciones.ExecuteReader
                lectoradiciones.Read() : capcodeadicion = lectoradiciones("adsId")
                lectoradiciones.Close()
                If capcodeadicion.Trim <> String.Empty Then identis = capcodeadicion.Trim
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
        Try
            Wikonex()
            cmdproducto = Nothing
            cmdproducto = New SqlCommand("sp_salesprodus", mainframe)
            cmdproducto.CommandType = CommandType.StoredProcedure
            With cmdproducto.Parameters
                .AddWithValue("@chiusur", TxtUsrp.Text.Trim)
                .AddWithValue("@cantidad", cantisda)
                .AddWithValue("@categoria", categoria.Trim)
                .AddWithValue("@identis", identis)
                .AddWithValue("@codigo", codigo.Trim)
                .AddWithValue("@descrip", detalle.Trim)
                .AddWithValue("@lado", lado.Trim)
                .AddWithValue("@stok", stoking.Trim)
                ' Brand and location are always sent as "-" from this form.
                .AddWithValue("@marka", "-")
                .AddWithValue("@local", "-")
            End With
            cmdproducto.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Returns the characters before the first ":", trimmed. For example, "AD09:PRISMA*" gives
    ''' "AD09", and a string with no colon comes back whole.
    ''' </summary>
    Public Function Buscarcodigo(codigo As String) As String
        Dim letra, tratado As String
        tratado = String.Empty
        For a = 1 To Len(codigo.Trim)
            letra = Mid(codigo, a, 1)
            If letra = ":" Then Exit For
            tratado = tratado & letra
        Next
        Return tratado.Trim
    End Function
    ''' <summary>
    ''' The Closed handler also calls elimardatosateriores, so leaving through this button runs it
    ''' twice: once here and once after Close.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        elimardatosateriores()
        Close()
    End Sub
    Private Sub FrmOrdenPresu_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        elimardatosateriores()
    End Sub
    ''' <summary>
    ''' Runs sp_odtelimedi with the current user, then copies the prescription fields into the mp*
    ''' variables. Finally it routes by opcpresu to the work-order form or the exam form.
    ''' </summary>
    Private Sub elimardatosateriores()
        Try
            Wikonex()
            cmdlentes = Nothing
            cmdlentes = New SqlCommand("sp_odtelimedi", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure
            cmdlentes.Parameters.AddWithValue("@lenvende", TxtUsrp.Text.Trim)
            cmdlentes.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' Each comparison uses the untrimmed control text against the trimmed stored value, and
        ' the stored value is replaced with the trimmed text whenever they differ.
        If RxfodEsf.Text <> mpodesf.Trim Then mpodesf = RxfodEsf.Text.Trim
        If RxfodCyl.Text <> mpodcyl.Trim Then mpodcyl = RxfodCyl.Text.Trim
        If RxfodEje.Text <> mpodeje.Trim Then mpodeje = RxfodEje.Text.Trim
        If RxfAdd.Text <> mpadd.Trim Then mpadd = RxfAdd.Text.Trim
        If RxfoiEsf.Text <> mpoiesf.Trim Then mpoiesf = RxfoiEsf.Text.Trim
        If RxfoiCyl.Text <> mpoicyl.Trim Then mpoicyl = RxfoiCyl.Text.Trim
        If RxfoiEje.Text <> mpoieje.Trim Then mpoieje = RxfoiEje.Text.Trim
        ' RxfAdd1 is checked against the same mpadd as RxfAdd, so a differing RxfAdd1 value
        ' overrides the one set from RxfAdd.
        If RxfAdd1.Text <> mpadd.Trim Then mpadd = RxfAdd1.Text.Trim
        ' With 0, FrmOrdenTrabajo is only flagged to load data and its GroupBox2 is locked. With
        ' 1, it also gets the MDI parent, both eyes' prescription and the matching vision option
        ' before it is shown. With 2, FrmExamen is shown.
        If opcpresu = 0 Then
            FrmOrdenTrabajo.TxtCargardatos.Text = 1 : FrmOrdenTrabajo.GroupBox2.Enabled = False
        ElseIf opcpresu = 1 Then
            With FrmOrdenTrabajo
                .MdiParent = MdiPrincipal
                .RxfodEsf.Text = RxfodEsf.Text.Trim : .RxfodCyl.Text = RxfodCyl.Text.Trim : .RxfodEje.Text = RxfodEje.Text.Trim : .RxfodValp.Text = RxfodValp.Text.Trim
                .RxfoiEsf.Text = RxfoiEsf.Text.Trim : .RxfoiCyl.Text = RxfoiCyl.Text.Trim : .RxfoiEje.Text = RxfoiEje.Text.Trim : .RxfoiValp.Text = RxfoiValp.Text.Trim
                ' The options are checked in order distance, near, then multi, so only the first
                ' checked one is copied across.
                If OptVlejos.Checked Then
                    FrmOrdenTrabajo.OptVla.Checked = True
                ElseIf OptCerca.Checked Then
                    FrmOrdenTrabajo.OptVca.Checked = True
                ElseIf OptMulti.Checked Then
                    FrmOrdenTrabajo.OptMla.Checked = True
                End If
                FrmOrdenTrabajo.Show() : FrmOrdenTrabajo.TxtCargardatos.Text = 1 : FrmOrdenTrabajo.GroupBox2.Enabled = False
            End With
        ElseIf opcpresu = 2 Then
            FrmExamen.Show()
        End If
    End Sub
End Class
