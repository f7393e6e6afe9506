Imports Zenveza.Look

''' <summary>
''' After-sale jobs on work orders: finished lenses, delivery, credit orders and their collection
''' alert, voiding an order or a receipt, the order consult and the receipt reprint.
''' </summary>
<Collection("Programa")>
Public Class OrdenesTests

    ''' <summary>
    ''' Each test seeds a patient and orders with Ventas, and sometimes receipts, stock, kardex,
    ''' credit or lens rows by SQL. It then drives one screen of the main window inside
    ''' Ventas.EnPrincipal and afterward checks the rows that screen wrote. Mail tests take the
    ''' count of Ventas.Correos before acting and inspect only the mails after it, so older mails
    ''' cannot satisfy them. The budget tests share AbrirPresupuesto, and several tests build an
    ''' order through TrabajoTests.PacienteConExamen, NuevaOrden and PagarEnEfectivo. Keys are in
    ''' the 99xxx range, and some tests delete their extra rows at the end.
    ''' </summary>
    <Fact>
    Public Sub FinishedLensesAreMarkedAndThePatientIsMailed()
        Ventas.Limpiar()
        Ventas.Servicios()
        Ventas.Paciente("PC:99011", "1710034065", "PEREZ ANA", "ana.labor@localhost")
        ' The order is seeded with ordestado LLEGADO. The screen shows POR ENTREGAR for it until
        ' the button moves it on.
        Ventas.Orden("ODT:99011", "PC:99011", "1710034065", 80D, 80D, "LLEGADO")
        ' Mails already in the outbox are skipped by this count, so only mails sent by this test
        ' are searched.
        Dim antes As Integer = Ventas.Correos().Count
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton13.PerformClick()
                               Dim f As FrmOrdenLabor = p.MdiChildren.OfType(Of FrmOrdenLabor)().Single()
                               ' The number is typed without the "ODT:" prefix, and the state box
                               ' fills without an Enter.
                               f.TxtOrden.Text = "99011"
                               Assert.Equal("POR ENTREGAR", f.TxtEstado.Text)
                               f.BtnCambiar.PerformClick()
                           End Sub)
        Assert.Equal("TERMINADO", Ventas.Fila("SELECT ordestado FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99011'"))
        ' The lens-finished mail must go to the patient's stored address, with 0 as the third item
        ' of the tuple.
        Assert.Contains(Tuple.Create("Notificación de Lente Terminado", "ana.labor@localhost", 0), Ventas.Correos().Skip(antes))
    End Sub

    <Fact>
    Public Sub BarcodeDeliversAPaidOrderAndRefusesOneWithBalance()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99012", "1710034065", "PEREZ ANA", "-")
        ' ODT:99012 is fully paid, 80 of 80. ODT:99013 has 30 of 80 paid, which leaves a balance
        ' of 50 that must block delivery.
        Ventas.Orden("ODT:99012", "PC:99012", "1710034065", 80D, 80D, "TERMINADO")
        Ventas.Orden("ODT:99013", "PC:99012", "1710034065", 80D, 30D, "TERMINADO")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton12.PerformClick()
                               Dim f As FrmOrdenBarra = p.MdiChildren.OfType(Of FrmOrdenBarra)().Single()
                               ' The scanned form with asterisks around the number is accepted;
                               ' the plain number typed later is accepted too.
                               f.TxtBarra.Text = "*99013*"
                               Entorno.Teclear(f.TxtBarra, ChrW(13))
                               Assert.Contains("SE HA DETECTADO QUE NO SE HA INGRESADO EL COBRO" & vbCrLf & "POR FAVOR REALICE EL REGISTRO DEL COBRO", Entorno.Mensajes)
                               ' The refused order leaves the deliver button disabled.
                               Assert.False(f.BtnEntregar.Enabled)
                               f.TxtBarra.Text = "99012"
                               Entorno.Teclear(f.TxtBarra, ChrW(13))
                               ' A paid order fills the patient box in the "name / code" form
                               ' before delivery.
                               Assert.Equal("PEREZ ANA / PC:99012", f.TxtPacy.Text)
                               f.BtnEntregar.PerformClick()
                               ' Scanning the delivered order again must give the
                               ' already-delivered message instead of a second delivery.
                               f.TxtBarra.Text = "99012"
                               Entorno.Teclear(f.TxtBarra, ChrW(13))
                               Assert.Contains("LA ORDEN DE TRABAJO NO TIENE SALDO PENDIENTE Y YA FUE ENTREGADO", Entorno.Mensajes)
                           End Sub)
        ' Delivery sets both ordtrabajo and ordestado to ENTREGADO.
        Assert.Equal("ENTREGADO|ENTREGADO", Ventas.Fila("SELECT ordtrabajo, ordestado FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99012'"))
        ' The refused order keeps its work state.
        Assert.Equal("POR ENTREGAR", Ventas.Fila("SELECT ordtrabajo FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99013'"))
    End Sub

    <Fact>
    Public Sub CreditOrderIsWithdrawnWithItsPaymentDateAndAPaidOneIsRefused()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99014", "1710034065", "PEREZ ANA", "-")
        ' Credit order with 150 total and 50 paid, so the balance is 100. ODT:99015 is fully paid
        ' and must be refused.
        Ventas.Orden("ODT:99014", "PC:99014", "1710034065", 150D, 50D, "TERMINADO", tipo:="Ord. Crédito")
        Ventas.Orden("ODT:99015", "PC:99014", "1710034065", 150D, 150D, "TERMINADO", tipo:="Ord. Crédito")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem18.PerformClick()
                               Dim f As FrmOrdenRetCred = p.MdiChildren.OfType(Of FrmOrdenRetCred)().Single()
                               f.TxtOrden.Text = "99015"
                               Entorno.Teclear(f.TxtOrden, ChrW(13))
                               Assert.Contains("ERROR:" & vbCrLf & vbCrLf & "LA ORDEN DE TRABAJO NO TIENE SALDO PENDIENTE", Entorno.Mensajes)
                               ' The refusal leaves the withdraw button disabled, so the paid
                               ' order cannot be withdrawn.
                               Assert.False(f.BtnRetirar.Enabled)
                               f.TxtOrden.Text = "99014"
                               Entorno.Teclear(f.TxtOrden, ChrW(13))
                               Assert.Equal("100,00", f.TxtSaldo.Text)
                               ' The payment date defaults to 30 days from now, shown as
                               ' yyyy/MM/dd.
                               Assert.Equal(Format(Now.AddDays(30), "yyyy/MM/dd"), f.TxtFecpago.Text)
                               f.BtnRetirar.PerformClick()
                           End Sub)
        Assert.Equal("ENTREGADO", Ventas.Fila("SELECT ordtrabajo FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99014'"))
        ' The withdrawal stores the same payment date in the credit table and starts the row as
        ' PENDIENTE.
        Assert.Equal(Now.AddDays(30).ToString("yyyy-MM-dd") & "|PENDIENTE", Ventas.Fila("SELECT to_char(retfecp,'YYYY-MM-DD'), retesta FROM dbo.tbdsOrdRetirosC WHERE retord='ODT:99014'"))
    End Sub

    <Fact>
    Public Sub CollectionAlertOpensWithTheMainWindowMailsAndMarksTheDueOrder()
        Ventas.Limpiar()
        Ventas.Servicios()
        Ventas.Paciente("PC:99016", "1710034065", "PEREZ ANA", "ana.cobro@localhost")
        Ventas.Orden("ODT:99016", "PC:99016", "1710034065", 150D, 50D, "ENTREGADO", tipo:="Ord. Crédito")
        ' A credit row due today. The screen must list it and its label must ask for notification
        ' today.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdRetirosC (retord, retfecp, retesta) VALUES ('ODT:99016', CURRENT_DATE, 'NOTIFICADO')")
        Dim antes As Integer = Ventas.Correos().Count
        ' With iniciando at 0, opening the main window also opens FrmOrdenRetaler by itself. The
        ' lambda finds it among the children without any click.
        mdlVariables.iniciando = 0
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenRetaler = p.MdiChildren.OfType(Of FrmOrdenRetaler)().Single()
                               ' Pending window messages are processed before the grid is read.
                               Application.DoEvents()
                               ' First rather than Single, since other due credit rows may be
                               ' listed as well.
                               Dim fila As Integer = f.DtgvOrden.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "ODT:99016").Index
                               Ventas.Celda(f.DtgvOrden, 0, fila)
                               Assert.Equal("NOTIFICAR EL PAGO PARA HOY", f.LblNotificar.Text)
                               Assert.Equal("PEREZ ANA", f.TxtPaciente.Text)
                               ' The mail is sent first, then the order is marked as notified.
                               f.BtnMail.PerformClick()
                               f.BtnNotificar.PerformClick()
                           End Sub)
        Assert.Equal("NOTIFICADO", Ventas.Fila("SELECT retesta FROM dbo.tbdsOrdRetirosC WHERE retord='ODT:99016'"))
        Assert.Contains(Tuple.Create("Notificación de Cuota Pendiente", "ana.cobro@localhost", 0), Ventas.Correos().Skip(antes))
        ' The seeded credit row is removed so it does not appear in later alert tests.
        Entorno.Sql("DELETE FROM dbo.tbdsOrdRetirosC WHERE retord='ODT:99016'")
    End Sub

    <Fact>
    Public Sub CollectionAlertMailsASecondDueOrderOfTheSamePatient()
        Ventas.Limpiar()
        Ventas.Servicios()
        Ventas.Paciente("PC:99123", "1710034065", "PEREZ ANA", "ana.cuotas@localhost")
        Ventas.Orden("ODT:99123", "PC:99123", "1710034065", 150D, 50D, "ENTREGADO", tipo:="Ord. Crédito")
        ' Two credit orders of the same patient, both due today. A mail must go out for each, not
        ' just for the first.
        Ventas.Orden("ODT:99124", "PC:99123", "1710034065", 90D, 30D, "ENTREGADO", tipo:="Ord. Crédito")
        Entorno.Sql("INSERT INTO dbo.tbdsOrdRetirosC (retord, retfecp, retesta) VALUES ('ODT:99123', CURRENT_DATE, 'PENDIENTE'), ('ODT:99124', CURRENT_DATE, 'PENDIENTE')")
        Dim antes As Integer = Ventas.Correos().Count
        mdlVariables.iniciando = 0
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenRetaler = p.MdiChildren.OfType(Of FrmOrdenRetaler)().Single()
                               Application.DoEvents()
                               For Each orden As String In {"ODT:99123", "ODT:99124"}
                                   ' Each order's row is looked up again, because the grid may
                                   ' change after a mail is sent.
                                   Dim fila As Integer = f.DtgvOrden.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = orden).Index
                                   Ventas.Celda(f.DtgvOrden, 0, fila)
                                   Ventas.Presionar(f.BtnMail)
                               Next
                           End Sub)
        ' Exactly two matching mails, one per due order, must follow the earlier count.
        Assert.Equal(2, Ventas.Correos().Skip(antes).Count(Function(c) c.Item1 = "Notificación de Cuota Pendiente" AndAlso c.Item2 = "ana.cuotas@localhost"))
        Entorno.Sql("DELETE FROM dbo.tbdsOrdRetirosC WHERE retord IN ('ODT:99123', 'ODT:99124')")
    End Sub

    <Fact>
    Public Sub VoidingAnOrderReturnsItsFrameToStock()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99017", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99017", "PC:99017", "1710034065", 60D, 60D, "SOLICITAR")
        ' One frame line, so voiding must return one unit of Z9901.
        Ventas.Detalle("ODT:99017", "ARMAZONES", "Z9901", "ARMAZON PRUEBA", 1, 60D, "ARMAZON")
        ' Stock starts at 4 and the kardex egress row at a total of 4. Voiding should take both to
        ' 5.
        Entorno.Sql("INSERT INTO dbo.tbdsProdStock (prdscate,prdsmarca,prdsgrupo,prdscode,prdscanti,prdslocal) VALUES ('ARMAZONES','ZMARCA','Z','Z9901',4,'Principal')")
        Entorno.Sql("INSERT INTO dbo.tbdsKardex (krdfec,krdlocal,krddocu,krdmarca,krdgrupo,krdcode,krding,krdegr,krdtotal) VALUES (LOCALTIMESTAMP,'Principal','ODT:99017','ZMARCA','Z','Z9901',0,1,4)")
        Ventas.EnPrincipal(Sub(p)
                               p.MnuOrdenAnula.PerformClick()
                               Dim f As FrmOrdenAnular = p.MdiChildren.OfType(Of FrmOrdenAnular)().Single()
                               Ventas.Pulsar(f.OptAnular)
                               f.TxtOdt.Text = "99017"
                               f.BtnOdt.PerformClick()
                               Ventas.Celda(f.DtgvLista, 0, 0)
                               Assert.Equal("SOLICITAR", f.TxtCondicion.Text)
                               ' Voiding asks for an authorizing key. The next two lines give it
                               ' and confirm.
                               f.BtnAnular.PerformClick()
                               f.TxtAutor.Text = "adm2024"
                               f.BtnAutor.PerformClick()
                               Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Assert.Equal("adm2024", f.TxtAutor.Text)
                           End Sub)
        ' ordnusr records the user whose key authorized the voiding, not the seller who opened the
        ' screen.
        Assert.Equal("ANULADO|PRUEBAADM", Ventas.Fila("SELECT ordtrabajo, ordnusr FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99017'"))
        ' The frame goes back to stock: 4 + 1 = 5.
        Assert.Equal("5", Ventas.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z9901'"))
        ' The return is written to the kardex under the order number prefixed with "ANUL - ", with
        ' ingress 1 and a new total of 5.
        Assert.Equal("1|5", Ventas.Fila("SELECT krding, krdtotal FROM dbo.tbdsKardex WHERE krddocu='ANUL - ODT:99017'"))
    End Sub

    <Fact>
    Public Sub VoidingTodaysReceiptGivesTheAmountBackToTheOrder()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99018", "1710034065", "PEREZ ANA", "-")
        ' Order of 100 fully paid and CANCELADO. The 40 receipt below is voided, so 40 must go
        ' back to the balance.
        Ventas.Orden("ODT:99018", "PC:99018", "1710034065", 100D, 100D, "SOLICITAR", condicion:="CANCELADO")
        Entorno.Sql("INSERT INTO dbo.tbdsCmpCaja (cmpnum,cmptip,cmpusr,cmpfec,cmphora,cmpodt,cmpcodcli,cmpcedcli,cmpsaldo,cmpabo,cmptotal) " &
                    "VALUES ('CMP:99018','Compr. Caja','PRUEBAVEN',CURRENT_DATE,'10:00','ODT:99018','PC:99018','1710034065',40,40,40)")
        Ventas.EnPrincipal(Sub(p)
                               p.MnuOrdenAnula.PerformClick()
                               Dim f As FrmOrdenAnular = p.MdiChildren.OfType(Of FrmOrdenAnular)().Single()
                               Ventas.Pulsar(f.OptTraspaso)
                               f.TxtCmp.Text = "99018"
                               f.BtnCmp.PerformClick()
                               ' Selecting the receipt row fills in the order it paid.
                               Ventas.Celda(f.DtgvLista, 0, 0)
                               Assert.Equal("ODT:99018", f.TxtAodt.Text)
                               f.BtnAnular.PerformClick()
                               f.TxtAutor.Text = "adm2024"
                               f.BtnAutor.PerformClick()
                               Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                           End Sub)
        Assert.Equal("ANULADO", Ventas.Fila("SELECT cmptip FROM dbo.tbdsCmpCaja WHERE cmpnum='CMP:99018'"))
        ' Voiding the 40 receipt brings the paid amount to 100 - 40 = 60 and the balance to 0 + 40
        ' = 40, and sets the condition back to PENDIENTE.
        Assert.Equal("60.00|40.00|PENDIENTE", Ventas.Fila("SELECT ordabono, ordsaldo, ordcondi FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99018'"))
    End Sub

    <Fact>
    Public Sub ConsultDeliversAPaidFinishedOrder()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99019", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99019", "PC:99019", "1710034065", 70D, 70D, "TERMINADO")
        Ventas.EnPrincipal(Sub(p)
                               p.MnurptOdt.PerformClick()
                               Dim f As FrmOrdenConsul = p.MdiChildren.OfType(Of FrmOrdenConsul)().Single()
                               f.TxtPaciente.Text = "PEREZ ANA / PC:99019"
                               f.BtnPaciente.PerformClick()
                               ' The click on column 1 of the first order row selects it and
                               ' decides whether delivery is allowed.
                               Ventas.Celda(f.DtgvOrdenes, 1, 0)
                               ' A finished, fully paid order enables the deliver button.
                               Assert.True(f.BtnEntrega.Enabled)
                               f.BtnEntrega.PerformClick()
                           End Sub)
        Assert.Equal("ENTREGADO", Ventas.Fila("SELECT ordtrabajo FROM dbo.tbdsOrdTrabajo WHERE ordnum='ODT:99019'"))
    End Sub

    <Fact>
    Public Sub ReceiptReprintShowsTheReceiptAndItsPayments()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99020", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99020", "PC:99020", "1710034065", 100D, 40D, "SOLICITAR")
        Entorno.Sql("INSERT INTO dbo.tbdsCmpCaja (cmpnum,cmptip,cmpusr,cmpfec,cmphora,cmpodt,cmpcodcli,cmpcedcli,cmpsaldo,cmpabo,cmptotal) " &
                    "VALUES ('CMP:99020','Compr. Caja','PRUEBAVEN',CURRENT_DATE,'10:00','ODT:99020','PC:99020','1710034065',100,40,100)")
        ' Payment detail for the receipt: 40 in cash, which the report's second table must show.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdDetPag (tdetacrom,tdetpgtipo,tdetpgdocu,tdetpgusr,tdetpgfecha,tdetpgformpag,tdetpgvalor) VALUES ('CMP','CMP:99020','CMP:99020','PRUEBAVEN',CURRENT_DATE,'EFECTIVO',40)")
        Dim tablas As Dictionary(Of String, DataTable) = Nothing
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem25.PerformClick()
                               Dim f As FrmReimpricmp = p.MdiChildren.OfType(Of FrmReimpricmp)().Single()
                               f.TxtOrden.Text = "99020"
                               f.BtnOdt.PerformClick()
                               ' The click on column 2 of the first row selects the receipt to
                               ' reprint.
                               Ventas.Celda(f.DtgvOrdenes, 2, 0)
                               ' Ventas.Informe captures the tables fed to the named report while
                               ' the print button runs. They come back keyed by dataset name.
                               tablas = Ventas.Informe("rptiComprobanteCaja", Sub() f.BtnPrinter.PerformClick())
                           End Sub)
        Assert.Equal("CMP:99020", CStr(tablas("dbo.tbdsCmpCaja").Rows(0)("cmpnum")))
        Assert.Equal("EFECTIVO", CStr(tablas("dbo.tbdsCmpCaja1").Rows(0)("tdetpgformpag")))
        ' The third table joins the order to the receipt, so the reprint shows which order it
        ' paid.
        Assert.Equal("ODT:99020", CStr(tablas("dbo.tbdsCmpCaja3").Rows(0)("ordnum")))
    End Sub
    <Fact>
    Public Sub FrameWarrantyIsRecordedAndTheNewFrameLeavesStock()
        ' Seeds a patient with an exam and the frame Z9960 that the new order will use.
        TrabajoTests.PacienteConExamen("PC:99060", "Z9960")
        ' The replacement frame Z9961 starts with 3 in stock. The product row supplies the brand
        ' the code box must show.
        Entorno.Sql("INSERT INTO dbo.tbdsProdStock (prdscate,prdsmarca,prdsgrupo,prdscode,prdscanti,prdslocal) VALUES ('ARMAZONES','ZMARCA','Z','Z9961',3,'Principal')")
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar) VALUES ('ARMAZONES','Z','Z9961','ARMAZON NUEVO','ZMARCA')")
        Dim orden As String = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Dim o As FrmOrdenTrabajo = TrabajoTests.NuevaOrden(p, "PC:99060", "Z9960")
                               ' PagarEnEfectivo returns the new order's number, which the
                               ' warranty rows are keyed by.
                               orden = TrabajoTests.PagarEnEfectivo(o)
                               ' Messages from creating the order are cleared so the next check
                               ' sees only the warranty's message.
                               Entorno.Mensajes.Clear()
                               p.ToolStripMenuItem10.PerformClick()
                               Dim f As FrmGarantia = p.MdiChildren.OfType(Of FrmGarantia)().Single()
                               f.TxtPaciente.Text = "PEREZ ANA / PC:99060"
                               f.BtnBuscar.PerformClick()
                               Ventas.Celda(f.DtgvOdt, 0, 0)
                               f.TxtCodigo.Text = "Z9961"
                               ' The Enter in the code box looks up the new frame and fills its
                               ' brand.
                               Entorno.Teclear(f.TxtCodigo, ChrW(13))
                               Assert.Equal("ZMARCA", f.TxtMarca.Text)
                               ' The second reason in the list is the one quoted as «Quebrado» in
                               ' the saved observation.
                               f.CmbMotivo.SelectedIndex = 1
                               f.BtnAceptar.PerformClick()
                               Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                           End Sub)
        ' Only the start of the observation is checked, so the text may go on after the frame
        ' code.
        Assert.StartsWith("Se entregó la garantía del armazón por «Quebrado», de la Orden de Trabajo " & orden & ", código del armazón Z9961",
                          Ventas.Fila("SELECT grtobs FROM dbo.tbdsGarantias WHERE grtodt=@a", orden))
        ' The new frame leaves stock: 3 - 1 = 2.
        Assert.Equal("2", Ventas.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z9961'"))
        Assert.Equal("1|2", Ventas.Fila("SELECT krdegr, krdtotal FROM dbo.tbdsKardex WHERE krddocu=@a", "GAREGR- " & orden))
        ' The frame returned under warranty, Z9960, goes back in with ingress 1 and a total of 5.
        Assert.Equal("Z9960|1|5", Ventas.Fila("SELECT krdcode, krding, krdtotal FROM dbo.tbdsKardex WHERE krddocu=@a", "GARING- " & orden))
    End Sub
    <Theory>
    <InlineData("LLEGADO", "99022")>
    <InlineData("TERMINADO", "99023")>
    Public Sub VoidingAnArrivedOrFinishedNearVisionOrderKeepsItsLensesForReuse(estado As String, numero As String)
        Ventas.Limpiar()
        ' Leftover reuse and measurement rows for this number are removed first, so the checks
        ' below see only this run's rows.
        Entorno.Sql("DELETE FROM dbo.tbdsOrdLenAnulados WHERE lterodt='ODT:" & numero & "'")
        Entorno.Sql("DELETE FROM dbo.tbdsOrdMedidas WHERE odtmednum='ODT:" & numero & "'")
        Ventas.Paciente("PC:" & numero, "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:" & numero, "PC:" & numero, "1710034065", 60D, 60D, estado)
        ' Near-vision measurements. The second sphere and cylinder values of each eye (+1.50 and
        ' -0.50 right, +1.75 left) are the ones the voided-lens row must keep.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdMedidas (odtmednum,odtmedtipo,odtmedrxfodesf,odtmedrxfodcyl,odtmedrxfodesfc,odtmedrxfodcylc,odtmedrxfodeje,odtmedrxfoiesf,odtmedrxfoicyl,odtmedrxfoiesfc,odtmedrxfoicylc,odtmedrxfoieje) " &
                    "VALUES ('ODT:" & numero & "','Visión Cercana','-0.50','-0.50','+1.50','-0.50','90°','-0.25','-','+1.75','-','-')")
        Ventas.EnPrincipal(Sub(p)
                               p.MnuOrdenAnula.PerformClick()
                               Dim f As FrmOrdenAnular = p.MdiChildren.OfType(Of FrmOrdenAnular)().Single()
                               Ventas.Pulsar(f.OptAnular)
                               f.TxtOdt.Text = numero
                               f.BtnOdt.PerformClick()
                               Ventas.Celda(f.DtgvLista, 0, 0)
                               f.BtnAnular.PerformClick()
                               f.TxtAutor.Text = "adm2024"
                               f.BtnAutor.PerformClick()
                           End Sub)
        ' The voided-lens row keeps the vision type, the state at voiding time and the right
        ' sphere, right cylinder and left sphere measurements.
        Assert.Equal("Visión Cercana|" & estado & "|+1.50|-0.50|+1.75", Ventas.Fila("SELECT ltertipo, lterestado, lteresfd, ltercyld, lteresfi FROM dbo.tbdsOrdLenAnulados WHERE lterodt=@a", "ODT:" & numero))
        Assert.Equal("ANULADO", Ventas.Fila("SELECT ordtrabajo FROM dbo.tbdsOrdTrabajo WHERE ordnum=@a", "ODT:" & numero))
    End Sub
    ''' <summary>Opens the budget from the toolbar and logs the seller in with Enter in the key box.</summary>
    Private Shared Function AbrirPresupuesto(p As MdiPrincipal) As FrmOrdenPresu
        ' usraut is reset for the test seller so each budget test starts from the same value,
        ' whatever an earlier test left.
        Entorno.Sql("UPDATE dbo.tbdsUsuarios SET usraut=0 WHERE usremp='PRUEBAVEN'")
        p.ToolStripButton9.PerformClick()
        Dim b As FrmOrdenPresu = p.MdiChildren.OfType(Of FrmOrdenPresu)().Single()
        b.TxtPass.Text = "ven2024"
        ' The Enter in the key box signs the seller in to the budget before any lens is chosen.
        Entorno.Teclear(b.TxtPass, ChrW(13))
        Return b
    End Function

    <Fact>
    Public Sub BudgetLensFilterFindsABrandWithAnApostrophe()
        Ventas.Limpiar()
        ' The brand holds an apostrophe, written doubled inside the SQL literal. The screen's
        ' filter must still find it.
        Entorno.Sql("INSERT INTO dbo.tbdsProduLentes (lenid,lencate,lencode,lenprov,lendise,lensubdi,lentipo,lencondi,lenmarkA,lennombre,lenmater,lenclase,lencolorA,lencolorB,lencolorC,lenprotA,lenprotB,lenestate,lenindi) " &
                    "VALUES (99903,'LENTES','ZL9903','PR.30001','MONOFOCALES','TERMINADO','STOCK','0','O''NEILL','ZLENTE PRUEBA','POLICARBONATO','-','BLANCO','-','-','ANTIREFLEJO','-','ACTIVO','1.59')")
        ' Measurement and price rows for the lens, so the budget can list it with its price.
        Entorno.Sql("INSERT INTO dbo.tbdsProLenMed (medcode,medesflmi,medesflma,medesfcylmi,medesfcylma,medcylmi,medcylma,medaddlmi,medaddlma,medtlmi,medtlma,medpris) VALUES ('ZL9903','-','-','-','-','-','-','-','-','-','-','-')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenValo (valcode,valcosto,valprecio,valmini,valaux) VALUES ('ZL9903',10,40,30,'-')")
        Ventas.EnPrincipal(Sub(p)
                               Dim b As FrmOrdenPresu = AbrirPresupuesto(p)
                               Ventas.Pulsar(b.OptVlejos)
                               ' Right-eye distance prescription typed before asking for right-eye
                               ' lenses.
                               b.RxfodEsf.Text = "-1.25" : b.RxfodCyl.Text = "-0.50" : b.RxfodEje.Text = "180°"
                               Ventas.Presionar(b.BtnLenteDer)
                               b.CmbMarca.SelectedItem = "O'NEILL"
                               ' The blank new row is skipped, and column 16 holds the lens code,
                               ' trimmed because it may carry padding.
                               Assert.Equal({"ZL9903"}, b.DtgvTipos.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(16).Value).Trim()))
                               b.Close()
                           End Sub)
    End Sub

    <Fact>
    Public Sub SecondEnterInTheBudgetKeyBoxKeepsTheSellerSignedIn()
        Ventas.Limpiar()
        Ventas.EnPrincipal(Sub(p)
                               Dim b As FrmOrdenPresu = AbrirPresupuesto(p)
                               ' A second Enter in the key box must neither sign the seller out
                               ' nor show the refusal message.
                               Entorno.Teclear(b.TxtPass, ChrW(13))
                               Assert.Equal("PRUEBAVEN", b.TxtUsrp.Text)
                               Assert.True(b.OptVlejos.Enabled)
                               Assert.DoesNotContain("CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO", Entorno.Mensajes)
                               b.Close()
                           End Sub)
    End Sub
    <Fact>
    Public Sub RecommendedExtrasAreListedOnceWhenTheBudgetIsActivatedAgain()
        TrabajoTests.PacienteConExamen("PC:99086", "Z9986")
        Entorno.Sql("DELETE FROM dbo.tbdsLenteRecA WHERE ltrlacodepa='PC:99086'")
        ' A recommended extra for the patient's right eye at distance vision, with its product and
        ' price rows added next.
        Entorno.Sql("INSERT INTO dbo.tbdsLenteRecA (ltrlacodepa,ltrlanhisto,ltrlavista,ltrlaojo,ltrlacode) VALUES ('PC:99086','1','Visión Lejana','Derecho','ZA01')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenAdi (adscat,adscode,adsprod) VALUES ('ADICIONALES','ZA01','TINTE PRUEBA')")
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES ('ADICIONALES','-','-','ZA01',5,5)")
        ' The cleanup in Finally runs even when an assertion fails, so the extra does not leak
        ' into other tests.
        Try
            Ventas.EnPrincipal(Sub(p)
                                   Dim f As FrmOrdenTrabajo = TrabajoTests.NuevaOrden(p, "PC:99086", "Z9986")
                                   Ventas.Presionar(f.BtnProductos)
                                   Dim b As FrmOrdenPresu = p.MdiChildren.OfType(Of FrmOrdenPresu)().Single()
                                   ' Switching to the order form and back reactivates the budget.
                                   ' The recommended extra must not be added a second time.
                                   f.Activate()
                                   b.Activate()
                                   ' The extra appears once as "code:name" with a trailing
                                   ' asterisk.
                                   Assert.Equal("ZA01:TINTE PRUEBA*", b.TxtAdider.Text)
                                   b.Close()
                               End Sub)
        Finally
            Entorno.Sql("DELETE FROM dbo.tbdsLenteRecA WHERE ltrlacodepa='PC:99086'")
            Entorno.Sql("DELETE FROM dbo.tbdsProLenAdi WHERE adscode='ZA01'")
            Entorno.Sql("DELETE FROM dbo.tbdsProdCostos WHERE prdvcode='ZA01'")
        End Try
    End Sub
    <Fact>
    Public Sub QuoteOfTheLastOrdersLensAndExtraKeepsItsPriceWhenTheBudgetIsActivatedAgain()
        TrabajoTests.PacienteConExamen("PC:99087", "Z9987")
        ' The last order's total of 50.40 is the lens at 44.80 plus the extra at 5.60. These are
        ' the table prices 40 and 5, each times 1.12.
        Ventas.Orden("ODT:99087", "PC:99087", "1710034065", 50.4D, 50.4D, "ENTREGADO", condicion:="CANCELADO")
        Ventas.Detalle("ODT:99087", "LENTES", "ZL9904", "ZLENTE PRUEBA", 1, 44.8D, "ZLENTE PRUEBA")
        Ventas.Detalle("ODT:99087", "ADICIONALES", "Z990", "TINTE PRUEBA", 1, 5.6D, "TINTE PRUEBA")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenValo (valcode,valcosto,valprecio,valmini,valaux) VALUES ('ZL9904',10,40,30,'-')")
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES ('ADICIONALES','-','-','Z990',5,5)")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = TrabajoTests.NuevaOrden(p, "PC:99087", "Z9987")
                               Ventas.Presionar(f.BtnProductos)
                               Dim b As FrmOrdenPresu = p.MdiChildren.OfType(Of FrmOrdenPresu)().Single()
                               ' The quote of the last order shows its total, 50,40, as soon as
                               ' the budget opens.
                               Assert.Equal("50,40", b.LblPre1.Text)
                               ' Reactivating the budget must leave the quoted price unchanged
                               ' while the extra is filled in.
                               Entorno.Activar(b)
                               Assert.Equal("Z990:TINTE PRUEBA*", b.TxtCad1.Text)
                               Assert.Equal("50,40", b.LblPre1.Text)
                               b.Close()
                           End Sub)
    End Sub
End Class
