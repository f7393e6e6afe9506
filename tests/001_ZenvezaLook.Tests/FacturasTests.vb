Imports Zenveza.Look

''' <summary>
''' Electronic invoice of a paid order (FrmFactura, FrmFactuMody, FrmFactuVisor), its credit
''' note (FrmNCredito) and the invoice listings, through the e-invoicing and SMTP stand-ins.
''' </summary>
<Collection("Programa")>
Public Class FacturasTests

    ''' <summary>A paid order of 112,00 (frame 67,20 + lenses 44,80, VAT 12 % inside).</summary>
    Private Shared Sub OrdenPagada(numero As String, paciente As String, correo As String)
        ' Patient, order and its two detail lines are inserted in that order. The order total of
        ' 112 is the sum of the lines, 67,20 + 44,80, so the invoice starts from an order whose
        ' lines match its total.
        Ventas.Paciente(paciente, "1710034065", "PEREZ ANA", correo)
        Ventas.Orden(numero, paciente, "1710034065", 112D, 112D, "ENTREGADO", condicion:="CANCELADO")
        Ventas.Detalle(numero, "ARMAZONES", "Z9940", "ARMAZON PRUEBA", 1, 67.2D, "ARMAZON")
        Ventas.Detalle(numero, "LENTES", "Z9941", "LENTE PRUEBA", 1, 44.8D, "MONOFOCAL")
    End Sub

    ''' <summary>
    ''' Opens the invoice screen from the main menu and unlocks it with the seller key followed by
    ''' Enter. It then loads the order by its number without the ODT: prefix and clicks the first
    ''' result, so the order's lines fill DtgvDetalle before the caller acts on the returned form.
    ''' </summary>
    Private Shared Function Facturar(p As MdiPrincipal, orden As String) As FrmFactura
        p.ToolStripMenuItem5.PerformClick()
        ' Single fails the step unless exactly one invoice screen is open among the MDI children.
        Dim f As FrmFactura = p.MdiChildren.OfType(Of FrmFactura)().Single()
        f.TxtPass.Text = "ven2024"
        Entorno.Teclear(f.TxtPass, ChrW(13))
        f.TxtOrden.Text = orden
        f.BtnOrden.PerformClick()
        ' Celda takes grid, column, row: here column 0 of row 0, the first order found.
        Ventas.Celda(f.DtgvLista, 0, 0)
        Return f
    End Function

    ''' <summary>
    ''' Same sequence as Facturar, for the credit-note screen. It searches by the patient's display
    ''' name, name / code, instead of an order number, and picks the first row listed.
    ''' </summary>
    Private Shared Function NotaDe(p As MdiPrincipal, paciente As String) As FrmNCredito
        p.ToolStripMenuItem30.PerformClick()
        Dim n As FrmNCredito = p.MdiChildren.OfType(Of FrmNCredito)().Single()
        n.TxtPass.Text = "ven2024"
        Entorno.Teclear(n.TxtPass, ChrW(13))
        n.TxtPaciente.Text = paciente
        n.BtnPaciente.PerformClick()
        Ventas.Celda(n.DtgvLista, 0, 0)
        Return n
    End Function

    <Fact>
    Public Sub PaidOrderIsInvoicedMailedStoredAndItsPdfShown()
        ' Every test here that presses BtnFacElec calls Servicios first.
        Ventas.Limpiar()
        Ventas.Servicios()
        OrdenPagada("ODT:99040", "PC:99040", "ana.factura@localhost")
        ' Mails already captured are counted, so that below only the mails sent by this test are
        ' looked at.
        Dim antes As Integer = Ventas.Correos().Count
        Dim visor As String = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmFactura = Facturar(p, "99040")
                               ' Cell 6 of the first line shows the frame's value without VAT:
                               ' 67,20 / 1,12 = 60,00.
                               Assert.Equal("60,00", CStr(f.DtgvDetalle.Rows(0).Cells(6).Value))
                               Assert.True(f.BtnFacElec.Enabled)
                               ' This is the answer given to the confirmation boxes the issue
                               ' raises. It is Yes here; another test answers No and still gets
                               ' the document.
                               Entorno.Respuesta = DialogResult.Yes
                               f.BtnFacElec.PerformClick()
                               Assert.Contains("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", Entorno.Mensajes)
                               ' The PDF viewer is a top-level form, not an MDI child, so it is
                               ' found in Application.OpenForms. It is disposed here so it does
                               ' not outlive the test.
                               Dim v As FrmFactuVisor = Application.OpenForms.OfType(Of FrmFactuVisor)().Single()
                               visor = v.VisorPdf.Controls(0).Text
                               v.Dispose()
                           End Sub)
        ' Fila returns the selected columns of the row joined by |. The pattern requires the
        ' 001-002 series with nine digits, then the order, then the patient's id.
        Dim factura As String = Ventas.Fila("SELECT facnum, facorden, facced FROM dbo.tbdsFactura WHERE facorden='ODT:99040'")
        Assert.Matches("^001-002-\d{9}\|ODT:99040\|1710034065$", factura)
        Dim clave As String = Ventas.Fila("SELECT docfile FROM dbo.tbdsElectroDocs WHERE doccode='ODT:99040'")
        ' The key stored in docfile is 49 characters long and must appear in the text the viewer
        ' showed.
        Assert.Equal(49, clave.Length)
        Assert.Contains(clave, visor)
        ' Single fails if this issue sent the patient no mail or more than one.
        Dim correo = Ventas.Correos().Skip(antes).Single(Function(c) c.Item2 = "ana.factura@localhost")
        ' The subject ends with the invoice number, taken from the first field of the row read
        ' above.
        Assert.Equal("NUEVA MIRADA - COMPROBANTES ELECTRONICOS FACTURA Nº " & factura.Split("|"c)(0), correo.Item1)
        Assert.Equal(2, correo.Item3)
    End Sub
    <Fact>
    Public Sub InvoiceLinesEditedBeforeIssuingChangeItsTotal()
        Ventas.Limpiar()
        Ventas.Servicios()
        OrdenPagada("ODT:99041", "PC:99041", "-")
        ' The counter is read before issuing. After the lens line is removed it must grow by
        ' exactly 67,20, the frame alone, not the order's 112,00.
        Dim mes As Decimal = CDec(Entorno.Sql("SELECT xmesfactu FROM dbo.tbdsCadenas"))
        Dim visor As String = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmFactura = Facturar(p, "99041")
                               f.BtnModificar.PerformClick()
                               Dim m As FrmFactuMody = p.MdiChildren.OfType(Of FrmFactuMody)().Single()
                               Assert.Equal(2, m.DtgvDetalleM.Rows.Count)
                               ' The lens line is located by its category in column 1, so the step
                               ' does not depend on the grid's row order.
                               Dim lente As Integer = m.DtgvDetalleM.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "LENTES").Index
                               ' The current cell is set, then column 3 of that row is clicked, so
                               ' BtnElim removes that line.
                               m.DtgvDetalleM.CurrentCell = m.DtgvDetalleM.Rows(lente).Cells(3)
                               Ventas.Celda(m.DtgvDetalleM, 3, lente)
                               m.BtnElim.PerformClick()
                               ' BtnModificar sends the remaining lines back to the invoice
                               ' screen: one line, net 60,00, with an order value of 67,20.
                               m.BtnModificar.PerformClick()
                               Assert.Equal(1, f.DtgvDetalle.Rows.Count)
                               Assert.Equal("60,00", CStr(f.DtgvDetalle.Rows(0).Cells(6).Value))
                               Assert.Equal("67,20", f.TxtDodt.Text)
                               Entorno.Respuesta = DialogResult.Yes
                               f.BtnFacElec.PerformClick()
                               Dim v As FrmFactuVisor = Application.OpenForms.OfType(Of FrmFactuVisor)().Single()
                               visor = v.VisorPdf.Controls(0).Text
                               v.Dispose()
                           End Sub)
        ' The counter grows by the gross 67,20 rather than by the net 60,00.
        Assert.Equal(mes + 67.2D, CDec(Entorno.Sql("SELECT xmesfactu FROM dbo.tbdsCadenas")))
        ' The PDF text lists only the frame left after editing.
        Assert.Contains("ARMAZON PRUEBA", visor)
        Assert.DoesNotContain("LENTE PRUEBA", visor)
    End Sub
    <Fact>
    Public Sub TwoProductsOfSeveralUnitsAreStoredWithTheirOwnLineValues()
        Ventas.Limpiar()
        Ventas.Servicios()
        Ventas.Paciente("PC:99044", "1710034065", "PEREZ ANA", "ana.lineas@localhost")
        ' Two units of each product: 2 × 28,00 + 2 × 33,60 = 123,20, the order total.
        Ventas.Orden("ODT:99044", "PC:99044", "1710034065", 123.2D, 123.2D, "ENTREGADO", condicion:="CANCELADO")
        Ventas.Detalle("ODT:99044", "ARMAZONES", "Z9944", "ARMAZON PRUEBA", 2, 28D, "ARMAZON")
        Ventas.Detalle("ODT:99044", "LENTES", "Z9945", "LENTE PRUEBA", 2, 33.6D, "MONOFOCAL")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmFactura = Facturar(p, "99044")
                               Entorno.Respuesta = DialogResult.Yes
                               f.BtnFacElec.PerformClick()
                               Assert.Contains("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", Entorno.Mensajes)
                               For Each v As FrmFactuVisor In Application.OpenForms.OfType(Of FrmFactuVisor)().ToList()
                                   v.Dispose()
                               Next
                           End Sub)
        ' The stored authorized XML reads back whole, and each product keeps its own unit value and total.
        Dim guardado As Byte() = CType(Entorno.Sql("SELECT docxml FROM dbo.tbdsElectroDocs WHERE doccode='ODT:99044'"), Byte())
        ' The stored bytes are the authorized wrapper. The invoice itself sits as text inside its
        ' comprobante element, so it is parsed a second time.
        Dim autorizado As Xml.Linq.XDocument = Xml.Linq.XDocument.Load(New IO.MemoryStream(guardado))
        Dim factura As Xml.Linq.XDocument = Xml.Linq.XDocument.Parse(autorizado.Descendants("comprobante").Single().Value)
        ' Each detail becomes code|quantity|unit|total, and the list is sorted so the comparison
        ' ignores line order.
        Dim lineas As String() = factura.Descendants("detalle").Select(Function(d) d.Element("codigoPrincipal").Value & "|" & d.Element("cantidad").Value & "|" &
                                                                      d.Element("precioUnitario").Value & "|" & d.Element("precioTotalSinImpuesto").Value).OrderBy(Function(l) l).ToArray()
        ' Unit prices are net of the 12 % VAT: 28,00 / 1,12 = 25,00, × 2 = 50,00, and 33,60 / 1,12
        ' = 30,00, × 2 = 60,00. Each line keeps its own values instead of sharing one.
        Assert.Equal({"Z9944|2.00|25.00|50.00", "Z9945|2.00|30.00|60.00"}, lineas)
    End Sub
    <Fact>
    Public Sub InvoiceToAnotherRucLeavesThePatientsOwnIdAsItWas()
        Ventas.Limpiar()
        Ventas.Servicios()
        OrdenPagada("ODT:99046", "PC:99046", "-")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmFactura = Facturar(p, "99046")
                               ' A different RUC is typed for this invoice only.
                               f.TxtRuc.Text = "1790012344001"
                               Entorno.Respuesta = DialogResult.Yes
                               f.BtnFacElec.PerformClick()
                               Assert.Contains("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", Entorno.Mensajes)
                               For Each v As FrmFactuVisor In Application.OpenForms.OfType(Of FrmFactuVisor)().ToList()
                                   v.Dispose()
                               Next
                           End Sub)
        ' The patient's own id is still the one OrdenPagada inserted.
        Assert.Equal("1710034065", Ventas.Fila("SELECT pctced FROM dbo.tbdsPacientes WHERE pctcod='PC:99046'"))
    End Sub
    <Fact>
    Public Sub CustomerLookedUpAgainOnALoadedOrderKeepsItsData()
        ' There is no Servicios call because this test never issues a document.
        Ventas.Limpiar()
        OrdenPagada("ODT:99045", "PC:99045", "-")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmFactura = Facturar(p, "99045")
                               Assert.Equal("PEREZ ANA / PC:99045", f.TxtNombres.Text)
                               ' Looking the customer up again on an order that is already loaded
                               ' must not blank the name, id and address filled from the order.
                               f.BtnNomfactu.PerformClick()
                               Assert.Equal({"PEREZ ANA / PC:99045", "1710034065", "CALLE 1"}, {f.TxtNombres.Text, f.TxtRuc.Text, f.TxtDire.Text})
                               Assert.True(f.BtnFacElec.Enabled)
                           End Sub)
    End Sub
    <Fact>
    Public Sub InvoiceAndCreditNoteScreensWithoutCompanyDataShowTheErrorOnceWhenActivatedAfterTheBox()
        ' The company rows are copied to a side table, so Finally can put them back whatever the
        ' assertions do.
        Entorno.Sql("DROP TABLE IF EXISTS dbo.zfactura_company")
        Entorno.Sql("CREATE TABLE dbo.zfactura_company AS SELECT * FROM dbo.tbdsCompany")
        Try
            Entorno.Sql("DELETE FROM dbo.tbdsCompany")
            Dim avisos As New List(Of Integer)
            Ventas.EnPrincipal(Sub(p)
                                   ' Messages are cleared before each screen, so each count
                                   ' belongs to that screen alone.
                                   Entorno.Mensajes.Clear()
                                   p.ToolStripMenuItem5.PerformClick()
                                   Dim f As Form = p.MdiChildren.OfType(Of FrmFactura)().Single()
                                   ' Activating the form after the error box must not raise the
                                   ' box a second time. The count taken right after activation
                                   ' must be 1.
                                   Entorno.Activar(f)
                                   avisos.Add(Entorno.Mensajes.Count)
                                   f.Close()
                                   Entorno.Mensajes.Clear()
                                   p.ToolStripMenuItem30.PerformClick()
                                   f = p.MdiChildren.OfType(Of FrmNCredito)().Single()
                                   Entorno.Activar(f)
                                   avisos.Add(Entorno.Mensajes.Count)
                               End Sub)
            Assert.Equal({1, 1}, avisos)
        Finally
            ' The table is emptied before the copy is inserted back, so restoring never duplicates
            ' rows. The side table is then dropped.
            Entorno.Sql("DELETE FROM dbo.tbdsCompany")
            Entorno.Sql("INSERT INTO dbo.tbdsCompany SELECT * FROM dbo.zfactura_company")
            Entorno.Sql("DROP TABLE dbo.zfactura_company")
        End Try
    End Sub
    <Fact>
    Public Sub CreditNoteOnAnInvoicedOrderIsAuthorizedMailedAndNumberedOnItsOwnCounter()
        Ventas.Limpiar()
        Ventas.Servicios()
        OrdenPagada("ODT:99042", "PC:99042", "ana.nota@localhost")
        ' An invoice row for the order is written directly, so the credit-note screen sees the
        ' order as already invoiced under 001-002-000099042.
        Entorno.Sql("INSERT INTO dbo.tbdsFactura (facnum,facnumsec,facfecha,faccode,facorden,facnom,facced,facdir,facfono,facmail,facpago,facusr,facsegu,facnomu,faccedu,facdiru,facfonou,facmailu) " &
                    "VALUES ('001-002-000099042',99042,CURRENT_DATE,'PC:99042','ODT:99042','PEREZ ANA / PC:99042','1710034065','CALLE 1','0999999999','ana.nota@localhost','EFECTIVO','PRUEBAVEN','-','-','-','-','-','-')")
        ' Both counters are read first. Issuing the note must raise only xncred, by one, and leave
        ' xfac as it was.
        Dim factura As Integer = CInt(Entorno.Sql("SELECT xfac FROM dbo.tbdsCadenas"))
        Dim nota As Integer = CInt(Entorno.Sql("SELECT xncred FROM dbo.tbdsCadenas"))
        Dim antes As Integer = Ventas.Correos().Count
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmNCredito = NotaDe(p, "PEREZ ANA / PC:99042")
                               ' lblCondi names the invoice the note refers to.
                               Assert.Equal("FACTURADO EN: 001-002-000099042", f.lblCondi.Text)
                               Entorno.Respuesta = DialogResult.Yes
                               f.BtnFacElec.PerformClick()
                               Assert.Contains("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", Entorno.Mensajes)
                               For Each v As FrmFactuVisor In Application.OpenForms.OfType(Of FrmFactuVisor)().ToList()
                                   v.Dispose()
                               Next
                           End Sub)
        Assert.Equal(factura, CInt(Entorno.Sql("SELECT xfac FROM dbo.tbdsCadenas")))
        Assert.Equal(nota + 1, CInt(Entorno.Sql("SELECT xncred FROM dbo.tbdsCadenas")))
        ' The note number is the series followed by the new counter value. The name and id are
        ' copied from the invoice row.
        Assert.Equal("001-002-" & (nota + 1) & "|PEREZ ANA / PC:99042|1710034065", Ventas.Fila("SELECT ncrnum, ncrnom, ncrced FROM dbo.tbdsNotaCredito WHERE ncrorden='ODT:99042'"))
        Assert.Equal(49, Ventas.Fila("SELECT docfile FROM dbo.tbdsElectroDocs WHERE doccode='ODT:99042'").Length)
        Dim correo = Ventas.Correos().Skip(antes).Single(Function(c) c.Item2 = "ana.nota@localhost")
        Assert.StartsWith("NUEVA MIRADA - COMPROBANTES ELECTRONICOS NOTA DE CREDITO Nº 001-002-", correo.Item1)
        Assert.Equal(2, correo.Item3)
    End Sub
    <Fact>
    Public Sub CreditNoteLinesOfTwoItemsSoldByTheTwoKeepTheirOwnAmounts()
        Ventas.Limpiar()
        Ventas.Servicios()
        Ventas.Paciente("PC:99044", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99044", "PC:99044", "1710034065", 112D, 112D, "ENTREGADO", condicion:="CANCELADO")
        ' Two units each: 2 × 33,60 + 2 × 22,40 = 112,00, the order total.
        Ventas.Detalle("ODT:99044", "ARMAZONES", "Z9944", "ARMAZON PRUEBA", 2, 33.6D, "ARMAZON")
        Ventas.Detalle("ODT:99044", "LENTES", "Z9945", "LENTE PRUEBA", 2, 22.4D, "MONOFOCAL")
        Entorno.Sql("INSERT INTO dbo.tbdsFactura (facnum,facnumsec,facfecha,faccode,facorden,facnom,facced,facdir,facfono,facmail,facpago,facusr,facsegu,facnomu,faccedu,facdiru,facfonou,facmailu) " &
                    "VALUES ('001-002-000099044',99044,CURRENT_DATE,'PC:99044','ODT:99044','PEREZ ANA / PC:99044','1710034065','CALLE 1','0999999999','-','EFECTIVO','PRUEBAVEN','-','-','-','-','-','-')")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmNCredito = NotaDe(p, "PEREZ ANA / PC:99044")
                               ' Answering No to the boxes still issues the note.
                               Entorno.Respuesta = DialogResult.No
                               f.BtnFacElec.PerformClick()
                               Assert.Contains("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", Entorno.Mensajes)
                               For Each v As FrmFactuVisor In Application.OpenForms.OfType(Of FrmFactuVisor)().ToList()
                                   v.Dispose()
                               Next
                           End Sub)
        Dim xml As String = Text.Encoding.UTF8.GetString(DirectCast(Entorno.Sql("SELECT docxml FROM dbo.tbdsElectroDocs WHERE doccode='ODT:99044'"), Byte()))
        ' Line breaks are removed so the lazy .*? can run from each product code to the first line
        ' total after it. The expected totals are 33,60 / 1,12 × 2 = 60,00 and 22,40 / 1,12 × 2 =
        ' 40,00.
        Assert.Matches("Z9944</codigoInterno>.*?<precioTotalSinImpuesto>60.00<", xml.Replace(vbCr, "").Replace(vbLf, ""))
        Assert.Matches("Z9945</codigoInterno>.*?<precioTotalSinImpuesto>40.00<", xml.Replace(vbCr, "").Replace(vbLf, ""))
    End Sub
    <Fact>
    Public Sub CreditNoteItemsDeclareTheTaxRateItsHeaderIsWorkedOutWith()
        Ventas.Limpiar()
        Ventas.Servicios()
        OrdenPagada("ODT:99047", "PC:99047", "-")
        Entorno.Sql("INSERT INTO dbo.tbdsFactura (facnum,facnumsec,facfecha,faccode,facorden,facnom,facced,facdir,facfono,facmail,facpago,facusr,facsegu,facnomu,faccedu,facdiru,facfonou,facmailu) " &
                    "VALUES ('001-002-000099047',99047,CURRENT_DATE,'PC:99047','ODT:99047','PEREZ ANA / PC:99047','1710034065','CALLE 1','0999999999','-','EFECTIVO','PRUEBAVEN','-','-','-','-','-','-')")
        Dim tasas As String = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmNCredito = NotaDe(p, "PEREZ ANA / PC:99047")
                               ' Read at the first message box of the issue, before the note's working rows are cleared.
                               f.BeginInvoke(Sub() tasas = Ventas.Fila("SELECT DISTINCT p.productoiva, round(n.comprobantevivatotalnc * 100 / n.comprobantevsubtotalnc, 2) FROM dbo.Producto p " &
                                                                        "INNER JOIN dbo.ComprobanteNotaCredito n ON n.comprobantevidnc = p.productocomprobante WHERE p.productocod IN ('Z9940','Z9941')"))
                               ' BeginInvoke only queues the query. It runs once the first box of
                               ' the issue below pumps messages, so tasas is filled before
                               ' PerformClick returns.
                               Entorno.Respuesta = DialogResult.No
                               f.BtnFacElec.PerformClick()
                               For Each v As FrmFactuVisor In Application.OpenForms.OfType(Of FrmFactuVisor)().ToList()
                                   v.Dispose()
                               Next
                           End Sub)
        ' DISTINCT collapses both products into one row when they agree. Each product declares
        ' 12.00, and the note's VAT total × 100 over its subtotal rounds to 12.00.
        Assert.Equal("12.00|12.00", tasas)
    End Sub
    <Fact>
    Public Sub OrderMadeOnTheScreensIsInvoicedAndCreditNotedAsItStands()
        ' The order is made through the work-order screens rather than inserted, and is then paid
        ' in cash.
        TrabajoTests.PacienteConExamen("PC:99043", "Z9943")
        ' A mail address is set so both documents are mailed to an address the test can count.
        Entorno.Sql("UPDATE dbo.tbdsPacientes SET pctmail='ana.pantalla@localhost' WHERE pctcod='PC:99043'")
        Ventas.Servicios()
        Dim antes As Integer = Ventas.Correos().Count
        Dim orden As String = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Dim o As FrmOrdenTrabajo = TrabajoTests.NuevaOrden(p, "PC:99043", "Z9943")
                               orden = TrabajoTests.PagarEnEfectivo(o)
                               ' Mid(orden, 5) drops the first four characters, the ODT: prefix,
                               ' because Facturar takes only the number.
                               Dim f As FrmFactura = Facturar(p, Mid(orden, 5))
                               Entorno.Respuesta = DialogResult.Yes
                               f.BtnFacElec.PerformClick()
                               Assert.Contains("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", Entorno.Mensajes)
                               ' Cleared so that the second Contains proves the credit note
                               ' produced its own message.
                               Entorno.Mensajes.Clear()
                               Dim n As FrmNCredito = NotaDe(p, "PEREZ ANA / PC:99043")
                               ' Respuesta is still Yes from the invoice above.
                               n.BtnFacElec.PerformClick()
                               Assert.Contains("EL DOCUMENTO ELECTRONICO HA SIDO REALIZADO", Entorno.Mensajes)
                               For Each v As FrmFactuVisor In Application.OpenForms.OfType(Of FrmFactuVisor)().ToList()
                                   v.Dispose()
                               Next
                           End Sub)
        ' The invoice and the note are both stored under the order code.
        Assert.Equal(2, CInt(Entorno.Sql("SELECT count(*) FROM dbo.tbdsElectroDocs WHERE doccode=@a", orden)))
        Assert.Equal("PC:99043", Ventas.Fila("SELECT ncrcode FROM dbo.tbdsNotaCredito WHERE ncrorden=@a", orden))
        Assert.Equal(2, Ventas.Correos().Skip(antes).Count(Function(c) c.Item2 = "ana.pantalla@localhost" AndAlso c.Item3 = 2))
    End Sub
    <Fact>
    Public Sub CreditNoteCounterIsSetOnItsOwnWithoutTouchingTheInvoiceCounter()
        Dim factura As Integer = CInt(Entorno.Sql("SELECT xfac FROM dbo.tbdsCadenas"))
        Dim nota As Integer = CInt(Entorno.Sql("SELECT xncred FROM dbo.tbdsCadenas"))
        Try
            Ventas.EnPrincipal(Sub(p)
                                   p.ToolStripMenuItem30.PerformClick()
                                   Dim f As FrmNCredito = p.MdiChildren.OfType(Of FrmNCredito)().Single()
                                   f.TxtPass.Text = "ven2024"
                                   Entorno.Teclear(f.TxtPass, ChrW(13))
                                   ' The new value is the current note counter plus 40, typed in
                                   ' and confirmed with BtnFactura.
                                   f.TxtFacturar.Text = CStr(nota + 40)
                                   Ventas.Presionar(f.BtnFactura)
                                   ' The box keeps the typed value after the press.
                                   Assert.Equal(CStr(nota + 40), f.TxtFacturar.Text)
                               End Sub)
            Assert.Equal(nota + 40, CInt(Entorno.Sql("SELECT xncred FROM dbo.tbdsCadenas")))
            ' xfac must be untouched, because the button on the credit-note screen sets only
            ' xncred.
            Assert.Equal(factura, CInt(Entorno.Sql("SELECT xfac FROM dbo.tbdsCadenas")))
        Finally
            ' The original note counter is restored even when an assertion fails.
            Entorno.Sql("UPDATE dbo.tbdsCadenas SET xncred=@a", nota)
        End Try
    End Sub
End Class
