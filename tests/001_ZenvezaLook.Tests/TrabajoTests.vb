Imports Zenveza.Look

''' <summary>
''' Jobs around the work order: visual therapy with its printout, budgets, a new work order with
''' its payments and printout, sale below the minimum price with the supervisor's key, and the
''' order reprint.
''' </summary>
<Collection("Programa")>
Public Class TrabajoTests

    ''' <summary>
    ''' Plans a visual therapy. Its exercise and procedure rows are removed through the patient's
    ''' therapies before the therapies themselves, since the subqueries find them there. A patient
    ''' with an exam showing convergence insufficiency is then seeded. Loading the patient fills the
    ''' diagnosis. Choosing exercise TV001 shows its time and objectives, and a demand and procedure
    ''' PRC0001 are picked. Registering is refused until the next date is set, then succeeds, and
    ''' leaving prints the plan.
    ''' </summary>
    <Fact>
    Public Sub VisualTherapyIsPlannedWithItsExercisesAndPrinted()
        Ventas.Limpiar()
        Entorno.Sql("DELETE FROM dbo.tbdsOrdTerEjer WHERE trdcode IN (SELECT trpcode FROM dbo.tbdsOrdTerapia WHERE trppaci='PC:99070')")
        Entorno.Sql("DELETE FROM dbo.tbdsOrdEjerPro WHERE trpcode IN (SELECT trpcode FROM dbo.tbdsOrdTerapia WHERE trppaci='PC:99070')")
        Entorno.Sql("DELETE FROM dbo.tbdsOrdTerapia WHERE trppaci='PC:99070'")
        Entorno.Sql("DELETE FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:99070'")
        Entorno.Sql("DELETE FROM dbo.tbdsExaRxFi WHERE rxfcodpaci='PC:99070'")
        Ventas.Paciente("PC:99070", "1710034065", "PEREZ ANA", "-")
        Entorno.Sql("INSERT INTO dbo.tbdsExaGeneral (exacodpaci,exanumisto,exausr,exafechisto,exadiagod,exadiagoi,exacieod,exacieoi,examoti) VALUES ('PC:99070','1','PRUEBAOPT',CURRENT_DATE,'INSUF. CONVERGENCIA','INSUF. CONVERGENCIA','H51.1','H51.1','ORTO')")
        Entorno.Sql("INSERT INTO dbo.tbdsExaRxFi (rxfcodpaci,rxfnumisto,rxfodesf,rxfodcyl,rxfodeje,rxfodav,rxfodavc,rxfoiesf,rxfoicyl,rxfoieje,rxfoiav,rxfoiavc) VALUES ('PC:99070','1','+0.50','-','-','20/20','20/20','+0.50','-','-','20/20','20/20')")
        Dim numero As String = Nothing
        Dim tablas As Dictionary(Of String, DataTable) = Nothing
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton11.PerformClick()
                               Dim f As FrmOrdenTerapia = p.MdiChildren.OfType(Of FrmOrdenTerapia)().Single()
                               ' The therapy number is read as soon as the screen opens, and the
                               ' checks below look up the saved rows by it.
                               numero = f.TxtTerapia.Text
                               f.TxtNomcli.Text = "PEREZ ANA / PC:99070"
                               ' PerformClick does nothing on a disabled button, so BtnBuscli is
                               ' enabled first to let its handler load the typed patient.
                               f.BtnBuscli.Enabled = True
                               f.BtnBuscli.PerformClick()
                               Assert.Equal("INSUF. CONVERGENCIA", f.TxtDiagod.Text)
                               ' The exercise is found by the start of its list text rather than
                               ' by a fixed index, so other exercises in the table do not move it.
                               f.LstEjer.SelectedIndex = f.LstEjer.Items.Cast(Of Object)().ToList().FindIndex(Function(i) CStr(i).StartsWith("TV001"))
                               Ventas.Pulsar(f.LstEjer)
                               ' The exercise's time and objectives are checked on tab 1 of the
                               ' board.
                               f.tablero.SelectedIndex = 1
                               Assert.Equal("10 min.", f.LblTime.Text)
                               Assert.Contains("MEJORAR LA CONVERGENCIA", f.LstObj.Items.Cast(Of Object)().Select(Function(i) CStr(i)))
                               f.LstDema.SetSelected(0, True)
                               f.LstProce.SetSelected(f.LstProce.Items.Cast(Of Object)().ToList().FindIndex(Function(i) CStr(i).StartsWith("PRC0001")), True)
                               f.BtnRegistrar.PerformClick()
                               ' The first Registrar has no next date, so it only raises this
                               ' message.
                               Assert.Contains("AUN NO SE HA SELECCIONADO LA PROXIMA FECHA DE LA TERAPIA", Entorno.Mensajes)
                               f.DtpFecha.Value = Today.AddDays(7)
                               f.BtnRegistrar.PerformClick()
                               ' Ventas.Informe returns the tables of the named report, keyed by
                               ' table name, for the report opened by the given action. Here that
                               ' action is Salir.
                               tablas = Ventas.Informe("rptiTerapias", Sub() f.BtnSalir.PerformClick())
                           End Sub)
        ' The next date is stored as chosen, seven days from today.
        Assert.Equal("PC:99070|" & Today.AddDays(7).ToString("yyyy-MM-dd"), Ventas.Fila("SELECT trppaci, to_char(trpfecx,'YYYY-MM-DD') FROM dbo.tbdsOrdTerapia WHERE trpcode=@a", numero))
        Assert.Equal("TV001|CORDON DE BROCK|10 min.|CORDON CON TRES CUENTAS", Ventas.Fila("SELECT trdejer, trim(trdnom), trdtime, trdmater FROM dbo.tbdsOrdTerEjer WHERE trdcode=@a", numero))
        Assert.Equal("PRC0001", Ventas.Fila("SELECT trpprode FROM dbo.tbdsOrdEjerPro WHERE trpcode=@a", numero))
        ' The printed report's exercise table carries the saved therapy number.
        Assert.Equal(numero, CStr(tablas("dbo.tbdsOrdTerEjer").Rows(0)("trdcode")))
    End Sub

    ''' <summary>
    ''' Two therapies are seeded for one patient. The first holds measurements and progress MEJORA.
    ''' The second holds only its code, patient and dates. Selecting the first and then the second
    ''' must show "-" and no MEJORA, so choosing a therapy does not keep the values of the one
    ''' before.
    ''' </summary>
    <Fact>
    Public Sub PastTherapyWithoutMeasurementsDoesNotShowThePreviousTherapysValues()
        Ventas.Limpiar()
        Entorno.Sql("DELETE FROM dbo.tbdsOrdTerapia WHERE trppaci='PC:99071'")
        Entorno.Sql("DELETE FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:99071'")
        Entorno.Sql("DELETE FROM dbo.tbdsExaRxFi WHERE rxfcodpaci='PC:99071'")
        Ventas.Paciente("PC:99071", "1710034065", "PEREZ ANA", "-")
        Entorno.Sql("INSERT INTO dbo.tbdsExaGeneral (exacodpaci,exanumisto,exausr,exafechisto,exadiagod,exadiagoi,exacieod,exacieoi,examoti) VALUES ('PC:99071','1','PRUEBAOPT',CURRENT_DATE,'INSUF. CONVERGENCIA','INSUF. CONVERGENCIA','H51.1','H51.1','ORTO')")
        Entorno.Sql("INSERT INTO dbo.tbdsExaRxFi (rxfcodpaci,rxfnumisto,rxfodesf,rxfodcyl,rxfodeje,rxfodav,rxfodavc,rxfoiesf,rxfoicyl,rxfoieje,rxfoiav,rxfoiavc) VALUES ('PC:99071','1','+0.50','-','-','20/20','20/20','+0.50','-','-','20/20','20/20')")
        Entorno.Sql("INSERT INTO dbo.tbdsOrdTerapia (trpcode,trppaci,trpfec,trpfecx,agvodvl,agvoivl,agvodvc,agvoivc,dsvodmed,dsvodeje,dsvodbase,dsvoimed,dsvoieje,dsvoibase," &
                    "rsod,osod,rtod,oiod,riod,rsoi,osoi,rtoi,oioi,rioi,trpprog) VALUES ('TRP:9971','PC:99071',LOCALTIMESTAMP,CURRENT_DATE,'20/40','20/40','20/30','20/30'," &
                    "'2','90','UP','2','90','UP','-','-','-','-','-','-','-','-','-','-','MEJORA')")
        ' The second therapy row sets only its key columns, leaving every measurement to the table
        ' defaults.
        Entorno.Sql("INSERT INTO dbo.tbdsOrdTerapia (trpcode,trppaci,trpfec,trpfecx) VALUES ('TRP:9972','PC:99071',LOCALTIMESTAMP,CURRENT_DATE)")
        Try
            Ventas.EnPrincipal(Sub(p)
                                   p.ToolStripButton11.PerformClick()
                                   Dim f As FrmOrdenTerapia = p.MdiChildren.OfType(Of FrmOrdenTerapia)().Single()
                                   f.TxtNomcli.Text = "PEREZ ANA / PC:99071"
                                   f.BtnBuscli.Enabled = True
                                   f.BtnBuscli.PerformClick()
                                   For Each terapia As String In {"TRP:9971", "TRP:9972"}
                                       f.LstTera.SelectedIndex = f.LstTera.Items.Cast(Of Object)().ToList().FindIndex(Function(i) CStr(i).StartsWith(terapia))
                                       Ventas.Pulsar(f.LstTera)
                                       If terapia = "TRP:9971" Then Assert.Equal("20/40", f.AgvOdl.Text)
                                   Next
                                   Assert.Equal("-", f.AgvOdl.Text)
                                   Assert.NotEqual("MEJORA", f.TxtProgre.Text)
                               End Sub)
        Finally
            Entorno.Sql("DELETE FROM dbo.tbdsOrdTerapia WHERE trppaci='PC:99071'")
        End Try
    End Sub

    ''' <summary>
    ''' SelectedIndex -1 followed by a click is the same as clicking the empty part of the list. The
    ''' therapy code box must stay empty, so the handler ignores the lack of a selection.
    ''' </summary>
    <Fact>
    Public Sub ClickingTheBlankSpaceOfTheTherapyListPicksNothing()
        Ventas.Limpiar()
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripButton11.PerformClick()
                               Dim f As FrmOrdenTerapia = p.MdiChildren.OfType(Of FrmOrdenTerapia)().Single()
                               f.LstEjer.SelectedIndex = -1
                               Ventas.Pulsar(f.LstEjer)
                               Assert.Equal(String.Empty, f.TxtCoter.Text)
                           End Sub)
    End Sub
    ''' <summary>A patient with one exam (history 1, far vision) and a frame Z9980 of 57,50 + VAT in stock at Principal.</summary>
    Friend Shared Sub PacienteConExamen(paciente As String, Optional armazon As String = "Z9980")
        ' After Ventas.Limpiar, removes the patient's history counter, exams, order measurements
        ' and order lines, plus PRUEBA users' temporary sales, before the orders themselves. The
        ' measurement and line deletes find their rows through tbdsOrdTrabajo. It then seeds
        ' history counter 2, exam history 1 for far vision, and the frame at 57.50 with a 40
        ' minimum and 5 units at Principal. With the configured VAT these show as 64,40 and 44,80,
        ' which is 57.50 and 40 times 1.12.
        Ventas.Limpiar()
        For Each t As String In {"DELETE FROM dbo.tbdsHistonum WHERE codpaciente=@a", "DELETE FROM dbo.tbdsExaGeneral WHERE exacodpaci=@a",
                                 "DELETE FROM dbo.tbdsExaRxFi WHERE rxfcodpaci=@a", "DELETE FROM dbo.tbdsExaRxAn WHERE rxacodpaci=@a", "DELETE FROM dbo.tbdsExaAgv WHERE agvcodpaci=@a",
                                 "DELETE FROM dbo.tbdsVtaTemp WHERE vtmpcodeusr LIKE 'PRUEBA%'", "DELETE FROM dbo.tbdsOrdMedidas WHERE odtmednum IN (SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@a)"}
            Entorno.Sql(t, paciente)
        Next
        Entorno.Sql("DELETE FROM dbo.tbdsOrdDetalle WHERE odtdetord IN (SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@a)", paciente)
        Entorno.Sql("DELETE FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@a", paciente)
        Ventas.Paciente(paciente, "1710034065", "PEREZ ANA", "-")
        Entorno.Sql("INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES (@a, 2)", paciente)
        Entorno.Sql("INSERT INTO dbo.tbdsExaGeneral (exacodpaci,exanumisto,exausr,exafechisto,exadiagod,exadiagoi,exacieod,exacieoi,examoti,exatpvis,exalenod,exalenoi,exalenodl,exalenoil) " &
                    "VALUES (@a,'1','PRUEBAOPT',CURRENT_DATE,'MIOPIA','MIOPIA','H52.1','H52.1','ORTO','Visión Lejana','-','-','-','-')", paciente)
        Entorno.Sql("INSERT INTO dbo.tbdsExaRxFi (rxfcodpaci,rxfnumisto,rxfodesf,rxfodcyl,rxfodeje,rxfodav,rxfodavc,rxfoiesf,rxfoicyl,rxfoieje,rxfoiav,rxfoiavc,rxfaoav,rxfaoavc,rxfdp,rxfalt,rxfadd,rxfodvalp,rxfodejep,rxfodbasep,rxfoivalp,rxfoiejep,rxfoibasep) " &
                    "VALUES (@a,'1','-1.25','-0.50','180°','20/20','20/20','-1.00','-','-','20/20','20/20','20/20','20/20','62','-','-','-','-','-','-','-','-')", paciente)
        Entorno.Sql("INSERT INTO dbo.tbdsExaRxAn VALUES (@a,'1','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-','-')", paciente)
        Entorno.Sql("INSERT INTO dbo.tbdsExaAgv (agvcodpaci,agvnumisto,agvod,agvoi,agvodc,agvoic) VALUES (@a,'1','20/40','20/40','20/20','20/20')", paciente)
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar) VALUES ('ARMAZONES','Z',@a,'ARMAZON PRUEBA','ZMARCA')", armazon)
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES ('ARMAZONES','ZMARCA','Z',@a,57.50,40)", armazon)
        Entorno.Sql("INSERT INTO dbo.tbdsProdStock (prdscate,prdsmarca,prdsgrupo,prdscode,prdscanti,prdslocal) VALUES ('ARMAZONES','ZMARCA','Z',@a,5,'Principal')", armazon)
    End Sub

    ''' <summary>Opens a new work order from the toolbar, logs the seller in and loads the patient and the frame.</summary>
    Friend Shared Function NuevaOrden(p As MdiPrincipal, paciente As String, Optional armazon As String = "Z9980") As FrmOrdenTrabajo
        ' Far vision is chosen before the frame code. Enter on the code then loads the frame as
        ' the only product line.
        Dim f As FrmOrdenTrabajo = OrdenDelPaciente(p, paciente)
        Ventas.Pulsar(f.OptVla)
        f.TxtProducto.Text = armazon
        Entorno.Teclear(f.TxtProducto, ChrW(13))
        Return f
    End Function

    ''' <summary>Opens a work order for the patient, as PRUEBAVEN in the main branch.</summary>
    Friend Shared Function OrdenDelPaciente(p As MdiPrincipal, paciente As String) As FrmOrdenTrabajo
        ' The seller's usraut flag is reset to 0 before the password is typed.
        ' SharedSalesAccountIsRefusedWithoutStayingSignedIn treats 0 as not signed in.
        Entorno.Sql("UPDATE dbo.tbdsUsuarios SET usraut=0 WHERE usremp='PRUEBAVEN'")
        p.ToolStripButton2.PerformClick()
        Dim f As FrmOrdenTrabajo = p.MdiChildren.OfType(Of FrmOrdenTrabajo)().Single()
        ' ven2024 is PRUEBAVEN's key, and Enter signs the seller in. The main branch, the order
        ' type and the patient then follow in that order.
        f.TxtPass.Text = "ven2024"
        Entorno.Teclear(f.TxtPass, ChrW(13))
        f.optPrin.Checked = True
        Ventas.Pulsar(f.OptOrden)
        f.TxtPaciente.Text = "PEREZ ANA / " & paciente
        f.BtnPaciente.PerformClick()
        Return f
    End Function

    ''' <summary>Pays the whole order in cash and registers it; returns its number.</summary>
    Friend Shared Function PagarEnEfectivo(f As FrmOrdenTrabajo) As String
        ' The cash box is read-only on the form, so the test opens it before typing. Paying
        ' exactly the total leaves 0 owed, and the order is stored CANCELADO, as the discount test
        ' checks. The order number is read after Registrar.
        Ventas.Pulsar(f.ChkEfectivo)
        f.TxtEfectivo.ReadOnly = False
        f.TxtEfectivo.Text = f.TxtTotal.Text
        Entorno.Teclear(f.TxtEfectivo, ChrW(13))
        Ventas.Presionar(f.BtnRegistrar)
        Return f.TxtOrden.Text
    End Function

    ''' <summary>
    ''' Frame total 64,40. Paying 30,00 in cash leaves 64,40 − 30,00 = 34,40, so the order stays
    ''' PENDIENTE. The stock goes from 5 to 4. One EFECTIVO payment of 30.00 is stored. The
    ''' far-vision measurements of exam 1 (spheres -1.25 and -1.00, cylinder -0.50, DP 62) are
    ''' copied into tbdsOrdMedidas. Printing afterwards must produce a report for the same order
    ''' number.
    ''' </summary>
    <Fact>
    Public Sub NewWorkOrderIsRegisteredWithItsPaymentStockAndPrintout()
        PacienteConExamen("PC:99080")
        Dim orden As String = Nothing
        Dim tablas As Dictionary(Of String, DataTable) = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = NuevaOrden(p, "PC:99080")
                               Assert.Equal("-1.25", f.RxfodEsf.Text)
                               Assert.Equal(1, f.DtgvProductos.Rows.Count)
                               Assert.Equal("64,40", f.TxtTotal.Text)
                               Ventas.Pulsar(f.ChkEfectivo)
                               f.TxtEfectivo.ReadOnly = False
                               f.TxtEfectivo.Text = "30,00"
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               Assert.Equal("34,40", f.TxtSaldo.Text)
                               Ventas.Presionar(f.BtnRegistrar)
                               orden = f.TxtOrden.Text
                               tablas = Ventas.Informe("rptiOrdendeTrabajo", Sub() Ventas.Presionar(f.BtnPrinter))
                           End Sub)
        Assert.StartsWith("ODT:", orden)
        Assert.Equal("PC:99080|Ord. Trabajo|64.40|30.00|34.40|PENDIENTE", Ventas.Fila("SELECT ordcodcli, ordtip, ordtotal, ordabono, ordsaldo, ordcondi FROM dbo.tbdsOrdTrabajo WHERE ordnum=@a", orden))
        Assert.Equal("Z9980|1|64.40", Ventas.Fila("SELECT odtdetcode, odtdetcanti, odtdettotal FROM dbo.tbdsOrdDetalle WHERE odtdetord=@a AND odtdetcate='ARMAZONES'", orden))
        Assert.Equal("4", Ventas.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z9980'"))
        Assert.Equal("EFECTIVO|30.00", Ventas.Fila("SELECT tdetpgformpag, tdetpgvalor FROM dbo.tbdsOrdDetPag WHERE tdetpgdocu=@a", orden))
        Assert.Equal("Visión Lejana|-1.25|-0.50|-1.00|62", Ventas.Fila("SELECT odtmedtipo, odtmedrxfodesf, odtmedrxfodcyl, odtmedrxfoiesf, odtmedrxfdp FROM dbo.tbdsOrdMedidas WHERE odtmednum=@a", orden))
        Assert.Equal(orden, CStr(tablas("dbo.tbdsOrdTrabajo").Rows(0)("ordnum")))
    End Sub
    ''' <summary>Discount on the frame line (64,40 with VAT, minimum 44,80) through the change box, the key typed in FrmAutorizar.</summary>
    Private Shared Sub Descontar(f As FrmOrdenTrabajo, descuento As String, clave As String)
        ' Cell 4 of row 0 selects the frame line. The discount is typed with Enter. EnDialogo
        ' answers FrmAutorizar if that dialog opens, with the given key. BtnCambi then applies the
        ' change. 64,40 − 25,00 = 39,40 is below the 44,80 minimum and needs a key, while 64,40 −
        ' 10,00 = 54,40 does not.
        Ventas.Celda(f.DtgvProductos, 4, 0)
        f.TxtDestocambi.Text = descuento
        Entorno.Teclear(f.TxtDestocambi, ChrW(13))
        Ventas.EnDialogo(f, "FrmAutorizar", Sub(a)
                                                DirectCast(a, FrmAutorizar).TxtKey.Text = clave
                                                DirectCast(a, FrmAutorizar).BtnAceptar.PerformClick()
                                            End Sub)
        Ventas.Presionar(f.BtnCambi)
    End Sub

    ''' <summary>
    ''' adm2024 is the key that Keyuser maps to PRUEBAADM. With it the 25,00 discount goes through:
    ''' the line total in column 8 becomes 39,40. Paying that in cash leaves the order CANCELADO
    ''' with 0.00 owed, and the line stores the 25.00 discount.
    ''' </summary>
    <Fact>
    Public Sub SaleBelowTheMinimumPriceGoesThroughWithTheSupervisorKey()
        PacienteConExamen("PC:99081", "Z9981")
        Dim orden As String = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = NuevaOrden(p, "PC:99081", "Z9981")
                               Descontar(f, "25,00", "adm2024")
                               Assert.Equal(39.4D, CDec(f.DtgvProductos.Rows(0).Cells(8).Value))
                               orden = PagarEnEfectivo(f)
                           End Sub)
        Assert.Equal("0.00|CANCELADO", Ventas.Fila("SELECT ordsaldo, ordcondi FROM dbo.tbdsOrdTrabajo WHERE ordnum=@a", orden))
        Assert.Equal("39.40|25.00", Ventas.Fila("SELECT odtdettotal, odtdetdescu FROM dbo.tbdsOrdDetalle WHERE odtdetord=@a AND odtdetcate='ARMAZONES'", orden))
    End Sub

    <Fact>
    Public Sub DiscountBelowTheMinimumIsRefusedWithoutTheSupervisorKeyAndAllowedAboveIt()
        PacienteConExamen("PC:99082", "Z9982")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = NuevaOrden(p, "PC:99082", "Z9982")
                               Descontar(f, "25,00", "clave1")
                               Assert.Contains("ERROR: LAS CLAVES NO COINCIDEN", Entorno.Mensajes)
                               Assert.Equal(64.4D, CDec(f.DtgvProductos.Rows(0).Cells(8).Value))
                               Descontar(f, "25,00", "todolove")
                               Assert.Equal(64.4D, CDec(f.DtgvProductos.Rows(0).Cells(8).Value))
                               Descontar(f, "10,00", "-")
                               Assert.DoesNotContain("ventana FrmAutorizar", Entorno.Mensajes)
                               Assert.Equal(54.4D, CDec(f.DtgvProductos.Rows(0).Cells(8).Value))
                               Assert.Equal(10D, CDec(f.DtgvProductos.Rows(0).Cells(7).Value))
                               Ventas.Presionar(f.BtnSalir)
                           End Sub)
    End Sub
    ''' <summary>
    ''' Seeds lens ZL9901 at a price of 40 with a 30 minimum. Its price of 40 shows as 44,80 with
    ''' VAT. The budget screen is filled with the far-vision Rx, and the lens is chosen from the
    ''' list for the right eye. The frame is added as option 1. Leaving the budget opens a work
    ''' order that already holds the Rx, far vision and the lens line. The seller then signs in
    ''' again, completes the order and pays in cash. The frame stock drops from 5 to 4, and a kardex
    ''' exit of 1 is logged under the order number.
    ''' </summary>
    <Fact>
    Public Sub BudgetOfLensAndFrameBecomesAnOrderThatLowersStockAndPrints()
        PacienteConExamen("PC:99083", "Z9983")
        Entorno.Sql("INSERT INTO dbo.tbdsProduLentes (lenid,lencate,lencode,lenprov,lendise,lensubdi,lentipo,lencondi,lenmarkA,lennombre,lenmater,lenclase,lencolorA,lencolorB,lencolorC,lenprotA,lenprotB,lenestate,lenindi) " &
                    "VALUES (99901,'LENTES','ZL9901','PR.30001','MONOFOCALES','TERMINADO','STOCK','0','ZLENS','ZLENTE PRUEBA','POLICARBONATO','-','BLANCO','-','-','ANTIREFLEJO','-','ACTIVO','1.59')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenMed (medcode,medesflmi,medesflma,medesfcylmi,medesfcylma,medcylmi,medcylma,medaddlmi,medaddlma,medtlmi,medtlma,medpris) VALUES ('ZL9901','-','-','-','-','-','-','-','-','-','-','-')")
        Entorno.Sql("INSERT INTO dbo.tbdsProLenValo (valcode,valcosto,valprecio,valmini,valaux) VALUES ('ZL9901',10,40,30,'-')")
        Dim orden As String = Nothing
        Dim tablas As Dictionary(Of String, DataTable) = Nothing
        Ventas.EnPrincipal(Sub(p)
                               Entorno.Sql("UPDATE dbo.tbdsUsuarios SET usraut=0 WHERE usremp='PRUEBAVEN'")
                               p.ToolStripButton9.PerformClick()
                               Dim b As FrmOrdenPresu = p.MdiChildren.OfType(Of FrmOrdenPresu)().Single()
                               b.TxtPass.Text = "ven2024"
                               Entorno.Teclear(b.TxtPass, ChrW(13))
                               Assert.Equal("PRUEBAVEN", b.TxtUsrp.Text)
                               Ventas.Pulsar(b.OptVlejos)
                               b.RxfodEsf.Text = "-1.25" : b.RxfodCyl.Text = "-0.50" : b.RxfodEje.Text = "180°"
                               b.RxfoiEsf.Text = "-1.00" : b.RxfoiCyl.Text = "-" : b.RxfoiEje.Text = "-"
                               Ventas.Presionar(b.BtnLenteDer)
                               ' The lens row is found by its code in column 16, so other lenses
                               ' in the list do not change which row is clicked.
                               Dim fila As Integer = b.DtgvTipos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(16).Value) = "ZL9901").Index
                               Ventas.Celda(b.DtgvTipos, 0, fila)
                               Ventas.Presionar(b.BtnSelDer)
                               Assert.Equal("44,80", b.LblPre1.Text)
                               b.TxtCode.Text = "Z9983"
                               Ventas.Presionar(b.BtnOpc1)
                               Ventas.Presionar(b.BtnSalir)
                               ' Only the work order is left among the MDI children after the
                               ' budget closes, so Single() finds the one the budget opened.
                               Dim f As FrmOrdenTrabajo = p.MdiChildren.OfType(Of FrmOrdenTrabajo)().Single()
                               f.TxtPass.Text = "ven2024"
                               Entorno.Teclear(f.TxtPass, ChrW(13))
                               Assert.Equal("-1.25", f.RxfodEsf.Text)
                               ' The carried-over order must have far vision (OptVla) chosen, as
                               ' set on the budget.
                               Assert.True(f.OptVla.Checked)
                               Dim lente As DataGridViewRow = f.DtgvProductos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(4).Value) = "ZL9901")
                               Assert.Equal("LENTES", CStr(lente.Cells(2).Value))
                               Assert.Equal(44.8D, CDec(lente.Cells(8).Value))
                               f.optPrin.Checked = True
                               Ventas.Pulsar(f.OptOrden)
                               f.TxtPaciente.Text = "PEREZ ANA / PC:99083"
                               f.BtnPaciente.PerformClick()
                               orden = PagarEnEfectivo(f)
                               tablas = Ventas.Informe("rptiOrdendeTrabajo", Sub() Ventas.Presionar(f.BtnPrinter))
                           End Sub)
        Assert.Equal("4", Ventas.Fila("SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode='Z9983'"))
        Assert.Equal("ZMARCA|1|4", Ventas.Fila("SELECT krdmarca, krdegr, krdtotal FROM dbo.tbdsKardex WHERE krddocu=@a", orden))
        Assert.Equal(orden, CStr(tablas("dbo.tbdsOrdTrabajo").Rows(0)("ordnum")))
    End Sub
    ''' <summary>
    ''' Sells certificate EXACM, priced at 20. The order total shows 20,00, the stored price, while
    ''' the frame's 57.50 showed as 64,40. The certificate rows are deleted before seeding and again
    ''' in the Finally. After registering, a dialog is answered with OK. The order number must begin
    ''' with CRT:, and printing must open rptiCertificado without asking for letterhead paper. The
    ''' report's second table carries the exam diagnosis MIOPIA.
    ''' </summary>
    <Fact>
    Public Sub CertificateSaleIsPaidRegisteredAndPrintedOnItsCertificate()
        PacienteConExamen("PC:99084", "Z9984")
        For Each t As String In {"DELETE FROM dbo.tbdsProductos WHERE prdcode='EXACM' AND prdmar='ZPRUEBA'", "DELETE FROM dbo.tbdsProdCostos WHERE prdvcode='EXACM' AND prdvmarca='ZPRUEBA'",
                                 "DELETE FROM dbo.tbdsProdStock WHERE prdscode='EXACM' AND prdsmarca='ZPRUEBA'"}
            Entorno.Sql(t)
        Next
        Entorno.Sql("INSERT INTO dbo.tbdsProductos (prdcate,prdgrupo,prdcode,prdnomdis,prdmar) VALUES ('CERTIFICADO','C','EXACM','CERTIFICADO VISUAL CON MEDIDAS','ZPRUEBA')")
        Entorno.Sql("INSERT INTO dbo.tbdsProdCostos (prdvcate,prdvmarca,prdvgrupo,prdvcode,prdvpreven,prdvpremin) VALUES ('CERTIFICADO','ZPRUEBA','C','EXACM',20,20)")
        Entorno.Sql("INSERT INTO dbo.tbdsProdStock (prdscate,prdsmarca,prdsgrupo,prdscode,prdscanti,prdslocal) VALUES ('CERTIFICADO','ZPRUEBA','C','EXACM',100,'Principal')")
        Dim orden As String = Nothing
        Dim tablas As Dictionary(Of String, DataTable) = Nothing
        Try
            Ventas.EnPrincipal(Sub(p)
                                   Entorno.Sql("UPDATE dbo.tbdsUsuarios SET usraut=0 WHERE usremp='PRUEBAVEN'")
                                   p.ToolStripButton2.PerformClick()
                                   Dim f As FrmOrdenTrabajo = p.MdiChildren.OfType(Of FrmOrdenTrabajo)().Single()
                                   f.TxtPass.Text = "ven2024"
                                   Entorno.Teclear(f.TxtPass, ChrW(13))
                                   f.optPrin.Checked = True
                                   Ventas.Pulsar(f.OptCertificado)
                                   f.TxtPaciente.Text = "PEREZ ANA / PC:99084"
                                   f.BtnPaciente.PerformClick()
                                   f.TxtProducto.Text = "EXACM"
                                   Entorno.Teclear(f.TxtProducto, ChrW(13))
                                   Assert.Equal("20,00", f.TxtTotal.Text)
                                   Ventas.Pulsar(f.ChkEfectivo)
                                   f.TxtEfectivo.ReadOnly = False
                                   f.TxtEfectivo.Text = "20,00"
                                   Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                                   Ventas.Presionar(f.BtnRegistrar)
                                   orden = f.TxtOrden.Text
                                   ' Ventas.Responder answers the dialog on f with OK before
                                   ' printing starts.
                                   Ventas.Responder(f, DialogResult.OK)
                                   tablas = Ventas.Informe("rptiCertificado", Sub() Ventas.Presionar(f.BtnPrinter))
                                   Assert.Contains("ventana rptiCertificado", Entorno.Mensajes)
                                   Assert.DoesNotContain("POR FAVOR, COLOQUE EL DOCUMENTO MEMBRETADO EN IMPRESORA Y HAGA CLICK EN BOTON ACEPTAR", Entorno.Mensajes)
                               End Sub)
        Finally
            Entorno.Sql("DELETE FROM dbo.tbdsProductos WHERE prdcode='EXACM' AND prdmar='ZPRUEBA'")
            Entorno.Sql("DELETE FROM dbo.tbdsProdCostos WHERE prdvcode='EXACM' AND prdvmarca='ZPRUEBA'")
            Entorno.Sql("DELETE FROM dbo.tbdsProdStock WHERE prdscode='EXACM' AND prdsmarca='ZPRUEBA'")
        End Try
        Assert.StartsWith("CRT:", orden)
        Assert.Equal("Certificado|20.00|0.00", Ventas.Fila("SELECT ordtip, ordtotal, ordsaldo FROM dbo.tbdsOrdTrabajo WHERE ordnum=@a", orden))
        Assert.Equal(orden, CStr(tablas("dbo.tbdsOrdTrabajo").Rows(0)("ordnum")))
        Assert.Equal("MIOPIA", CStr(tablas("dbo.tbdsOrdTrabajo1").Rows(0)("exadiagod")))
    End Sub
    ''' <summary>
    ''' Seeds order ODT:99085 with a total of 115, 50 paid, state SOLICITAR and one frame line. The
    ''' reprint screen finds it from the digits 99085. Clicking column 2 of the first row selects
    ''' it. Printing must open rptiOrdendeTrabajo2 and return the order and its line.
    ''' </summary>
    <Fact>
    Public Sub WorkOrderReprintShowsTheOrderAndItsLines()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99085", "1710034065", "PEREZ ANA", "-")
        Ventas.Orden("ODT:99085", "PC:99085", "1710034065", 115D, 50D, "SOLICITAR")
        Ventas.Detalle("ODT:99085", "ARMAZONES", "Z9985", "ARMAZON PRUEBA", 1, 115D, "ARMAZON")
        Dim tablas As Dictionary(Of String, DataTable) = Nothing
        Ventas.EnPrincipal(Sub(p)
                               p.ToolStripMenuItem14.PerformClick()
                               Dim f As FrmReimprime = p.MdiChildren.OfType(Of FrmReimprime)().Single()
                               f.TxtOrden.Text = "99085"
                               f.BtnOdt.PerformClick()
                               Ventas.Celda(f.DtgvOrdenes, 2, 0)
                               tablas = Ventas.Informe("rptiOrdendeTrabajo", Sub() Ventas.Presionar(f.BtnPrinter))
                               Assert.Contains("ventana rptiOrdendeTrabajo2", Entorno.Mensajes)
                           End Sub)
        Assert.Equal("ODT:99085", CStr(tablas("dbo.tbdsOrdTrabajo").Rows(0)("ordnum")))
        ' The line code is compared after Trim.
        Assert.Equal("Z9985", CStr(tablas("dbo.tbdsOrdTrabajo1").Rows(0)("odtdetcode")).Trim())
    End Sub
    ''' <summary>
    ''' Two orders are reprinted one after the other, each patient with one contact-lens exam. The
    ''' second printout's exam table must hold exactly one row, for PC:99091, so the first patient's
    ''' exam is not carried into it.
    ''' </summary>
    <Fact>
    Public Sub WorkOrderReprintOfASecondPatientShowsThatPatientsLensExam()
        Ventas.Limpiar()
        Ventas.Paciente("PC:99087", "1710034065", "PEREZ ANA", "-")
        Ventas.Paciente("PC:99091", "1750000281", "LOPEZ EVA", "-")
        Ventas.Orden("ODT:99087", "PC:99087", "1710034065", 115D, 50D, "SOLICITAR")
        Ventas.Orden("ODT:99091", "PC:99091", "1750000281", 115D, 50D, "SOLICITAR")
        Entorno.Sql("DELETE FROM dbo.tbdsExaLentecon WHERE ktmcodpaci IN ('PC:99087','PC:99091')")
        Entorno.Sql("INSERT INTO dbo.tbdsExaLentecon (ktmcodpaci,ktmnumisto) VALUES ('PC:99087','1'), ('PC:99091','1')")
        Dim tablas As Dictionary(Of String, DataTable) = Nothing
        Try
            Ventas.EnPrincipal(Sub(p)
                                   p.ToolStripMenuItem14.PerformClick()
                                   Dim f As FrmReimprime = p.MdiChildren.OfType(Of FrmReimprime)().Single()
                                   f.TxtOrden.Text = "99087"
                                   f.BtnOdt.PerformClick()
                                   Ventas.Celda(f.DtgvOrdenes, 2, 0)
                                   f.TxtOrden.Text = "99091"
                                   f.BtnOdt.PerformClick()
                                   Ventas.Celda(f.DtgvOrdenes, 2, 0)
                                   tablas = Ventas.Informe("rptiOrdendeTrabajo", Sub() Ventas.Presionar(f.BtnPrinter))
                               End Sub)
        Finally
            Entorno.Sql("DELETE FROM dbo.tbdsExaLentecon WHERE ktmcodpaci IN ('PC:99087','PC:99091')")
        End Try
        Assert.Equal("ODT:99091", CStr(tablas("dbo.tbdsOrdTrabajo").Rows(0)("ordnum")))
        Assert.Equal("PC:99091", CStr(tablas("dbo.tbdsOrdTrabajo4").Rows.Cast(Of DataRow)().Single()("ktmcodpaci")).Trim())
    End Sub
    ''' <summary>
    ''' Creates a VENTASUNO account whose role is Vendedor, with an encrypted key. Signing in with
    ''' it on the work order must be refused with the unregistered-key message and leave GroupBox18
    ''' disabled. usraut must still read 0 afterwards. The three rows are deleted both before and
    ''' after.
    ''' </summary>
    <Fact>
    Public Sub SharedSalesAccountIsRefusedWithoutStayingSignedIn()
        Entorno.Sql("DELETE FROM dbo.tbdsUsuarios WHERE usremp='VENTASUNO'")
        Entorno.Sql("DELETE FROM dbo.tbdsEmpresa WHERE emplog='VENTASUNO'")
        Entorno.Sql("DELETE FROM dbo.tbdsEmpleados WHERE trbusr='VENTASUNO'")
        Entorno.Sql("INSERT INTO dbo.tbdsEmpleados (trbusr,trbced,trbnom,trbapel,trbgen) VALUES ('VENTASUNO','0990000019','VENTAS','UNO','Masculino')")
        Entorno.Sql("INSERT INTO dbo.tbdsEmpresa (emplog,empced,empcrg) VALUES ('VENTASUNO','0990000019','Vendedor')")
        Entorno.Sql("INSERT INTO dbo.tbdsUsuarios (usremp,usrswt,usraut) VALUES ('VENTASUNO',@a,0)", mdlRutinas.Encriptar("vtauno2024"))
        Try
            Ventas.EnPrincipal(Sub(p)
                                   p.ToolStripButton2.PerformClick()
                                   Dim f As FrmOrdenTrabajo = p.MdiChildren.OfType(Of FrmOrdenTrabajo)().Single()
                                   f.TxtPass.Text = "vtauno2024"
                                   Entorno.Teclear(f.TxtPass, ChrW(13))
                                   Assert.Contains("CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO", Entorno.Mensajes)
                                   Assert.False(f.GroupBox18.Enabled)
                               End Sub)
            Assert.Equal("0", Ventas.Fila("SELECT usraut FROM dbo.tbdsUsuarios WHERE usremp='VENTASUNO'"))
        Finally
            Entorno.Sql("DELETE FROM dbo.tbdsUsuarios WHERE usremp='VENTASUNO'")
            Entorno.Sql("DELETE FROM dbo.tbdsEmpresa WHERE emplog='VENTASUNO'")
            Entorno.Sql("DELETE FROM dbo.tbdsEmpleados WHERE trbusr='VENTASUNO'")
        End Try
    End Sub

    ''' <summary>
    ''' A second Enter on the password box, after NuevaOrden has signed in, must keep PRUEBAVEN as
    ''' the user. A partial cash payment of 10,00 enables ChkAutorizado. The authorizer key adm2024
    ''' is entered with Enter twice, and the label must still show PRUEBAADM.
    ''' </summary>
    <Fact>
    Public Sub SellerKeyAndAuthorizerKeyHoldOnASecondEnter()
        PacienteConExamen("PC:99089", "Z9989")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = NuevaOrden(p, "PC:99089", "Z9989")
                               Entorno.Teclear(f.TxtPass, ChrW(13))
                               Assert.Equal("PRUEBAVEN", f.TxtUsuario.Text)
                               Ventas.Pulsar(f.ChkEfectivo)
                               f.TxtEfectivo.ReadOnly = False
                               f.TxtEfectivo.Text = "10,00"
                               Entorno.Teclear(f.TxtEfectivo, ChrW(13))
                               Assert.True(f.ChkAutorizado.Enabled)
                               Ventas.Pulsar(f.ChkAutorizado)
                               f.TxtKeyauthorized.Text = "adm2024"
                               Entorno.Teclear(f.TxtKeyauthorized, ChrW(13))
                               Entorno.Teclear(f.TxtKeyauthorized, ChrW(13))
                               Assert.Equal("PRUEBAADM", f.LblUsrautor.Text)
                               Ventas.Presionar(f.BtnSalir)
                           End Sub)
    End Sub

    ''' <summary>
    ''' A cheque of 100,00 against a 64,40 total must be refused with the exceeds-total message. The
    ''' cheque box must stay at 0,00 and no CHEQUES payment may be stored for PRUEBAVEN.
    ''' </summary>
    <Fact>
    Public Sub ChequeAboveTheOrderTotalIsRefusedAndNotRecorded()
        PacienteConExamen("PC:99086", "Z9986")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = NuevaOrden(p, "PC:99086", "Z9986")
                               Assert.Equal("64,40", f.TxtTotal.Text)
                               Ventas.Pulsar(f.ChkCheque)
                               f.TxtBancos.Text = "BANCO PICHINCHA"
                               f.TxtNcheque.Text = "1234"
                               f.TxtPagos.Text = "100,00"
                               Ventas.Presionar(f.BtnPagos)
                               Assert.Contains("EL VALOR A COBRAR EXCEDE EL MONTO TOTAL." & vbCrLf & "POR FAVOR VERIFICAR VALORES DIGITADOS", Entorno.Mensajes)
                               Assert.Equal("0,00", f.TxtCheque.Text)
                               Ventas.Presionar(f.BtnSalir)
                           End Sub)
        ' The count covers every CHEQUES payment by PRUEBAVEN, not only this order's, so it also
        ' needs no such rows left from other tests.
        Assert.Equal("0", Ventas.Fila("SELECT count(*) FROM dbo.tbdsOrdDetPag WHERE tdetpgusr='PRUEBAVEN' AND tdetpgformpag='CHEQUES'"))
    End Sub

    ''' <summary>
    ''' Same refused cheque of 100,00. The received amount must stay 0,00 and the balance must
    ''' remain the whole 64,40.
    ''' </summary>
    <Fact>
    Public Sub ChequeAboveTheOrderTotalLeavesTheWholeTotalOwed()
        PacienteConExamen("PC:99093", "Z9993")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = NuevaOrden(p, "PC:99093", "Z9993")
                               Ventas.Pulsar(f.ChkCheque)
                               f.TxtBancos.Text = "BANCO PICHINCHA"
                               f.TxtNcheque.Text = "1234"
                               f.TxtPagos.Text = "100,00"
                               Ventas.Presionar(f.BtnPagos)
                               Assert.Equal("0,00|64,40", f.TxtRecibe.Text & "|" & f.TxtSaldo.Text)
                               Ventas.Presionar(f.BtnSalir)
                           End Sub)
    End Sub

    ''' <summary>
    ''' The exam is set to multifocal, and a centring file named after the patient code is written
    ''' as _PC_99088.txt. Each of its lines holds key=right;left. After the file is loaded twice,
    ''' the boxes must hold the right and left IPD (31.5 and 32.0), the NPD sum 30.0 + 30.5 = 60.5,
    ''' and the right-eye values of the other keys. These are the same values one load gives.
    ''' </summary>
    <Fact>
    Public Sub CentringFileLoadedTwiceKeepsTheMeasuresOfTheFile()
        PacienteConExamen("PC:99088", "Z9988")
        Entorno.Sql("UPDATE dbo.tbdsExaGeneral SET exatpvis='Multifocal' WHERE exacodpaci='PC:99088'")
        IO.Directory.CreateDirectory("C:/PDFs")
        IO.File.WriteAllLines("C:/PDFs/_PC_99088.txt", {"IPD=31.5;32.0", "NPD=30.0;30.5", "SEGDHT=18.2;18.4", "SEGHT=20.0;20.1", "HBOX=52.1;52.3", "VBOX=38.0;38.2", "FED=55.0;55.1"})
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = OrdenDelPaciente(p, "PC:99088")
                               Ventas.Pulsar(f.OptMla)
                               Ventas.Presionar(f.BtnCargalente)
                               Ventas.Presionar(f.BtnCargalente)
                               Assert.Equal("31.5|32.0|60.5|18.2|20.0|52.1|38.0|55.0",
                                            String.Join("|", f.TxtNasleder.Text, f.TxtNasleizq.Text, f.TxtInterce.Text, f.TxtAltmder.Text, f.TxtAltcder.Text, f.TxtHbox.Text, f.TxtVbox.Text, f.TxtDiam.Text))
                               Ventas.Presionar(f.BtnSalir)
                           End Sub)
    End Sub

    ''' <summary>
    ''' The exam is set to near vision with an addition of +2.00. Whatever the number of clicks on
    ''' OptVca, the far spheres must take the addition once: -1.25 + 2.00 = +0.75 and -1.00 + 2.00 =
    ''' +1.00. Three clicks must not add it three times.
    ''' </summary>
    <Fact>
    Public Sub NearVisionCheckedAgainAddsTheAdditionToTheFarSphereOnlyOnce()
        PacienteConExamen("PC:99092", "Z9992")
        Entorno.Sql("UPDATE dbo.tbdsExaGeneral SET exatpvis='Visión Cercana' WHERE exacodpaci='PC:99092'")
        Entorno.Sql("UPDATE dbo.tbdsExaRxFi SET rxfadd='+2.00' WHERE rxfcodpaci='PC:99092'")
        Ventas.EnPrincipal(Sub(p)
                               Dim f As FrmOrdenTrabajo = OrdenDelPaciente(p, "PC:99092")
                               Ventas.Pulsar(f.OptVca)
                               Ventas.Pulsar(f.OptVca)
                               Ventas.Pulsar(f.OptVca)
                               Assert.Equal("+0.75|+1.00", f.RxfodEsf.Text & "|" & f.RxfoiEsf.Text)
                               Ventas.Presionar(f.BtnSalir)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Copies tbdsCadenas to t12cadenas and empties it. Opening the therapy screen must then raise
    ''' at least one error message, and activating the screen again must not add any. The Finally
    ''' copies the rows back and drops the copy.
    ''' </summary>
    <Fact>
    Public Sub TherapyScreenWithoutItsCounterShowsTheErrorOnlyOnceWhenActivatedAgain()
        Ventas.Limpiar()
        Entorno.Sql("DROP TABLE IF EXISTS dbo.t12cadenas")
        Entorno.Sql("SELECT * INTO dbo.t12cadenas FROM dbo.tbdsCadenas")
        Entorno.Sql("DELETE FROM dbo.tbdsCadenas")
        Try
            Ventas.EnPrincipal(Sub(p)
                                   p.ToolStripButton11.PerformClick()
                                   Dim f As FrmOrdenTerapia = p.MdiChildren.OfType(Of FrmOrdenTerapia)().Single()
                                   ' The message count right after opening is the baseline that
                                   ' the second activation is compared against.
                                   Dim mensajes As Integer = Entorno.Mensajes.Count
                                   Assert.NotEqual(0, mensajes)
                                   ' Closing the error box activates the screen again (Windows does; Mono's box does not).
                                   Entorno.Activar(f)
                                   Assert.Equal(mensajes, Entorno.Mensajes.Count)
                               End Sub)
        Finally
            Entorno.Sql("INSERT INTO dbo.tbdsCadenas SELECT * FROM dbo.t12cadenas")
            Entorno.Sql("DROP TABLE dbo.t12cadenas")
        End Try
    End Sub
End Class
