' Fills an order-quote form from shared variables and the database, and puts its lens options
' behind an employee password. Load sets up the window and resets the recommendation and per-eye
' code variables, and in mode 0 it locks the password box and enables three lens options.
' Activated then runs on every activation: it opens the connection, loads the extras list and
' branches on opcpresu. Mode 0 copies both eyes' prescription into the boxes, fetches recommended
' lenses and, for a saved order, rebuilds its lenses, extras and total price. Mode 1 clears shared
' prescription values, mode 2 only copies them, and pressing Enter in the password box looks up
' the employee and either unlocks the options or resets the box.
Imports System.Data.SqlClient
Partial Public Class FrmOrdenPresu
    Inherits Form

    ''' <summary>
    ''' Runs each time the form becomes active, so everything it shows is rebuilt from the shared
    ''' variables rather than kept from the last activation. Any exception is shown in a message box
    ''' and the connection is closed, and Finally calls Wikclose again whenever mainframe is not
    ''' DBNull.
    ''' </summary>
    Private Sub FrmOrdenPresu_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            Wikonex()
            textauxiliar = String.Empty
            textauxiliar = "SELECT adscat, adscode, adsprod, adsId FROM dbo.tbdsProLenAdi WHERE adscat='ADICIONALES' ORDER BY adscode"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            ' The query runs and its reader is closed on every activation, even when the list is
            ' already filled and no row is read.
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            ' The list is filled only while it is empty, so each activation keeps the options
            ' and their checks instead of adding them again.
            If CmbAdicion2.Items.Count = 0 Then
                While lectorauxiliar.Read
                    ' Each entry reads as adscode, a dash, then adsprod, in adscode order.
                    CmbAdicion2.Items.Add(lectorauxiliar("adscode") & " - " & lectorauxiliar("adsprod"))
                End While
            End If
            lectorauxiliar.Close()
            ' Clears the per-eye codes and prices before the mode branch, so no mode starts from
            ' values left by an earlier activation.
            codederlejos = String.Empty
            codeizqlejos = String.Empty
            codederpre = String.Empty
            codeizqpre = String.Empty
            precioderrec = Nothing
            precioizqrec = Nothing
            ' opcpresu picks the mode: 0 fills both eyes and may reload a saved order, 1 clears
            ' shared values, 2 only copies the prescription, and any other value leaves the boxes
            ' untouched.
            If opcpresu = 0 Then
                ' The Rxfod boxes are filled before the Derecho lookup and the Rxfoi boxes before
                ' the Izquierdo one, and both add boxes show the same mpadd.
                RxfodEsf.Text = mpodesf.Trim
                RxfodCyl.Text = mpodcyl.Trim
                RxfodEje.Text = mpodeje.Trim
                RxfodAv.Text = mpodav.Trim
                RxfodAvc.Text = mpodavc.Trim
                RxfodValp.Text = mpodvalp.Trim
                RxfodEjep.Text = mpodejep.Trim
                RxfodBasep.Text = mpodbasep.Trim
                RxfAdd.Text = mpadd.Trim
                TxtLender.Text = recomlender.Trim
                ' The recommended lens for each eye is fetched only when reclpacy is set. Its
                ' extras box is cleared first, so each activation lists the extras once.
                If reclpacy.Trim <> String.Empty Then
                    TxtAdider.Clear()
                    Lentercomendadox(reclpacy.Trim, reclhisto.Trim, "Derecho", tipmedi.Trim)
                End If
                RxfoiEsf.Text = mpoiesf.Trim
                RxfoiCyl.Text = mpoicyl.Trim
                RxfoiEje.Text = mpoieje.Trim
                RxfoiAv.Text = mpoiav.Trim
                RxfoiAvc.Text = mpoiavc.Trim
                RxfoiValp.Text = mpoivalp.Trim
                RxfoiEjep.Text = mpoiejep.Trim
                RxfoiBasep.Text = mpoibasep.Trim
                RxfAdd1.Text = mpadd.Trim
                TxtLenIzq.Text = recomlenizq.Trim
                If reclpacy.Trim <> String.Empty Then
                    TxtAdiizq.Clear()
                    Lentercomendadox(reclpacy.Trim, reclhisto.Trim, "Izquierdo", tipmedi.Trim)
                End If
                ' Wikonex is called again before the order lookups, and both the inner Catch and
                ' the inner Finally call Wikclose before the outer Finally calls it once more.
                Try
                    Wikonex()
                    ' buscafinal holds the order number to reload. A value of "-" means there is
                    ' none, which leaves the saved-order boxes and the price label as they are.
                    If buscafinal.Trim <> "-" Then
                        lentefinal = String.Empty
                        addfinal = String.Empty
                        TxtCad1.Clear()
                        textlenfinal = String.Empty
                        capcatelenfinal = String.Empty
                        capladolenfinal = String.Empty
                        preciolenfinal = Nothing
                        precioadiz = Nothing
                        textlenfinal = "SELECT odtdetcate, odtdetcode, odtdetdescrip, odtdetlado FROM tbdsOrdDetalle WHERE odtdetord=@odtdetord"
                        cmdlenfinal = Nothing
                        cmdlenfinal = New SqlCommand(textlenfinal, mainframe)
                        cmdlenfinal.Parameters.AddWithValue("@odtdetord", buscafinal.Trim)
                        lectorlentefinal = cmdlenfinal.ExecuteReader()
                        ' Each detail row is routed by category and side: LENTES rows set the code
                        ' and description boxes of their eye, and ADICIONALES rows are appended to
                        ' TxtCad1 as code:description followed by *.
                        While lectorlentefinal.Read
                            capcatelenfinal = lectorlentefinal("odtdetcate")
                            capladolenfinal = lectorlentefinal("odtdetlado")
                            lentefinal = lectorlentefinal("odtdetdescrip")
                            addfinal = lectorlentefinal("odtdetcode") & ":" & lectorlentefinal("odtdetdescrip")
                            If capcatelenfinal.Trim = "ADICIONALES" Then
                                If capladolenfinal.Trim = "DERECHO" Then
                                    TxtCad1.Text = TxtCad1.Text.Trim & addfinal.Trim & "*"
                                Else
                                    If capladolenfinal.Trim = "IZQUIERDO" And TxtCad1.Text.Trim Is String.Empty Then
                                        TxtCad1.Text = TxtCad1.Text.Trim & addfinal.Trim & "*"
                                    End If
                                End If
                            Else
                                If capcatelenfinal.Trim = "LENTES" Then
                                    If capladolenfinal.Trim = "DERECHO" Then
                                        TxtOpcd1.Text = lentefinal.Trim
                                        TxtCodd1.Text = lectorlentefinal("odtdetcode")
                                    Else
                                        If capladolenfinal.Trim = "IZQUIERDO" Then
                                            TxtOpci1.Text = lentefinal.Trim
                                            TxtCodi1.Text = lectorlentefinal("odtdetcode")
                                        End If
                                    End If
                                End If
                            End If
                        End While
                        lectorlentefinal.Close()
                        ' Each chosen lens code is priced from tbdsProLenValo as valprecio times
                        ' porcevaliva, normalized and added to preciolenfinal. The result of Read
                        ' is not checked, so a code with no row makes the column access throw and
                        ' the inner Catch shows the message.
                        If TxtCodd1.Text.Trim <> String.Empty Then
                            textlenfinal = String.Empty
                            textlenfinal = "SELECT valprecio FROM dbo.tbdsProLenValo WHERE valcode=@valcode"
                            cmdlenfinal = Nothing
                            cmdlenfinal = New SqlCommand(textlenfinal, mainframe)
                            cmdlenfinal.Parameters.AddWithValue("@valcode", TxtCodd1.Text.Trim)
                            lectorlentefinal = cmdlenfinal.ExecuteReader()
                            lectorlentefinal.Read()
                            preciolenfinal += Normalizar(Decimal.Parse(lectorlentefinal("valprecio") * porcevaliva))
                            lectorlentefinal.Close()
                        End If
                        If TxtCodi1.Text.Trim <> String.Empty Then
                            textlenfinal = String.Empty
                            textlenfinal = "SELECT valprecio FROM dbo.tbdsProLenValo WHERE valcode=@valcode"
                            cmdlenfinal = Nothing
                            cmdlenfinal = New SqlCommand(textlenfinal, mainframe)
                            cmdlenfinal.Parameters.AddWithValue("@valcode", TxtCodi1.Text.Trim)
                            lectorlentefinal = cmdlenfinal.ExecuteReader()
                            lectorlentefinal.Read()
                            preciolenfinal += Normalizar(Decimal.Parse(lectorlentefinal("valprecio") * porcevaliva))
                            lectorlentefinal.Close()
                        End If
                        ' An empty extras string adds nothing, so precioadiz stays at the value
                        ' reset above.
                        If TxtCad1.Text.Trim = String.Empty Then
                        Else
                            precioadicion = Nothing
                            ' Prices are looked up for the 4 characters at the start of the string
                            ' and the 4 after each *. The loop stops one short of the end, which
                            ' skips the trailing *. For example, with "A001:AR*B002:UV*" (16
                            ' characters), a=4 prices A001, a=8 finds * and prices B002, and the
                            ' final * at 16 is never visited.
                            For a As Integer = 1 To Len(TxtCad1.Text.Trim()) - 1
                                If a = 4 Then
                                    textlenfinal = String.Empty
                                    textlenfinal = "SELECT prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@prdvcode"
                                    cmdlenfinal = Nothing
                                    cmdlenfinal = New SqlCommand(textlenfinal, mainframe)
                                    cmdlenfinal.Parameters.AddWithValue("@prdvcode", Mid(TxtCad1.Text.Trim(), 1, 4))
                                    lectorlentefinal = cmdlenfinal.ExecuteReader()
                                    lectorlentefinal.Read()
                                    ' Extras are priced from tbdsProdCostos, with the same
                                    ' porcevaliva factor and normalizing as the lenses.
                                    precioadiz += Normalizar(Decimal.Parse(lectorlentefinal("prdvpreven") * porcevaliva))
                                    lectorlentefinal.Close()
                                End If
                                If Mid(TxtCad1.Text.Trim(), a, 1) = "*" Then
                                    textlenfinal = String.Empty
                                    textlenfinal = "SELECT prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode=@prdvcode"
                                    cmdlenfinal = Nothing
                                    cmdlenfinal = New SqlCommand(textlenfinal, mainframe)
                                    cmdlenfinal.Parameters.AddWithValue("@prdvcode", Mid(TxtCad1.Text.Trim(), a + 1, 4))
                                    lectorlentefinal = cmdlenfinal.ExecuteReader()
                                    lectorlentefinal.Read()
                                    precioadiz += Normalizar(Decimal.Parse(lectorlentefinal("prdvpreven") * porcevaliva))
                                    lectorlentefinal.Close()
                                End If
                            Next
                        End If
                        ' The label shows both lens prices plus all extras, and BtnOpc1 is
                        ' disabled once a saved order has been loaded.
                        preciolenfinal += precioadiz
                        LblPre1.Text = Normalizar(preciolenfinal)
                        BtnOpc1.Enabled = False
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If IsDBNull(mainframe) = False Then
                        Wikclose()
                    End If
                End Try
            Else
                ' Mode 1 clears the esf, cyl and eje values of both eyes and the add value. The
                ' av, avc, valp, ejep and basep values and all boxes are left as they are.
                If opcpresu = 1 Then
                    mpodesf = String.Empty
                    mpodcyl = String.Empty
                    mpodeje = String.Empty
                    mpoiesf = String.Empty
                    mpoicyl = String.Empty
                    mpoieje = String.Empty
                    mpadd = String.Empty
                Else
                    ' Mode 2 repeats the prescription copy of mode 0 without the recommended-lens
                    ' and saved-order lookups.
                    If opcpresu = 2 Then
                        RxfodEsf.Text = mpodesf.Trim
                        RxfodCyl.Text = mpodcyl.Trim
                        RxfodEje.Text = mpodeje.Trim
                        RxfodAv.Text = mpodav.Trim
                        RxfodAvc.Text = mpodavc.Trim
                        RxfodValp.Text = mpodvalp.Trim
                        RxfodEjep.Text = mpodejep.Trim
                        RxfodBasep.Text = mpodbasep.Trim
                        RxfAdd.Text = mpadd.Trim
                        RxfoiEsf.Text = mpoiesf.Trim
                        RxfoiCyl.Text = mpoicyl.Trim
                        RxfoiEje.Text = mpoieje.Trim
                        RxfoiAv.Text = mpoiav.Trim
                        RxfoiAvc.Text = mpoiavc.Trim
                        RxfoiValp.Text = mpoivalp.Trim
                        RxfoiEjep.Text = mpoiejep.Trim
                        RxfoiBasep.Text = mpoibasep.Trim
                        RxfAdd1.Text = mpadd.Trim
                    End If
                End If
            End If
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
    ''' Runs once before the first Activated, so the values reset here are in place when Activated
    ''' first reads them. The window is fixed at 1200 by 820, with its background loaded from the
    ''' path Base returns.
    ''' </summary>
    Private Sub FrmOrdenPresu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.Height = 820
        Me.Width = 1200
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        precios = Nothing
        alternativa = Nothing
        Calculoiva()
        reccode = String.Empty
        recdise = String.Empty
        recmark = String.Empty
        recname = String.Empty
        recclase = String.Empty
        recalt = String.Empty
        recprot = String.Empty
        recprotb = String.Empty
        recmater = String.Empty
        reccolor = String.Empty
        codeder = String.Empty
        codeizq = String.Empty
        ' In mode 0 the password box is locked and three options are enabled, while OptLconta
        ' stays as it is until a password is accepted.
        If opcpresu = 0 Then
            TxtPass.ReadOnly = True
            OptVlejos.Enabled = True
            OptCerca.Enabled = True
            OptMulti.Enabled = True
        End If
    End Sub
    Private Sub TxtPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPass.KeyPress
        ' Marking the key handled keeps the Enter character out of the box.
        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            ' Keyuser looks up the encrypted form of the typed password while the box keeps the
            ' typed text, so Enter again looks up the same password.
            capcode = String.Empty
            capcode = Keyuser(Encriptar(TxtPass.Text.Trim()))
            ' An empty code means no employee matched, which falls through to the reset at the
            ' end.
            If capcode <> String.Empty Then
                dataemploy = Dataemployers(capcode)
                ' The second element of the employee record is shown as the user name, and
                ' USRDEMO1 is shown as USRDEMO01.
                TxtUsrp.Text = dataemploy(1)
                If TxtUsrp.Text.Trim = "USRDEMO1" Then
                    TxtUsrp.Text = "USRDEMO01"
                End If
                OptVlejos.Enabled = True
                OptCerca.Enabled = True
                OptMulti.Enabled = True
                OptLconta.Enabled = True
                ' The VENTASUNO and VENTASDOS accounts are refused with the same reset as an
                ' unknown password, after the options were briefly enabled above.
                If TxtUsrp.Text.Trim = "VENTASUNO" Or TxtUsrp.Text.Trim = "VENTASDOS" Then
                    Noempleado()
                    TxtUsrp.Clear()
                    TxtPass.ReadOnly = False
                    TxtPass.Clear()
                    OptVlejos.Enabled = False
                    OptCerca.Enabled = False
                    OptMulti.Enabled = False
                    OptLconta.Enabled = False
                    TxtPass.Focus()
                    Exit Sub
                End If
                ' An accepted user locks the password box, and Deleproduser is then called with
                ' the user name and "-".
                TxtPass.ReadOnly = True
                Deleproduser(TxtUsrp.Text.Trim, "-")
                Exit Sub
            End If
            ' Handles an unknown password: Noempleado is called, both boxes are cleared, the
            ' password box is made editable, all four options are disabled and focus returns for
            ' another try.
            Noempleado()
            TxtUsrp.Clear()
            TxtPass.ReadOnly = False
            TxtPass.Clear()
            OptVlejos.Enabled = False
            OptCerca.Enabled = False
            OptMulti.Enabled = False
            OptLconta.Enabled = False
            TxtPass.Focus()
            Exit Sub
        End If
    End Sub
End Class
