Imports Zenveza.Look

''' <summary>
''' Product jobs from the Productos and Reportes menus: frames (with stock and kardex), contact lenses,
''' reading glasses, spare parts, services and other products, a frame's discount, price changes, the
''' move of a brand to another price group, and the kardex and inventory reports. Test rows carry
''' "T12" in their brand or code.
''' </summary>
<Collection("Programa")>
Public Class ProductosTests

    ''' <summary>
    ''' Walks the frame screen for a new code. Brand T12 RAYO is created with letter Z, so group Z
    ''' must then be offered, and its default prices (112 and 89.6 with VAT, seeded by GrupoPrecios)
    ''' fill the price box. The stored prices are net: 112 / 1.12 = 100.00 and 89.6 / 1.12 = 80.00.
    ''' The code typed as T12001 is saved as Z-T12001, the group letter joined with a hyphen, and
    ''' every table below is queried by that full code.
    ''' </summary>
    <Fact>
    Public Sub FrameIsRegisteredWithNetPricesStockAndInitialKardex()
        ' Each test starts by deleting every T12 row, because rows written by earlier runs stay in
        ' the database and would collide with the codes registered here.
        Catalogo.Limpiar()
        Catalogo.Proveedor("PR.19812", "T12 OPTIPROV")
        Catalogo.GrupoPrecios("Z", 112D, 89.6D)
        ' The whole screen session runs inside one lambda. The main window is disposed in Finally,
        ' so a failed assertion inside still closes it.
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuArmazon.PerformClick()
                                   Dim f As FrmProdArmazon = p.MdiChildren.OfType(Of FrmProdArmazon)().Single()
                                   ' OptPrin picks the Principal branch, which the stock assertion
                                   ' below expects in prdslocal.
                                   f.OptPrin.Checked = True
                                   f.TxtArmmarca.Text = "T12 RAYO"
                                   f.TxtLetra.Text = "Z"
                                   ' The brand is added through its own button before it is chosen
                                   ' in CmbArmmarca. After that, CmbGrupo must offer its letter Z,
                                   ' which the Contains check verifies before the group is
                                   ' selected.
                                   f.BtnArmmarca.PerformClick()
                                   f.CmbArmmarca.SelectedItem = "T12 RAYO"
                                   Assert.Contains("Z", f.CmbGrupo.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                   f.CmbGrupo.SelectedItem = "Z"
                                   Assert.Equal("112,00", f.TxtArmprecio.Text)
                                   f.TxtArmcod.Text = "T12001"
                                   ' Character 13 is the Enter key. The code is confirmed with it
                                   ' before the name, model and material are filled, the same
                                   ' order every registration screen in this file follows.
                                   Entorno.Teclear(f.TxtArmcod, ChrW(13))
                                   f.TxtArmnom.Text = "AVIADOR"
                                   f.TxtArmmodelo.Text = "T12 AVIADOR"
                                   ' Model and material are created through their buttons, like
                                   ' the brand, and only then chosen in their combos.
                                   f.BtnArmmodelo.PerformClick()
                                   f.TxtArmMater.Text = "T12 TITANIO"
                                   f.BtnArmMater.PerformClick()
                                   f.CmbArmmodelo.SelectedItem = "T12 AVIADOR"
                                   f.CmbArmMater.SelectedItem = "T12 TITANIO"
                                   f.CmbArmProvee.SelectedItem = "T12 OPTIPROV"
                                   f.TxtCantidad.Text = "3"
                                   ' Enter on the quantity comes before the check that Aceptar is
                                   ' enabled. A disabled button therefore fails this assertion
                                   ' instead of letting the click do nothing.
                                   Entorno.Teclear(f.TxtCantidad, ChrW(13))
                                   Assert.True(f.BtnAceptar.Enabled)
                                   f.BtnAceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Fila returns only the first row, its columns joined by "|". prdadic is SI for a frame
        ' saved through the screen, while the Armazon helper writes NO.
        Assert.Equal("Z|T12 RAYO|T12 AVIADOR|T12 TITANIO|PR.19812|SI",
                     Catalogo.Fila("SELECT prdgrupo, prdmar, prdmode, prdmater, prdprove, prdadic FROM dbo.tbdsProductos WHERE prdcode='Z-T12001'"))
        Assert.Equal("100.00|80.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='Z-T12001'"))
        Assert.Equal("3|Principal", Catalogo.Fila("SELECT prdscanti, prdslocal FROM dbo.tbdsProdStock WHERE prdscode='Z-T12001'"))
        ' The kardex gets one INICIAL line: 3 in, 0 out, running total 3, matching the 3 units
        ' stocked at Principal.
        Assert.Equal("INICIAL|3|0|3", Catalogo.Fila("SELECT krddocu, krding, krdegr, krdtotal FROM dbo.tbdsKardex WHERE krdcode='Z-T12001'"))
    End Sub

    ''' <summary>
    ''' A code that already exists for the chosen brand and group is not a new frame. After a Yes to
    ''' the question raised on Enter, one unit is added, so the seeded 2 becomes 3. The kardex gets
    ''' an INGRESO line of 1 with total 3. Armazon writes no kardex rows, so the single row Fila
    ''' reads is that new line.
    ''' </summary>
    <Fact>
    Public Sub ExistingFrameCodeAddsOneToStockWithItsKardexLine()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12002", "T12 RAYO", "Z", 100D, 2, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuArmazon.PerformClick()
                                   Dim f As FrmProdArmazon = p.MdiChildren.OfType(Of FrmProdArmazon)().Single()
                                   f.OptPrin.Checked = True
                                   f.CmbArmmarca.SelectedItem = "T12 RAYO"
                                   f.CmbGrupo.SelectedItem = "Z"
                                   f.TxtArmcod.Text = "T12002"
                                   ' The answer is set before the Enter because the question is
                                   ' raised while that Enter is handled.
                                   Entorno.Respuesta = DialogResult.Yes
                                   Entorno.Teclear(f.TxtArmcod, ChrW(13))
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("3", Catalogo.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z-T12002'"))
        Assert.Equal("INGRESO|1|3", Catalogo.Fila("SELECT krddocu, krding, krdtotal FROM dbo.tbdsKardex WHERE krdcode='Z-T12002'"))
    End Sub

    ''' <summary>
    ''' Group M is not seeded with GrupoPrecios, and Limpiar never deletes from tbdsProArmCos. This
    ''' test therefore depends on a group M price row already in the database. Choosing the brand
    ''' and then group M must show 140,00 and 112,00 at once, before any code is typed.
    ''' </summary>
    <Fact>
    Public Sub GroupOfABrandBringsItsDefaultPricesFromTheFirstStart()
        Catalogo.Limpiar()
        Catalogo.Armazon("M-T12008", "T12 LUNA", "M", 100D, 1, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuArmazon.PerformClick()
                                   Dim f As FrmProdArmazon = p.MdiChildren.OfType(Of FrmProdArmazon)().Single()
                                   f.CmbArmmarca.SelectedItem = "T12 LUNA"
                                   f.CmbGrupo.SelectedItem = "M"
                                   Assert.Equal({"140,00", "112,00"}, {f.TxtArmprecio.Text, f.TxtArmmini.Text})
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Lens prices typed with VAT, 44,80 and 33,60, are stored net as 40.00 and 30.00, in both
    ''' tbdsProdCostos and tbdsProLenValo. One lens reaches six tables: the product row under L.
    ''' CONTACTO, its sphere range and box size, its costs, a tbdsProduLentes row of category LCONTA
    ''' with the box size in lenaltu, its prices and its measures.
    ''' </summary>
    <Fact>
    Public Sub ContactLensIsRegisteredInTheProductAndLensCataloguesWithoutVat()
        RegistraLenteContacto("T12LC1", "OASYS T12", Nothing)
        Assert.Equal("OASYS T12|T12 ACUVUE|T12 MENSUAL|T12 AZUL|PR.19813", Catalogo.Fila("SELECT prdnomdis, prdmar, prdmode, prdcolor, prdprove FROM dbo.tbdsProductos WHERE prdcode='T12LC1' AND prdcate='L. CONTACTO'"))
        Assert.Equal("+6.00|-10.00|6", Catalogo.Fila("SELECT prdesfmax, prdesfmin, prdcaja FROM dbo.tbdsProduLenConta WHERE prdcode='T12LC1'"))
        Assert.Equal("40.00|30.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12LC1'"))
        Assert.Equal("LCONTA|T12 ACUVUE|6", Catalogo.Fila("SELECT lencate, lenmarkA, lenaltu FROM dbo.tbdsProduLentes WHERE lencode='T12LC1'"))
        Assert.Equal("40.00|30.00", Catalogo.Fila("SELECT valprecio, valmini FROM dbo.tbdsProLenValo WHERE valcode='T12LC1'"))
        ' tbdsProLenMed holds the range as minimum then maximum, -10.00 then 6.00, without the
        ' plus sign kept in tbdsProduLenConta.
        Assert.Equal("-10.00|6.00", Catalogo.Fila("SELECT medesflmin, medesflman FROM dbo.tbdsProLenMed WHERE medcode='T12LC1'"))
    End Sub

    ''' <summary>
    ''' The addition is typed as 1.00 and 2.50 with no sign. Both pairs of addition columns in
    ''' tbdsProLenMed must hold those same values.
    ''' </summary>
    <Fact>
    Public Sub ContactLensWithAnAdditionTypedWithoutSignIsSavedWithItsRanges()
        ' The extra action runs after the sphere range is filled and just before Aceptar, so it
        ' adds only fields the shared helper leaves blank.
        RegistraLenteContacto("T12LC2", "MULTIFOCAL T12", Sub(f)
                                                              f.TxtAddlmi.Text = "1.00"
                                                              f.TxtAddlma.Text = "2.50"
                                                          End Sub)
        Assert.Equal("1.00|2.50|1.00|2.50", Catalogo.Fila("SELECT medaddlmi, medaddlma, medaddlmin, medaddlman FROM dbo.tbdsProLenMed WHERE medcode='T12LC2'"))
    End Sub

    ' Registers a T12 contact lens through its screen; mas fills more boxes before saving.
    Private Shared Sub RegistraLenteContacto(codigo As String, diseno As String, mas As Action(Of FrmProdLentecon))
        Catalogo.Limpiar()
        Catalogo.Proveedor("PR.19813", "T12 LENTICON")
        ' The three LCT detail rows, coded MRK, CLR and TPO, supply the T12 ACUVUE, T12 AZUL and
        ' T12 MENSUAL items that the brand, colour and type combos select below. Limpiar removes
        ' them again because their names start with T12.
        For Each d As String() In {New String() {"MRK", "T12 ACUVUE"}, New String() {"CLR", "T12 AZUL"}, New String() {"TPO", "T12 MENSUAL"}}
            Entorno.Sql("INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('LCT',@a,@b)", d(0), d(1))
        Next
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuLcontacto.PerformClick()
                                   Dim f As FrmProdLentecon = p.MdiChildren.OfType(Of FrmProdLentecon)().Single()
                                   f.TxtLenccode.Text = codigo
                                   ' The code is confirmed with Enter before any other box is
                                   ' filled.
                                   Entorno.Teclear(f.TxtLenccode, ChrW(13))
                                   f.TxtLencdiseno.Text = diseno
                                   f.CmbLencmarca.SelectedItem = "T12 ACUVUE"
                                   f.CmbLenccolor.SelectedItem = "T12 AZUL"
                                   f.CmbLentipo.SelectedItem = "T12 MENSUAL"
                                   f.CmbLencprove.SelectedItem = "T12 LENTICON"
                                   ' Prices use a comma decimal, each followed by Enter. The test
                                   ' expects 44,80 and 33,60 to come back as 40.00 and 30.00.
                                   f.TxtLencprecio.Text = "44,80"
                                   Entorno.Teclear(f.TxtLencprecio, ChrW(13))
                                   f.TxtLencmini.Text = "33,60"
                                   Entorno.Teclear(f.TxtLencmini, ChrW(13))
                                   f.TxtCaja.Text = "6"
                                   Entorno.Teclear(f.TxtCaja, ChrW(13))
                                   f.TxtEsflma.Text = "+6.00"
                                   f.TxtEsflmi.Text = "-10.00"
                                   ' mas is optional; Nothing skips straight to Aceptar.
                                   If mas IsNot Nothing Then mas(f)
                                   f.BtnLencaceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' The first Aceptar lacks the design name, so EXISTEN CAMPOS VACIOS appears and GroupBox3 must
    ''' stay enabled for correction; the second pass stores the row. Prices 22,40 and 11,20 become
    ''' 20.00 and 10.00 (divided by 1.12). The brand is written in full, T12 FOSTER, in the cost and
    ''' stock rows. The quantity 4, typed without Enter, still reaches stock at Principal.
    ''' </summary>
    <Fact>
    Public Sub ReadingGlassesKeepTheirWholeBrandInPricesAndStock()
        Catalogo.Limpiar()
        Catalogo.Proveedor("PR.19814", "T12 LECTORES")
        ' This LLT brand row is what lets CmbLenlmarca offer T12 FOSTER.
        Entorno.Sql("INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('LLT','MRK','T12 FOSTER')")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuLlectura.PerformClick()
                                   Dim f As FrmProdLentelec = p.MdiChildren.OfType(Of FrmProdLentelec)().Single()
                                   f.OptPrin.Checked = True
                                   f.TxtLenlcode.Text = "T12LL1"
                                   Entorno.Teclear(f.TxtLenlcode, ChrW(13))
                                   f.CmbLenlmarca.SelectedItem = "T12 FOSTER"
                                   f.CmbLenlprove.SelectedItem = "T12 LECTORES"
                                   f.TxtCantidad.Text = "4"
                                   f.TxtLenlprecio.Text = "22,40"
                                   Entorno.Teclear(f.TxtLenlprecio, ChrW(13))
                                   f.TxtLenlmini.Text = "11,20"
                                   Entorno.Teclear(f.TxtLenlmini, ChrW(13))
                                   f.BtnLenlaceptar.PerformClick()
                                   Assert.Contains("EXISTEN CAMPOS VACIOS", Entorno.Mensajes)
                                   Assert.True(f.GroupBox3.Enabled)
                                   f.TxtLenldise.Text = "LECTOR +2.00"
                                   Entorno.Teclear(f.TxtLenlmini, ChrW(13))
                                   f.BtnLenlaceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("LECTOR +2.00|T12 FOSTER|PR.19814", Catalogo.Fila("SELECT prdnomdis, prdmar, prdprove FROM dbo.tbdsProductos WHERE prdcode='T12LL1'"))
        Assert.Equal("T12 FOSTER|20.00|10.00", Catalogo.Fila("SELECT prdvmarca, prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12LL1'"))
        Assert.Equal("T12 FOSTER|4|Principal", Catalogo.Fila("SELECT prdsmarca, prdscanti, prdslocal FROM dbo.tbdsProdStock WHERE prdscode='T12LL1'"))
    End Sub

    ''' <summary>
    ''' Activating the screen a second time must not append its suppliers and brands again. After
    ''' Entorno.Activar, each seeded item must occur exactly once in its combo.
    ''' </summary>
    <Fact>
    Public Sub ReadingGlassesScreenActivatedAgainListsEachSupplierAndBrandOnce()
        Catalogo.Limpiar()
        Catalogo.Proveedor("PR.19814", "T12 LECTORES")
        Entorno.Sql("INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('LLT','MRK','T12 FOSTER')")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuLlectura.PerformClick()
                                   Dim f As FrmProdLentelec = p.MdiChildren.OfType(Of FrmProdLentelec)().Single()
                                   Entorno.Activar(f)
                                   ' Counting exact matches catches duplicates that a Contains
                                   ' check would let pass.
                                   Assert.Equal(1, f.CmbLenlprove.Items.Cast(Of Object).Count(Function(o) CStr(o) = "T12 LECTORES"))
                                   Assert.Equal(1, f.CmbLenlmarca.Items.Cast(Of Object).Count(Function(o) CStr(o) = "T12 FOSTER"))
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' The spare-part screen stores the price as typed: 2,30 becomes 2.30, not 2.30 / 1.12. No
    ''' minimum is typed, and 0.00 is stored. The stock row holds 1 although no quantity is entered.
    ''' </summary>
    <Fact>
    Public Sub SparePartIsRegisteredWithThePriceTypedAndOneInStock()
        Catalogo.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuRepuesto.PerformClick()
                                   Dim f As FrmProdRepuestos = p.MdiChildren.OfType(Of FrmProdRepuestos)().Single()
                                   f.TxtRepcode.Text = "T12RP1"
                                   Entorno.Teclear(f.TxtRepcode, ChrW(13))
                                   f.TxtRepnombre.Text = "PLAQUETA SILICONA"
                                   f.TxtRepprecio.Text = "2,30"
                                   Entorno.Teclear(f.TxtRepprecio, ChrW(13))
                                   f.BtnRepaceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("REPUESTOS|PLAQUETA SILICONA", Catalogo.Fila("SELECT prdcate, prdnomdis FROM dbo.tbdsProductos WHERE prdcode='T12RP1'"))
        Assert.Equal("2.30|0.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12RP1'"))
        Assert.Equal("1", Catalogo.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='T12RP1'"))
    End Sub

    ''' <summary>
    ''' T12RP3 is looked up as new and named, then the code box is changed to the existing T12RP2
    ''' without a new Enter. Changing the code empties the name, as the theory below checks. Aceptar
    ''' must therefore be refused with EXISTEN CAMPOS VACIOS, leaving the button and GroupBox7
    ''' usable.
    ''' </summary>
    <Fact>
    Public Sub SparePartCodeChangedAfterItsLookupIsLookedUpAgain()
        Catalogo.Limpiar()
        ' A bare spare-part row with '-' in brand, model, material and supplier. No cost or stock
        ' rows are seeded, so any stock row found later would come from the screen.
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar,prdmode,prdmater,prdprove) VALUES ('REPUESTOS','-','T12RP2','TORNILLO','-','-','-','-')")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuRepuesto.PerformClick()
                                   Dim f As FrmProdRepuestos = p.MdiChildren.OfType(Of FrmProdRepuestos)().Single()
                                   f.TxtRepcode.Text = "T12RP3"
                                   Entorno.Teclear(f.TxtRepcode, ChrW(13))
                                   f.TxtRepnombre.Text = "PLAQUETA SILICONA"
                                   f.TxtRepcode.Text = "T12RP2"
                                   f.TxtRepprecio.Text = "2,30"
                                   Entorno.Teclear(f.TxtRepprecio, ChrW(13))
                                   f.BtnRepaceptar.PerformClick()
                                   Assert.Contains("EXISTEN CAMPOS VACIOS", Entorno.Mensajes)
                                   Assert.True(f.BtnRepaceptar.Enabled)
                                   Assert.True(f.GroupBox7.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' T12RP2 must still have exactly one product row and no stock row.
        Assert.Equal("1", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsProductos WHERE prdcode='T12RP2'"))
        Assert.Null(Catalogo.Fila("SELECT prdscode FROM dbo.tbdsProdStock WHERE prdscode='T12RP2'"))
    End Sub

    ''' <summary>
    ''' The same rule is checked on four screens. Each screen is reached by menu name through
    ''' Pantalla, and each box by control name through Controls.Find with searchAllChildren, so
    ''' boxes nested in group boxes are found; Single fails if a name is missing or repeated. After
    ''' the new code T12NV1 is confirmed and a name typed, replacing the code without Enter must
    ''' clear the name and make it read-only again.
    ''' </summary>
    <Theory>
    <InlineData("mnuVarios", "TxtVarcode", "TxtVarnom")>
    <InlineData("MnuServicios", "TxtServcode", "TxtServnom")>
    <InlineData("MnuLcontacto", "TxtLenccode", "TxtLencdiseno")>
    <InlineData("MnuLlectura", "TxtLenlcode", "TxtLenldise")>
    Public Sub ProductCodeChangedAfterItsLookupEmptiesAndLocksTheNameUntilItIsLookedUpAgain(menu As String, codigo As String, nombre As String)
        Catalogo.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   Dim f As Form = Catalogo.Pantalla(p, menu)
                                   Dim caja As Control = f.Controls.Find(codigo, True).Single()
                                   ' DirectCast throws InvalidCastException if the name control is
                                   ' not a TextBox.
                                   Dim nom As TextBox = DirectCast(f.Controls.Find(nombre, True).Single(), TextBox)
                                   caja.Text = "T12NV1"
                                   Entorno.Teclear(caja, ChrW(13))
                                   nom.Text = "NUEVO T12"
                                   caja.Text = "T12NV2"
                                   Assert.Equal(String.Empty, nom.Text)
                                   Assert.True(nom.ReadOnly)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Z-T12004 already has a 25 % discount row. The test picks OptActu, types the code and chooses
    ''' 35 %, then switches to OptDesto through Pulsar so its Click handler runs. Because the code
    ''' is already discounted, that switch must clear the code box and leave btnCambiar disabled.
    ''' </summary>
    <Fact>
    Public Sub FrameAlreadyDiscountedIsRefusedWhenFirstDiscountModeIsChosenAfterIt()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12004", "T12 RAYO", "Z", 100D, 1, "Principal")
        ' prdmard holds the brand with the percent appended, in the form the discount screen
        ' writes in the later discount test. prdpred 75 is the net 100 less 25 %.
        Entorno.Sql("INSERT INTO dbo.tbdsProduDesto (prdcated,prdcoded,prdmard,prdpred) VALUES ('ARMAZONES','Z-T12004','T12 RAYO -25 % Dscto.',75)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem22.PerformClick()
                                   Dim f As FrmProdArmDesto = p.MdiChildren.OfType(Of FrmProdArmDesto)().Single()
                                   Catalogo.Pulsar(f.OptActu)
                                   f.TxtArmcod.Text = "Z-T12004"
                                   f.CmbDesto.SelectedItem = "35 %"
                                   Catalogo.Pulsar(f.OptDesto)
                                   Assert.Equal(String.Empty, f.TxtArmcod.Text)
                                   Assert.False(f.btnCambiar.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Delivery days typed as 5 land in prddias. The prices typed with VAT are stored net: 33,60 /
    ''' 1.12 = 30.00 and 22,40 / 1.12 = 20.00.
    ''' </summary>
    <Fact>
    Public Sub ServiceKeepsItsDeliveryDays()
        Catalogo.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuServicios.PerformClick()
                                   Dim f As FrmProdServicios = p.MdiChildren.OfType(Of FrmProdServicios)().Single()
                                   f.TxtServcode.Text = "T12SV1"
                                   Entorno.Teclear(f.TxtServcode, ChrW(13))
                                   f.TxtServnom.Text = "TALLADO ESPECIAL"
                                   f.TxtDias.Text = "5"
                                   f.TxtSerpre.Text = "33,60"
                                   Entorno.Teclear(f.TxtSerpre, ChrW(13))
                                   f.TxtSermini.Text = "22,40"
                                   Entorno.Teclear(f.TxtSermini, ChrW(13))
                                   f.BtnSeraceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("SERVICIOS|TALLADO ESPECIAL|5", Catalogo.Fila("SELECT prdcate, prdnomdis, prddias FROM dbo.tbdsProductos WHERE prdcode='T12SV1'"))
        Assert.Equal("30.00|20.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12SV1'"))
    End Sub

    ''' <summary>
    ''' With only the minimum typed, the price stays at zero, so Aceptar is refused with EXISTEN
    ''' CAMPOS VACIOS and GroupBox6 stays enabled. The price is then typed and Enter is sent again
    ''' on both price boxes. The second Aceptar stores 30.00 and 20.00.
    ''' </summary>
    <Fact>
    Public Sub ServiceLeftAtAZeroPriceCanBeCorrectedAndRegistered()
        Catalogo.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuServicios.PerformClick()
                                   Dim f As FrmProdServicios = p.MdiChildren.OfType(Of FrmProdServicios)().Single()
                                   f.TxtServcode.Text = "T12SV3"
                                   Entorno.Teclear(f.TxtServcode, ChrW(13))
                                   f.TxtServnom.Text = "LIMPIEZA ULTRASONICA"
                                   f.TxtSermini.Text = "22,40"
                                   Entorno.Teclear(f.TxtSermini, ChrW(13))
                                   f.BtnSeraceptar.PerformClick()
                                   Assert.Contains("EXISTEN CAMPOS VACIOS", Entorno.Mensajes)
                                   Assert.True(f.GroupBox6.Enabled)
                                   f.TxtSerpre.Text = "33,60"
                                   Entorno.Teclear(f.TxtSerpre, ChrW(13))
                                   Entorno.Teclear(f.TxtSermini, ChrW(13))
                                   f.BtnSeraceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("30.00|20.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12SV3'"))
    End Sub

    ''' <summary>
    ''' Each price box on each product screen receives the keys 1, 2, comma, comma, 5. The second
    ''' comma must be dropped so the box holds 12,5. The test clicks no save button, so it starts
    ''' without Limpiar.
    ''' </summary>
    <Theory>
    <InlineData("MnuServicios", "TxtSerpre")>
    <InlineData("MnuServicios", "TxtSermini")>
    <InlineData("mnuVarios", "TxtVarprec")>
    <InlineData("mnuVarios", "TxtVarmini")>
    <InlineData("MnuRepuesto", "TxtRepprecio")>
    <InlineData("MnuArmazon", "TxtArmprecio")>
    <InlineData("MnuArmazon", "TxtArmmini")>
    <InlineData("MnuLcontacto", "TxtLencprecio")>
    <InlineData("MnuLcontacto", "TxtLencmini")>
    <InlineData("MnuLlectura", "TxtLenlprecio")>
    <InlineData("MnuLlectura", "TxtLenlmini")>
    Public Sub PriceTypedWithItsSeparatorTwiceKeepsOneComma(menu As String, precio As String)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   ' Pantalla already picks Principal where a screen has OptPrin,
                                   ' so screens that ask for the branch first are ready for
                                   ' typing.
                                   Dim caja As Control = Catalogo.Pantalla(p, menu).Controls.Find(precio, True).Single()
                                   ' The box gets focus before its keys are sent, as it would when
                                   ' a user types into it.
                                   caja.Focus()
                                   Entorno.Teclear(caja, "12,,5")
                                   Assert.Equal("12,5", caja.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Other products (VARIOS) store 5,60 and 4,48 net as 5.00 and 4.00 (4.48 / 1.12 = 4). The 10
    ''' units go to the branch picked with OptPrin.
    ''' </summary>
    <Fact>
    Public Sub OtherProductIsStockedInTheChosenBranch()
        Catalogo.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.mnuVarios.PerformClick()
                                   Dim f As FrmProdVarios = p.MdiChildren.OfType(Of FrmProdVarios)().Single()
                                   f.OptPrin.Checked = True
                                   f.TxtVarcode.Text = "T12VR1"
                                   Entorno.Teclear(f.TxtVarcode, ChrW(13))
                                   f.TxtVarnom.Text = "ESTUCHE RIGIDO"
                                   f.TxtCantidad.Text = "10"
                                   f.TxtVarprec.Text = "5,60"
                                   Entorno.Teclear(f.TxtVarprec, ChrW(13))
                                   f.TxtVarmini.Text = "4,48"
                                   Entorno.Teclear(f.TxtVarmini, ChrW(13))
                                   f.BtnVaraceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("VARIOS|ESTUCHE RIGIDO", Catalogo.Fila("SELECT prdcate, prdnomdis FROM dbo.tbdsProductos WHERE prdcode='T12VR1'"))
        Assert.Equal("5.00|4.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12VR1'"))
        Assert.Equal("10|Principal", Catalogo.Fila("SELECT prdscanti, prdslocal FROM dbo.tbdsProdStock WHERE prdscode='T12VR1'"))
    End Sub

    ''' <summary>
    ''' The first Aceptar, without a name, is refused and GroupBox8 stays enabled. After the name is
    ''' typed and Enter is repeated on the minimum, the row is stored with the later name and the
    ''' net prices 5.00 and 4.00.
    ''' </summary>
    <Fact>
    Public Sub OtherProductLeftWithoutNameCanBeCorrectedAndRegistered()
        Catalogo.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.mnuVarios.PerformClick()
                                   Dim f As FrmProdVarios = p.MdiChildren.OfType(Of FrmProdVarios)().Single()
                                   f.OptPrin.Checked = True
                                   f.TxtVarcode.Text = "T12VR2"
                                   Entorno.Teclear(f.TxtVarcode, ChrW(13))
                                   f.TxtCantidad.Text = "10"
                                   f.TxtVarprec.Text = "5,60"
                                   Entorno.Teclear(f.TxtVarprec, ChrW(13))
                                   f.TxtVarmini.Text = "4,48"
                                   Entorno.Teclear(f.TxtVarmini, ChrW(13))
                                   f.BtnVaraceptar.PerformClick()
                                   Assert.Contains("EXISTEN CAMPOS VACIOS", Entorno.Mensajes)
                                   Assert.True(f.GroupBox8.Enabled)
                                   f.TxtVarnom.Text = "ESTUCHE BLANDO"
                                   Entorno.Teclear(f.TxtVarmini, ChrW(13))
                                   f.BtnVaraceptar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("VARIOS|ESTUCHE BLANDO", Catalogo.Fila("SELECT prdcate, prdnomdis FROM dbo.tbdsProductos WHERE prdcode='T12VR2'"))
        Assert.Equal("5.00|4.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12VR2'"))
    End Sub

    ''' <summary>
    ''' The discount screen loads the frame as soon as the code text is set, with no Enter. Net 100
    ''' shows as 112,00 (100 × 1.12), and 25 % gives 84,00 (112 × 0.75). The stored prdpred is net,
    ''' 84 / 1.12 = 75.00, and prdmard is the brand followed by -25 % Dscto.
    ''' </summary>
    <Fact>
    Public Sub FrameDiscountShowsThePriceWithVatAndStoresTheNetDiscountedPrice()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12003", "T12 RAYO", "Z", 100D, 1, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem22.PerformClick()
                                   Dim f As FrmProdArmDesto = p.MdiChildren.OfType(Of FrmProdArmDesto)().Single()
                                   f.TxtArmcod.Text = "Z-T12003"
                                   Assert.Equal("112,00", f.TxtPrecio.Text)
                                   f.CmbDesto.SelectedItem = "25 %"
                                   Assert.Equal("84,00", f.TxtNprecio.Text)
                                   f.btnCambiar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("ARMAZONES|T12 RAYO -25 % Dscto.|75.00", Catalogo.Fila("SELECT prdcated, prdmard, prdpred FROM dbo.tbdsProduDesto WHERE prdcoded='Z-T12003'"))
    End Sub

    ''' <summary>
    ''' The price screen finds a product by category and then by its name in CmbSubcate. The stored
    ''' net 2 and 1 show as 2,24 and 1,12 (× 1.12). The new minimum 2,24 and selling price 3,36,
    ''' typed with VAT, are stored as 2.00 and 3.00. Fila lists the selling price first.
    ''' </summary>
    <Fact>
    Public Sub PriceChangeByCodeShowsVatAndStoresTheNetPrice()
        Catalogo.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar,prdmode,prdmater,prdprove) VALUES ('REPUESTOS','-','T12RP2','TORNILLO T12','-','-','-','-')")
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES ('REPUESTOS','-','-','T12RP2',2,1)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem23.PerformClick()
                                   Dim f As FrmProdPrec = p.MdiChildren.OfType(Of FrmProdPrec)().Single()
                                   f.CmbCatega.SelectedItem = "REPUESTOS"
                                   f.CmbSubcate.SelectedItem = "TORNILLO T12"
                                   Assert.Equal("2,24", f.TxtPremaya.Text)
                                   Assert.Equal("1,12", f.TxtPremina.Text)
                                   f.TxtPreminn.Text = "2,24"
                                   Entorno.Teclear(f.TxtPreminn, ChrW(13))
                                   f.TxtPremayn.Text = "3,36"
                                   Entorno.Teclear(f.TxtPremayn, ChrW(13))
                                   f.BtnCambiar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("3.00|2.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12RP2'"))
    End Sub

    ''' <summary>
    ''' The same change is typed key by key with a doubled comma. Storing 3.00 and 2.00 shows that
    ''' 2,,24 and 3,,36 were read as 2,24 and 3,36.
    ''' </summary>
    <Fact>
    Public Sub PriceChangeTypedWithTheSeparatorTwiceStoresTheNetPrice()
        Catalogo.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar,prdmode,prdmater,prdprove) VALUES ('REPUESTOS','-','T12RP2','TORNILLO T12','-','-','-','-')")
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES ('REPUESTOS','-','-','T12RP2',2,1)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem23.PerformClick()
                                   Dim f As FrmProdPrec = p.MdiChildren.OfType(Of FrmProdPrec)().Single()
                                   f.CmbCatega.SelectedItem = "REPUESTOS"
                                   f.CmbSubcate.SelectedItem = "TORNILLO T12"
                                   ' Only the minimum box is focused here. The selling-price keys
                                   ' are then sent straight to their own box.
                                   f.TxtPreminn.Focus()
                                   Entorno.Teclear(f.TxtPreminn, "2,,24" & ChrW(13))
                                   Entorno.Teclear(f.TxtPremayn, "3,,36" & ChrW(13))
                                   f.BtnCambiar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("3.00|2.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='T12RP2'"))
    End Sub

    ''' <summary>
    ''' Choosing GRUPO: Y and then OptGrupo, through Pulsar so Click runs, must put the letter Y in
    ''' TxtCodigo. One change must reach every frame of the group: Y-T12004 and Y-T12005 both end at
    ''' 67,20 / 1.12 = 60 and 44,80 / 1.12 = 40.
    ''' </summary>
    <Fact>
    Public Sub PriceChangeByGroupReachesEveryFrameOfTheGroup()
        Catalogo.Limpiar()
        Catalogo.Armazon("Y-T12004", "T12 RAYO", "Y", 50D, 1, "Principal")
        Catalogo.Armazon("Y-T12005", "T12 SOL", "Y", 50D, 1, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem23.PerformClick()
                                   Dim f As FrmProdPrec = p.MdiChildren.OfType(Of FrmProdPrec)().Single()
                                   f.CmbCatega.SelectedItem = "ARMAZONES"
                                   f.CmbSubcate.SelectedItem = "GRUPO: Y"
                                   Catalogo.Pulsar(f.OptGrupo)
                                   Assert.Equal("Y", f.TxtCodigo.Text)
                                   f.TxtPreminn.Text = "44,80"
                                   Entorno.Teclear(f.TxtPreminn, ChrW(13))
                                   f.TxtPremayn.Text = "67,20"
                                   Entorno.Teclear(f.TxtPremayn, ChrW(13))
                                   f.BtnCambiar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The count matches net values. Any frame left at 50, or stored with VAT, lowers it below
        ' 2.
        Assert.Equal("2", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsProdCostos WHERE prdvcode LIKE 'Y-T12%' AND prdvpreven=60 AND prdvpremin=40"))
    End Sub

    ''' <summary>
    ''' Activating the screen between typing and BtnCambiar must not lose the chosen group. The one
    ''' frame of group Y must still get 60.00 and 40.00.
    ''' </summary>
    <Fact>
    Public Sub PriceChangeByGroupReachesTheGroupAfterTheScreenIsActivatedAgain()
        Catalogo.Limpiar()
        Catalogo.Armazon("Y-T12004", "T12 RAYO", "Y", 50D, 1, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem23.PerformClick()
                                   Dim f As FrmProdPrec = p.MdiChildren.OfType(Of FrmProdPrec)().Single()
                                   f.CmbCatega.SelectedItem = "ARMAZONES"
                                   f.CmbSubcate.SelectedItem = "GRUPO: Y"
                                   Catalogo.Pulsar(f.OptGrupo)
                                   f.TxtPreminn.Text = "44,80"
                                   Entorno.Teclear(f.TxtPreminn, ChrW(13))
                                   f.TxtPremayn.Text = "67,20"
                                   Entorno.Teclear(f.TxtPremayn, ChrW(13))
                                   Entorno.Activar(f)
                                   f.BtnCambiar.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("60.00|40.00", Catalogo.Fila("SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode='Y-T12004'"))
    End Sub

    ''' <summary>
    ''' Brand T12 GIRO in group Z has one frame at Principal and one at Sucursal, and BtnBuscar must
    ''' first show Z in Lblgrupo. Moving the brand to X must rewrite the letter of each code
    ''' (Z-T12006 becomes X-T12006) and set the group in the product, cost and stock rows. It must
    ''' also replace the prices with group X's defaults: 78.4 / 1.12 = 70.00 and 56 / 1.12 = 50.00.
    ''' </summary>
    <Fact>
    Public Sub BrandMovedToAnotherGroupRenamesItsFramesEverywhereWithTheGroupPrices()
        Catalogo.Limpiar()
        Catalogo.GrupoPrecios("X", 78.4D, 56D)
        Catalogo.Armazon("Z-T12006", "T12 GIRO", "Z", 100D, 2, "Principal")
        Catalogo.Armazon("Z-T12007", "T12 GIRO", "Z", 100D, 1, "Sucursal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem33.PerformClick()
                                   Dim f As FrmProduCambio = p.MdiChildren.OfType(Of FrmProduCambio)().Single()
                                   f.CmbProductos.SelectedItem = "T12 GIRO"
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal("Z", f.Lblgrupo.Text)
                                   Catalogo.Pulsar(f.OptGrupo)
                                   f.CmbGrupo.SelectedItem = "X"
                                   f.BtnCambiado.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Fila reads only the first row, so each ORDER BY picks which frame is checked. Ascending
        ' order gives X-T12006. The descending order on the stock table gives X-T12007, showing
        ' that the Sucursal row kept its branch.
        Assert.Equal("X-T12006|X", Catalogo.Fila("SELECT prdcode, prdgrupo FROM dbo.tbdsProductos WHERE prdmar='T12 GIRO' ORDER BY prdcode"))
        Assert.Equal("X-T12006|X|70.00|50.00", Catalogo.Fila("SELECT prdvcode, prdvgrupo, prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvmarca='T12 GIRO' ORDER BY prdvcode"))
        Assert.Equal("X-T12007|X|Sucursal", Catalogo.Fila("SELECT prdscode, prdsgrupo, prdslocal FROM dbo.tbdsProdStock WHERE prdsmarca='T12 GIRO' ORDER BY prdscode DESC"))
    End Sub

    ''' <summary>
    ''' The case rows (category ARMESTUCHE) share the frame's code Z-T12010 and brand, and are
    ''' seeded before the frame. Moving the brand to X must also rewrite the case's stock and cost
    ''' codes. Armazon then registers the brand T12 CAJA with letter Z, since the case rows add no
    ''' brand row.
    ''' </summary>
    <Fact>
    Public Sub BrandMovedToAnotherGroupRenamesTheCasesOfItsFramesWithTheNewGroup()
        Catalogo.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar) VALUES ('ARMESTUCHE','Z','Z-T12010','-','T12 CAJA')")
        Entorno.Sql("INSERT INTO dbo.tbdsProdStock (prdscate,prdsmarca,prdsgrupo,prdscode,prdscanti,prdslocal) VALUES ('ARMESTUCHE','T12 CAJA','Z','Z-T12010',1,'Principal')")
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode) VALUES ('ARMESTUCHE','T12 CAJA','Z','Z-T12010')")
        Catalogo.Armazon("Z-T12010", "T12 CAJA", "Z", 100D, 1, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem33.PerformClick()
                                   Dim f As FrmProduCambio = p.MdiChildren.OfType(Of FrmProduCambio)().Single()
                                   f.CmbProductos.SelectedItem = "T12 CAJA"
                                   f.BtnBuscar.PerformClick()
                                   Catalogo.Pulsar(f.OptGrupo)
                                   f.CmbGrupo.SelectedItem = "X"
                                   f.BtnCambiado.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("X-T12010", Catalogo.Fila("SELECT prdscode FROM dbo.tbdsProdStock WHERE prdscate='ARMESTUCHE' AND prdsmarca='T12 CAJA'"))
        Assert.Equal("X-T12010", Catalogo.Fila("SELECT prdvcode FROM dbo.tbdsProdCostos WHERE prdvcate='ARMESTUCHE' AND prdvmarca='T12 CAJA'"))
    End Sub

    ''' <summary>
    ''' In single-frame mode (OptIndi), a code of another brand (Z-T12012, brand T12 AJENA) must
    ''' keep CmbGrupo disabled. The searched brand's own code, Z-T12011, enables it. Enter on the
    ''' group combo with no group chosen must still leave BtnCambiado disabled.
    ''' </summary>
    <Fact>
    Public Sub SingleFrameChangeStaysLockedForAnotherBrandsCodeOrWithNoGroupChosen()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12011", "T12 SOLO", "Z", 100D, 1, "Principal")
        Catalogo.Armazon("Z-T12012", "T12 AJENA", "Z", 100D, 1, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem33.PerformClick()
                                   Dim f As FrmProduCambio = p.MdiChildren.OfType(Of FrmProduCambio)().Single()
                                   f.CmbProductos.SelectedItem = "T12 SOLO"
                                   f.BtnBuscar.PerformClick()
                                   Catalogo.Pulsar(f.OptIndi)
                                   f.TxtCodigo.Text = "Z-T12012"
                                   Entorno.Teclear(f.TxtCodigo, ChrW(13))
                                   Assert.False(f.CmbGrupo.Enabled)
                                   f.TxtCodigo.Text = "Z-T12011"
                                   Entorno.Teclear(f.TxtCodigo, ChrW(13))
                                   Assert.True(f.CmbGrupo.Enabled)
                                   Entorno.Teclear(f.CmbGrupo, ChrW(13))
                                   Assert.False(f.BtnCambiado.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' The ARM/MRK brand row lets CmbArmmarca offer T12 KARDEX; no product or stock rows are
    ''' seeded. The three kardex lines move 5 in, 1 out and 1 out, with totals 5, 4 and 3. The grid
    ''' must show 3 rows and the stock label 3, which is 5 − 1 − 1 and the last line's total.
    ''' </summary>
    <Fact>
    Public Sub KardexReportShowsTheMovesAndTheStockOfABrand()
        Catalogo.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('ARM','MRK','T12 KARDEX')")
        ' Each array holds document, in, out and total, passed by position to Kardex.
        For Each m As Object() In {New Object() {"INICIAL", 5, 0, 5}, New Object() {"ODT:97001", 0, 1, 4}, New Object() {"ODT:97002", 0, 1, 3}}
            Catalogo.Kardex("Z-T12008", "T12 KARDEX", m(0), m(1), m(2), m(3))
        Next
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem32.PerformClick()
                                   Dim f As FrmKardex = p.MdiChildren.OfType(Of FrmKardex)().Single()
                                   f.OptPrin.Checked = True
                                   f.CmbArmmarca.SelectedItem = "T12 KARDEX"
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal(3, f.dtgvKardex.Rows.Count)
                                   Assert.Equal("3", f.LblStock.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' The general kardex filters by code as soon as the text is set. The single line written by
    ''' Kardex with 1 in has the krdtipo INGRESO, which the grid shows in column 1, and the brand is
    ''' in column 4. These columns are checked by index, so reordering the grid's columns breaks the
    ''' test.
    ''' </summary>
    <Fact>
    Public Sub GeneralKardexListsEveryMoveAndFiltersByCode()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12009", "T12 RAYO", "Z", 100D, 1, "Principal")
        Catalogo.Kardex("Z-T12009", "T12 RAYO", "INICIAL", 1, 0, 1)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.ToolStripMenuItem35.PerformClick()
                                   Dim f As srptKardexin = p.MdiChildren.OfType(Of srptKardexin)().Single()
                                   f.TxtCode.Text = "Z-T12009"
                                   Assert.Equal(1, f.dtgvProdus.Rows.Count)
                                   Assert.Equal("INGRESO", f.dtgvProdus.Rows(0).Cells(1).Value)
                                   Assert.Equal("T12 RAYO", f.dtgvProdus.Rows(0).Cells(4).Value)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' There are two frames of T12 INVENT: 4 units at net 100 and none at net 60. Only the stocked
    ''' frame may be listed, with 115 in column 5, and the stock label must show 4.
    ''' </summary>
    <Fact>
    Public Sub InventoryListsFramesInStockWithVatAndTheirTotal()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12010", "T12 INVENT", "Z", 100D, 4, "Principal")
        Catalogo.Armazon("Z-T12011", "T12 INVENT", "Z", 60D, 0, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.mnuStok.PerformClick()
                                   Dim f As SrptInventarios = p.MdiChildren.OfType(Of SrptInventarios)().Single()
                                   Catalogo.Pulsar(f.OptArmazon)
                                   f.TxtArmmark.Text = "T12 INVENT"
                                   Assert.Equal(1, f.DtgvProductos.Rows.Count)
                                   Assert.Equal(115D, CDec(f.DtgvProductos.Rows(0).Cells(5).Value))
                                   Assert.Equal("4", f.LblStock.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Confirming a code that already exists must show the error, empty the code box and keep the
    ''' name read-only. The table must still hold exactly one row for that code.
    ''' </summary>
    <Fact>
    Public Sub DuplicateProductCodeIsRefused()
        Catalogo.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar,prdmode,prdmater,prdprove) VALUES ('SERVICIOS','-','T12SV2','LIMPIEZA','-','-','-','-')")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   p.MnuServicios.PerformClick()
                                   Dim f As FrmProdServicios = p.MdiChildren.OfType(Of FrmProdServicios)().Single()
                                   f.TxtServcode.Text = "T12SV2"
                                   Entorno.Teclear(f.TxtServcode, ChrW(13))
                                   Assert.Contains("ERROR: EL DATO QUE INTENTA REGISTRAR YA EXISTE", Entorno.Mensajes)
                                   Assert.Equal(String.Empty, f.TxtServcode.Text)
                                   Assert.True(f.TxtServnom.ReadOnly)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("1", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsProductos WHERE prdcode='T12SV2'"))
    End Sub

    ' Opens the kardex on its transfer tab with the frame codigo looked up.
    Private Shared Function Transferencia(p As MdiPrincipal, codigo As String) As FrmKardex
        p.ToolStripMenuItem32.PerformClick()
        Dim f As FrmKardex = p.MdiChildren.OfType(Of FrmKardex)().Single()
        ' Tab index 1 is the second tab. The code is typed and BtnTcodigo clicked here, so callers
        ' find the branch combos already filled for that frame.
        f.TbcTablero.SelectTab(1)
        f.TxtTcodigo.Text = codigo
        f.BtnTcodigo.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' The frame starts with 2 units at Principal. The default route, Principal to Sucursal, moves
    ''' one unit: Principal ends at 1 and a new Sucursal row holds 1, since Armazon seeded none
    ''' there. Two TRANSFERENCIA kardex lines are written. The Yes answer is set before the click
    ''' that asks for confirmation.
    ''' </summary>
    <Fact>
    Public Sub FrameTransferMovesOneUnitBetweenBranchesWithBothKardexLines()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12012", "T12 RAYO", "Z", 100D, 2, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   Dim f As FrmKardex = Transferencia(p, "Z-T12012")
                                   Assert.Equal("Principal", f.CmbTdsalida.Text)
                                   Assert.Equal("Sucursal", f.CmbTingresa.Text)
                                   Entorno.Respuesta = DialogResult.Yes
                                   f.BtnTtransferir.PerformClick()
                                   Assert.Contains("LA TRANSFERENCIA SE HA REALIZADO SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("1", Catalogo.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z-T12012' AND prdslocal='Principal'"))
        Assert.Equal("1", Catalogo.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z-T12012' AND prdslocal='Sucursal'"))
        Assert.Equal("2", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsKardex WHERE krdcode='Z-T12012' AND krddocu='TRANSFERENCIA'"))
    End Sub

    ''' <summary>
    ''' This repeats the transfer to a branch with no row yet for the frame. Both TRANSFERENCIA
    ''' lines must carry the frame's group Z in krdgrupo.
    ''' </summary>
    <Fact>
    Public Sub FrameTransferToABranchWithoutItsRowKeepsTheGroupOnBothKardexLines()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12014", "T12 RAYO", "Z", 100D, 2, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   Dim f As FrmKardex = Transferencia(p, "Z-T12014")
                                   Entorno.Respuesta = DialogResult.Yes
                                   f.BtnTtransferir.PerformClick()
                                   Assert.Contains("LA TRANSFERENCIA SE HA REALIZADO SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("2", Catalogo.Fila("SELECT count(*) FROM dbo.tbdsKardex WHERE krdcode='Z-T12014' AND krddocu='TRANSFERENCIA' AND krdgrupo='Z'"))
    End Sub

    ''' <summary>
    ''' With 0 in stock, the transfer of one unit must fail with the stock error and change nothing.
    ''' Principal stays at 0, no Sucursal row is created, and no kardex line exists for the code at
    ''' all, because Armazon writes none.
    ''' </summary>
    <Fact>
    Public Sub TransferOfAFrameWithoutStockIsRefused()
        Catalogo.Limpiar()
        Catalogo.Armazon("Z-T12013", "T12 RAYO", "Z", 100D, 0, "Principal")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Catalogo.Principal()
                               Try
                                   Dim f As FrmKardex = Transferencia(p, "Z-T12013")
                                   Entorno.Respuesta = DialogResult.Yes
                                   f.BtnTtransferir.PerformClick()
                                   Assert.Contains("ERROR: LA CANTIDAD INGRESADA ES MAYOR AL STOCK ACTUAL", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("0", Catalogo.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z-T12013' AND prdslocal='Principal'"))
        Assert.Null(Catalogo.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z-T12013' AND prdslocal='Sucursal'"))
        Assert.Null(Catalogo.Fila("SELECT krddocu FROM dbo.tbdsKardex WHERE krdcode='Z-T12013'"))
    End Sub
End Class

''' <summary>Main window, menu handlers, clicks and the test rows of the product, lens and supplier tests.</summary>
Friend Module Catalogo
    ''' <summary>
    ''' The window is shown so that menu clicks open their screens as MDI children. Each test
    ''' disposes it in its Finally block.
    ''' </summary>
    Function Principal() As MdiPrincipal
        Dim p As New MdiPrincipal()
        p.Show()
        Return p
    End Function

    ''' <summary>Opens the screen of a menu item by its name; where the screen asks for the branch first, Principal is chosen.</summary>
    Function Pantalla(p As MdiPrincipal, menu As String) As Form
        ' The open children are recorded first, so the screen opened by the click is found as the
        ' one new child. Single fails if the click opens none, opens more than one, or only brings
        ' forward a child that was already open.
        Dim abiertas As Form() = p.MdiChildren
        ' Menu items are read by reflection as non-public instance properties of MdiPrincipal, so
        ' the name must match exactly. An unknown name makes GetProperty return Nothing, and the
        ' chained GetValue then throws.
        DirectCast(GetType(MdiPrincipal).GetProperty(menu, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p), ToolStripMenuItem).PerformClick()
        Dim f As Form = p.MdiChildren.Except(abiertas).Single()
        ' Find with searchAllChildren reaches an OptPrin nested in group boxes. A screen without
        ' one returns an empty array and is left as opened.
        For Each opcion As RadioButton In f.Controls.Find("OptPrin", True)
            opcion.Checked = True
        Next
        Return f
    End Function

    ''' <summary>Deletes every test row (brands, codes and names with "T12", orders ODT:97xxx).</summary>
    Sub Limpiar()
        ' Codes match T12 anywhere (Z-T12001, T12LC1), while brands, detail names, marks and
        ' supplier firms match only as a T12 prefix; product rows are removed by either test.
        ' tbdsProArmCos is not cleared, so group prices set by GrupoPrecios stay in place between
        ' tests.
        For Each t As String In {"DELETE FROM dbo.tbdsProductos WHERE prdcode LIKE '%T12%' OR prdmar LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProdCostos WHERE prdvcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProdStock WHERE prdscode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsKardex WHERE krdcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProdDetalle WHERE prdnombre LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProduMarks WHERE prdmrk LIKE 'T12%'",
                                 "DELETE FROM dbo.tbdsProduDesto WHERE prdcoded LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProduLenConta WHERE prdcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProduLentes WHERE lencode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProLenValo WHERE valcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProLenMed WHERE medcode LIKE '%T12%'",
                                 "DELETE FROM dbo.tbdsProvee WHERE prvemp LIKE 'T12%'"}
            ' The statements run one by one in the listed order, and no error is caught here.
            Entorno.Sql(t)
        Next
    End Sub

    Sub Proveedor(codigo As String, empresa As String, Optional ruc As String = "1790012344001")
        Entorno.Sql("INSERT INTO dbo.tbdsProvee (prvruc,prvcod,prvtip,prvemp,prvrep,prvali,prvdir,prvmail,prvcasi,prvpais,prvrgs,prvprov,prvciu,prvfonoa,prvfonob,prvfonoc,prvfonop,prvobs,prvsecu) " &
                    "VALUES (@a,@b,'PV',@c,'ANA T12',@c,'CALLE 1','-','-','ECUADOR','SIERRA','PICHINCHA','QUITO','-','-','-','-','-','12345678')", ruc, codigo, empresa)
    End Sub

    ''' <summary>A frame as FrmProdArmazon leaves it: brand with its group letter, product, net prices and the branch stock.</summary>
    Sub Armazon(codigo As String, marca As String, grupo As String, neto As Decimal, cantidad As Integer, local As String)
        ' Each brand is registered once. A later call for the same brand finds its ARM/MRK row and
        ' skips both inserts, so the brand keeps the letter of its first call.
        If Fila("SELECT 1 FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MRK' AND prdnombre=@a", marca) Is Nothing Then
            Entorno.Sql("INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('ARM','MRK',@a)", marca)
            Entorno.Sql("INSERT INTO dbo.tbdsProduMarks (prdmrk,prdsgl) VALUES (@a,@b)", marca, grupo)
        End If
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar,prdmode,prdmater,prdprove,prdadic) VALUES ('ARMAZONES',@a,@b,'-',@c,'T12 MODELO','T12 ACETATO','-','NO')", grupo, codigo, marca)
        ' The minimum is 80 % of the net price: 100 gives 80 and 50 gives 40. Both values are net,
        ' without VAT.
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES ('ARMAZONES',@a,@b,@c,@d,@e)", marca, grupo, codigo, neto, neto * 0.8D)
        ' Stock goes only to the given branch, and no kardex row is written; the transfer and
        ' existing-code tests rely on that.
        Entorno.Sql("INSERT INTO dbo.tbdsProdStock (prdscate,prdsmarca,prdsgrupo,prdscode,prdscanti,prdslocal) VALUES ('ARMAZONES',@a,@b,@c,@d,@e)", marca, grupo, codigo, cantidad, local)
    End Sub

    Sub Kardex(codigo As String, marca As String, documento As String, ingreso As Integer, egreso As Integer, total As Integer)
        ' The line is written at Principal in group Z, stamped with now(). krdtipo is INGRESO when
        ' ingreso > 0 and EGRESO otherwise, and krdcanti is the larger of the two. So (5, 0) gives
        ' INGRESO with 5, and (0, 1) gives EGRESO with 1.
        Entorno.Sql("INSERT INTO dbo.tbdsKardex (krdfec,krdlocal,krddocu,krdmarca,krdgrupo,krdcode,krding,krdegr,krdtotal,krdtipo,krdcanti) " &
                    "VALUES (now(),'Principal',@a,@b,'Z',@c,@d,@e,@f,@g,@h)", documento, marca, codigo, ingreso, egreso, total,
                    If(ingreso > 0, "INGRESO", "EGRESO"), Math.Max(ingreso, egreso))
    End Sub

    ''' <summary>Default prices (with VAT) of a frame group letter.</summary>
    Sub GrupoPrecios(letra As String, mayor As Decimal, minimo As Decimal)
        ' Deleting the letter's row first leaves a single price row for that letter, however often
        ' tests call this.
        Entorno.Sql("DELETE FROM dbo.tbdsProArmCos WHERE paccode=@a", letra)
        Entorno.Sql("INSERT INTO dbo.tbdsProArmCos (paccode,pacmay,pacmin) VALUES (@a,@b,@c)", letra, mayor, minimo)
    End Sub

    ''' <summary>The first row of a query, its columns joined by "|" (numbers with a point), Nothing when there is none.</summary>
    Function Fila(texto As String, ParamArray valores() As Object) As String
        ' A new connection is opened from the SyvonoKloud setting for each call and closed when
        ' the call returns.
        Using cn As New Data.SqlClient.SqlConnection(Global.Zenveza.Look.My.MySettings.Default.SyvonoKloud)
            cn.Open()
            Using cmd As New Data.SqlClient.SqlCommand(texto, cn)
                For i As Integer = 0 To valores.Length - 1
                    ' Parameters are named by position: the first value is @a and the third is @c,
                    ' continuing up the alphabet.
                    cmd.Parameters.AddWithValue("@" & ChrW(AscW("a"c) + i), valores(i))
                Next
                Using r = cmd.ExecuteReader()
                    ' When no row exists the result is Nothing, which the tests check with
                    ' Assert.Null.
                    If Not r.Read() Then Return Nothing
                    ' Invariant culture writes decimals with a point, so money reads back as
                    ' 100.00 while the screens show 112,00. A DBNull column converts to an empty
                    ' string, and Trim strips surrounding spaces so values compare to plain
                    ' literals.
                    Return String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) Convert.ToString(r(i), Globalization.CultureInfo.InvariantCulture).Trim()))
                End Using
            End Using
        End Using
    End Function

    ''' <summary>Clicks a check box or option as the mouse does (it toggles, then Click runs).</summary>
    Sub Pulsar(control As Control)
        ' The protected OnClick is called through reflection so that handlers wired to Click run.
        ' Setting Checked alone does not raise Click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks a cell of a grid (CellClick).</summary>
    Sub Celda(grilla As DataGridView, columna As Integer, fila As Integer)
        ' The protected OnCellClick is invoked with the column index first and then the row index,
        ' so CellClick handlers run as they would for that cell.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grilla, New Object() {New DataGridViewCellEventArgs(columna, fila)})
    End Sub
End Module
