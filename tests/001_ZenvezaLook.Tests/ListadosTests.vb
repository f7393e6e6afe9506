Imports Zenveza.Look

''' <summary>
''' The order, credit, closing and invoice listings: orders 45 days old, credit orders with their
''' receipts, the closings of a year, invoices by dates or number and the invoice reprint.
''' </summary>
<Collection("Programa")>
Public Class ListadosTests

    ''' <summary>
    ''' Each test seeds a patient, orders, receipts, closings or invoices, either through Ventas or
    ''' with raw SQL. It then opens one listing screen by clicking its main-window menu item inside
    ''' Ventas.EnPrincipal, sets the filters and presses the load button. Finally it checks grid
    ''' cells and labels, or the rows the screen wrote back to the database. All seeded keys are in
    ''' the 99xxx range so they can be deleted by number. The closing tests share Cierre, SinCierres
    ''' and Vendedor over numbers 99011 to 99013. SinCierres runs both before and after those tests,
    ''' because a failed earlier run can leave rows behind.
    ''' </summary>
    <Fact>
    Public Sub OrdersOf45DaysAreListedAndMarkedForPickup()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99050", "1710034065", "PEREZ ANA", "-")
        ' The order totals 90 with 40 paid, so the balance the 45-day list shows in column 8, and
        ' later saves, is 90 - 40 = 50.
        Ventas.Orden("ODT:99050", "PC:99050", "1710034065", 90D, 40D, "TERMINADO")
        ' Back-dates the order by exactly 45 days so that it falls inside the list that
        ' DtgvLista45 shows.
        Entorno.Sql("UPDATE dbo.tbdsOrdTrabajo SET ordfec=CURRENT_DATE - 45 WHERE ordnum='ODT:99050'")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem11.PerformClick()
                               Dim f As SrptListaOdt = p.MdiChildren.OfType(Of SrptListaOdt)().Single()
                               ' Single throws if the order is missing or listed twice, so
                               ' leftover rows with the same number from an earlier run would fail
                               ' the test here.
                               Dim fila As Integer = f.DtgvLista45.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(4).Value) = "ODT:99050").Index
                               Assert.Equal(50D, CDec(f.DtgvLista45.Rows(fila).Cells(8).Value))
                               ' Clicking column 4 of the order's row selects it, and BtnAcepta
                               ' then acts on that row with the option chosen next.
                               Ventas.Celda(f.DtgvLista45, 4, fila)
                               Ventas.Pulsar(f.OptRetira)
                               f.BtnAcepta.PerformClick()
                           End Sub)
        ' The saved listing row carries the pickup status, a deadline 15 days after today and the
        ' balance as database text with a dot decimal. Screen labels in other tests use a comma
        ' instead.
        Assert.Equal("POR RETIRAR MAXIMO EN 15 DIAS|" & Today.AddDays(15).ToString("yyyy-MM-dd") & "|50.00",
                     Ventas.Fila("SELECT lstesta, to_char(lstfecx,'YYYY-MM-DD'), lstvsal FROM dbo.tbdsOrdListado WHERE lstord='ODT:99050'"))
        ' Only the listing row is removed here. The order and patient are left for the next
        ' Ventas.Limpiar.
        Entorno.Sql("DELETE FROM dbo.tbdsOrdListado WHERE lstord='ODT:99050'")
    End Sub

    <Fact>
    Public Sub CreditOrdersOfAPatientShowTheirReceipts()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99051", "1710034065", "PEREZ ANA", "-")
        ' A credit order with 150 total and 70 paid. Its receipt below is what the detail grid
        ' must show.
        Ventas.Orden("ODT:99051", "PC:99051", "1710034065", 150D, 70D, "ENTREGADO", tipo:="Ord. Crédito")
        ' The receipt points at the order through cmpodt and at the patient through its code and
        ' id number. Its cmpabo of 20 is what column 5 of the detail grid must show.
        Entorno.Sql("INSERT INTO dbo.tbdsCmpCaja (cmpnum,cmptip,cmpusr,cmpfec,cmphora,cmpodt,cmpcodcli,cmpcedcli,cmpsaldo,cmpabo,cmptotal) " &
                    "VALUES ('CMP:99051','Compr. Caja','PRUEBAVEN',CURRENT_DATE,'10:00','ODT:99051','PC:99051','1710034065',100,20,100)")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem19.PerformClick()
                               Dim f As SrptRetiros = p.MdiChildren.OfType(Of SrptRetiros)().Single()
                               ' The patient is typed in the "name / code" form that the search
                               ' button expects.
                               f.TxtPaciente.Text = "PEREZ ANA / PC:99051"
                               f.BtnPaciente.PerformClick()
                               Assert.Equal("ODT:99051", CStr(f.DtgvOrden.Rows(0).Cells(0).Value))
                               ' Selecting the first order row loads that order's receipts into
                               ' DtgvDetalle, whose first cell is the receipt number.
                               Ventas.Celda(f.DtgvOrden, 0, 0)
                               Assert.Equal("CMP:99051", CStr(f.DtgvDetalle.Rows(0).Cells(0).Value))
                               Assert.Equal(20D, CDec(f.DtgvDetalle.Rows(0).Cells(5).Value))
                           End Sub)
    End Sub

    <Fact>
    Public Sub YearOfClosingsNetsIncomeMinusExpenses()
        ' Clearing every 2019 closing first makes the year totals depend only on the two rows
        ' inserted next.
        Entorno.Sql("DELETE FROM dbo.tbdsCierrePrin WHERE EXTRACT(YEAR FROM ciefec)=2019")
        ' Two closings in 2019: income 100 + 50 = 150, expenses 30 + 5 = 35, and the net closing
        ' is 150 - 35 = 115.
        Entorno.Sql("INSERT INTO dbo.tbdsCierrePrin (cienum,ciefec,ciehora,cieingre,cieegre,cieusr,ciedep,ciedepfec,ciedepval,ciedepobs) VALUES " &
                    "(99001,'2019-03-01','18:00',100,30,'MGTORRES01','-','-',0,'-'), (99002,'2019-03-02','18:00',50,5,'MGTORRES01','-','-',0,'-')")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem1.PerformClick()
                               Dim f As SrptCierre = p.MdiChildren.OfType(Of SrptCierre)().Single()
                               ' The year is set through the box's text rather than its value.
                               f.DudAnio.Text = "2019"
                               Ventas.Pulsar(f.OptTotalano)
                               Ventas.Pulsar(f.OptVende)
                               f.BtnCargadat.PerformClick()
                               ' The labels are formatted with a comma decimal and two places, so
                               ' the sums are compared as text such as "150,00".
                               Assert.Equal("150,00", f.LblIngre.Text)
                               Assert.Equal("35,00", f.LblEgre.Text)
                               Assert.Equal("115,00", f.LblCierre.Text)
                           End Sub)
        Entorno.Sql("DELETE FROM dbo.tbdsCierrePrin WHERE EXTRACT(YEAR FROM ciefec)=2019")
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub YearOfClosingsListsOnlyThatYearsClosings(unVendedor As Boolean)
        SinCierres()
        ' One closing inside 2019 and one in 2020, so the year filter is checked on both sides.
        Cierre(99011, New Date(2019, 3, 1))
        Cierre(99012, New Date(2020, 3, 1))
        Dim filas As New List(Of String)
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem1.PerformClick()
                               Dim f As SrptCierre = p.MdiChildren.OfType(Of SrptCierre)().Single()
                               f.DudAnio.Text = "2019"
                               Ventas.Pulsar(f.OptTotalano)
                               ' The theory runs once with the default seller option and once with
                               ' the test seller picked in the list.
                               Vendedor(f, unVendedor)
                               f.BtnCargadat.PerformClick()
                               ' The first column holds the closing numbers. They are copied out
                               ' so the assertions can run after the cleanup.
                               filas.AddRange(f.DtgvDetalles.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                           End Sub)
        ' Cleanup comes before the assertions, so the rows are removed even when an assertion
        ' fails.
        SinCierres()
        Assert.Contains("99011", filas)
        Assert.DoesNotContain("99012", filas)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub ClosingsOfADayPickedInAnotherYearAreListed(unVendedor As Boolean)
        SinCierres()
        Cierre(99013, New Date(2019, 3, 14))
        Dim filas As New List(Of String)
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem1.PerformClick()
                               Dim f As SrptCierre = p.MdiChildren.OfType(Of SrptCierre)().Single()
                               ' Whole-year mode is chosen first and the day mode after it. The
                               ' year box stays at its default, so the picked day lies in another
                               ' year.
                               Ventas.Pulsar(f.OptTotalano)
                               Ventas.Pulsar(f.OptFeccie)
                               ' The picked value carries a time of 10:30. The closing must still
                               ' be found by its date alone.
                               f.DtpFecha.Value = New Date(2019, 3, 14, 10, 30, 0)
                               Vendedor(f, unVendedor)
                               f.BtnCargadat.PerformClick()
                               filas.AddRange(f.DtgvDetalles.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                           End Sub)
        SinCierres()
        ' Exactly one row, the closing of that day, must be listed.
        Assert.Equal({"99013"}, filas)
    End Sub

    ''' <summary>A closing of PRUEBAVEN on that date, in the three closing tables.</summary>
    Private Shared Sub Cierre(numero As Integer, fecha As Date)
        ' Parameters bind in order, @a to numero and @b to fecha. The main row carries income 100
        ' and expense 30, matching the per-user row's 100 and 30 and the reconciliation row's 100.
        Entorno.Sql("INSERT INTO dbo.tbdsCierrePrin (cienum,ciefec,ciehora,cieingre,cieegre,cieusr,ciedep,ciedepfec,ciedepval,ciedepobs) " &
                    "VALUES (@a,@b,'18:00',100,30,'MGTORRES01','-','-',0,'-')", numero, fecha)
        ' The per-user and reconciliation rows tie the closing to the test seller, which the
        ' one-seller filter needs to find it.
        Entorno.Sql("INSERT INTO dbo.tbdsCierrePerso (ciepnum,ciepusr,ciepodt,ciepcmp,ciepvdt,ciepcrt,ciepgst,ciepadel,ciepfalta,ciepsobra,ciepobs) " &
                    "VALUES (@a,'PRUEBAVEN',100,0,0,0,30,0,0,0,'-')", numero)
        Entorno.Sql("INSERT INTO dbo.tbdsCierreConcil (ciecnum,ciecusr,ciecefe,ciecche,ciectar,ciectra,cieclote,cieclotem) " &
                    "VALUES (@a,'PRUEBAVEN',100,0,0,0,'-','-')", numero)
    End Sub

    Private Shared Sub SinCierres()
        ' Covers 99011 to 99013 in all three closing tables, which is every number Cierre is given
        ' in this file.
        Entorno.Sql("DELETE FROM dbo.tbdsCierrePrin WHERE cienum BETWEEN 99011 AND 99013")
        Entorno.Sql("DELETE FROM dbo.tbdsCierrePerso WHERE ciepnum BETWEEN 99011 AND 99013")
        Entorno.Sql("DELETE FROM dbo.tbdsCierreConcil WHERE ciecnum BETWEEN 99011 AND 99013")
    End Sub

    ''' <summary>All sellers, or the test seller PRUEBAVEN chosen in the list.</summary>
    Private Shared Sub Vendedor(f As SrptCierre, uno As Boolean)
        ' For the all-sellers case the form keeps whatever seller option it opened with.
        If Not uno Then Return
        Ventas.Pulsar(f.OptVendedor)
        ' The employee is picked by the entry's displayed "name / id number" text.
        Personal.Elegir(f.CmbEmploy, "PRUEBA JUAN / 0990000013")
    End Sub

    <Fact>
    Public Sub InvoicesAreFoundByDatesAndByNumber()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99052", "1710034065", "PEREZ ANA", "-")
        ' A fully paid order of 115, so the invoice search by number must show 115 in column 5.
        Ventas.Orden("ODT:99052", "PC:99052", "1710034065", 115D, 115D, "ENTREGADO", condicion:="CANCELADO")
        ' The invoice is dated today, so the date search with the screen's default dates must find
        ' it.
        Entorno.Sql("INSERT INTO dbo.tbdsFactura (facnum,facnumsec,facfecha,faccode,facorden,facnom,facced,facdir,facfono,facmail,facpago,facusr,facsegu,facnomu,faccedu,facdiru,facfonou,facmailu) " &
                    "VALUES ('001-002-000099052',99052,CURRENT_DATE,'PC:99052','ODT:99052','PEREZ ANA / PC:99052','1710034065','CALLE 1','-','-','EFECTIVO','PRUEBAVEN','-','-','-','-','-','-')")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem4.PerformClick()
                               Dim f As srptFactufechas = p.MdiChildren.OfType(Of srptFactufechas)().Single()
                               ' The invoice list may hold other invoices of today, so only
                               ' membership is checked.
                               f.BtnFechas.PerformClick()
                               Assert.Contains("001-002-000099052", f.DtgvFactus.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
                               ' Only the sequential tail of the number is typed. The search by
                               ' number must then narrow the grid to this single invoice.
                               f.TxtNfactu.Text = "000099052"
                               f.BtnFactu.PerformClick()
                               Assert.Equal(1, f.DtgvFactus.Rows.Count)
                               Assert.Equal(115D, CDec(f.DtgvFactus.Rows(0).Cells(5).Value))
                           End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceReprintShowsNetLinesAndOpensItsPdf()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99053", "1710034065", "PEREZ ANA", "-")
        ' The order total of 112 matches the single frame line added next.
        Ventas.Orden("ODT:99053", "PC:99053", "1710034065", 112D, 112D, "ENTREGADO", condicion:="CANCELADO")
        Ventas.Detalle("ODT:99053", "ARMAZONES", "Z9953", "ARMAZON PRUEBA", 1, 112D, "ARMAZON")
        Entorno.Sql("INSERT INTO dbo.tbdsFactura (facnum,facnumsec,facfecha,faccode,facorden,facnom,facced,facdir,facfono,facmail,facpago,facusr,facsegu,facnomu,faccedu,facdiru,facfonou,facmailu) " &
                    "VALUES ('001-002-000099053',99053,CURRENT_DATE,'PC:99053','ODT:99053','PEREZ ANA / PC:99053','1710034065','CALLE 1','-','-','EFECTIVO','PRUEBAVEN','-','-','-','-','-','-')")
        ' The access key is stored in docfile next to the PDF and the docxml bytes. The reprint
        ' reaches the stored document through the order code in doccode.
        Dim clave As String = "1512202601160000000200120020000990530000000010"
        Entorno.Sql("INSERT INTO dbo.tbdsElectroDocs (doccode,docfecha,docfile,docpdf,docxml) VALUES ('ODT:99053',CURRENT_DATE,@a,@b,@c)",
                    clave, Ventas.Pdf("FACTURA 001-002-000099053"), New Byte() {60, 97, 47, 62})
        Dim visor As String = Nothing
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem26.PerformClick()
                               Dim f As SrptFacturas = p.MdiChildren.OfType(Of SrptFacturas)().Single()
                               f.TxtNorden.Text = "99053"
                               f.BtnOrden.PerformClick()
                               Ventas.Celda(f.DtgvLista, 0, 0)
                               ' The reprint shows the 112 line as 100,00, the line price divided
                               ' by 1.12.
                               Assert.Equal("100,00", CStr(f.DtgvDetalle.Rows(0).Cells(6).Value))
                               Assert.Equal("001-002-000099053", f.TxtFactura.Text)
                               ' BtnFacturar opens the viewer as a separate form. That is why it
                               ' is found in Application.OpenForms rather than among the MDI
                               ' children, and disposed here.
                               f.BtnFacturar.PerformClick()
                               Dim v As FrmFactuVisor = Application.OpenForms.OfType(Of FrmFactuVisor)().Single()
                               ' The text of the viewer's first child control is read to check
                               ' that the stored PDF was loaded.
                               visor = v.VisorPdf.Controls(0).Text
                               v.Dispose()
                           End Sub)
        ' The check runs after the main window is gone, using the text captured inside the lambda.
        Assert.Contains("FACTURA 001-002-000099053", visor)
    End Sub

    <Fact>
    Public Sub InvoiceSearchByOrderListsThePatientsOrdersWhenTheNameHoldsNoCode()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99054", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99054", "PC:99054", "1710034065", 112D, 112D, "ENTREGADO", condicion:="CANCELADO")
        Entorno.Sql("INSERT INTO dbo.tbdsFactura (facnum,facnumsec,facfecha,faccode,facorden,facnom,facced,facdir,facfono,facmail,facpago,facusr,facsegu,facnomu,faccedu,facdiru,facfonou,facmailu) " &
                    "VALUES ('001-002-000099054',99054,CURRENT_DATE,'PC:99054','ODT:99054','PEREZ ANA','1710034065','CALLE 1','-','-','EFECTIVO','PRUEBAVEN','-','JUAN PEREZ','-','-','-','-')")
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem26.PerformClick()
                               Dim f As SrptFacturas = p.MdiChildren.OfType(Of SrptFacturas)().Single()
                               f.TxtNorden.Text = "99054"
                               ' The search by order number still has to list the order and fill
                               ' in its invoice number.
                               f.BtnOrden.PerformClick()
                               Assert.Equal("ODT:99054", CStr(f.DtgvLista.Rows(0).Cells(0).Value))
                               Assert.Equal("001-002-000099054", f.TxtFactura.Text)
                           End Sub)
    End Sub
End Class
