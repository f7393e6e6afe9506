Imports Zenveza.Look

''' <summary>
''' Lens jobs: register ophthalmic lenses and edit or delete them, the lens warehouse and its restock
''' report, requests to the supplier for an order (change, cancel, the centring device file, search by
''' prescription), lenses received, cancelled lenses, measures of a patient and the supplier's lens
''' invoice. Test orders are ODT:97xxx, patients PZ:97xxx, names and suppliers "T12".
''' </summary>
<Collection("Programa")>
Public Class LentesTests

    <Fact>
    Public Sub LensIsRegisteredWithItsRangesNetPricesAndStockAndNewClassesAndColoursShowInTheirLists()
        ' The callback adds a new class and a new colour B through their buttons and checks that
        ' each shows in its list. It then selects them, with colour A, so they are saved with the
        ' lens.
        RegistraLente("T12 LENTE UNO", "+4.00", Sub(f)
                                                    f.TxtClase.Text = "T12 CLASE"
                                                    f.BtnClase.PerformClick()
                                                    Assert.Contains("T12 CLASE", f.CmbClase.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                                    ' Colour A is picked before colour B is added.
                                                    ' RegistraLente picks it again after the callback
                                                    ' returns.
                                                    f.CmbColorA.SelectedItem = "T12 BLANCO"
                                                    f.TxtColorB.Text = "T12 VERDE"
                                                    f.BtnColorB.PerformClick()
                                                    Assert.Contains("T12 VERDE", f.CmbColorB.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                                    f.CmbClase.SelectedItem = "T12 CLASE"
                                                    f.CmbColorA.SelectedItem = "T12 BLANCO"
                                                    f.CmbColorB.SelectedItem = "T12 VERDE"
                                                End Sub)
        ' The code is generated by the screen, so only its prefix is checked.
        Dim codigo As String = Catalogo.Fila("SELECT lencode FROM dbo.tbdsProduLentes WHERE lennombre='T12 LENTE UNO'")
        Assert.StartsWith("L.D.M.CL.-.", codigo)
        ' Fila joins the columns with |. The index picked as NORMAL / 1.498 - 1.53 is stored
        ' split, as NORMAL and NORMAL / 1.498.
        Assert.Equal("LENTES|T12 DISENO|T12 VISTA|T12 CLASE|T12 BLANCO|T12 VERDE|NORMAL|NORMAL / 1.498",
                     Catalogo.Fila("SELECT lencate, lendise, lenmarkA, lenclase, lencolorA, lencolorB, lenindi, lenindice FROM dbo.tbdsProduLentes WHERE lencode=@a", codigo))
        ' The numeric range columns hold -6.00 and 4.00, from the typed -6.00 and +4.00.
        Assert.Equal("-6.00|4.00", Catalogo.Fila("SELECT medesflmin, medesflman FROM dbo.tbdsProLenMed WHERE medcode=@a", codigo))
        ' Prices typed with VAT are stored net of 12 %: 22,40 / 1,12 = 20,00 and 56,00 / 1,12 =
        ' 50,00. The minimum is 50,00 × 0,95 = 47,50.
        Assert.Equal("20.00|50.00|47.50", Catalogo.Fila("SELECT valcosto, valprecio, valmini FROM dbo.tbdsProLenValo WHERE valcode=@a", codigo))
        ' A new lens enters stock in the LENTES category with quantity 0.
        Assert.Equal("LENTES|0", Catalogo.Fila("SELECT prdscate, prdscanti FROM dbo.tbdsProdStock WHERE prdscode=@a", codigo))
    End Sub

    <Fact>
    Public Sub LensWithASphereLimitTypedWithoutSignIsSavedWithItsRanges()
        ' The upper limit is typed as 4.00, without +, and no extra steps are run.
        RegistraLente("T12 LENTE SIN SIGNO", "4.00", Nothing)
        Dim codigo As String = Catalogo.Fila("SELECT lencode FROM dbo.tbdsProduLentes WHERE lennombre='T12 LENTE SIN SIGNO'")
        ' The text columns keep the limits as typed and the numeric columns hold the same range,
        ' so a limit typed without a sign is saved like +4.00.
        Assert.Equal("-6.00|4.00|-6.00|4.00", Catalogo.Fila("SELECT medesflmi, medesflma, medesflmin, medesflman FROM dbo.tbdsProLenMed WHERE medcode=@a", codigo))
        ' Prices are stored net here too, without the extra steps of the first test.
        Assert.Equal("20.00|50.00", Catalogo.Fila("SELECT valcosto, valprecio FROM dbo.tbdsProLenValo WHERE valcode=@a", codigo))
    End Sub

    ' Registers a T12 lens through its screen with the given upper sphere limit; mas runs after the material is chosen.
    Private Shared Sub RegistraLente(nombre As String, esferamax As String, mas As Action(Of FrmProdLentes))
        ' Limpiar removes earlier T12 rows before the supplier, categories, brand and colour are
        ' inserted, so the screen's lists hold exactly one of each.
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19820", "T12 LABORATORIO")
        ' Design and material share the category table and are told apart by the abbreviation
        ' column.
        Entorno.Sql("INSERT INTO dbo.tbdsProLenCat (lenctg,sglctg) VALUES ('T12 DISENO','pdso'),('T12 ORGANICO','mtr')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenMrk (nommrk,sglmrk) VALUES ('T12 VISTA','mrkA')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenCol (nomcol,sglcol) VALUES ('T12 BLANCO','prclr')")
        ' The main window is disposed in Finally, so a failed assertion does not leave it open for
        ' the next test.
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem16.PerformClick()
                                   Dim f As FrmProdLentes = p.MdiChildren.OfType(Of FrmProdLentes)().Single()
                                   f.CmbProve.SelectedItem = "T12 LABORATORIO"
                                   f.CmbDiseno.SelectedItem = "T12 DISENO"
                                   ' TERMINADOS keeps the sizing group disabled, as another test
                                   ' checks.
                                   f.CmbCondi.SelectedItem = "TERMINADOS"
                                   f.CmbMarcaA.SelectedItem = "T12 VISTA"
                                   f.TxtNombre.Text = nombre
                                   f.CmbMaterial.SelectedItem = "T12 ORGANICO"
                                   ' The callback runs after the material is chosen and before
                                   ' colour A, the index, the ranges and the prices, so its
                                   ' choices are saved with them.
                                   If mas IsNot Nothing Then mas(f)
                                   f.CmbColorA.SelectedItem = "T12 BLANCO"
                                   f.CmbIndice.SelectedItem = "NORMAL / 1.498 - 1.53"
                                   f.TxtEsflmi.Text = "-6.00"
                                   f.TxtEsflma.Text = esferamax
                                   f.TxtCosto.Text = "22,40"
                                   f.TxtVenta.Text = "56,00"
                                   ' Enter is sent in the sale box before Aceptar, so the typed
                                   ' value is processed before saving.
                                   Entorno.Teclear(f.TxtVenta, ChrW(13))
                                   f.BtnAceptar.PerformClick()
                                   ' Entorno.Mensajes records each box shown, so the success
                                   ' message is looked up there.
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub LensScreenActivatedAgainListsEachSupplierOnceAndKeepsTheChosenOne()
        ' No categories or brands are inserted, because only the supplier list is checked.
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19820", "T12 LABORATORIO")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem16.PerformClick()
                                   Dim f As FrmProdLentes = p.MdiChildren.OfType(Of FrmProdLentes)().Single()
                                   f.CmbProve.SelectedItem = "T12 LABORATORIO"
                                   ' Activating the form again must not add the supplier a second
                                   ' time, and must not lose the one selected.
                                   Entorno.Activar(f)
                                   Assert.Equal(1, f.CmbProve.Items.Cast(Of Object).Count(Function(o) CStr(o) = "T12 LABORATORIO"))
                                   Assert.Equal("T12 LABORATORIO", f.CmbProve.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub SizingGroupOpensForCutLensesWhenTheConditionIsChangedAfterTheName()
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19820", "T12 LABORATORIO")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenCat (lenctg,sglctg) VALUES ('T12 DISENO','pdso')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenMrk (nommrk,sglmrk) VALUES ('T12 VISTA','mrkA')")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem16.PerformClick()
                                   Dim f As FrmProdLentes = p.MdiChildren.OfType(Of FrmProdLentes)().Single()
                                   f.CmbProve.SelectedItem = "T12 LABORATORIO"
                                   f.CmbDiseno.SelectedItem = "T12 DISENO"
                                   f.CmbCondi.SelectedItem = "TERMINADOS"
                                   f.CmbMarcaA.SelectedItem = "T12 VISTA"
                                   ' The name is typed before the condition is changed, which is
                                   ' the order the test name describes.
                                   f.TxtNombre.Text = "T12 LENTE TALLA"
                                   Assert.False(f.grpTalla.Enabled)
                                   ' Only TALLADOS enables the sizing group. Going back to
                                   ' TERMINADOS disables it again.
                                   f.CmbCondi.SelectedItem = "TALLADOS"
                                   Assert.True(f.grpTalla.Enabled)
                                   f.CmbCondi.SelectedItem = "TERMINADOS"
                                   Assert.False(f.grpTalla.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub LensFoundByHeightIsEditedWithNetPrices()
        Lentes.Limpiar()
        ' Two lenses of brand T12 MARCA with heights 18 and 14, each with a net price of 40.
        Lentes.Lente("T12.L.1", "T12 LENTE DOS", "18", 40D)
        Lentes.Lente("T12.L.2", "T12 LENTE TRES", "14", 40D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem17.PerformClick()
                                   Dim f As FrmProdLenMody = p.MdiChildren.OfType(Of FrmProdLenMody)().Single()
                                   f.CmbMarca.SelectedItem = "T12 MARCA"
                                   ' Choosing the brand lists both lenses. The height 18 then
                                   ' narrows the grid to one row.
                                   Assert.Equal(2, f.DtgvTipos.Rows.Count)
                                   f.CmbAltus.SelectedItem = "18"
                                   Assert.Equal(1, f.DtgvTipos.Rows.Count)
                                   Catalogo.Celda(f.DtgvTipos, 0, 0)
                                   Assert.Equal("T12.L.1", f.TxtCode.Text)
                                   ' The sale box shows the price with VAT: 40 × 1,12 = 44,80.
                                   Assert.Equal("44,80", f.TxtVenta.Text)
                                   ' The new gross price 67,20 is stored net: 67,20 / 1,12 =
                                   ' 60,00.
                                   f.TxtVenta.Text = "67,20"
                                   f.TxtDias.Text = "8"
                                   Entorno.Respuesta = DialogResult.Yes
                                   f.BtnMody.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("60.00", Catalogo.Fila("SELECT valprecio FROM dbo.tbdsProLenValo WHERE valcode='T12.L.1'"))
        ' The days are stored as typed, and the height is left unchanged by the edit.
        Assert.Equal("8|18", Catalogo.Fila("SELECT lendias, lenaltu FROM dbo.tbdsProduLentes WHERE lencode='T12.L.1'"))
    End Sub

    ''' <summary>
    ''' Runs once per price box. Each box is found by name with Controls.Find, in both the
    ''' registration screen and the edit screen.
    ''' </summary>
    <Theory>
    <InlineData("TxtCosto")>
    <InlineData("TxtVenta")>
    <InlineData("TxtMini")>
    Public Sub LensPriceTypedWithItsSeparatorTwiceKeepsOneComma(precio As String)
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19820", "T12 LABORATORIO")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenCat (lenctg,sglctg) VALUES ('T12 DISENO','pdso'),('T12 ORGANICO','mtr')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenMrk (nommrk,sglmrk) VALUES ('T12 VISTA','mrkA')")
        ' This lens is loaded in the edit screen so its price boxes are filled and active.
        Lentes.Lente("T12.L.5", "T12 LENTE CINCO", "18", 40D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem16.PerformClick()
                                   Dim alta As FrmProdLentes = p.MdiChildren.OfType(Of FrmProdLentes)().Single()
                                   alta.CmbProve.SelectedItem = "T12 LABORATORIO"
                                   alta.CmbDiseno.SelectedItem = "T12 DISENO"
                                   alta.CmbCondi.SelectedItem = "TERMINADOS"
                                   alta.CmbMarcaA.SelectedItem = "T12 VISTA"
                                   alta.TxtNombre.Text = "T12 LENTE SEIS"
                                   alta.CmbMaterial.SelectedItem = "T12 ORGANICO"
                                   ' Both screens stay open as MDI children at the same time, and
                                   ' each is activated in turn before typing.
                                   p.ToolStripMenuItem17.PerformClick()
                                   Dim cambio As FrmProdLenMody = p.MdiChildren.OfType(Of FrmProdLenMody)().Single()
                                   cambio.CmbNombre.SelectedItem = "T12 LENTE CINCO"
                                   Catalogo.Celda(cambio.DtgvTipos, 0, 0)
                                   For Each f As Form In {alta, cambio}
                                       Dim caja As Control = f.Controls.Find(precio, True).Single()
                                       ' The form is activated and pending messages are processed
                                       ' before the box takes focus, so the typed keys reach that
                                       ' box.
                                       f.Activate()
                                       Application.DoEvents()
                                       caja.Focus()
                                       ' Typing the decimal comma twice must leave a single one:
                                       ' 12,,5 becomes 12,5.
                                       Entorno.Teclear(caja, "12,,5")
                                       ' The form name is prefixed to both sides, so a failure
                                       ' shows which screen kept two commas.
                                       Assert.Equal(f.Name & " 12,5", f.Name & " " & caja.Text)
                                   Next
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub DeletedLensLeavesNoRangesNorPrices()
        Lentes.Limpiar()
        ' A lens with rows in the catalogue, range and price tables.
        Lentes.Lente("T12.L.3", "T12 LENTE CUATRO", "18", 40D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem17.PerformClick()
                                   Dim f As FrmProdLenMody = p.MdiChildren.OfType(Of FrmProdLenMody)().Single()
                                   f.CmbNombre.SelectedItem = "T12 LENTE CUATRO"
                                   Catalogo.Celda(f.DtgvTipos, 0, 0)
                                   Entorno.Respuesta = DialogResult.Yes
                                   f.BtnEli.PerformClick()
                                   ' Confirming the delete clears the code box.
                                   Assert.Equal(String.Empty, f.TxtCode.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' All three tables lose the lens's rows. Fila returns Nothing when no row matches.
        Assert.Null(Catalogo.Fila("SELECT lencode FROM dbo.tbdsProduLentes WHERE lencode='T12.L.3'"))
        Assert.Null(Catalogo.Fila("SELECT medcode FROM dbo.tbdsProLenMed WHERE medcode='T12.L.3'"))
        Assert.Null(Catalogo.Fila("SELECT valcode FROM dbo.tbdsProLenValo WHERE valcode='T12.L.3'"))
    End Sub

    <Fact>
    Public Sub ClickOnAColumnHeadingOfTheLensGridPicksNoLens()
        Lentes.Limpiar()
        Lentes.Lente("T12.L.4", "T12 LENTE CINCO", "18", 40D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem17.PerformClick()
                                   Dim f As FrmProdLenMody = p.MdiChildren.OfType(Of FrmProdLenMody)().Single()
                                   f.CmbNombre.SelectedItem = "T12 LENTE CINCO"
                                   ' Windows' grid raises CellClick with row -1 for a heading; Mono's raises none, so the handler is called as Windows' grid calls it.
                                   f.GetType().GetMethod("DtgvTipos_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.DtgvTipos, New DataGridViewCellEventArgs(0, -1)})
                                   ' A heading click must leave the code box empty, meaning no
                                   ' lens is loaded.
                                   Assert.Equal(String.Empty, f.TxtCode.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub WarehouseListsAndFindsLensesAndTheRestockReportShowsTheShortfall()
        Lentes.Limpiar()
        ' Two warehouse lenses at +12.12 / -12.12, both with limit 6: SMART BLUE with stock 2 and
        ' ANTIREFLEJO with stock 0.
        Entorno.Sql("INSERT INTO dbo.tbdsProLenBode (bdgprot,bdgesf,bdgcyl,bdgstock,bdglimite) VALUES ('SMART BLUE','+12.12','-12.12',2,6),('ANTIREFLEJO','+12.12','-12.12',0,6)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuLenbode.PerformClick()
                                   Dim f As FrmProdLenBode = p.MdiChildren.OfType(Of FrmProdLenBode)().Single()
                                   ' Listing all lenses shows both rows with sphere +12.12 in
                                   ' column 1.
                                   Catalogo.Pulsar(f.OptLentes)
                                   Assert.Equal(2, f.DtgvStock.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(1).Value) = "+12.12"))
                                   ' In search mode, treatment, sphere and cylinder narrow the
                                   ' grid to the SMART BLUE row, whose stock in column 3 is 2.
                                   Catalogo.Pulsar(f.OptBuscar)
                                   f.CmbProte.SelectedItem = "SMART BLUE"
                                   f.TxtEsf.Text = "+12.12"
                                   f.TxtCyl.Text = "-12.12"
                                   ' Enter is sent on the cylinder box before searching, as on the
                                   ' other boxes.
                                   Entorno.Teclear(f.TxtCyl, ChrW(13))
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal(1, f.DtgvStock.Rows.Count)
                                   Assert.Equal(2, CInt(f.DtgvStock.Rows(0).Cells(3).Value))
                                   ' Opening the report window is recorded as a message. The
                                   ' report's data are read from the shared dataset setaux.
                                   f.BtnRepo.PerformClick()
                                   Assert.Contains("ventana rptiRepoLentes", Entorno.Mensajes)
                                   ' The report table holds a single +12.12 row, SMART BLUE's, and
                                   ' its total is the shortfall 6 - 2 = 4.
                                   Dim repo As DataRow = mdlVariables.setaux.Tables("dbo.tbdsProLenBode").Select("bdgesf='+12.12'").Single()
                                   Assert.Equal(4, CInt(repo("total")))
                                   ' The report button stays enabled after use.
                                   Assert.True(f.BtnRepo.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub WarehouseRegistersANewLensWithItsLimitThenAddsToItsStock()
        Lentes.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuLenbode.PerformClick()
                                   Dim f As FrmProdLenBode = p.MdiChildren.OfType(Of FrmProdLenBode)().Single()
                                   ' Registration mode is available as soon as the screen opens.
                                   Assert.True(f.OptRegis.Enabled)
                                   Catalogo.Pulsar(f.OptRegis)
                                   f.CmbProte.SelectedItem = "SMART BLUE"
                                   ' The same lens is registered twice, with stocks 3 and 2. The
                                   ' first pass creates it with limit 6, and the second adds to
                                   ' its stock instead of making another row.
                                   For Each stock As String In {"3", "2"}
                                       For Each par As Tuple(Of TextBox, String) In {Tuple.Create(f.TxtEsf, "+12.12"), Tuple.Create(f.TxtCyl, "-12.12"),
                                                                                     Tuple.Create(f.TxtStok, stock), Tuple.Create(f.TxtLimite, "6")}
                                           par.Item1.Text = par.Item2
                                           ' Each value is confirmed with Enter before the next
                                           ' box is filled.
                                           Entorno.Teclear(par.Item1, ChrW(13))
                                       Next
                                       f.BtnRegistra.PerformClick()
                                   Next
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The lens has stock 3 + 2 = 5 and limit 6.
        Assert.Equal("SMART BLUE|5|6", Catalogo.Fila("SELECT bdgprot, bdgstock, bdglimite FROM dbo.tbdsProLenBode WHERE bdgesf='+12.12' AND bdgcyl='-12.12'"))
    End Sub

    <Fact>
    Public Sub LensesOfAnOrderAreRequestedFromTheSupplierOneRowPerEye()
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19821", "T12 PROVELUNAS")
        ' An order with right -2.00 -0.75 and left -1.50 -0.50.
        Lentes.Orden("ODT:97001", "PC:97001")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem8.PerformClick()
                                   Dim f As FrmPedirLunas = p.MdiChildren.OfType(Of FrmPedirLunas)().Single()
                                   f.TxtOrden.Text = "97001"
                                   f.BtnBuscar.PerformClick()
                                   ' The order's right-eye sphere is shown, and the lens is marked
                                   ' as one to request.
                                   Assert.Equal("-2.00", f.RxfodEsf.Text)
                                   Assert.Equal("SOLICITAR LENTE", f.LblInvd.Text)
                                   f.CmbProve.SelectedItem = "T12 PROVELUNAS / PR.19821"
                                   f.TxtRepre.Text = "ANA"
                                   f.TxtPass.Text = "ven2024"
                                   ' Enter on the key box resolves the key to the user shown in
                                   ' LblPass, PRUEBAVEN, and that user is saved on the request.
                                   Entorno.Teclear(f.TxtPass, ChrW(13))
                                   Assert.Equal("PRUEBAVEN", f.LblPass.Text)
                                   ' The right eye is requested first. Its button is then disabled
                                   ' and the left one enabled, so each eye gets its own row.
                                   f.BtnSolicitarD.PerformClick()
                                   Assert.False(f.BtnSolicitarD.Enabled)
                                   Assert.True(f.BtnSolicitarI.Enabled)
                                   f.BtnSolicitarI.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The right-eye row holds the supplier as chosen, the user, state SOLICITADO, receipt
        ' still PENDIENTE, no supplier order (-), the prescription and the lens name.
        Assert.Equal("T12 PROVELUNAS / PR.19821|PRUEBAVEN|SOLICITADO|PENDIENTE|-|-2.00|-0.75|CR39 T12//",
                     Catalogo.Fila("SELECT sltprove, sltusr, sltesta, sltfecsoli, sltordelen, sltnesf, sltncyl, sltnlente FROM dbo.tbdsSolicitud WHERE sltnumord='ODT:97001' AND sltubica='DERECHO'"))
        ' The left-eye row carries the left sphere.
        Assert.Equal("-1.50", Catalogo.Fila("SELECT sltnesf FROM dbo.tbdsSolicitud WHERE sltnumord='ODT:97001' AND sltubica='IZQUIERDO'"))
    End Sub

    <Fact>
    Public Sub OrderOfTodayWaitingForItsLensesIsListedWhenTheRequestScreenOpens()
        Lentes.Limpiar()
        ' The order is dated today.
        Lentes.Orden("ODT:97011", "PC:97011")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem8.PerformClick()
                                   Dim f As FrmPedirLunas = p.MdiChildren.OfType(Of FrmPedirLunas)().Single()
                                   ' The list is checked after the form has been activated.
                                   Entorno.Activar(f)
                                   ' From 1 January to 21 May the list began on 22 May of the year, after today.
                                   Assert.Contains(f.DtgvOrden.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "ODT:97011")
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub RequestIsMovedToAnotherSupplierAndThenCancelled()
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19822", "T12 PRIMERO")
        Catalogo.Proveedor("PR.19823", "T12 SEGUNDO")
        Lentes.Orden("ODT:97002", "PC:97002")
        ' Both eyes were already requested from the first supplier today.
        Lentes.Solicitud("ODT:97002", "DERECHO", "T12 PRIMERO / PR.19822", Today, "-2.00", "-0.75")
        Lentes.Solicitud("ODT:97002", "IZQUIERDO", "T12 PRIMERO / PR.19822", Today, "-1.50", "-0.50")
        ' Each step opens a fresh main window and screen, so the second step sees what the first
        ' one saved.
        For Each paso As String In {"cambiar", "anular"}
            Entorno.EnPantalla(Sub()
                                   Dim p As MdiPrincipal = Catalogo.Principal()
                                   Try
                                       p.ToolStripMenuItem8.PerformClick()
                                       Dim f As FrmPedirLunas = p.MdiChildren.OfType(Of FrmPedirLunas)().Single()
                                       f.TxtOrden.Text = "97002"
                                       f.BtnBuscar.PerformClick()
                                       ' The screen shows the supplier the order was requested
                                       ' from.
                                       Assert.StartsWith("SOLICITADO A:T12 ", f.LblSoliA.Text)
                                       If paso = "cambiar" Then
                                           f.CmbProve.SelectedItem = "T12 SEGUNDO / PR.19823"
                                           f.TxtRepre.Text = "LUIS"
                                           ' Changing the supplier rewrites both eye rows with the
                                           ' new supplier and representative.
                                           f.BtnCambia.PerformClick()
                                       Else
                                           ' Cancelling removes the order's request rows.
                                           f.BtnAnula.PerformClick()
                                       End If
                                       Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   Finally
                                       p.Dispose()
                                   End Try
                               End Sub)
            If paso = "cambiar" Then
                Assert.Equal("2", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsSolicitud WHERE sltnumord='ODT:97002' AND sltprove='T12 SEGUNDO / PR.19823' AND sltrepre='LUIS'"))
            End If
        Next
        ' No request row is left for the order after cancelling.
        Assert.Null(Catalogo.Fila("SELECT sltnumord FROM dbo.tbdsSolicitud WHERE sltnumord='ODT:97002'"))
    End Sub

    ' Opens the lens requests on the order numero, chosen for the centring-device supplier with the seller's key.
    Private Shared Function PedidoElens(p As MdiPrincipal, numero As String) As FrmPedirLunas
        p.ToolStripMenuItem8.PerformClick()
        Dim f As FrmPedirLunas = p.MdiChildren.OfType(Of FrmPedirLunas)().Single()
        f.TxtOrden.Text = numero
        f.BtnBuscar.PerformClick()
        ' The supplier is given as name / code, the form the supplier list shows.
        f.CmbProve.SelectedItem = "ELENS T12 / PR.19824"
        f.TxtRepre.Text = "ANA"
        f.TxtPass.Text = "ven2024"
        Entorno.Teclear(f.TxtPass, ChrW(13))
        Return f
    End Function

    <Fact>
    Public Sub CentringDeviceFileFillsTheMeasuresOfTheOrder()
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19824", "ELENS T12")
        Lentes.Orden("ODT:97003", "PC:97003")
        ' The device file is read from C:/PDFs and named after the patient code, with the colon
        ' turned into an underscore and a leading underscore added: PC:97003 gives _PC_97003.txt.
        IO.Directory.CreateDirectory("C:/PDFs")
        ' Values with two parts are right;left. Only some are saved: the first part of SEGDHT, the
        ' second of SEGHT, the first of HBOX, VBOX and FED, and the single-part values.
        IO.File.WriteAllLines("C:/PDFs/_PC_97003.txt", {"IPD=31.5;32.0", "NPD=30.0;30.5", "SEGDHT=18.2;18.4", "SEGHT=20.0;20.1",
                                                         "_TPD=63.5", "DBL=18", "HBOX=52.1;52.3", "VBOX=38.0;38.2", "FED=55.0;55.1",
                                                         "ZTILT=5.0", "PANTO=8.0", "BVD=12.0", "_DFM=2.5"})
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   Dim f As FrmPedirLunas = PedidoElens(p, "97003")
                                   ' The first press loads the file and turns the button into
                                   ' ACEPTAR DATOS. The second press saves the measures.
                                   f.BtnEspejo.PerformClick()
                                   Assert.Equal("31.5", f.TxtNasleder.Text)
                                   Assert.Equal("32.0", f.TxtNasleizq.Text)
                                   ' The centre distance is the sum of both NPD halves: 30.0 +
                                   ' 30.5 = 60.5.
                                   Assert.Equal("60.5", f.TxtInterce.Text)
                                   Assert.Equal("ACEPTAR DATOS", f.BtnEspejo.Text)
                                   f.BtnEspejo.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The saved values are, in order: IPD right and left, SEGDHT right, SEGHT left, _TPD, the
        ' NPD sum, DBL, HBOX, VBOX, FED, ZTILT, PANTO, BVD and _DFM.
        Assert.Equal("31.5|32.0|18.2|20.1|63.5|60.5|18|52.1|38.0|55.0|5.0|8.0|12.0|2.5",
                     Catalogo.Fila("SELECT odtmednasleder, odtmednasleizq, odtmedaltmder, odtmedaltcizq, odtmedinterle, odtmedinterce, odtmedpuente, " &
                                   "odtmedhbox, odtmedvbox, odtmeddiam, odtmedpano, odtmedpanto, odtmedvertice, odtmedespejo FROM dbo.tbdsOrdMedidas WHERE odtmednum='ODT:97003'"))
    End Sub

    <Fact>
    Public Sub DeviceFileWithAnNpdLineWithoutSemicolonIsReportedAndClosedSoTheCorrectedFileLoads()
        Lentes.Limpiar()
        Catalogo.Proveedor("PR.19824", "ELENS T12")
        Lentes.Orden("ODT:97010", "PC:97010")
        IO.Directory.CreateDirectory("C:/PDFs")
        ' The NPD line has one value and no semicolon.
        IO.File.WriteAllLines("C:/PDFs/_PC_97010.txt", {"IPD=31.5;32.0", "NPD=30.0"})
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   Dim f As FrmPedirLunas = PedidoElens(p, "97010")
                                   f.BtnEspejo.PerformClick()
                                   ' A single message reports the bad file, and the button stays
                                   ' on CARGAR DATOS so loading can be tried again.
                                   Assert.Single(Entorno.Mensajes)
                                   Assert.Equal("CARGAR DATOS", f.BtnEspejo.Text)
                                   ' The corrected file is written while the screen stays open,
                                   ' and the next press reads it.
                                   IO.File.WriteAllLines("C:/PDFs/_PC_97010.txt", {"IPD=31.5;32.0", "NPD=30.0;30.5"})
                                   f.BtnEspejo.PerformClick()
                                   Assert.Equal("60.5", f.TxtInterce.Text)
                                   Assert.Equal("ACEPTAR DATOS", f.BtnEspejo.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub PendingRequestsOfTodayAreFoundByPrescription()
        Lentes.Limpiar()
        Lentes.Orden("ODT:97004", "PC:97004")
        ' Two requests share the same prescription: one from today and one from three days ago.
        Lentes.Solicitud("ODT:97004", "DERECHO", "T12 PRIMERO / PR.19822", Today, "+7.25", "-3.25")
        Lentes.Solicitud("ODT:97005", "DERECHO", "T12 PRIMERO / PR.19822", Today.AddDays(-3), "+7.25", "-3.25")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem8.PerformClick()
                                   Dim f As FrmPedirLunas = p.MdiChildren.OfType(Of FrmPedirLunas)().Single()
                                   f.TxtBesf.Text = "+7.25"
                                   f.TxtBcyl.Text = "-3.25"
                                   f.BtnBusCam.PerformClick()
                                   ' Only today's pending request matches, and the older one is
                                   ' left out.
                                   Assert.Equal(New Object() {"ODT:97004"}, f.CmbListado.Items.Cast(Of Object)().ToArray())
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub ReceivedLensGetsTheSupplierOrderAndCost()
        Lentes.Limpiar()
        ' Both eyes were requested today, and neither has been received.
        Lentes.Solicitud("ODT:97006", "DERECHO", "T12 PRIMERO / PR.19822", Today, "-2.00", "-0.75")
        Lentes.Solicitud("ODT:97006", "IZQUIERDO", "T12 PRIMERO / PR.19822", Today, "-1.50", "-0.50")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem9.PerformClick()
                                   Dim f As SrptSolicitaLentes = p.MdiChildren.OfType(Of SrptSolicitaLentes)().Single()
                                   ' The left-eye row is found by order and side, not by position.
                                   Dim fila As Integer = f.DtgvSolicitud.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "ODT:97006" AndAlso CStr(r.Cells(1).Value) = "IZQUIERDO").Index
                                   Catalogo.Celda(f.DtgvSolicitud, 0, fila)
                                   Assert.Equal("ODT:97006 - IZQUIERDO", f.LblOrden.Text)
                                   f.TxtOrdelen.Text = "EL-T12-55"
                                   f.TxtCosto.Text = "25,40"
                                   ' The cost is typed with a comma and confirmed with Enter
                                   ' before registering.
                                   Entorno.Teclear(f.TxtCosto, ChrW(13))
                                   f.BtnRegistra.PerformClick()
                                   ' The received row leaves the list of pending requests.
                                   Assert.DoesNotContain(f.DtgvSolicitud.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(0).Value) = "ODT:97006" AndAlso CStr(r.Cells(1).Value) = "IZQUIERDO")
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The supplier order, the cost 25.40 and RECIBIDO are stored on the left eye only. The
        ' right eye keeps - and PENDIENTE.
        Assert.Equal("EL-T12-55|25.40|RECIBIDO", Catalogo.Fila("SELECT sltordelen, sltncosto, sltfecsoli FROM dbo.tbdsSolicitud WHERE sltnumord='ODT:97006' AND sltubica='IZQUIERDO'"))
        Assert.Equal("-|PENDIENTE", Catalogo.Fila("SELECT sltordelen, sltfecsoli FROM dbo.tbdsSolicitud WHERE sltnumord='ODT:97006' AND sltubica='DERECHO'"))
    End Sub

    <Fact>
    Public Sub CancelledLensesAreListedAndFoundByOrder()
        Lentes.Limpiar()
        For Each o As String In {"ODT:97007", "ODT:97008"}
            ' The same cancelled-lens data are inserted for two orders.
            Entorno.Sql("INSERT INTO dbo.tbdsOrdLenAnulados (lterodt,ltertipo,lterestado,lteresfd,ltercyld,lterejed,lteresfi,ltercyli,lterejei) VALUES (@a,'Visión Lejana','TERMINADO','-2.00','-0.75','90','-1.50','-0.50','85')", o)
        Next
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem31.PerformClick()
                                   Dim f As FrmLenAnulados = p.MdiChildren.OfType(Of FrmLenAnulados)().Single()
                                   ' Both orders appear as soon as the screen opens.
                                   Assert.Equal(2, f.dtgvLentes.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(0).Value).StartsWith("ODT:9700")))
                                   f.TxtOrden.Text = "97008"
                                   ' Searching by the number without its prefix leaves only
                                   ' ODT:97008, whose cell 5 shows the left sphere -1.50.
                                   f.BtnAutor.PerformClick()
                                   Assert.Equal(1, f.dtgvLentes.Rows.Count)
                                   Assert.Equal("-1.50", f.dtgvLentes.Rows(0).Cells(5).Value)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub MeasuresOfAPatientShowTheLastFinalPrescription()
        Lentes.Limpiar()
        ' A patient, one exam by PRUEBAOPT and its final prescription. Rellenar fills the other
        ' text columns with - as the program's inserts do.
        Entorno.Sql("INSERT INTO dbo.tbdsPacientes (pctid,pctcod,pctced,pctapel,pctnom,pctalia) VALUES ('97001','PZ:97001','1804567897','T12','ANA','T12 ANA')")
        Entorno.Sql("INSERT INTO dbo.tbdsExaGeneral (exacodpaci,exanumisto,exausr,exafechisto) VALUES ('PZ:97001','1','PRUEBAOPT','2026-11-02')")
        Entorno.Sql("INSERT INTO dbo.tbdsExaRxFi (rxfcodpaci,rxfnumisto,rxfodesf,rxfodcyl,rxfodeje,rxfoiesf,rxfoicyl,rxfoieje) VALUES ('PZ:97001','1','-2.25','-0.50','180','-2.00','-0.75','170')")
        Lentes.Rellenar("tbdsExaRxFi", "rxfcodpaci='PZ:97001'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem7.PerformClick()
                                   Dim f As SrptMedidas = p.MdiChildren.OfType(Of SrptMedidas)().Single()
                                   f.TxtPaciente.Text = "T12 ANA / PZ:97001"
                                   f.BtnPaciente.PerformClick()
                                   ' The screen shows exam number 1 with its reviewer, and the
                                   ' prescription's right sphere and left axis.
                                   Assert.Equal("1", f.TxtHistoria.Text)
                                   Assert.Equal("PRUEBAOPT", f.LblRev.Text)
                                   Assert.Equal("-2.25", f.RxfodEsf.Text)
                                   Assert.Equal("170", f.RxfoiEje.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub SupplierLensInvoiceAddsVatAndMarksItsLensesInvoiced()
        Lentes.Limpiar()
        ' Two received lenses from the same supplier, costing 30 and 20.
        Lentes.Solicitud("ODT:97009", "DERECHO", "ELENS / PR.30013", Today, "-2.00", "-0.75", "EL-T12-1", 30D)
        Lentes.Solicitud("ODT:97009", "IZQUIERDO", "ELENS / PR.30013", Today, "-1.50", "-0.50", "EL-T12-2", 20D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem12.PerformClick()
                                   Dim f As SrptSoliLenteElens = p.MdiChildren.OfType(Of SrptSoliLenteElens)().Single()
                                   For Each r As DataGridViewRow In f.DtgvOrden.Rows
                                       ' Only rows whose supplier order starts with EL-T12- are
                                       ' ticked in check column 0.
                                       r.Cells(0).Value = CStr(r.Cells(1).Value).StartsWith("EL-T12-")
                                   Next
                                   ' Subtotal 30 + 20 = 50, VAT at 12 % = 6, total 56.
                                   f.BtnCarga.PerformClick()
                                   Assert.Equal("50,00", f.TxtSubto.Text)
                                   Assert.Equal("6,00", f.TxtIva.Text)
                                   Assert.Equal("56,00", f.TxtTotal.Text)
                                   ' The 15-digit number is stored split into 001-002 and
                                   ' 000097009.
                                   f.TxtFactu.Text = "001002000097009"
                                   Entorno.Teclear(f.TxtFactu, ChrW(13))
                                   ' Enter on the invoice number fills TxtSri with a 49-character
                                   ' key.
                                   Assert.Equal(49, f.TxtSri.Text.Length)
                                   f.BtnRegistra.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The balance starts equal to the total, and the invoice is PENDIENTE.
        Assert.Equal("PR.30013|001-002|000097009|50.00|6.00|56.00|56.00|PENDIENTE", Catalogo.Fila("SELECT cmpcod, cmpcfac, cmpnfac, cmpsub, cmpiva, cmptot, cmpsld, cmpest FROM dbo.tbdsCmpFac WHERE cmpnum='001002000097009'"))
        ' Both lenses are marked with the invoice number.
        Assert.Equal("2", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsSolicitud WHERE sltnumord='ODT:97009' AND sltfactu='001002000097009'"))
    End Sub

    <Fact>
    Public Sub MeasuresOfAPatientWithTwoExamsShowTheLastExamBesideItsPrescription()
        Lentes.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsPacientes (pctid,pctcod,pctced,pctapel,pctnom,pctalia) VALUES ('97002','PZ:97002','1804567905','T12','EVA','T12 EVA')")
        ' Two exams, numbered 1 and 2, each with its own prescription.
        Entorno.Sql("INSERT INTO dbo.tbdsExaGeneral (exacodpaci,exanumisto,exausr,exafechisto) VALUES ('PZ:97002','1','PRUEBAVEN','2026-10-02'), ('PZ:97002','2','PRUEBAOPT','2026-11-02')")
        Entorno.Sql("INSERT INTO dbo.tbdsExaRxFi (rxfcodpaci,rxfnumisto,rxfodesf) VALUES ('PZ:97002','1','-1.00'), ('PZ:97002','2','-2.25')")
        Lentes.Rellenar("tbdsExaRxFi", "rxfcodpaci='PZ:97002'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem7.PerformClick()
                                   Dim f As SrptMedidas = p.MdiChildren.OfType(Of SrptMedidas)().Single()
                                   f.TxtPaciente.Text = "T12 EVA / PZ:97002"
                                   f.BtnPaciente.PerformClick()
                                   ' Exam 2, its reviewer and its own sphere are shown together:
                                   ' the last exam with its own prescription, not mixed with exam
                                   ' 1.
                                   Assert.Equal({"2", "PRUEBAOPT", "-2.25"}, {f.TxtHistoria.Text, f.LblRev.Text, f.RxfodEsf.Text})
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub TransportIsAddedOnceToTheLensInvoiceTotal()
        Lentes.Limpiar()
        ' One lens costing 50.
        Lentes.Solicitud("ODT:97010", "DERECHO", "ELENS / PR.30013", Today, "-2.00", "-0.75", "EL-T12-3", 50D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem12.PerformClick()
                                   Dim f As SrptSoliLenteElens = p.MdiChildren.OfType(Of SrptSoliLenteElens)().Single()
                                   For Each r As DataGridViewRow In f.DtgvOrden.Rows
                                       r.Cells(0).Value = CStr(r.Cells(1).Value) = "EL-T12-3"
                                   Next
                                   f.BtnCarga.PerformClick()
                                   ' Transport of 5,00 gives 50,00 + 6,00 VAT + 5,00 = 61,00.
                                   f.TxtTrans.Text = "5,00"
                                   Entorno.Teclear(f.TxtTrans, ChrW(13))
                                   ' Enter is sent twice, and the total must still add the
                                   ' transport only once.
                                   Entorno.Teclear(f.TxtTrans, ChrW(13))
                                   Assert.Equal("61,00", f.TxtTotal.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub
End Class

''' <summary>Test rows of the lens tests.</summary>
Friend Module Lentes
    ''' <summary>
    ''' Removes the rows the lens tests insert: T12 names, ODT:97 orders and their requests and
    ''' measures, PZ:97 patients, the +12.12 warehouse lenses and the lens invoice.
    ''' </summary>
    Sub Limpiar()
        Catalogo.Limpiar()
        ' Ranges, prices and stock are deleted before tbdsProduLentes, because their subqueries
        ' find the lens codes through it. In the reverse order those rows would be left behind.
        For Each t As String In {"DELETE FROM dbo.tbdsProLenMed WHERE medcode IN (SELECT lencode FROM dbo.tbdsProduLentes WHERE lennombre LIKE 'T12%')",
                                 "DELETE FROM dbo.tbdsProLenValo WHERE valcode IN (SELECT lencode FROM dbo.tbdsProduLentes WHERE lennombre LIKE 'T12%')",
                                 "DELETE FROM dbo.tbdsProdStock WHERE prdscode IN (SELECT lencode FROM dbo.tbdsProduLentes WHERE lennombre LIKE 'T12%')",
                                 "DELETE FROM dbo.tbdsProduLentes WHERE lennombre LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProLenNom WHERE nomlen LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProLenCat WHERE lenctg LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProLenMrk WHERE nommrk LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProLenCol WHERE nomcol LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProLenBode WHERE bdgesf='+12.12'",
                                 "DELETE FROM dbo.tbdsSolicitud WHERE sltnumord LIKE 'ODT:97%'",
                                 "DELETE FROM dbo.tbdsSoliCambios WHERE chgodt LIKE 'ODT:97%'",
                                 "DELETE FROM dbo.tbdsOrdLenAnulados WHERE lterodt LIKE 'ODT:97%'",
                                 "DELETE FROM dbo.tbdsOrdMedidas WHERE odtmednum LIKE 'ODT:97%'",
                                 "DELETE FROM dbo.tbdsOrdDetalle WHERE odtdetord LIKE 'ODT:97%'",
                                 "DELETE FROM dbo.tbdsOrdTrabajo WHERE ordnum LIKE 'ODT:97%'",
                                 "DELETE FROM dbo.tbdsExaRxFi WHERE rxfcodpaci LIKE 'PZ:97%'",
                                 "DELETE FROM dbo.tbdsExaGeneral WHERE exacodpaci LIKE 'PZ:97%'",
                                 "DELETE FROM dbo.tbdsPacientes WHERE pctcod LIKE 'PZ:97%'",
                                 "DELETE FROM dbo.tbdsCmpFac WHERE cmpnum LIKE '%97009'"}
            Entorno.Sql(t)
        Next
        ' The employee data the request screen reads back include the e-invoice code (Entorno's users have none).
        Entorno.Sql("UPDATE dbo.tbdsEmpresa SET empcoel = 90 + length(emplog) WHERE emplog LIKE 'PRUEBA%' AND empcoel IS NULL")
    End Sub

    ''' <summary>Sets every empty column of the rows to "-", as the program's own inserts leave them.</summary>
    Sub Rellenar(tabla As String, condicion As String)
        ' Builds col=coalesce(col,'-') for each varchar column of the table in schema dbo, joined
        ' by commas. The table name is lowered to match how information_schema lists it.
        Dim columnas As String = CStr(Entorno.Sql("SELECT string_agg(column_name || '=coalesce(' || column_name || ',''-'')', ',') FROM information_schema.columns " &
                                                  "WHERE table_schema='dbo' AND table_name=lower(@a) AND data_type='character varying'", tabla))
        ' Table and condition are pasted into the statement as given. For example, tbdsOrdMedidas
        ' with odtmednum='ODT:97001' gives UPDATE dbo.tbdsOrdMedidas SET … WHERE
        ' odtmednum='ODT:97001'.
        Entorno.Sql("UPDATE dbo." & tabla & " SET " & columnas & " WHERE " & condicion)
    End Sub

    ''' <summary>A work order of today waiting for its lenses (right -2.00 -0.75, left -1.50 -0.50, not from the warehouse).</summary>
    Sub Orden(numero As String, paciente As String)
        ' The order is dated CURRENT_DATE, because the request screen's list and search are
        ' checked against today.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdTrabajo (ordnum,ordtip,ordfec,ordcodcli,ordestado,ordcondi,ordtrabajo) VALUES (@a,'Ord. Trabajo',CURRENT_DATE,@b,'SOLICITAR','PENDIENTE','POR ENTREGAR')", numero, paciente)
        ' One lens line per eye, both with the same product.
        For Each lado As String In {"DERECHO", "IZQUIERDO"}
            Entorno.Sql("INSERT INTO dbo.tbdsOrdDetalle (odtdetord,odtdetcate,odtdetcode,odtdetnom,odtdetcanti,odtdetpret,odtdettotal,odtdetdescrip,odtdetpren,odtdetdescu,odtdetlado,odtprover) " &
                        "VALUES (@a,'LENTES','T12.L.9','CR39 T12',1,40,40,'CR39 T12',40,0,@b,'T12 PROVELUNAS')", numero, lado)
        Next
        Entorno.Sql("INSERT INTO dbo.tbdsOrdMedidas (odtmednum,odtmedtipo,odtmedrxfodesf,odtmedrxfodcyl,odtmedrxfodeje,odtmedrxfodinv,odtmedrxfoiesf,odtmedrxfoicyl,odtmedrxfoieje,odtmedrxfoiinv) " &
                    "VALUES (@a,'Visión Lejana','-2.00','-0.75','90','NO','-1.50','-0.50','85','NO')", numero)
        ' The remaining measure columns are set to -.
        Rellenar("tbdsOrdMedidas", "odtmednum='" & numero & "'")
    End Sub

    Sub Solicitud(orden As String, lado As String, proveedor As String, fecha As Date, esfera As String, cilindro As String,
                  Optional ordenelens As String = "-", Optional costo As Decimal = 0)
        ' With no supplier order given (-), sltfecsoli is PENDIENTE. With one it is RECIBIDO, as
        ' after receipt.
        Entorno.Sql("INSERT INTO dbo.tbdsSolicitud (sltfecord,sltnumord,sltusr,sltubica,sltesta,sltprove,sltrepre,slthora,sltfecsoli,sltordelen,sltfactu,sltfecfac,sltnesf,sltncyl,sltneje,sltncosto,sltnlente,sltntipo,sltobs) " &
                    "VALUES (@a,@b,'PRUEBAVEN',@c,'SOLICITADO',@d,'ANA','10:00',@e,@f,'-','-',@g,@h,'90',@i,'CR39 T12//-','OTROS','PEDIDO NORMAL')",
                    fecha, orden, lado, proveedor, If(ordenelens = "-", "PENDIENTE", "RECIBIDO"), ordenelens, esfera, cilindro, costo)
    End Sub

    ''' <summary>A lens of the catalogue as FrmProdLentes leaves it (brand T12 MARCA), with ranges and net prices.</summary>
    Sub Lente(codigo As String, nombre As String, altura As String, neto As Decimal)
        ' lenaltu holds the height, and brand T12 MARCA is the one the edit screen filters by.
        Entorno.Sql("INSERT INTO dbo.tbdsProduLentes (lenid,lencate,lencode,lenprov,lendise,lencondi,lenmarkA,lennombre,lenmater,lencolorA,lendias,lenestate,lenindi,leninlim,lenindice,lenaltu,lenaltud,lendiame) " &
                    "VALUES (0,'LENTES',@a,'T12 LABORATORIO','MONOFOCALES','TERMINADOS','T12 MARCA',@b,'CR-39','BLANCO',3,'ACTIVO','NORMAL','1.498','NORMAL / 1.498',@c,'-','70')", codigo, nombre, altura)
        Rellenar("tbdsProduLentes", "lencode='" & codigo & "'")
        ' The range is kept twice: as text, '-6.00' and '+4.00', and as the numbers -6 and 4.
        Entorno.Sql("INSERT INTO dbo.tbdsProLenMed (medcode,medesflmi,medesflma,medesflmin,medesflman) VALUES (@a,'-6.00','+4.00',-6,4)", codigo)
        Rellenar("tbdsProLenMed", "medcode='" & codigo & "'")
        ' Cost 20 and the price are net values, and the minimum is 90 % of the price: a price of
        ' 40 gives 36.
        Entorno.Sql("INSERT INTO dbo.tbdsProLenValo (valcode,valcosto,valprecio,valmini,valaux) VALUES (@a,20,@b,@c,'-')", codigo, neto, neto * 0.9D)
    End Sub
End Module
