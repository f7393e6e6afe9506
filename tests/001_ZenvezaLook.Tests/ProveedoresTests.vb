Imports Zenveza.Look

''' <summary>
''' Supplier jobs from Óptica Lumen > Proveedores: register a supplier, the list (edit, delete), record
''' a supplier invoice, pay invoices by cheque (and delete a cheque before paying), and the payments
''' report. Test suppliers are named "T12 ..." with codes PR.198xx.
''' </summary>
<Collection("Programa")>
Public Class ProveedoresTests

    ''' <summary>
    ''' Drives the new-supplier screen the way a user would. Choosing the legal-entity option and
    ''' typing an unused RUC unlocks the data group. Typing the city fills the region. Enter in the
    ''' address and mobile boxes runs their key handlers before Aceptar saves. The stored row is
    ''' then read back straight from tbdsProvee.
    ''' </summary>
    <Fact>
    Public Sub SupplierIsRegisteredWithTheCodeOfItsRegion()
        ' Limpiar deletes any earlier supplier with RUC 1791212120001, so this save is not turned
        ' away as a duplicate, as SupplierWithARegisteredRucIsRefused shows it would be.
        Proveedores.Limpiar()
        ' Dispose sits in the Finally, so the main window is closed even when an assertion inside
        ' the screen steps fails.
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProveenew.PerformClick()
                                   Dim f As FrmProveedor = p.MdiChildren.OfType(Of FrmProveedor)().Single()
                                   Catalogo.Pulsar(f.OptJuridico)
                                   f.TxtRuc.Text = "1791212120001"
                                   ' The data group is checked right after the RUC Text is set.
                                   ' This shows that the RUC check runs on the text change alone,
                                   ' with no Enter needed.
                                   Assert.True(f.grpDatos.Enabled)
                                   f.TxtEmpresa.Text = "T12 OPTICAS DEL VALLE"
                                   f.TxtRepre.Text = "MARIA LOPEZ"
                                   f.TxtCiudad.Text = "QUITO"
                                   ' The region is read straight after the city Text is set, so
                                   ' the city lookup also runs on text change. QUITO gives SIERRA
                                   ' here.
                                   Assert.Equal("SIERRA", f.TxtRegion.Text)
                                   f.TxtDiremp.Text = "AV. AMAZONAS 100"
                                   ' ChrW(13) is Enter. Sending it through Entorno.Teclear runs
                                   ' the key handler bound to Enter, as it would run for a user.
                                   Entorno.Teclear(f.TxtDiremp, ChrW(13))
                                   f.TxtCelu.Text = "0991234567"
                                   Entorno.Teclear(f.TxtCelu, ChrW(13))
                                   ' Aceptar comes last, after every box has gone through its own
                                   ' handler.
                                   f.BtnAceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Catalogo.Fila returns the selected columns of one row joined by "|", which is why the
        ' expected value below is a single pipe-separated pattern.
        Dim fila As String = Catalogo.Fila("SELECT prvcod, prvemp, prvali, prvrgs, prvprov, prvfonoc, prvfonop FROM dbo.tbdsProvee WHERE prvruc='1791212120001'")
        ' The code must start with PR.2 followed by four digits. The company name appears twice:
        ' both prvemp and prvali hold it, though no alias was typed. The province PICHINCHA comes
        ' from the city, though the test never typed it. Both phone columns hold the mobile number
        ' in its dashed 099-123-4567 form, though only TxtCelu was filled.
        Assert.Matches("^PR\.2\d{4}\|T12 OPTICAS DEL VALLE\|T12 OPTICAS DEL VALLE\|SIERRA\|PICHINCHA\|099-123-4567\|099-123-4567$", fila)
    End Sub

    ''' <summary>
    ''' The screen is opened twice to check that the city autocomplete list holds one entry per
    ''' tbdsPais row on each open. With N rows, Count must be N both times, not N plus N. A city
    ''' text that is not in the table must then blank both the region and the province.
    ''' </summary>
    <Fact>
    Public Sub CityBoxOffersEachCityOnceAndACityNotInTheTableClearsRegionAndProvince()
        ' The count comes back as text, so it is compared below with CStr of the autocomplete
        ' Count.
        Dim ciudades As String = Catalogo.Fila("SELECT count(*) FROM dbo.tbdsPais")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   Dim f As FrmProveedor = Nothing
                                   For vez As Integer = 1 To 2
                                       ' The first form is closed before the second click, so
                                       ' Single() finds exactly one FrmProveedor among the MDI
                                       ' children.
                                       If f IsNot Nothing Then f.Close()
                                       p.sbmProveenew.PerformClick()
                                       f = p.MdiChildren.OfType(Of FrmProveedor)().Single()
                                       Assert.Equal(ciudades, CStr(f.TxtCiudad.AutoCompleteCustomSource.Count))
                                   Next
                                   f.TxtCiudad.Text = "QUITO"
                                   Assert.Equal("SIERRA", f.TxtRegion.Text)
                                   ' QUITOS begins with a valid city name. An empty region
                                   ' therefore shows that the lookup matches whole names, not
                                   ' prefixes, and that it clears the region rather than keeping
                                   ' SIERRA from QUITO.
                                   f.TxtCiudad.Text = "QUITOS"
                                   ' Joining both boxes with "|" checks in one comparison that
                                   ' each one is empty.
                                   Assert.Equal("|", f.TxtRegion.Text & "|" & f.TxtProvis.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' A supplier with the same RUC is seeded first. Typing that RUC on the new-supplier screen
    ''' must warn, keep the data group locked and empty the RUC box. The table must still hold
    ''' exactly one row for that RUC afterwards.
    ''' </summary>
    <Fact>
    Public Sub SupplierWithARegisteredRucIsRefused()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19830", "T12 YA REGISTRADO", "1791212120001")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProveenew.PerformClick()
                                   Dim f As FrmProveedor = p.MdiChildren.OfType(Of FrmProveedor)().Single()
                                   Catalogo.Pulsar(f.OptJuridico)
                                   f.TxtRuc.Text = "1791212120001"
                                   ' The warning is checked through Entorno.Mensajes, the list
                                   ' that message texts shown during the test end up in.
                                   Assert.Contains("NÚMERO DE IDENTIFICACIÓN YA EXISTE", Entorno.Mensajes)
                                   Assert.False(f.grpDatos.Enabled)
                                   Assert.Equal(String.Empty, f.TxtRuc.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("1", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsProvee WHERE prvruc='1791212120001'"))
    End Sub

    ''' <summary>
    ''' Finds, edits and saves a supplier through the list screen. A partial name narrows the grid
    ''' to one row. Clicking its first cell loads the code into TxtCodprov. Cambiar unlocks the
    ''' fields and Modifica writes them back.
    ''' </summary>
    <Fact>
    Public Sub SupplierListShowsASupplierAndSavesItsChanges()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19831", "T12 LISTADO")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProveelist.PerformClick()
                                   Dim f As SrptProveedor = p.MdiChildren.OfType(Of SrptProveedor)().Single()
                                   ' The row count is checked right after TxtBuscar changes, so
                                   ' the grid filters as the search text changes.
                                   f.BtnBuscar.PerformClick()
                                   ' "T12 LIST" is only the start of the seeded name T12 LISTADO;
                                   ' it must still match exactly one row.
                                   f.TxtBuscar.Text = "T12 LIST"
                                   Assert.Equal(1, f.DtgvProvee.Rows.Count)
                                   Catalogo.Celda(f.DtgvProvee, 0, 0)
                                   Assert.Equal("PR.19831", f.TxtCodprov.Text)
                                   f.BtnCambiar.PerformClick()
                                   f.TxtDiremp.Text = "CALLE NUEVA 5"
                                   f.BtnModifica.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Only the address was typed, so the city and the alias must come back as they were. This
        ' checks that Modifica writes the whole record without blanking the untouched fields.
        Assert.Equal("CALLE NUEVA 5|QUITO|T12 LISTADO", Catalogo.Fila("SELECT prvdir, prvciu, prvali FROM dbo.tbdsProvee WHERE prvcod='PR.19831'"))
    End Sub

    ''' <summary>
    ''' The search text holds an unclosed bracket. It must still match the one supplier whose name
    ''' contains it, so the filter has to take "[" as a plain character.
    ''' </summary>
    <Fact>
    Public Sub SupplierListSearchTakesBracketsAsText()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19839", "T12 OPTICA [NORTE]")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProveelist.PerformClick()
                                   Dim f As SrptProveedor = p.MdiChildren.OfType(Of SrptProveedor)().Single()
                                   f.BtnBuscar.PerformClick()
                                   f.TxtBuscar.Text = "T12 OPTICA [N"
                                   Assert.Equal(1, f.DtgvProvee.Rows.Count)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Tries to delete two suppliers in one pass. The one with an invoice must be refused with the
    ''' existing-values message and stay in the table. The one with no invoices must be gone.
    ''' </summary>
    <Fact>
    Public Sub SupplierIsDeletedFromTheListOnlyWithoutInvoices()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19832", "T12 SIN FACTURAS", "1790000000001")
        Catalogo.Proveedor("PR.19833", "T12 CON FACTURAS")
        ' The invoice number contains 0980, so Proveedores.Limpiar removes it again in later
        ' tests.
        Proveedores.Factura("PR.19833", "001001000098001", 10D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProveelist.PerformClick()
                                   Dim f As SrptProveedor = p.MdiChildren.OfType(Of SrptProveedor)().Single()
                                   f.BtnBuscar.PerformClick()
                                   For Each nombre As String In {"T12 CON FACTURAS", "T12 SIN FACTURAS"}
                                       f.TxtBuscar.Text = nombre
                                       ' Each search name matches one supplier, so row 0 is always
                                       ' the one just searched for.
                                       Catalogo.Celda(f.DtgvProvee, 0, 0)
                                       f.BtnEliminar.PerformClick()
                                   Next
                                   Assert.Contains("ERROR: SE HA DETECTADO QUE HAY VALORES EXISTENTES" & vbCrLf & vbCrLf & "DEBEN ELIMINARSE PRIMERO LOS VALORES", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Catalogo.Fila gives Nothing when the query finds no row, which is how the deleted
        ' supplier is checked.
        Assert.Null(Catalogo.Fila("SELECT prvcod FROM dbo.tbdsProvee WHERE prvcod='PR.19832'"))
        Assert.Equal("PR.19833", Catalogo.Fila("SELECT prvcod FROM dbo.tbdsProvee WHERE prvcod='PR.19833'"))
    End Sub

    ''' <summary>
    ''' Records an invoice on FrmFacturaProve. Choosing the supplier fills its RUC. The date and the
    ''' invoice number, followed by Enter, build the SRI access key, and Registra saves the invoice.
    ''' </summary>
    <Fact>
    Public Sub SupplierInvoiceIsRecordedWithItsSriAccessKey()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19834", "T12 FACTURADOR", "1790012344001")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem34.PerformClick()
                                   Dim f As FrmFacturaProve = p.MdiChildren.OfType(Of FrmFacturaProve)().Single()
                                   ' Items here read "name - code", while the payment screen
                                   ' further down lists suppliers as "name / code".
                                   f.CmbProve.SelectedItem = "T12 FACTURADOR - PR.19834"
                                   Assert.Equal("1790012344001", f.TxtRuc.Text)
                                   f.DtpFechaP.Value = New Date(2026, 12, 1)
                                   f.TxtFactu.Text = "001002000098002"
                                   Entorno.Teclear(f.TxtFactu, ChrW(13))
                                   ' The expected prefix starts with the chosen invoice date
                                   ' written day, month and year. It then holds fixed digits, the
                                   ' RUC 1790012344001, the invoice number 001002000098002, the
                                   ' supplier's sequence 12345678 and a final fixed digit. Only
                                   ' these first 48 characters are pinned; the stored key is
                                   ' checked below to be 49 long.
                                   Assert.StartsWith("011220260117900123440012001002000098002123456781", f.TxtSri.Text)
                                   f.BtnRegistra.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The invoice number 001002000098002 is split on save. Its first six digits become 001-002
        ' in cmpcfac and its last nine become 000098002 in cmpnfac. The new invoice starts as
        ' PENDIENTE.
        Assert.Equal("PR.19834|1790012344001|001-002|000098002|PENDIENTE|0.00",
                     Catalogo.Fila("SELECT cmpcod, cmpruc, cmpcfac, cmpnfac, cmpest, cmpsld FROM dbo.tbdsCmpFac WHERE cmpnum='001002000098002'"))
        Assert.Equal(49, Catalogo.Fila("SELECT cmpsri FROM dbo.tbdsCmpFac WHERE cmpnum='001002000098002'").Length)
    End Sub

    ''' <summary>
    ''' The supplier's sequence is set to "-" straight in the table. Enter on the invoice number
    ''' must then leave the access key empty. Only after a sequence is typed in TxtSecu and Enter is
    ''' pressed there is the key built, with 87654321 in the place the previous test's 12345678
    ''' held.
    ''' </summary>
    <Fact>
    Public Sub SupplierSavedWithoutSequenceHasItAskedForBeforeTheSriAccessKey()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19835", "T12 SIN SECUENCIA", "1790012344001")
        Entorno.Sql("UPDATE dbo.tbdsProvee SET prvsecu='-' WHERE prvcod='PR.19835'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem34.PerformClick()
                                   Dim f As FrmFacturaProve = p.MdiChildren.OfType(Of FrmFacturaProve)().Single()
                                   f.CmbProve.SelectedItem = "T12 SIN SECUENCIA - PR.19835"
                                   f.DtpFechaP.Value = New Date(2026, 12, 1)
                                   f.TxtFactu.Text = "001002000098003"
                                   Entorno.Teclear(f.TxtFactu, ChrW(13))
                                   Assert.Equal("", f.TxtSri.Text)
                                   f.TxtSecu.Text = "87654321"
                                   Entorno.Teclear(f.TxtSecu, ChrW(13))
                                   Assert.StartsWith("011220260117900123440012001002000098003876543211", f.TxtSri.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Two invoices of 100 and 50 owe 150 in all. One cheque of 120 is spread over them in order.
    ''' The first invoice takes 100 and ends CANCELADO with 0.00. The second takes the remaining 20
    ''' and ends ABONADO with 50 − 20 = 30.00 still owed.
    ''' </summary>
    <Fact>
    Public Sub ChequeRegisteredForTwoInvoicesPaysTheFirstAndLeavesTheSecondWithABalance()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19835", "T12 ACREEDOR")
        Proveedores.Factura("PR.19835", "001001000098011", 100D)
        Proveedores.Factura("PR.19835", "001001000098012", 50D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProvepagar.PerformClick()
                                   Dim f As FrmProveFactus = p.MdiChildren.OfType(Of FrmProveFactus)().Single()
                                   f.CmbProve.SelectedItem = "T12 ACREEDOR / PR.19835"
                                   ' Screen labels use comma decimals ("150,00"), while the table
                                   ' columns read back with point decimals ("120.00").
                                   Assert.Equal("150,00", f.LblTotalfac.Text)
                                   ' Proveedores.Cheque types the payment value and one cheque of
                                   ' the same amount, numbered 98555, then adds it to the cheque
                                   ' grid.
                                   Proveedores.Cheque(f, "120,00")
                                   Assert.True(f.BtnPagar.Enabled)
                                   f.BtnPagar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("CANCELADO|0.00", Catalogo.Fila("SELECT cmpest, cmpsld FROM dbo.tbdsCmpFac WHERE cmpnum='001001000098011'"))
        Assert.Equal("ABONADO|30.00", Catalogo.Fila("SELECT cmpest, cmpsld FROM dbo.tbdsCmpFac WHERE cmpnum='001001000098012'"))
        ' The cheque number 98555 leads to the payment id, pgpprovi. That id then ties the cheque
        ' detail to one tbdsCmpPagos row per invoice.
        Dim provi As String = Catalogo.Fila("SELECT pgpprovi FROM dbo.tbdsCmpPagosDeta WHERE pgpdoc='98555'")
        Assert.Equal("Cheque|Bco. Pichincha|120.00", Catalogo.Fila("SELECT pgptipo, pgpbco, pgpval FROM dbo.tbdsCmpPagosDeta WHERE pgpprovi=@a", provi))
        ' First invoice: 100 paid and 0 left.
        Assert.Equal("100.00|0.00", Catalogo.Fila("SELECT dpgvalor, dpgsaldo FROM dbo.tbdsCmpPagos WHERE dpgprovi=@a AND dpgfactu='001001000098011'", provi))
        ' Second invoice: 20 paid and 30 left. 100 + 20 = 120, the whole cheque.
        Assert.Equal("20.00|30.00", Catalogo.Fila("SELECT dpgvalor, dpgsaldo FROM dbo.tbdsCmpPagos WHERE dpgprovi=@a AND dpgfactu='001001000098012'", provi))
        ' Mid(provi, 5) drops the four-character prefix, such as "PRV:" in the report test,
        ' leaving the number. It must equal the xpgd counter in tbdsCadenas, so the counter holds
        ' the last payment number issued.
        Assert.Equal(CInt(Mid(provi, 5)), CInt(Catalogo.Fila("SELECT xpgd FROM dbo.tbdsCadenas")))
    End Sub

    ''' <summary>
    ''' A cheque of 80 is added and then deleted before paying. The cheque grid must be empty, the
    ''' cheque total back at 0,00, Pagar disabled and the data group open again. No cheque detail
    ''' may remain, and the invoice must still be PENDIENTE with 80.00 owed.
    ''' </summary>
    <Fact>
    Public Sub DeletedChequeLeavesThePaymentOpen()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19836", "T12 DEUDOR")
        Proveedores.Factura("PR.19836", "001001000098021", 80D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProvepagar.PerformClick()
                                   Dim f As FrmProveFactus = p.MdiChildren.OfType(Of FrmProveFactus)().Single()
                                   f.CmbProve.SelectedItem = "T12 DEUDOR / PR.19836"
                                   Proveedores.Cheque(f, "80,00")
                                   Assert.Equal("80,00", f.LblCheque.Text)
                                   ' Clicking cell 0,0 selects the only cheque line, which is the
                                   ' one BtnElimina removes.
                                   Catalogo.Celda(f.DtgvCheques, 0, 0)
                                   f.BtnElimina.PerformClick()
                                   Assert.Equal(0, f.DtgvCheques.Rows.Count)
                                   Assert.Equal("0,00", f.LblCheque.Text)
                                   Assert.False(f.BtnPagar.Enabled)
                                   Assert.True(f.grpDatos.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Whether or not the cheque line was written when it was added, no row with cheque number
        ' 98555 may be left once it is deleted.
        Assert.Null(Catalogo.Fila("SELECT pgpprovi FROM dbo.tbdsCmpPagosDeta WHERE pgpdoc='98555'"))
        Assert.Equal("PENDIENTE|80.00", Catalogo.Fila("SELECT cmpest, cmpsld FROM dbo.tbdsCmpFac WHERE cmpnum='001001000098021'"))
    End Sub

    ''' <summary>
    ''' The payment value is 80. Cash amounts of 30 and then 0 are each added with BtnCheque. The
    ''' total must read 30,00, so a zero entry adds nothing. The supplier list is then opened and
    ''' the payment form activated again; the chosen supplier must still be in the combo, so
    ''' activation does not reload it.
    ''' </summary>
    <Fact>
    Public Sub CashEntryOfZeroRecordsNothingAndTheSupplierStaysChosen()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19840", "T12 CONTADO")
        Proveedores.Factura("PR.19840", "001001000098051", 80D)
        Dim f As FrmProveFactus = Nothing
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProvepagar.PerformClick()
                                   f = p.MdiChildren.OfType(Of FrmProveFactus)().Single()
                                   f.CmbProve.SelectedItem = "T12 CONTADO / PR.19840"
                                   ' As on the cheque path, the payment value is entered with
                                   ' Enter before any amount is added.
                                   f.TxtValpago.Text = "80,00"
                                   Entorno.Teclear(f.TxtValpago, ChrW(13))
                                   For Each valor As String In {"30", "0"}
                                       f.TxtEfectivo.Text = valor
                                       Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                                       f.BtnCheque.PerformClick()
                                   Next
                                   Assert.Equal("30,00", f.LblCheque.Text)
                                   ' Opening another child window moves activation away from the
                                   ' payment form, so the Activate call below runs its activation
                                   ' again.
                                   p.sbmProveelist.PerformClick()
                                   f.Activate()
                                   Assert.Equal("T12 CONTADO / PR.19840", f.CmbProve.Text)
                               Finally
                                   ' The cash line is deleted here by its payment id. Limpiar's
                                   ' patterns select on cheque numbers starting with 985 or on
                                   ' payments of invoices containing 0980, and they may not reach
                                   ' this line.
                                   Entorno.Sql("DELETE FROM dbo.tbdsCmpPagosDeta WHERE pgpprovi=@a", f.TxtProvi.Text)
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' A payment of 40,01 against a balance of 40 must be refused with the incoherent-values
    ''' message. The value must go back to 0,00 and the data group must stay locked.
    ''' </summary>
    <Fact>
    Public Sub PaymentLargerThanTheBalanceIsRefused()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19837", "T12 PEQUENO")
        Proveedores.Factura("PR.19837", "001001000098031", 40D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.sbmProvepagar.PerformClick()
                                   Dim f As FrmProveFactus = p.MdiChildren.OfType(Of FrmProveFactus)().Single()
                                   f.CmbProve.SelectedItem = "T12 PEQUENO / PR.19837"
                                   f.TxtValpago.Text = "40,01"
                                   Entorno.Teclear(f.TxtValpago, ChrW(13))
                                   Assert.Contains("LOS VALORES ESTAN INCOHERENTES", Entorno.Mensajes)
                                   Assert.Equal("0,00", f.TxtValpago.Text)
                                   Assert.False(f.grpDatos.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Seeds a fully paid invoice straight in the tables: the invoice marked CANCELADO, one payment
    ''' row under id PRV:9841, and one cheque 98556 under the same id. The report then drills down.
    ''' Clicking the invoice lists its payments, with the id in column 0. Clicking the payment lists
    ''' its details, with the cheque number in column 3.
    ''' </summary>
    <Fact>
    Public Sub PaymentsReportShowsPaidInvoicesWithTheirPaymentsAndCheques()
        Proveedores.Limpiar()
        Catalogo.Proveedor("PR.19838", "T12 REPORTE")
        Proveedores.Factura("PR.19838", "001001000098041", 60D)
        ' Factura always inserts PENDIENTE with the total still owed, so the invoice is marked
        ' paid here to bring it into the paid-invoice report.
        Entorno.Sql("UPDATE dbo.tbdsCmpFac SET cmpest='CANCELADO', cmpsld=0 WHERE cmpnum='001001000098041'")
        ' The VALUES list is positional and relies on the column order of tbdsCmpPagos. The 60 and
        ' 0 are the paid value and the balance left, which other tests read as dpgvalor and
        ' dpgsaldo.
        Entorno.Sql("INSERT INTO dbo.tbdsCmpPagos VALUES ('PR.19838','001001000098041',CURRENT_DATE,'PRV:9841',60,0)")
        Entorno.Sql("INSERT INTO dbo.tbdsCmpPagosDeta (pgpprovi,pgptipo,pgpbco,pgpdoc,pgpfec,pgpval) VALUES ('PRV:9841','Cheque','Bco. Guayaquil','98556',CURRENT_DATE,60)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem13.PerformClick()
                                   Dim f As rptiProveFactus = p.MdiChildren.OfType(Of rptiProveFactus)().Single()
                                   ' The report combo uses the "name - code" form, like the
                                   ' invoice screen.
                                   f.cmbProve.SelectedItem = "T12 REPORTE - PR.19838"
                                   Assert.Equal(1, f.dtgvFacturas.Rows.Count)
                                   Catalogo.Celda(f.dtgvFacturas, 0, 0)
                                   Assert.Equal("PRV:9841", f.dtgvDetalle.Rows(0).Cells(0).Value)
                                   Catalogo.Celda(f.dtgvDetalle, 0, 0)
                                   Assert.Equal("98556", f.dtgvDetallep.Rows(0).Cells(3).Value)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub
End Class

''' <summary>Test rows of the supplier tests.</summary>
Friend Module Proveedores
    ''' <summary>
    ''' Clears the shared test rows, then this file's rows. It removes the supplier with the
    ''' registration RUC and the payment details tied to invoices containing 0980. It then removes
    ''' cheque details numbered 985…, those payments, and the invoices themselves. Details go before
    ''' payments because the first delete finds its ids through tbdsCmpPagos; deleting payments
    ''' first would leave those details unmatched. Every invoice number in these tests contains
    ''' 0980, for example 001001000098011.
    ''' </summary>
    Sub Limpiar()
        Catalogo.Limpiar()
        For Each t As String In {"DELETE FROM dbo.tbdsProvee WHERE prvruc='1791212120001'",
                                 "DELETE FROM dbo.tbdsCmpPagosDeta WHERE pgpprovi IN (SELECT dpgprovi FROM dbo.tbdsCmpPagos WHERE dpgfactu LIKE '%0980%')",
                                 "DELETE FROM dbo.tbdsCmpPagosDeta WHERE pgpdoc LIKE '985%'",
                                 "DELETE FROM dbo.tbdsCmpPagos WHERE dpgfactu LIKE '%0980%'",
                                 "DELETE FROM dbo.tbdsCmpFac WHERE cmpnum LIKE '%0980%'"}
            Entorno.Sql(t)
        Next
    End Sub

    ''' <summary>A pending supplier invoice of the given total.</summary>
    Sub Factura(proveedor As String, numero As String, total As Decimal)
        ' Inserts an invoice whose subtotal, base, total and balance all equal the given total,
        ' with discount, VAT, withholding, returns and paid amount at 0. The RUC and the 001-001
        ' prefix are fixed whatever the supplier, and the access key is "-". cmpnfac takes the
        ' last nine digits, so 001001000098011 gives 000098011. The @a…@d parameters bind to the
        ' arguments in order, and @d is reused four times.
        Entorno.Sql("INSERT INTO dbo.tbdsCmpFac (cmpcod,cmpruc,cmpcfac,cmpnfac,cmpnum,cmpsri,cmpfem,cmphor,cmpfev,cmpest,cmppar,cmpsub,cmpdesc,cmpbase,cmpiva,cmptot,cmpret,cmpdev,cmpabo,cmpsld) " &
                    "VALUES (@a,'1790012344001','001-001',@b,@c,'-',CURRENT_DATE,'10',CURRENT_DATE,'PENDIENTE','1',@d,0,@d,0,@d,0,0,0,@d)", proveedor, Right(numero, 9), numero, total)
    End Sub

    ''' <summary>Pays the value by one cheque of Bco. Pichincha number 98555, as the screen asks for it.</summary>
    Sub Cheque(f As FrmProveFactus, valor As String)
        ' The steps follow the screen's order. First the payment value with Enter, then the cheque
        ' option and the bank. Next the cheque number and the cheque value, each with Enter.
        ' BtnCheque then adds the line. Values are passed with comma decimals because the screen
        ' uses them.
        f.TxtValpago.Text = valor
        Entorno.Teclear(f.TxtValpago, ChrW(13))
        Catalogo.Pulsar(f.OptCheque)
        f.CmbBanco.SelectedItem = "Bco. Pichincha"
        f.TxtCheque.Text = "98555"
        Entorno.Teclear(f.TxtCheque, ChrW(13))
        f.TxtValche.Text = valor
        Entorno.Teclear(f.TxtValche, ChrW(13))
        f.BtnCheque.PerformClick()
    End Sub
End Module
