Imports Zenveza.Look

''' <summary>
''' Cash jobs: petty-cash expense (FrmGastos), cash receipt on an order (FrmOrdenCcaja) and the
''' daily closing (FrmCierrePrin), each opened from MdiPrincipal as the user does.
''' </summary>
<Collection("Programa")>
Public Class CajaTests

    ''' <summary>
    ''' Seeds one cash payment order of 40 for the test seller dated today, so the expense screen
    ''' reports 40,00 available. A 12,50 expense stays inside that balance and must be stored with a
    ''' document text that begins with the system-number prefix chosen through OptSistema.
    ''' </summary>
    <Fact>
    Public Sub ExpenseOnASystemDocumentIsSavedWithinTheDayBalance()
        Ventas.Limpiar()
        ' The trailing argument supplies @a, so the row belongs to PRUEBAVEN. The 40 seeded here
        ' is the 40,00 the form then reports as available.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdPagoGen (pgodtacrom,pgodtusr,pgodtnum,pgodtfec,pgforpag,pgtotal) VALUES ('ODT',@a,'ODT:99001',CURRENT_DATE,'EFECTIVO',40)", "PRUEBAVEN")
        ' Opens the main window by hand instead of through EnPrincipal. Dispose sits in Finally,
        ' so a failed assertion still closes the default instance before the next test asks
        ' My.Forms for it.
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Ventas.Principal()
                               Try
                                   p.ToolStripButton8.PerformClick()
                                   Dim f As FrmGastos = p.MdiChildren.OfType(Of FrmGastos)().Single()
                                   f.TxtUsr.Text = "ven2024"
                                   ' Enter (character 13) confirms the key, and the balance
                                   ' message checked next is expected only after it.
                                   Entorno.Teclear(f.TxtUsr, ChrW(13))
                                   ' Screen amounts use the comma as decimal separator. Fila reads
                                   ' the database with the invariant culture and returns points,
                                   ' as the final assertion shows.
                                   Assert.Contains("DISPONIBLE PARA REALIZAR EL GASTO ES: $ 40,00", Entorno.Mensajes)
                                   Ventas.Pulsar(f.OptSistema)
                                   f.CmbItems.SelectedIndex = 0
                                   f.TxtItems.Text = "RESMA PAPEL"
                                   f.TxtSubto.Text = "12,50"
                                   ' Enter after the subtotal makes the form fill TxtTotal, which
                                   ' here equals the subtotal of 12,50.
                                   Entorno.Teclear(f.TxtSubto, ChrW(13))
                                   Assert.Equal("12,50", f.TxtTotal.Text)
                                   f.BtnRegistra.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' substr(gstdoc,1,9) keeps only the fixed prefix, and the rest of the document number is
        ' not checked. The total comes back with a point because Fila formats it with the
        ' invariant culture.
        Assert.Equal("12.50|Nº Sist.:", Ventas.Fila("SELECT gsttotal, substr(gstdoc,1,9) FROM dbo.tbdsGastos WHERE gstusr='PRUEBAVEN' AND gstdescrip='RESMA PAPEL'"))
    End Sub

    ''' <summary>
    ''' Against the same 40 balance, 50,00 is refused. The form must leave the entry group and the
    ''' Nuevo and Salir buttons usable. Lowering the amount to 30,00 and pressing Enter re-enables
    ''' BtnRegistra, so the smaller expense can be saved.
    ''' </summary>
    <Fact>
    Public Sub ExpenseAboveTheDayBalanceIsRefusedAndCanBeLoweredAndSaved()
        Ventas.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsOrdPagoGen (pgodtacrom,pgodtusr,pgodtnum,pgodtfec,pgforpag,pgtotal) VALUES ('ODT',@a,'ODT:99001',CURRENT_DATE,'EFECTIVO',40)", "PRUEBAVEN")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton8.PerformClick()
                               Dim f As FrmGastos = p.MdiChildren.OfType(Of FrmGastos)().Single()
                               f.TxtUsr.Text = "ven2024"
                               Entorno.Teclear(f.TxtUsr, ChrW(13))
                               Ventas.Pulsar(f.OptSistema)
                               f.CmbItems.SelectedIndex = 0
                               f.TxtItems.Text = "TONER"
                               f.TxtSubto.Text = "50,00"
                               Entorno.Teclear(f.TxtSubto, ChrW(13))
                               f.BtnRegistra.PerformClick()
                               Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("VALOR PARA REALIZAR EL GASTO EXCEDE SU DISPONIBILIDAD"))
                               Assert.True(f.GroupBox2.Enabled AndAlso f.BtnNuevo.Enabled AndAlso f.BtnSalir.Enabled)
                               f.TxtSubto.Text = "30,00"
                               Entorno.Teclear(f.TxtSubto, ChrW(13))
                               Assert.True(f.BtnRegistra.Enabled)
                               f.BtnRegistra.PerformClick()
                           End Sub)
        ' The stored total is the lowered 30,00, written with a point by Fila.
        Assert.Equal("30.00", Ventas.Fila("SELECT gsttotal FROM dbo.tbdsGastos WHERE gstusr='PRUEBAVEN' AND gstdescrip='TONER'"))
    End Sub

    ''' <summary>
    ''' Two expenses with the same description are entered back to back, with Nuevo in between. The
    ''' 30,00 leaves 40 − 30 = 10 available, so the following 20,00 must be refused, because it is
    ''' checked against the remaining 10 and not the original 40.
    ''' </summary>
    <Fact>
    Public Sub ExpenseAfterNuevoIsCheckedAgainstTheBalanceLeftByTheOneSaved()
        Ventas.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsOrdPagoGen (pgodtacrom,pgodtusr,pgodtnum,pgodtfec,pgforpag,pgtotal) VALUES ('ODT',@a,'ODT:99001',CURRENT_DATE,'EFECTIVO',40)", "PRUEBAVEN")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton8.PerformClick()
                               Dim f As FrmGastos = p.MdiChildren.OfType(Of FrmGastos)().Single()
                               f.TxtUsr.Text = "ven2024"
                               Entorno.Teclear(f.TxtUsr, ChrW(13))
                               ' After Nuevo, each pass sets the option, item, description and
                               ' amount from scratch, so the second expense does not depend on
                               ' what the first one left in the boxes.
                               For Each monto As String In {"30,00", "20,00"}
                                   Ventas.Pulsar(f.OptSistema)
                                   f.CmbItems.SelectedIndex = 0
                                   f.TxtItems.Text = "TINTA"
                                   f.TxtSubto.Text = monto
                                   Entorno.Teclear(f.TxtSubto, ChrW(13))
                                   f.BtnRegistra.PerformClick()
                                   f.BtnNuevo.PerformClick()
                               Next
                               Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("VALOR PARA REALIZAR EL GASTO EXCEDE SU DISPONIBILIDAD"))
                           End Sub)
        ' A count of 1 and a sum of 30.00 show that exactly one expense was written. Had the
        ' second one been accepted, the row would read 2|50.00.
        Assert.Equal("1|30.00", Ventas.Fila("SELECT count(*), sum(gsttotal) FROM dbo.tbdsGastos WHERE gstusr='PRUEBAVEN' AND gstdescrip='TINTA'"))
    End Sub

    ''' <summary>
    ''' An order of 120 with 20 already paid (100 due) and a progressive-lens detail is paid in full
    ''' in cash. The order must end settled and delivered, a receipt and its payment rows must
    ''' exist, and the mail stub must receive the warranty mail and the lens manual mail.
    ''' </summary>
    <Fact>
    Public Sub FullCashPaymentClosesTheOrderAndMailsTheWarranty()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99001", "1710034065", "PEREZ ANA", "ana.perez@localhost")
        Ventas.Orden("ODT:99001", "PC:99001", "1710034065", 120D, 20D, "TERMINADO")
        Ventas.Detalle("ODT:99001", "LENTES", "LT-1", "PROGRESIVO", 1, 100D, "PROGRESIVOS DIGITAL")
        ' Mails go to the local SMTP stub, so it is started before the payment. Servicios runs the
        ' start scripts only on its first call in the process.
        Ventas.Servicios()
        ' Mails the stub already received stay in its list, so the count taken now marks where
        ' this test's mails begin. Skip(antes) below reads only the newer ones.
        Dim antes As Integer = Ventas.Correos().Count
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Ventas.Principal()
                               Try
                                   p.MnuOrdenCaja.PerformClick()
                                   Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
                                   f.TxtPass.Text = "ven2024"
                                   Entorno.Teclear(f.TxtPass, ChrW(13))
                                   f.TxtFindOdt.Text = "99001"
                                   f.BtnOdt.PerformClick()
                                   ' TxtSaldo shows the total minus the deposit: 120,00 − 20,00 =
                                   ' 100,00.
                                   Assert.Equal("100,00", f.TxtSaldo.Text)
                                   ' Clicking column 1 of row 0 raises CellClick as a user would.
                                   ' The row is then ticked through its Column1 cell, and
                                   ' BtnCargadat loads it, so its due amount appears in TxtValodt.
                                   Ventas.Celda(f.DtgvOrdenes, 1, 0)
                                   f.DtgvOrdenes.Rows(0).Cells("Column1").Value = True
                                   f.BtnCargadat.PerformClick()
                                   Assert.Equal("100,00", f.TxtValodt.Text)
                                   Ventas.Pulsar(f.ChkEfectivo)
                                   ' The cash box is made writable before its text is set. The
                                   ' amount is then confirmed with Enter, after which
                                   ' TxtDiferencia is checked.
                                   f.TxtEfectivo.ReadOnly = False
                                   f.TxtEfectivo.Text = "100,00"
                                   Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                                   ' The difference is the cash received minus the amount due:
                                   ' 100,00 − 100,00 = 0,00.
                                   Assert.Equal("0,00", f.TxtDiferencia.Text)
                                   f.BtnPagar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' ordabono rises from 20 to 120 and ordsaldo falls to 0. The condition becomes CANCELADO,
        ' the state becomes ENTREGADO, and ordfpago holds '01'.
        Assert.Equal("CANCELADO|ENTREGADO|0.00|120.00|01", Ventas.Fila("SELECT ordcondi, ordestado, ordsaldo, ordabono, ordfpago FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99001'"))
        ' The receipt number is read back because the payment rows checked below are keyed by it,
        ' not by the order number.
        Dim cmp As String = CStr(Entorno.Sql("SELECT cmpnum FROM dbo.tbdsCmpCaja WHERE cmpodt='ODT:99001'"))
        Assert.StartsWith("CMP:", cmp)
        ' The cash detail row is found through tdetpgtipo, which holds the receipt number. Its
        ' amount is the 100 paid now, not the order total.
        Assert.Equal("EFECTIVO|100.00", Ventas.Fila("SELECT tdetpgformpag, tdetpgvalor FROM dbo.tbdsOrdDetPag WHERE tdetpgtipo=@a", cmp))
        Assert.Equal("100.00", Ventas.Fila("SELECT pgtotal FROM dbo.tbdsOrdPagoGen WHERE pgodtnum=@a", cmp))
        ' Item1 of each tuple is the subject. Only mails received after the count taken before the
        ' payment are considered.
        Dim asuntos = Ventas.Correos().Skip(antes).Select(Function(c) c.Item1).ToList()
        Assert.Contains("GARANTIA Y CUIDADO DE LENTES Y ARMAZONES", asuntos)
        Assert.Contains("MANUAL DE USO DE LENTE PROGRESIVO", asuntos)
    End Sub

    ''' <summary>
    ''' A credit order of 150 with 50 paid leaves 100 due. Paying 120 in cash exceeds that and is
    ''' rejected. Then 40 is accepted as a partial payment, which leaves 60 open, pushes the pending
    ''' pickup's due date 30 days ahead and asks no invoice question.
    ''' </summary>
    <Fact>
    Public Sub PartialPaymentOfACreditOrderLowersItsBalanceMovesItsDueDateAndRefusesOverpayment()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99002", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99002", "PC:99002", "1710034065", 150D, 50D, "ENTREGADO", tipo:="Ord. Crédito")
        ' This pending pickup row, due today, is the one the partial payment must move. Without
        ' it, the date check at the end finds no row.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdRetirosC (retord, retfecp, retesta) VALUES ('ODT:99002', CURRENT_DATE, 'PENDIENTE')")
        Ventas.EnPrincipal(Sub(p)
                               p.MnuOrdenCaja.PerformClick()
                               Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
                               f.TxtPass.Text = "ven2024"
                               Entorno.Teclear(f.TxtPass, ChrW(13))
                               f.TxtFindOdt.Text = "99002"
                               f.BtnOdt.PerformClick()
                               Ventas.Celda(f.DtgvOrdenes, 1, 0)
                               f.DtgvOrdenes.Rows(0).Cells("Column1").Value = True
                               f.BtnCargadat.PerformClick()
                               Ventas.Pulsar(f.ChkEfectivo)
                               f.TxtEfectivo.ReadOnly = False
                               f.TxtEfectivo.Text = "120,00"
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               Assert.Contains("LOS VALORES ESTAN INCOHERENTES", Entorno.Mensajes)
                               ' After the incoherent value, the form resets the cash box to 0,00,
                               ' so the box is unlocked again before the second amount.
                               Assert.Equal("0,00", f.TxtEfectivo.Text)
                               f.TxtEfectivo.ReadOnly = False
                               f.TxtEfectivo.Text = "40,00"
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               ' 40,00 − 100,00 = −60,00. A negative difference marks an amount
                               ' still owed rather than change to give back.
                               Assert.Equal("-60,00", f.TxtDiferencia.Text)
                               f.BtnPagar.PerformClick()
                               ' With a balance still open, the invoice question must not appear
                               ' among the messages.
                               Assert.DoesNotContain("¿ DESEA REALIZAR LA FACTURA ?", Entorno.Mensajes)
                           End Sub)
        ' abono is 50 + 40 = 90 and saldo is 150 − 90 = 60. The condition stays PENDIENTE while a
        ' balance remains.
        Assert.Equal("90.00|60.00|PENDIENTE", Ventas.Fila("SELECT ordabono, ordsaldo, ordcondi FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99002'"))
        ' The expected date is built on the test machine as today plus 30. It is compared in the
        ' same year-month-day text form that to_char produces.
        Assert.Equal(Today.AddDays(30).ToString("yyyy-MM-dd") & "|PENDIENTE", Ventas.Fila("SELECT to_char(retfecp,'YYYY-MM-DD'), retesta FROM dbo.tbdsOrdRetirosC WHERE retord='ODT:99002'"))
        ' The receipt stores the balance before the payment (100) in cmpsaldo, the amount paid
        ' (40) in cmpabo and what is left (60) in cmptotal.
        Assert.Equal("100.00|40.00|60.00", Ventas.Fila("SELECT cmpsaldo, cmpabo, cmptotal FROM dbo.tbdsCmpCaja WHERE cmpodt='ODT:99002'"))
    End Sub

    ''' <summary>
    ''' Typing the amount key by key, unlike setting Text, goes through the box's key handling. The
    ''' comma must be kept as typed, and after Enter the difference must be 60,63 − 100,00 = −39,37.
    ''' </summary>
    <Fact>
    Public Sub CashWithDecimalsTypesWithItsCommaAndCounts()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99003", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99003", "PC:99003", "1710034065", 120D, 20D, "TERMINADO")
        Ventas.EnPrincipal(Sub(p)
                               p.MnuOrdenCaja.PerformClick()
                               Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
                               f.TxtPass.Text = "ven2024"
                               Entorno.Teclear(f.TxtPass, ChrW(13))
                               f.TxtFindOdt.Text = "99003"
                               f.BtnOdt.PerformClick()
                               Ventas.Celda(f.DtgvOrdenes, 1, 0)
                               f.DtgvOrdenes.Rows(0).Cells("Column1").Value = True
                               f.BtnCargadat.PerformClick()
                               Ventas.Pulsar(f.ChkEfectivo)
                               ' Focus goes to the box first, so the typed keys reach it as a
                               ' user's would.
                               f.TxtEfectivo.Focus()
                               Entorno.Teclear(f.TxtEfectivo, "60,63")
                               Assert.Equal("60,63", f.TxtEfectivo.Text)
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               Assert.Equal("-39,37", f.TxtDiferencia.Text)
                           End Sub)
    End Sub

    ''' <summary>An order of 120,00 with 20,00 paid, loaded in the cash screen (100,00 due).</summary>
    Private Shared Function CajaCargada(p As MdiPrincipal, orden As String) As FrmOrdenCcaja
        ' The patient code and the order number are both built from the same digits, so each call
        ' makes its own pair. The caller must have run Limpiar, so that no leftover rows with
        ' those codes remain.
        Ventas.Paciente("PC:" & orden, "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:" & orden, "PC:" & orden, "1710034065", 120D, 20D, "TERMINADO")
        p.MnuOrdenCaja.PerformClick()
        Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
        f.TxtPass.Text = "ven2024"
        Entorno.Teclear(f.TxtPass, ChrW(13))
        f.TxtFindOdt.Text = orden
        ' The order is searched by its digits only; the ODT: prefix is not typed.
        f.BtnOdt.PerformClick()
        Ventas.Celda(f.DtgvOrdenes, 1, 0)
        f.DtgvOrdenes.Rows(0).Cells("Column1").Value = True
        ' After this, the form holds one loaded order with 100,00 due, which is the state the
        ' payment tests start from.
        f.BtnCargadat.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' A cheque of 150,00 against 100,00 due is refused. The cheque total stays 0,00, and no
    ''' CHEQUES payment row is stored for the test user.
    ''' </summary>
    <Fact>
    Public Sub ChequeAboveTheAmountDueIsRefusedAndNotRecorded()
        Ventas.Limpiar()
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenCcaja = CajaCargada(p, "99004")
                               Ventas.Pulsar(f.ChkCheque)
                               f.TxtBancos.Text = "BANCO PICHINCHA"
                               f.TxtNcheque.Text = "1234"
                               f.TxtPagos.Text = "150,00"
                               ' BtnPagos is pressed through Presionar because it sits inside tab
                               ' pages. The helper brings those pages forward and fails if the
                               ' button still cannot be selected.
                               Ventas.Presionar(f.BtnPagos)
                               Assert.Contains(Entorno.Mensajes, Function(m) m.StartsWith("EL VALOR A COBRAR EXCEDE EL MONTO TOTAL."))
                               Assert.Equal("0,00", f.TxtCheque.Text)
                           End Sub)
        Assert.Equal(0, CInt(Entorno.Sql("SELECT count(*) FROM dbo.tbdsOrdDetPag WHERE tdetpgusr='PRUEBAVEN' AND tdetpgformpag='CHEQUES'")))
    End Sub

    ''' <summary>
    ''' Pressing Enter a second time on the transfer amount must not add a second payment. The
    ''' result must be one TRANSFERENCIA row of 40 and a received total of 40,00.
    ''' </summary>
    <Fact>
    Public Sub TransferAcceptedTwiceWithEnterIsRecordedOnce()
        Ventas.Limpiar()
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenCcaja = CajaCargada(p, "99005")
                               ' The first entry of the transfer list is picked, and the number in
                               ' TxtNtrans is confirmed with Enter before the amount is typed.
                               f.CmbTransfer.SelectedIndex = 0
                               f.TxtNtrans.Text = "5566"
                               Entorno.Teclear(f.TxtNtrans, ChrW(13))
                               f.TxtTransfer.Text = "40,00"
                               Entorno.Teclear(f.TxtTransfer, ChrW(13))
                               Entorno.Teclear(f.TxtTransfer, ChrW(13))
                               Assert.Equal("40,00", f.TxtRecibe.Text)
                           End Sub)
        Assert.Equal("1|40.00", Ventas.Fila("SELECT count(*), sum(tdetpgvalor) FROM dbo.tbdsOrdDetPag WHERE tdetpgusr='PRUEBAVEN' AND tdetpgformpag='TRANSFERENCIA'"))
    End Sub

    ''' <summary>
    ''' A user row holding only an encrypted key and usraut 0 resolves to no user name. Every form
    ''' of payment (cash, transfer, cheque, credit card and debit card) must then be refused with
    ''' the same message and leave the received total at 0,00.
    ''' </summary>
    <Fact>
    Public Sub PaymentsTakenWithoutAnEmployeeAreRefusedAndNotCounted()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99024", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99024", "PC:99024", "1710034065", 120D, 20D, "TERMINADO")
        ' The key is stored encrypted with the program's own routine, so that the form can match
        ' the typed text against it.
        Entorno.Sql("INSERT INTO dbo.tbdsUsuarios (usremp,usrswt,usraut) VALUES ('PRUEBASIN',@a,0)", mdlRutinas.Encriptar("sin2024"))
        ' Limpiar removes no user rows, so this Finally deletes the inserted user even when an
        ' assertion fails.
        Try
            Ventas.EnPrincipal(Sub(p)
                                   p.MnuOrdenCaja.PerformClick()
                                   Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
                                   f.TxtPass.Text = "sin2024"
                                   Entorno.Teclear(f.TxtPass, ChrW(13))
                                   Assert.Equal(String.Empty, f.TxtUsuario.Text)
                                   f.TxtFindOdt.Text = "99024"
                                   f.BtnOdt.PerformClick()
                                   Ventas.Celda(f.DtgvOrdenes, 1, 0)
                                   f.DtgvOrdenes.Rows(0).Cells("Column1").Value = True
                                   f.BtnCargadat.PerformClick()
                                   Ventas.Pulsar(f.ChkEfectivo)
                                   f.TxtEfectivo.ReadOnly = False
                                   f.TxtEfectivo.Text = "40,00"
                                   Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                                   Assert.Equal("0,00", f.TxtRecibe.Text)
                                   f.CmbTransfer.SelectedIndex = 0
                                   f.TxtNtrans.Text = "5566"
                                   Entorno.Teclear(f.TxtNtrans, ChrW(13))
                                   f.TxtTransfer.Text = "40,00"
                                   Entorno.Teclear(f.TxtTransfer, ChrW(13))
                                   Assert.Equal("0,00", f.TxtRecibe.Text)
                                   Ventas.Pulsar(f.ChkCheque)
                                   f.TxtBancos.Text = "BANCO PICHINCHA"
                                   f.TxtNcheque.Text = "1234"
                                   f.TxtPagos.Text = "40,00"
                                   Ventas.Presionar(f.BtnPagos)
                                   Assert.Equal("0,00", f.TxtRecibe.Text)
                                   ' Both card kinds go through the same steps. Each pass picks
                                   ' the card option and OptData before filling in the fields.
                                   For Each tarjeta As RadioButton In {f.ChkTarCred, f.ChkTarDeb}
                                       Ventas.Pulsar(tarjeta)
                                       Ventas.Pulsar(f.OptData)
                                       f.TxtBancos.Text = "BANCO PICHINCHA"
                                       f.TxtLote.Text = "12"
                                       f.TxtVoucher.Text = "34"
                                       f.TxtPagos.Text = "40,00"
                                       Ventas.Presionar(f.BtnPagos)
                                       Assert.Equal("0,00", f.TxtRecibe.Text)
                                   Next
                                   ' Five refusals are expected, one message each: cash, transfer,
                                   ' cheque and the two card passes.
                                   Assert.Equal(5, Entorno.Mensajes.FindAll(Function(m) m = "CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO").Count)
                               End Sub)
        Finally
            Entorno.Sql("DELETE FROM dbo.tbdsUsuarios WHERE usremp='PRUEBASIN'")
        End Try
    End Sub

    ''' <summary>
    ''' Three orders of the same patient, each 120 with 20 paid, owe 300 together. A cash payment of
    ''' 150 is spread in list order: it pays the first order in full, pays 50 of the second and pays
    ''' nothing of the third.
    ''' </summary>
    <Fact>
    Public Sub PaymentThatRunsOutInTheSecondOfThreeOrdersLeavesTheThirdUnpaid()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99006", "1710034065", "PEREZ ANA", "-")
        For Each orden As String In {"ODT:99006", "ODT:99007", "ODT:99008"}
            Ventas.Orden(orden, "PC:99006", "1710034065", 120D, 20D, "SOLICITAR")
        Next
        Ventas.EnPrincipal(Sub(p)
                               p.MnuOrdenCaja.PerformClick()
                               Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
                               f.TxtPass.Text = "ven2024"
                               Entorno.Teclear(f.TxtPass, ChrW(13))
                               ' The patient is searched by a text that joins the name and the
                               ' code with " / ".
                               f.TxtFindPatient.Text = "PEREZ ANA / PC:99006"
                               f.BtnPaciente.PerformClick()
                               Ventas.Celda(f.DtgvOrdenes, 1, 0)
                               ' Every returned row is ticked, so all three orders are loaded: 3 ×
                               ' 100,00 = 300,00.
                               For Each fila As DataGridViewRow In f.DtgvOrdenes.Rows
                                   fila.Cells("Column1").Value = True
                               Next
                               f.BtnCargadat.PerformClick()
                               Assert.Equal("300,00", f.TxtValodt.Text)
                               Ventas.Pulsar(f.ChkEfectivo)
                               f.TxtEfectivo.ReadOnly = False
                               f.TxtEfectivo.Text = "150,00"
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               f.BtnPagar.PerformClick()
                           End Sub)
        ' First order: 20 + 100 = 120 paid, 0 left. Second: 20 + 50 = 70 paid, 50 left. Third:
        ' unchanged at 20 paid and 100 left.
        Assert.Equal("120.00|0.00", Ventas.Fila("SELECT ordabono, ordsaldo FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99006'"))
        Assert.Equal("70.00|50.00", Ventas.Fila("SELECT ordabono, ordsaldo FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99007'"))
        Assert.Equal("20.00|100.00", Ventas.Fila("SELECT ordabono, ordsaldo FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99008'"))
    End Sub

    ''' <summary>
    ''' The detail row is inserted before CajaCargada creates the order. An order with only a frame
    ''' detail and no lenses must still be settled in full and get a receipt for 100.
    ''' </summary>
    <Fact>
    Public Sub FullPaymentOfAFinishedOrderWithoutLensesIsRecordedWithItsReceipt()
        Ventas.Limpiar()
        ' The Z99 product code and the ':99' order number both match Limpiar's patterns, so the
        ' row is removed by the next run's cleanup.
        Ventas.Detalle("ODT:99011", "ARMAZONES", "Z9911", "ARMAZON PRUEBA", 1, 100D, "ARMAZON")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenCcaja = CajaCargada(p, "99011")
                               Ventas.Pulsar(f.ChkEfectivo)
                               f.TxtEfectivo.ReadOnly = False
                               f.TxtEfectivo.Text = "100,00"
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               f.BtnPagar.PerformClick()
                               Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                           End Sub)
        Assert.Equal("CANCELADO|ENTREGADO|0.00", Ventas.Fila("SELECT ordcondi, ordestado, ordsaldo FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99011'"))
        Assert.Equal("100.00", Ventas.Fila("SELECT cmpabo FROM dbo.tbdsCmpCaja WHERE cmpodt='ODT:99011'"))
    End Sub

    ''' <summary>
    ''' A user with usraut 0 and a payment order of 40 dated today is still refused at the expense
    ''' screen. The not-registered message appears, no balance message follows, and GroupBox1 stays
    ''' disabled.
    ''' </summary>
    <Fact>
    Public Sub SalesOnlyAccountIsRefusedTheExpenseEvenWithPaymentOrdersToday()
        Ventas.Limpiar()
        ' Deleting first means the test starts with no such user, even if an earlier run stopped
        ' before reaching its Finally.
        Entorno.Sql("DELETE FROM dbo.tbdsUsuarios WHERE usremp='VENTASUNO'")
        Entorno.Sql("INSERT INTO dbo.tbdsUsuarios (usremp,usrswt,usraut) VALUES ('VENTASUNO',@a,0)", mdlRutinas.Encriptar("vtauno2024"))
        Entorno.Sql("INSERT INTO dbo.tbdsOrdPagoGen (pgodtacrom,pgodtusr,pgodtnum,pgodtfec,pgforpag,pgtotal) VALUES ('ODT','VENTASUNO','ODT:99009',CURRENT_DATE,'EFECTIVO',40)")
        Try
            Ventas.EnPrincipal(Sub(p)
                                   p.ToolStripButton8.PerformClick()
                                   Dim f As FrmGastos = p.MdiChildren.OfType(Of FrmGastos)().Single()
                                   f.TxtUsr.Text = "vtauno2024"
                                   Entorno.Teclear(f.TxtUsr, ChrW(13))
                                   Assert.Contains("CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO", Entorno.Mensajes)
                                   Assert.DoesNotContain(Entorno.Mensajes, Function(m) m.StartsWith("DISPONIBLE PARA REALIZAR EL GASTO"))
                                   Assert.False(f.GroupBox1.Enabled)
                               End Sub)
        Finally
            ' Both cleanups are needed here, because neither name matches Limpiar's PRUEBA
            ' pattern.
            Entorno.Sql("DELETE FROM dbo.tbdsOrdPagoGen WHERE pgodtusr='VENTASUNO'")
            Entorno.Sql("DELETE FROM dbo.tbdsUsuarios WHERE usremp='VENTASUNO'")
        End Try
    End Sub

    ''' <summary>
    ''' With 90 left on the order after a 10 payment, the authorization box is enabled. An
    ''' unregistered key leaves the delivery label empty, while a registered key fills in the
    ''' authorizing user and the delivery label.
    ''' </summary>
    <Fact>
    Public Sub AuthorizationOfALargeBalanceTakesOnlyARegisteredKey()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99010", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99010", "PC:99010", "1710034065", 120D, 20D, "NO SOLICITAR")
        Ventas.EnPrincipal(Sub(p)
                               p.MnuOrdenCaja.PerformClick()
                               Dim f As FrmOrdenCcaja = p.MdiChildren.OfType(Of FrmOrdenCcaja)().Single()
                               f.TxtPass.Text = "ven2024"
                               Entorno.Teclear(f.TxtPass, ChrW(13))
                               ' A second Enter on the same key must leave the recognized user
                               ' unchanged.
                               Entorno.Teclear(f.TxtPass, ChrW(13))
                               Assert.Equal("PRUEBAVEN", f.TxtUsuario.Text)
                               f.TxtFindOdt.Text = "99010"
                               f.BtnOdt.PerformClick()
                               Ventas.Celda(f.DtgvOrdenes, 1, 0)
                               f.DtgvOrdenes.Rows(0).Cells("Column1").Value = True
                               f.BtnCargadat.PerformClick()
                               Ventas.Pulsar(f.ChkEfectivo)
                               f.TxtEfectivo.ReadOnly = False
                               f.TxtEfectivo.Text = "10,00"
                               ' 10,00 against 100,00 due leaves 90,00 open, and in that state
                               ' ChkAutorizado must be enabled.
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               Assert.True(f.ChkAutorizado.Enabled)
                               Ventas.Pulsar(f.ChkAutorizado)
                               f.TxtKeyauthorized.Text = "nadie2024"
                               Entorno.Teclear(f.TxtKeyauthorized, ChrW(13))
                               Assert.Equal(String.Empty, f.LblEntrega.Text)
                               f.TxtKeyauthorized.Text = "adm2024"
                               Entorno.Teclear(f.TxtKeyauthorized, ChrW(13))
                               ' As with TxtPass, a repeated Enter on the accepted key must not
                               ' clear or change the authorizer.
                               Entorno.Teclear(f.TxtKeyauthorized, ChrW(13))
                               Assert.Equal("PRUEBAADM", f.LblUsrautor.Text)
                               Assert.NotEqual(String.Empty, f.LblEntrega.Text)
                           End Sub)
    End Sub

    ''' <summary>Only the closing supervisor (seed user MGTORRES01, key cierre2024) may close; rows of today's closing are removed first.</summary>
    Private Shared Sub PrepararCierre()
        ' The child rows of today's closing are deleted before the header. Both subqueries select
        ' from tbdsCierrePrin and would find nothing once its rows were gone, which would leave
        ' the children behind.
        Entorno.Sql("DELETE FROM dbo.tbdsCierrePerso WHERE ciepnum IN (SELECT cienum FROM dbo.tbdsCierrePrin WHERE ciefec=CURRENT_DATE)")
        Entorno.Sql("DELETE FROM dbo.tbdsCierreConcil WHERE ciecnum IN (SELECT cienum FROM dbo.tbdsCierrePrin WHERE ciefec=CURRENT_DATE)")
        Entorno.Sql("DELETE FROM dbo.tbdsCierrePrin WHERE ciefec=CURRENT_DATE")
    End Sub

    ''' <summary>The slot (1-4) the closing gave the seller PRUEBAVEN.</summary>
    Private Shared Function Puesto(f As FrmCierrePrin) As Integer
        ' FindIndex gives -1 when no label holds the seller, so the result is 0 in that case and 1
        ' to 4 otherwise. Callers check that it is positive before building control names from it.
        Return {f.LblUsr1, f.LblUsr2, f.LblUsr3, f.LblUsr4}.ToList().FindIndex(Function(l) l.Text.Trim = "PRUEBAVEN") + 1
    End Function

    ''' <summary>
    ''' Today's data for the seller: an order of 80 paid in full, payment orders of 50 in cash and
    ''' 30 by credit card, and one expense of 10. The closing must show 80 sold, 50 cash, 30 card,
    ''' 10 expenses and 40 to hand over (50 − 10). It must match two card batches of 20 and 10 to
    ''' the 30 and save all of it.
    ''' </summary>
    <Fact>
    Public Sub DailyClosingCountsSalesExpensesAndBothCardBatches()
        Ventas.Limpiar()
        PrepararCierre()
        Ventas.Paciente("PC:99030", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99030", "PC:99030", "1710034065", 80D, 80D, "SOLICITAR", condicion:="CANCELADO")
        Entorno.Sql("INSERT INTO dbo.tbdsOrdPagoGen (pgodtacrom,pgodtusr,pgodtnum,pgodtfec,pgforpag,pgtotal) VALUES ('ODT','PRUEBAVEN','ODT:99030',CURRENT_DATE,'EFECTIVO',50), ('ODT','PRUEBAVEN','ODT:99030',CURRENT_DATE,'TAR. CREDITO',30)")
        Entorno.Sql("INSERT INTO dbo.tbdsGastos (gstdoc,gstusr,gstfecha,gstlocal,gstruc,gsttipo,gstdescrip,gstcanti,gstsub,gstiva,gsttotal,gstsecuency) VALUES ('Nº Sist.: 1','PRUEBAVEN',CURRENT_DATE,'NUEVA MIRADA','-','VARIOS','CAFE',1,10,0,10,1)")
        Ventas.EnPrincipal(Sub(p)
                               ' The button is enabled by hand before the click, because
                               ' PerformClick does nothing on a disabled toolbar item.
                               p.ToolStripButton1.Enabled = True
                               p.ToolStripButton1.PerformClick()
                               Dim f As FrmCierrePrin = p.MdiChildren.OfType(Of FrmCierrePrin)().Single()
                               f.BtnCargadat.PerformClick()
                               Dim n As Integer = Puesto(f)
                               Assert.True(n > 0)
                               ' The per-seller boxes carry the slot number as a suffix, so each
                               ' one is found by name anywhere in the form's control tree. Single
                               ' fails if the name is missing or repeated.
                               Dim caja As Func(Of String, TextBox) = Function(nombre) DirectCast(f.Controls.Find(nombre & n, True).Single(), TextBox)
                               Assert.Equal("80,00", caja("TxtOdtusr").Text)
                               Assert.Equal("50,00", caja("TxtEfeUsr").Text)
                               Assert.Equal("30,00", caja("TxtTrjusr").Text)
                               Assert.Equal("10,00", caja("TxtGstusr").Text)
                               ' 50,00 in cash minus 10,00 in expenses = 40,00.
                               Assert.Equal("40,00", caja("TxtTotalusr").Text)
                               ' The seller's slot is ticked before the count is entered in
                               ' TxtB20; after that, LblFinUsr must read 0,00.
                               Ventas.Pulsar(f.Controls.Find("ChkUsr" & n, True).Single())
                               f.TxtB20.Text = "2"
                               Assert.Equal("0,00", f.Controls.Find("LblFinUsr" & n, True).Single().Text)
                               f.TxtLote.Text = "101"
                               Entorno.Teclear(f.TxtLote, ChrW(13))
                               f.Txtvlote.Text = "20"
                               Entorno.Teclear(f.Txtvlote, ChrW(13))
                               f.TxtLote2.Text = "102"
                               Entorno.Teclear(f.TxtLote2, ChrW(13))
                               f.Txtvlote2.Text = "10"
                               Entorno.Teclear(f.Txtvlote2, ChrW(13))
                               ' The batches add up to 20 + 10 = 30, which equals the day's card
                               ' total, so the batch total shown matches it.
                               Assert.Equal(f.TxtTtrj.Text, f.TxtValote.Text)
                               f.TxtObser.Text = "SIN NOVEDAD"
                               Entorno.Teclear(f.TxtObser, ChrW(13))
                               f.TxtCierre.Text = "cierre2024"
                               ' The closing is saved by entering the supervisor's key. BtnSalir
                               ' being enabled afterwards is the sign that the save went through.
                               Entorno.Teclear(f.TxtCierre, ChrW(13))
                               Assert.True(f.BtnSalir.Enabled)
                               f.BtnSalir.PerformClick()
                           End Sub)
        ' Both batch numbers and values, the observation and the supervisor's user are stored in
        ' today's header row.
        Assert.Equal("101|20.00|102|10.00|SIN NOVEDAD|MGTORRES01", Ventas.Fila("SELECT cieloted, cievloted, cieloted2, cievloted2, ciedepobs, cieusr FROM dbo.tbdsCierrePrin WHERE ciefec=CURRENT_DATE"))
        ' The seller's row stores 80 sold and 10 spent and is marked COMPLETO.
        Assert.Equal("80.00|10.00|COMPLETO", Ventas.Fila("SELECT p.ciepodt, p.ciepgst, p.ciepobs FROM dbo.tbdsCierrePerso p INNER JOIN dbo.tbdsCierrePrin c ON c.cienum=p.ciepnum WHERE c.ciefec=CURRENT_DATE AND p.ciepusr='PRUEBAVEN'"))
        ' The reconciliation row keeps cash and card apart: 50 and 30.
        Assert.Equal("50.00|30.00", Ventas.Fila("SELECT r.ciecefe, r.ciectar FROM dbo.tbdsCierreConcil r INNER JOIN dbo.tbdsCierrePrin c ON c.cienum=r.ciecnum WHERE c.ciefec=CURRENT_DATE AND r.ciecusr='PRUEBAVEN'"))
    End Sub
    ''' <summary>
    ''' A closing with no sales shows zero totals for the seller and is saved. Opening the screen
    ''' again on the same day reports the till as already closed, disables the key box and leaves a
    ''' single header row for today.
    ''' </summary>
    <Fact>
    Public Sub ClosingWithNoSalesIsSavedEmptyAndASecondClosingTheSameDayIsRefused()
        Ventas.Limpiar()
        PrepararCierre()
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton1.Enabled = True
                               p.ToolStripButton1.PerformClick()
                               Dim f As FrmCierrePrin = p.MdiChildren.OfType(Of FrmCierrePrin)().Single()
                               f.BtnCargadat.PerformClick()
                               Dim n As Integer = Puesto(f)
                               Assert.Equal("0,00", f.Controls.Find("TxtTotUsr" & n, True).Single().Text)
                               Assert.Equal("0,00", f.Controls.Find("TxtTotalusr" & n, True).Single().Text)
                               f.TxtObser.Text = "SIN VENTAS"
                               Entorno.Teclear(f.TxtObser, ChrW(13))
                               f.TxtCierre.Text = "cierre2024"
                               Entorno.Teclear(f.TxtCierre, ChrW(13))
                               f.BtnSalir.PerformClick()
                               ' The screen is opened again from the main window. The form is
                               ' looked up anew because BtnSalir closed the first one.
                               p.ToolStripButton1.PerformClick()
                               f = p.MdiChildren.OfType(Of FrmCierrePrin)().Single()
                               f.BtnCargadat.PerformClick()
                               Assert.Contains("LA CAJA YA FUE CERRADA", Entorno.Mensajes)
                               Assert.False(f.TxtCierre.Enabled)
                           End Sub)
        Assert.Equal("1", Ventas.Fila("SELECT count(*) FROM dbo.tbdsCierrePrin WHERE ciefec=CURRENT_DATE"))
        ' Even with no sales, the seller's row is stored with zeros and marked COMPLETO.
        Assert.Equal("0.00|0.00|COMPLETO", Ventas.Fila("SELECT p.ciepodt, p.ciepgst, p.ciepobs FROM dbo.tbdsCierrePerso p INNER JOIN dbo.tbdsCierrePrin c ON c.cienum=p.ciepnum WHERE c.ciefec=CURRENT_DATE AND p.ciepusr='PRUEBAVEN'"))
    End Sub
    ''' <summary>
    ''' One sale of 60 + 20 = 80, paid through two payment rows (50 cash and 30 card), must count as
    ''' 80 once in the closing's sales detail, not once per payment row.
    ''' </summary>
    <Fact>
    Public Sub SalesDetailOfTheClosingCountsASaleOnceWhenItWasPaidInTwoForms()
        Ventas.Limpiar()
        PrepararCierre()
        Ventas.Detalle("VDT:99032", "ARMAZON", "Z99032", "ARMAZON PRUEBA", 1, 60D, "ARMAZON PRUEBA")
        Ventas.Detalle("VDT:99032", "ACCESORIO", "Z99033", "ESTUCHE PRUEBA", 1, 20D, "ESTUCHE PRUEBA")
        ' The two payment rows, one cash and one card, share the sale number in both tdetpgtipo
        ' and tdetpgdocu.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdDetPag (tdetacrom,tdetpgtipo,tdetpgdocu,tdetpgusr,tdetpgfecha,tdetpgformpag,tdetpgmedpag,tdetpgbancocta,tdetpgnumche,tdetpglote,tdetpgrefer,tdetpgtippg,tdetpgplazo,tdetpgvalor) VALUES " &
                    "('VDT','VDT:99032','VDT:99032','PRUEBAVEN',CURRENT_DATE,'EFECTIVO','-','-','-','-','-','CONTADO','-',50), ('VDT','VDT:99032','VDT:99032','PRUEBAVEN',CURRENT_DATE,'TAR. CREDITO','VISA','-','-','201','-','CONTADO','-',30)")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton1.Enabled = True
                               p.ToolStripButton1.PerformClick()
                               Dim f As FrmCierrePrin = p.MdiChildren.OfType(Of FrmCierrePrin)().Single()
                               Dim n As Integer = Puesto(f)
                               Assert.True(n > 0)
                               ' The seller's slot is chosen before the sale-detail option, so the
                               ' labels show that seller's figures.
                               Ventas.Pulsar(f.Controls.Find("OptUsr" & n, True).Single())
                               Ventas.Pulsar(f.OptVdt)
                               Assert.Equal("80,00", f.LblTotal.Text)
                               Assert.Equal("50,00", f.LblEfectivo.Text)
                               Assert.Equal("30,00", f.LblTarjetas.Text)
                           End Sub)
    End Sub
End Class

''' <summary>Main window, test rows (patients PC:99xxx, orders ...:99xxx, users PRUEBA*), clicks and mails for the sales tests.</summary>
Friend Module Ventas
    ''' <summary>
    ''' Set after both start scripts have run, so later calls to Servicios in the same test process
    ''' return at once.
    ''' </summary>
    Private arrancados As Boolean

    ''' <summary>Starts the ID-card service and the SMTP server (bash stubs/.../serve.sh, idempotent) once per run.</summary>
    Sub Servicios()
        If arrancados Then Return
        ' Starting from the folder of the test binaries, parent folders are climbed until one
        ' holds stubs/Smtp. This finds the scripts wherever the build output sits below that
        ' folder.
        Dim dir As New IO.DirectoryInfo(AppContext.BaseDirectory)
        Do Until IO.Directory.Exists(IO.Path.Combine(dir.FullName, "stubs", "Smtp"))
            dir = dir.Parent
        Loop
        For Each s As String In {"CedulaApi", "Smtp"}
            ' Each script runs through bash with its path in quotes, so spaces in the path
            ' survive. WaitForExit holds the next step until the script returns.
            Using pr As Process = Process.Start(New ProcessStartInfo("bash", """" & IO.Path.Combine(dir.FullName, "stubs", s, "serve.sh") & """") With {.UseShellExecute = False})
                pr.WaitForExit()
            End Using
        Next
        arrancados = True
    End Sub

    ''' <summary>Runs the action on the UI thread with a main window open, then closes it.</summary>
    Sub EnPrincipal(accion As Action(Of MdiPrincipal))
        ' Dispose sits in Finally, so a failing action still closes the main window before the
        ' next test opens it again.
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Principal()
                               Try
                                   accion(p)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>Runs the action, then returns the tables the report window (the program's own form of that name) showed in its viewer, by table name.</summary>
    Function Informe(nombre As String, accion As Action) As Dictionary(Of String, DataTable)
        ' The action runs before the window is read, so it must be the step that opens or fills
        ' the report.
        accion()
        Dim tablas As New Dictionary(Of String, DataTable)
        ' The window's whole control tree is walked with a stack. Every control is pushed, so
        ' grids nested in panels or tabs are found too.
        Dim pila As New Stack(Of Control)({DirectCast(Ventana(nombre), Control)})
        While pila.Count > 0
            For Each c As Control In pila.Pop().Controls
                ' Only grids bound directly to a DataTable are taken, and a later grid with the
                ' same Name replaces an earlier one. If no grid qualifies, the result is an empty
                ' dictionary.
                If TypeOf c Is DataGridView AndAlso TypeOf DirectCast(c, DataGridView).DataSource Is DataTable Then tablas(c.Name) = DirectCast(c, DataGridView).DataSource
                pila.Push(c)
            Next
        End While
        Return tablas
    End Function

    ''' <summary>The program's main window (its default instance, as MdiInicio shows it), shown.</summary>
    Function Principal() As MdiPrincipal
        ' Through My.Forms, the same instance comes back until it is disposed. After the Dispose
        ' in EnPrincipal, the next call gets a new window.
        Dim p As MdiPrincipal = DirectCast(Ventana("MdiPrincipal"), MdiPrincipal)
        p.Show()
        Return p
    End Function

    ''' <summary>The program's default instance of a form (My.Forms), by name.</summary>
    Function Ventana(nombre As String) As Form
        ' My.MyProject keeps its Forms property non-public and shared, so reflection needs
        ' NonPublic and Static. The type is looked up in the program's assembly, reached through
        ' MdiPrincipal.
        Dim formas As Object = GetType(MdiPrincipal).Assembly.GetType("Zenveza.Look.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' Each form is a public property of My.Forms named like the form class. A name with no
        ' matching property makes GetProperty return Nothing, and the call then fails.
        Return DirectCast(formas.GetType().GetProperty(nombre).GetValue(formas), Form)
    End Function

    ''' <summary>
    ''' Removes the rows the tests create, found by markers: ':99' in document numbers, 'PC:99'
    ''' patient codes, users starting with PRUEBA, products starting with Z99 and lenses starting
    ''' with ZL99. Rows that refer to others are deleted first.
    ''' </summary>
    Sub Limpiar()
        Entorno.Sql("DELETE FROM dbo.tbdsFactura WHERE facorden LIKE '%:99%' OR faccode LIKE 'PC:99%'")
        ' This subquery, like the one for order details below, reads orders of test patients, so
        ' it must run before those orders are deleted.
        Entorno.Sql("DELETE FROM dbo.tbdsElectroDocs WHERE doccode LIKE '%:99%' OR doccode IN (SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli LIKE 'PC:99%')")
        Entorno.Sql("DELETE FROM dbo.tbdsNotaCredito WHERE ncrorden LIKE '%:99%' OR ncrcode LIKE 'PC:99%'")
        For Each t As String In {"DELETE FROM dbo.tbdsOrdPagoGen WHERE pgodtusr LIKE 'PRUEBA%'",
                                 "DELETE FROM dbo.tbdsGastos WHERE gstusr LIKE 'PRUEBA%'",
                                 "DELETE FROM dbo.tbdsOrdDetPag WHERE tdetpgusr LIKE 'PRUEBA%'",
                                 "DELETE FROM dbo.tbdsCmpCaja WHERE cmpcodcli LIKE 'PC:99%'",
                                 "DELETE FROM dbo.tbdsOrdRetirosC WHERE retord LIKE '%:99%'",
                                 "DELETE FROM dbo.tbdsOrdDetalle WHERE odtdetord LIKE '%:99%' OR odtdetord IN (SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli LIKE 'PC:99%')",
                                 "DELETE FROM dbo.tbdsOrdTrabajo WHERE ordcodcli LIKE 'PC:99%'",
                                 "DELETE FROM dbo.tbdsPacientes WHERE pctcod LIKE 'PC:99%'",
                                 "DELETE FROM dbo.tbdsKardex WHERE krdcode LIKE 'Z99%'",
                                 "DELETE FROM dbo.tbdsProdStock WHERE prdscode LIKE 'Z99%'",
                                 "DELETE FROM dbo.tbdsProductos WHERE prdcode LIKE 'Z99%'",
                                 "DELETE FROM dbo.tbdsProdCostos WHERE prdvcode LIKE 'Z99%'",
                                 "DELETE FROM dbo.tbdsGarantias WHERE grtodt LIKE '%:99%' OR grtpacy LIKE 'PC:99%'",
                                 "DELETE FROM dbo.tbdsProduLentes WHERE lencode LIKE 'ZL99%'", "DELETE FROM dbo.tbdsProLenMed WHERE medcode LIKE 'ZL99%'",
                                 "DELETE FROM dbo.tbdsProLenValo WHERE valcode LIKE 'ZL99%'"}
            Entorno.Sql(t)
        Next
        ' Only rows of test users whose value is still NULL are changed, so running this again
        ' changes nothing.
        Entorno.Sql("UPDATE dbo.tbdsEmpresa SET empcoel = 90 + length(emplog) WHERE emplog LIKE 'PRUEBA%' AND empcoel IS NULL")
    End Sub

    Sub Paciente(codigo As String, cedula As String, nombre As String, correo As String)
        ' pctid takes the code after its three-character prefix, so Mid from position 4 turns
        ' PC:99001 into 99001. The name is split on spaces: the first word goes to the surname
        ' column and the second to the given name, so the name needs at least two words.
        Entorno.Sql("INSERT INTO dbo.tbdsPacientes (pctid,pctcod,pctced,pctapel,pctnom,pctalia,pctfena,pctmail,pctciu,pctprov,pctdir,pcttela,pcttelc,pctemp,pctocp,pctprf,pctgen) " &
                    "VALUES (@a,@b,@c,@d,@e,@f,'1980-05-01',@g,'PUYO','PASTAZA','CALLE 1','-','0999999999','-','-','-','Femenino')",
                    Mid(codigo, 4), codigo, cedula, nombre.Split(" "c)(0), nombre.Split(" "c)(1), nombre, correo)
    End Sub

    ''' <summary>An order of today with the given total and deposit (VAT 12 % inside the total).</summary>
    Sub Orden(numero As String, paciente As String, cedula As String, total As Decimal, abono As Decimal, estado As String,
              Optional condicion As String = "PENDIENTE", Optional usuario As String = "PRUEBAVEN", Optional tipo As String = "Ord. Trabajo")
        ' The total includes 12 % VAT. For 120, the base is 120 / 1.12 rounded to 107.14, the VAT
        ' is 120 − 107.14 = 12.86, and with 20 paid the balance is 120 − 20 = 100.
        Dim base As Decimal = Math.Round(total / 1.12D, 2)
        ' The thirteen values fill @a to @m in order. @g serves as both subtotal and base, the
        ' discount is 0, and the delivery date is three days ahead. ordbarra is the digits after
        ' 'ODT:' between asterisks, so ODT:99001 gives *99001*.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdTrabajo (ordnum,ordtip,ordusr,ordfec,ordhora,ordhistory,ordcodcli,ordcedcli,ordvin,ordprise,ordcedvin,ordopt,ordfecex," &
                    "ordestado,ordautoriza,ordcondi,ordtrabajo,ordsnarma,ordbarra,ordnodt,ordnusr,ordnfec,ordnhor,ordfecent,ordsubto,orddesc,ordbase,ordiva,ordtotal," &
                    "ordabono,ordsaldo,ordobser,ordfpago,ordlocal) VALUES (@a,@l,@b,CURRENT_DATE,'10:00:00','1',@c,@d,'-','-','-','-',CURRENT_DATE," &
                    "@e,'-',@f,'POR ENTREGAR','-',@m,'-','-','-','-',CURRENT_DATE + 3,@g,0,@g,@h,@i,@j,@k,'-','01','Principal')",
                    numero, usuario, paciente, cedula, estado, condicion, base, total - base, total, abono, total - abono, tipo, "*" & Mid(numero, 5) & "*")
    End Sub

    Sub Detalle(orden As String, categoria As String, codigo As String, nombre As String, cantidad As Integer, precio As Decimal, descripcion As String)
        ' The unit price fills both odtdetpret and odtdetpren, and the line total is price times
        ' quantity, for example 100 × 1 = 100. The discount is 0 and the side is fixed.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdDetalle (odtdetord,odtdetcate,odtdetcode,odtdetnom,odtdetcanti,odtdetpret,odtdettotal,odtdetdescrip,odtdetpren,odtdetdescu,odtdetlado,odtprover) " &
                    "VALUES (@a,@b,@c,@d,@e,@f,@g,@h,@f,0,'DERECHO','-')", orden, categoria, codigo, nombre, cantidad, precio, precio * cantidad, descripcion)
    End Sub

    ''' <summary>The first row of a query, its columns joined by "|" (numbers with a point).</summary>
    Function Fila(texto As String, ParamArray valores() As Object) As String
        Using cn As New Data.SqlClient.SqlConnection(Global.Zenveza.Look.My.MySettings.Default.SyvonoKloud)
            cn.Open()
            Using cmd As New Data.SqlClient.SqlCommand(texto, cn)
                For i As Integer = 0 To valores.Length - 1
                    ' Parameters are named by position: value 0 becomes @a, value 1 becomes @b,
                    ' and so on.
                    cmd.Parameters.AddWithValue("@" & ChrW(AscW("a"c) + i), valores(i))
                Next
                Using r = cmd.ExecuteReader()
                    ' When there is no row, the result is Nothing, which differs from every
                    ' expected string in the assertions.
                    If Not r.Read() Then Return Nothing
                    ' The invariant culture writes decimals with a point, and Trim drops the
                    ' padding of fixed-width text columns. A NULL column becomes an empty string.
                    Return String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) Convert.ToString(r(i), Globalization.CultureInfo.InvariantCulture).Trim()))
                End Using
            End Using
        End Using
    End Function

    ''' <summary>A one-page PDF showing the text (as a stored RIDE would).</summary>
    Function Pdf(texto As String) As Byte()
        ' The text goes straight between the parentheses of a PDF string and is drawn in font F1
        ' at 12 points from position 72,720.
        Dim contenido As String = "BT /F1 12 Tf 72 720 Td (" & texto & ") Tj ET"
        ' Five objects make up the file: the catalog, the page tree, one letter-size page, the
        ' content stream and a standard Helvetica font. They refer to each other by the object
        ' numbers 1 to 5 they receive in the loop below.
        Dim objetos As String() = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
            "<< /Length " & contenido.Length & " >>" & vbLf & "stream" & vbLf & contenido & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>"}
        Dim doc As New Text.StringBuilder("%PDF-1.4" & vbLf)
        Dim posiciones As New List(Of Integer)
        For i As Integer = 0 To objetos.Length - 1
            ' Each offset is taken before its object is written. Because the output is ASCII, a
            ' character count equals a byte offset, which is what the cross-reference table needs.
            posiciones.Add(doc.Length)
            doc.Append((i + 1) & " 0 obj" & vbLf & objetos(i) & vbLf & "endobj" & vbLf)
        Next
        Dim xref As Integer = doc.Length
        ' The table has one entry more than there are objects. Entry 0 is the head of the free
        ' list, with generation 65535, followed by one in-use entry per object, each offset padded
        ' to ten digits.
        doc.Append("xref" & vbLf & "0 " & (objetos.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each posicion As Integer In posiciones
            doc.Append(posicion.ToString("0000000000") & " 00000 n " & vbLf)
        Next
        ' startxref points at the byte where the table begins, and /Size 6 counts entry 0 plus the
        ' five objects.
        doc.Append("trailer" & vbLf & "<< /Size " & (objetos.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF")
        Return Text.Encoding.ASCII.GetBytes(doc.ToString())
    End Function

    ''' <summary>Brings the tab pages holding the button to the front, as the user does, then clicks it.</summary>
    Sub Presionar(boton As Button)
        Dim c As Control = boton
        ' Every TabPage ancestor is selected in its TabControl, from the button outward, so that
        ' nested tabs all show the page holding the button.
        While c.Parent IsNot Nothing
            If TypeOf c.Parent Is TabPage Then DirectCast(c.Parent.Parent, TabControl).SelectedTab = DirectCast(c.Parent, TabPage)
            c = c.Parent
        End While
        ' CanSelect is false while the button or any of its parents is hidden or disabled. The
        ' message reports both flags to show why.
        Assert.True(boton.CanSelect, boton.Name & " can not be clicked (enabled " & boton.Enabled & ", visible " & boton.Visible & ")")
        boton.PerformClick()
    End Sub

    ''' <summary>Acts in the next modal window of that name as soon as it shows (before the test's timer closes it).</summary>
    Sub EnDialogo(desde As Control, nombre As String, accion As Action(Of Form))
        ' BeginInvoke posts the action instead of running it now. It runs once the modal window's
        ' own message loop is pumping, by which time the form is open. First fails if no open form
        ' has that name.
        desde.BeginInvoke(Sub() accion(Application.OpenForms.Cast(Of Form)().First(Function(x) x.Name = nombre)))
    End Sub

    ''' <summary>Presses the button of the next message box (OK of an OK-only box, which the test's timer would close with Cancel).</summary>
    Sub Responder(desde As Control, respuesta As DialogResult, Optional intentos As Integer = 500)
        desde.BeginInvoke(Sub()
                              ' The box is found by type name and visibility. If it is not showing
                              ' yet, the call posts itself again, up to intentos times (500 by
                              ' default), and after that it stops without raising an error.
                              Dim caja As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible)
                              If caja IsNot Nothing Then
                                  ' Setting DialogResult on a modal form closes it and hands that
                                  ' result back to the code that showed it.
                                  caja.DialogResult = respuesta
                              ElseIf intentos > 0 Then
                                  Responder(desde, respuesta, intentos - 1)
                              End If
                          End Sub)
    End Sub

    ''' <summary>Clicks a check box or option as the mouse does (it toggles, then Click runs).</summary>
    Sub Pulsar(control As Control)
        ' OnClick is protected, so it is reached through reflection. For check boxes and radio
        ' buttons with AutoCheck on, it changes Checked and raises Click, while setting Checked
        ' alone would not raise Click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a cell of a grid (CellClick).</summary>
    Sub Celda(grilla As DataGridView, columna As Integer, fila As Integer)
        ' DataGridViewCellEventArgs takes the column first and then the row, so Celda(grid, 1, 0)
        ' clicks column 1 of row 0.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grilla, New Object() {New DataGridViewCellEventArgs(columna, fila)})
    End Sub

    ''' <summary>Subject, recipient and number of attachments of each mail the SMTP server received, oldest first.</summary>
    Function Correos() As List(Of Tuple(Of String, String, Integer))
        Using w As New Net.WebClient()
            w.Encoding = Text.Encoding.UTF8
            ' The local stub's message list is read as a single page of up to 500 messages.
            Dim json As String = w.DownloadString("http://127.0.0.1:5081/api/messages?pageSize=500")
            Dim lista As New List(Of Tuple(Of String, String, Integer))
            ' The pattern takes the first address of each "to" array, then the subject and the
            ' attachment count that follow within the same JSON object. Unescape turns escaped
            ' characters in the subject back into text.
            For Each m As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(json, """to"":\[""([^""]*)""[^}]*?""subject"":""([^""]*)"",""attachmentCount"":(\d+)")
                lista.Add(Tuple.Create(Text.RegularExpressions.Regex.Unescape(m.Groups(2).Value), m.Groups(1).Value, CInt(m.Groups(3).Value)))
            Next
            ' Reversed so the list runs oldest first, which puts new mails at the end. This lets a
            ' test count the list before acting and then skip that many entries afterwards.
            lista.Reverse()
            Return lista
        End Using
    End Function
End Module
