Imports System.Drawing
Imports Zenveza.Look

''' <summary>
''' Company, staff, payroll and agreement companies: each job opened from the main window as
''' the menu does. Test staff have surnames ZNOMINA*, cédulas 17500002xx and users *NOMINA*;
''' agreement companies ZNOMINA*; patients PC:96xxx.
''' </summary>
<Collection("Programa")>
Public Class PersonalTests

    ''' <summary>
    ''' Limpiar runs first so rows left by an earlier run with the same cédula, user or patient code
    ''' cannot make the registration collide or the row queries at the end return stale values.
    ''' </summary>
    <Fact>
    Public Sub EmployeeIsRegisteredWithPhotoChildEmergencyContactAndRole()
        Personal.Limpiar()
        ' Put where a user puts pictures, then the program is started again.
        Personal.Imagen("C:/Brirovan Team/CalroTec/ResourceBox/Fotos/nueva.jpg", Color.Red)
        Entorno.Preparar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   ' Clicking the menu item opens the employee form as a child of
                                   ' the main window; Single() fails the test unless exactly one
                                   ' such child exists.
                                   p.MnuEmploy.PerformClick()
                                   Dim f As FrmEmpleados = p.MdiChildren.OfType(Of FrmEmpleados)().Single()
                                   f.TxtCedula.Text = "1750000201"
                                   f.TxtApellidos.Text = "ZNOMINA ROJAS"
                                   f.TxtNombres.Text = "ANA LUCIA"
                                   f.DtpFechaNac.Value = New Date(1990, 5, 10)
                                   ' Choosing the married state is what unlocks the spouse field,
                                   ' so the ReadOnly check must come after the state is chosen and
                                   ' before the spouse name is typed.
                                   f.CmbEstado.SelectedItem = "CASAD@"
                                   Assert.False(f.TxtConyugue.ReadOnly)
                                   f.TxtConyugue.Text = "LUIS ZNOMINA"
                                   f.CmbSexo.SelectedItem = "Femenino"
                                   f.TxtCiudad.Text = "PUYO"
                                   f.TxtDireccion.Text = "CALLE ATAHUALPA"
                                   ' The picture is named before the photo button is clicked, so
                                   ' the dialog opened by BtnFoto yields nueva.jpg; the row
                                   ' checked at the end stores the cédula plus .jpg, not the
                                   ' picked name.
                                   Entorno.Archivo = "nueva.jpg"
                                   f.BtnFoto.PerformClick()
                                   ' BtnAceptar generates the user key the form shows; the same
                                   ' key is later expected in trbusr, emplog and usremp, so all
                                   ' three tables are tied to it.
                                   f.BtnAceptar.PerformClick()
                                   Assert.Equal("ALZNOMINA1", f.TxtUsr.Text)
                                   f.TxtHijos.Text = "1"
                                   ' Teclear sends the Enter key, which is how the form moves on
                                   ' from each field; only typing Text would skip the handlers
                                   ' that act on Enter.
                                   Entorno.Teclear(f.TxtHijos, ChrW(13))
                                   f.TxtNomhijos.Text = "LUCAS ZNOMINA"
                                   Entorno.Teclear(f.TxtNomhijos, ChrW(13))
                                   Entorno.Teclear(f.DtpHijos, ChrW(13))
                                   f.BtnHijos.PerformClick()
                                   ' GroupBox2 holds the emergency contact; it is expected to be
                                   ' enabled only once the children step is confirmed.
                                   Assert.True(f.GroupBox2.Enabled)
                                   f.TxtNomerge.Text = "MARIA ZNOMINA"
                                   f.CmbParen.SelectedItem = "MAMÁ"
                                   f.BtnEmer.PerformClick()
                                   f.TxtPsw.Text = "clave13"
                                   Entorno.Teclear(f.TxtPsw, ChrW(13))
                                   f.CmbCargo.SelectedItem = "Vendedor"
                                   f.CmbContrato.SelectedItem = "Tiempo Completo"
                                   f.TxtSueldo.Text = "600"
                                   Entorno.Teclear(f.TxtSueldo, ChrW(13))
                                   ' IESS is 9,45 % of the wage: 600 × 0,0945 = 56,70. The form
                                   ' shows a comma as decimal separator, while Fila returns a
                                   ' point.
                                   Assert.Equal("56,70", f.TxtIess.Text)
                                   ' Pulsar goes through OnClick so the check box toggles and its
                                   ' Click handler recomputes the extras, which setting Checked
                                   ' alone would not run.
                                   Personal.Pulsar(f.chkDter)
                                   ' The thirteenth wage is a twelfth of the wage: 600 / 12 =
                                   ' 50,00.
                                   Assert.Equal("50,00", f.TxtDtercer.Text)
                                   ' Net pay is wage minus IESS plus the ticked extra: 600 − 56,70
                                   ' + 50,00 = 593,30.
                                   Assert.Equal("593,30", f.TxtSalario.Text)
                                   f.BtnRegistro.PerformClick()
                                   Assert.Contains("¿DESEA INGRESAR OTRO EMPLEADO?", Entorno.Mensajes)
                               Finally
                                   ' Disposing in Finally closes the main window even when an
                                   ' assertion fails, so the next test gets a fresh default
                                   ' instance from My.Forms.
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The alias joins the first given name with the first surname word, and trbfoto is the
        ' cédula plus .jpg whatever file was picked.
        Assert.Equal("ZNOMINA ROJAS|ANA LUCIA|ALZNOMINA1|ANA ZNOMINA|CASAD@|LUIS ZNOMINA|1750000201.jpg|MARIA ZNOMINA|MAMÁ",
                     Personal.Fila("SELECT trbapel, trbnom, trbusr, trbalis, trbcivil, trbconyu, trbfoto, trbemer, trbpare FROM dbo.tbdsEmpleados WHERE trbced='1750000201'"))
        Assert.Equal("LUCAS ZNOMINA", Personal.Fila("SELECT hjenombres FROM dbo.tbdsEmpleHijos WHERE hjecedu='1750000201'"))
        ' Only the thirteenth box was ticked, so empdter is SI and the fourteenth and reserve-fund
        ' flags stay NO; the wage comes back as 600.00 through Fila's invariant format.
        Assert.Equal("Vendedor|Tiempo Completo|600.00|NO|SI|NO|ALZNOMINA1",
                     Personal.Fila("SELECT empcrg, empctt, empsue, empdcua, empdter, empfon, emplog FROM dbo.tbdsEmpresa WHERE empced='1750000201'"))
        ' The key is stored only in its encrypted form, so the expected value comes from running
        ' the same routine on the typed key.
        Assert.Equal(mdlRutinas.Encriptar("clave13"), Personal.Fila("SELECT usrswt FROM dbo.tbdsUsuarios WHERE usremp='ALZNOMINA1'"))
        ' The photo is where the program reads photos, readable as the picture picked.
        Using b As New Bitmap(Image.FromFile(mdlVariables.pathfotosemploy & "1750000201.jpg"))
            ' JPEG is lossy, so the middle pixel is checked against bounds near pure red instead
            ' of an exact colour.
            Dim c As Color = b.GetPixel(8, 8)
            Assert.True(c.R > 200 AndAlso c.G < 60 AndAlso c.B < 60)
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeWithAKnownCedulaIsRefused()
        Personal.Limpiar()
        ' The cédula is inserted beforehand so the form meets a number that already exists.
        Personal.Empleado("ANOMINA01", "1750000211", "ZNOMINA PAZ", "ANA", "Vendedor", 500D, "NO", "NO", "NO", "clv211")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.MnuEmploy.PerformClick()
                                   Dim f As FrmEmpleados = p.MdiChildren.OfType(Of FrmEmpleados)().Single()
                                   ' Assigning the text alone triggers the check: the form warns
                                   ' and clears the field without any key press or button.
                                   f.TxtCedula.Text = "1750000211"
                                   Assert.Contains("NÚMERO DE IDENTIFICACIÓN YA EXISTE", Entorno.Mensajes)
                                   Assert.Equal(String.Empty, f.TxtCedula.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' A count of 1 shows the refused cédula added no second employee row.
        Assert.Equal("1", Personal.Fila("SELECT count(*) FROM dbo.tbdsEmpleados WHERE trbced='1750000211'"))
    End Sub

    <Fact>
    Public Sub StaffReportListsTheStaffWithRoleAndFiltersBySurname()
        Personal.Limpiar()
        ' Two staff are inserted with different surnames so both the full list and the surname
        ' filter can be checked.
        Personal.Empleado("ANOMINA01", "1750000221", "ZNOMINA PAZ", "ANA", "Vendedor", 500D, "NO", "NO", "NO", "clv221")
        Personal.Empleado("BNOMINA01", "1750000222", "ZNOMINB RUIZ", "BETO", "Optómetra", 700D, "NO", "NO", "NO", "clv222")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.Mnureperson.PerformClick()
                                   Dim f As SrptEmpleados = p.MdiChildren.OfType(Of SrptEmpleados)().Single()
                                   ' The row is found by the cédula in column 2 rather than by
                                   ' position, since other staff may be listed too.
                                   Dim fila As DataGridViewRow = f.DtgvEmpleados.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(2).Value) = "1750000222")
                                   ' FormattedValue gives the wage as the grid shows it, 700,00
                                   ' with a comma; Value would give the raw number.
                                   Assert.Equal("ZNOMINB RUIZ|BETO|Optómetra|700,00", String.Join("|", fila.Cells(0).Value, fila.Cells(1).Value, fila.Cells(4).Value, fila.Cells(6).FormattedValue))
                                   ' The search button is clicked before typing, and the list is
                                   ' filtered as TxtBuscar changes, with no further click.
                                   f.BtnBuscar.PerformClick()
                                   f.TxtBuscar.Text = "ZNOMINA"
                                   ' "ZNOMINA" matches the first surname but not "ZNOMINB RUIZ",
                                   ' so the total drops to 1 and only cédula …221 remains.
                                   Assert.Equal("1", f.LblTotal.Text)
                                   Assert.Equal("1750000221", f.DtgvEmpleados.Rows(0).Cells(2).Value)
                                   f.TxtBuscar.Text = "ZNOMINX"
                                   ' A surname nobody has empties the grid entirely.
                                   Assert.Equal(0, f.DtgvEmpleados.Rows.Count)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub PayrollSlipAddsTheMonthlyExtrasDeductsIessAdvancesAndPurchasesAndIsPrinted()
        Personal.Limpiar()
        Personal.Empleado("PNOMINA01", "1750000231", "ZNOMINA PAZ", "ANA", "Vendedor", 600D, "SI", "SI", "SI", "clv231")
        ' The slip covers the previous month, so dates are built from a day in that month; the
        ' 10th exists in every month.
        Dim mes As Date = Today.AddMonths(-1)
        Dim enmes As New Date(mes.Year, mes.Month, 10)
        Personal.Adelanto("PNOMINA01", enmes, "ADELANTO", 50D)
        Personal.Adelanto("PNOMINA01", enmes, "FALTANTE", 10D)
        ' An advance dated today falls outside last month, so it must neither enter the slip nor
        ' be marked collected.
        Personal.Adelanto("PNOMINA01", Today, "ADELANTO", 99D)
        ' A one-instalment purchase of 30 and a 100 purchase deferred over 3 instalments of 33,33,
        ' with nothing paid yet on either.
        Personal.Compra("PNOMINA01", enmes, "FAC-1", "UN MES", 30D, 1, 0, 30D, 30D)
        Personal.Compra("PNOMINA01", enmes, "FAC-2", "DIFERIDO", 100D, 3, 0, 33.33D, 100D)
        Dim informe As Dictionary(Of String, DataTable) = Nothing
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem20.PerformClick()
                                   Dim f As FrmRoles = p.MdiChildren.OfType(Of FrmRoles)().Single()
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA PAZ ANA - 1750000231")
                                   ' No message is expected, since no slip exists yet for this
                                   ' employee and month.
                                   Assert.Empty(Entorno.Mensajes)
                                   ' The form's month is last month's name in the current culture,
                                   ' upper-cased.
                                   Assert.Equal(UCase(MonthName(mes.Month)), f.TxtMes.Text)
                                   ' 14th: basic wage 460 / 12; 13th: 600 / 12; reserve fund 8,33 %; IESS 9,45 %.
                                   Assert.Equal({"38,33", "50,00", "49,98", "56,70"}, {f.TxtDCua.Text, f.TxtDter.Text, f.TxtFondo.Text, f.TxtIess.Text})
                                   ' Advances add both kinds dated last month, 50 + 10 = 60,00;
                                   ' purchases take one instalment each, 30,00 + 33,33 = 63,33.
                                   Assert.Equal({"60,00", "63,33"}, {f.TxtAdel.Text, f.TxtCompra.Text})
                                   ' Income 600 + 38,33 + 50,00 + 49,98 = 738,31; deductions 56,70
                                   ' + 60,00 + 63,33 = 180,03; net 738,31 − 180,03 = 558,28.
                                   Assert.Equal({"738,31", "180,03", "558,28"}, {f.TxtTotalI.Text, f.TxtTotalE.Text, f.LblRecibe.Text})
                                   ' EnVentana is set before printing so the report window opened
                                   ' by BtnPrinter has its grids captured into informe.
                                   Entorno.EnVentana = Sub(v) informe = Personal.Tablas(v)
                                   f.BtnPrinter.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The stored month uses the es-EC month name in upper case, the year is the current one,
        ' and every amount matches the form's figures in point format.
        Assert.Equal(UCase(New Globalization.CultureInfo("es-EC").DateTimeFormat.GetMonthName(mes.Month)) & "|" & Today.Year & "|600.00|38.33|50.00|49.98|56.70|63.33|60.00|738.31|180.03|558.28",
                     Personal.Fila("SELECT rolmes, rolanio, rolsbasi, roldcua, roldter, rolfon, rolies, rolcomp, roladel, rolin, roleg, roltot FROM dbo.tbdsRoles WHERE rolusr='PNOMINA01'"))
        ' The report reads the saved slip, so its total is the same 558,28.
        Assert.Equal("558.28", Convert.ToString(informe("dbo.tbdsRoles").Rows(0)("roltot"), Globalization.CultureInfo.InvariantCulture))
        ' The report row also carries the employee's surname, so the slip is joined with the
        ' employee data.
        Assert.Equal("ZNOMINA PAZ", informe("dbo.tbdsRoles").Rows(0)("trbapel"))
        ' The second report table holds one row.
        Assert.Equal(1, informe("dbo.tbdsRoles1").Rows.Count)
        ' Ordered by amount 10, 50, 99: the two advances of last month are collected by the slip
        ' and today's stays pending.
        Assert.Equal("COBRADO|COBRADO|PENDIENTE", Personal.Fila("SELECT string_agg(adlest, '|' ORDER BY adltotal) FROM dbo.tbdsAdelFalta WHERE adlusr='PNOMINA01'"))
        ' The single instalment of FAC-1 is paid: one instalment counted, balance 30 − 30 = 0,
        ' state CANCELADO.
        Assert.Equal("1|0.00|CANCELADO", Personal.Fila("SELECT buynumcuota, buysaldo, buyestado FROM dbo.tbdsComprasPerso WHERE buycode='PNOMINA01' AND buyfactu='FAC-1'"))
        ' FAC-2 has one of three instalments paid: 100 − 33,33 = 66,67 left, still pending.
        Assert.Equal("1|66.67|33.33|PENDIENTE", Personal.Fila("SELECT buynumcuota, buysaldo, buyvalpag, buyestado FROM dbo.tbdsComprasPerso WHERE buycode='PNOMINA01' AND buyfactu='FAC-2'"))
    End Sub

    <Fact>
    Public Sub PayrollWithoutMonthlyExtrasTakesOtherIncomeAndDeductionsAndRefusesASecondSlip()
        Personal.Limpiar()
        Personal.Empleado("PNOMINA02", "1750000232", "ZNOMINA LUNA", "EVA", "Vendedor", 500D, "NO", "NO", "NO", "clv232")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem20.PerformClick()
                                   Dim f As FrmRoles = p.MdiChildren.OfType(Of FrmRoles)().Single()
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA LUNA EVA - 1750000232")
                                   ' With all extras set to NO only IESS is charged: 500 × 0,0945
                                   ' = 47,25.
                                   Assert.Equal({"0,00", "0,00", "0,00", "47,25"}, {f.TxtDCua.Text, f.TxtDter.Text, f.TxtFondo.Text, f.TxtIess.Text})
                                   f.TxtOin.Text = "20"
                                   ' Other income is typed and confirmed with Enter, which is when
                                   ' totals are recomputed.
                                   Entorno.Teclear(f.TxtOin, ChrW(13))
                                   f.TxtOeg.Text = "12,75"
                                   Entorno.Teclear(f.TxtOeg, ChrW(13))
                                   ' Income 500 + 20 = 520,00; deductions 47,25 + 12,75 = 60,00;
                                   ' net 520 − 60 = 460,00.
                                   Assert.Equal({"520,00", "60,00", "460,00"}, {f.TxtTotalI.Text, f.TxtTotalE.Text, f.LblRecibe.Text})
                                   f.BtnPrinter.PerformClick()
                                   ' BtnNuevo clears the form so the same employee can be chosen
                                   ' again and the check for an existing slip runs anew.
                                   f.BtnNuevo.PerformClick()
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA LUNA EVA - 1750000232")
                                   Assert.Contains("EL ROL DEL TRABAJADOR YA FUE REALIZADO", Entorno.Mensajes)
                                   ' Printing stays disabled for an employee whose slip for the
                                   ' month is done.
                                   Assert.False(f.BtnPrinter.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' A count of 1 shows the second attempt saved nothing, and the one row holds the other
        ' income, other deduction and net of the first print.
        Assert.Equal("1|20.00|12.75|460.00", Personal.Fila("SELECT count(*), max(roloin), max(roloeg), max(roltot) FROM dbo.tbdsRoles WHERE rolusr='PNOMINA02'"))
    End Sub

    <Fact>
    Public Sub PayrollSlipPrintsOnlyThisYearsSlipWhenTheMonthHasOneFromAnEarlierYear()
        Personal.Limpiar()
        Personal.Empleado("PNOMINA03", "1750000233", "ZNOMINA SOTO", "RUTH", "Vendedor", 500D, "NO", "NO", "NO", "clv233")
        Dim informe As Dictionary(Of String, DataTable) = Nothing
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem20.PerformClick()
                                   Dim f As FrmRoles = p.MdiChildren.OfType(Of FrmRoles)().Single()
                                   ' A slip for the same month but last year is inserted after the
                                   ' form opens and before the employee is chosen, so the check on
                                   ' choosing has to tell the years apart.
                                   Entorno.Sql("INSERT INTO dbo.tbdsRoles (rolusr, rolmes, rolanio, roltot) VALUES ('PNOMINA03', @a, @b, 123.45)",
                                               UCase(MonthName(Today.AddMonths(-1).Month)), Today.Year - 1)
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA SOTO RUTH - 1750000233")
                                   ' No refusal is expected, since the existing slip is from
                                   ' another year.
                                   Assert.Empty(Entorno.Mensajes)
                                   Entorno.EnVentana = Sub(v) informe = Personal.Tablas(v)
                                   f.BtnPrinter.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The report lists one row only, this year's slip, even though the same month has an older
        ' one.
        Assert.Equal(1, informe("dbo.tbdsRoles").Rows.Count)
        ' 500 − 47,25 IESS = 452,75, the new slip's net, not the 123,45 of the older one.
        Assert.Equal("452.75", Convert.ToString(informe("dbo.tbdsRoles").Rows(0)("roltot"), Globalization.CultureInfo.InvariantCulture))
    End Sub

    <Fact>
    Public Sub PayrollOfASecondEmployeeChosenWithoutNewCountsOnlyTheirAdvancesAndPurchases()
        Personal.Limpiar()
        Personal.Empleado("PNOMINA04", "1750000234", "ZNOMINA VERA", "LUZ", "Vendedor", 500D, "NO", "NO", "NO", "clv234")
        Personal.Empleado("PNOMINA05", "1750000235", "ZNOMINA YEPEZ", "OMAR", "Vendedor", 500D, "NO", "NO", "NO", "clv235")
        Dim mes As Date = Today.AddMonths(-1)
        Dim enmes As New Date(mes.Year, mes.Month, 10)
        ' Each employee has advances of their own, and only the first also has a purchase.
        Personal.Adelanto("PNOMINA04", enmes, "ADELANTO", 50D)
        Personal.Compra("PNOMINA04", enmes, "FAC-5", "UN MES", 30D, 1, 0, 30D, 30D)
        Personal.Adelanto("PNOMINA05", enmes, "ADELANTO", 20D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem20.PerformClick()
                                   Dim f As FrmRoles = p.MdiChildren.OfType(Of FrmRoles)().Single()
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA VERA LUZ - 1750000234")
                                   ' The second employee is chosen straight after the first, with
                                   ' no BtnNuevo between them.
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA YEPEZ OMAR - 1750000235")
                                   ' Only the second employee's 20,00 advance appears and no
                                   ' purchase; the first employee's 50 and 30 are not carried
                                   ' over.
                                   Assert.Equal({"20,00", "0,00"}, {f.TxtAdel.Text, f.TxtCompra.Text})
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub PayrollOfAnEmployeeWhoseSlipIsDoneCannotBePrintedAfterAnotherEmployeeWasLoaded()
        Personal.Limpiar()
        Personal.Empleado("PNOMINA06", "1750000236", "ZNOMINA ZAMBRANO", "IVAN", "Vendedor", 500D, "NO", "NO", "NO", "clv236")
        Personal.Empleado("PNOMINA07", "1750000237", "ZNOMINA ZURITA", "NORA", "Vendedor", 500D, "NO", "NO", "NO", "clv237")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem20.PerformClick()
                                   Dim f As FrmRoles = p.MdiChildren.OfType(Of FrmRoles)().Single()
                                   ' Only the second employee gets a slip for last month of this
                                   ' year; the first has none, so loading the first leaves
                                   ' printing enabled.
                                   Entorno.Sql("INSERT INTO dbo.tbdsRoles (rolusr, rolmes, rolanio, roltot) VALUES ('PNOMINA07', @a, @b, 452.75)",
                                               UCase(MonthName(Today.AddMonths(-1).Month)), Today.Year)
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA ZAMBRANO IVAN - 1750000236")
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA ZURITA NORA - 1750000237")
                                   ' Choosing the employee with a slip after one without must
                                   ' still refuse and disable printing, not keep the state of the
                                   ' one loaded before.
                                   Assert.Contains("EL ROL DEL TRABAJADOR YA FUE REALIZADO", Entorno.Mensajes)
                                   Assert.False(f.BtnPrinter.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub AdvanceIsRequestedWithTheEmployeeKeyAndListedWithItsTotals()
        Personal.Limpiar()
        Personal.Empleado("ANOMINA02", "1750000241", "ZNOMINA SOL", "LUIS", "Vendedor", 500D, "NO", "NO", "NO", "clv241")
        ' Advance of 40 and shortfall of 7,50 on earlier days, plus a deferred purchase with one
        ' of three instalments paid and a one-month purchase noted as LENTES.
        Personal.Adelanto("ANOMINA02", Today.AddDays(-3), "ADELANTO", 40D)
        Personal.Adelanto("ANOMINA02", Today.AddDays(-2), "FALTANTE", 7.5D)
        Personal.Compra("ANOMINA02", Today, "FAC-3", "DIFERIDO", 90D, 3, 1, 30D, 60D)
        Personal.Compra("ANOMINA02", Today, "FAC-4", "UN MES", 45D, 1, 0, 45D, 45D, "LENTES")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem2.PerformClick()
                                   Dim s As SrptAdelantos = p.MdiChildren.OfType(Of SrptAdelantos)().Single()
                                   ' The employee's key, not a user name, identifies them; Enter
                                   ' looks it up against the encrypted keys.
                                   s.TxtPass.Text = "clv241"
                                   Entorno.Teclear(s.TxtPass, ChrW(13))
                                   Assert.Equal("ZNOMINA SOL", s.TxtApelploy.Text)
                                   ' The request screen totals the pending advance and shortfall:
                                   ' 40 + 7,50 = 47,50.
                                   Assert.Equal("47,50", s.LblTotal.Text)
                                   s.TxtDetalle.Text = "PASAJES"
                                   s.TxtValor.Text = "25,50"
                                   ' The amount is confirmed with Enter before BtnAceptar, as in
                                   ' the other forms.
                                   Entorno.Teclear(s.TxtValor, ChrW(13))
                                   s.BtnAceptar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   s.Close()

                                   p.ToolStripMenuItem3.PerformClick()
                                   Dim f As FrmAdelantos = p.MdiChildren.OfType(Of FrmAdelantos)().Single()
                                   ' Picking the user in the combo loads every total for that user
                                   ' at once.
                                   f.CmbUsuario.SelectedItem = "ANOMINA02"
                                   ' Advances 40 + 25,50 = 65,50; the shortfall 7,50 stands alone;
                                   ' purchase 30,00 is the instalment of FAC-3; lenses 45,00; the
                                   ' total 140,50 is 65,50 + 30,00 + 45,00.
                                   Assert.Equal({"65,50", "7,50", "30,00", "45,00", "140,50"}, {f.TxtAdelanto.Text, f.TxtFaltante.Text, f.TxtCompra.Text, f.TxtLentes.Text, f.LblTotal.Text})
                                   Personal.Pulsar(f.OptAdelanto)
                                   ' Only ADELANTO rows are listed, the 40 and the new 25,50; the
                                   ' shortfall is left out.
                                   Assert.Equal(2, f.DtgvAdela.Rows.Count)
                                   Assert.Equal("65,50", f.LblSaldo.Text)
                                   Personal.Pulsar(f.OptComprasm)
                                   ' With one of three instalments paid, the next one shown is
                                   ' 2/3.
                                   Assert.Equal("2/3", f.DtgvAdela.Rows(0).Cells(4).Value)
                                   ' The balance for purchases is the 60,00 left on FAC-3.
                                   Assert.Equal("60,00", f.LblSaldo.Text)
                                   Personal.Pulsar(f.OptLentesm)
                                   Assert.Equal("0,00", f.LblSaldo.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The new advance is stored as pending with the detail typed and today's date.
        Assert.Equal("ADELANTO|PASAJES|25.50|PENDIENTE|" & Today.ToString("yyyy-MM-dd"),
                     Personal.Fila("SELECT adltipo, adldetal, adltotal, adlest, to_char(adlfecha, 'YYYY-MM-DD') FROM dbo.tbdsAdelFalta WHERE adlusr='ANOMINA02' AND adldetal='PASAJES'"))
    End Sub

    <Fact>
    Public Sub AdvancesStayListedOnASecondEnterAndWithoutAPhoto()
        Personal.Limpiar()
        Personal.Empleado("ANOMINA03", "1750000259", "ZNOMINA RIO", "ANA", "Vendedor", 500D, "NO", "NO", "NO", "clv259")
        ' The photo Empleado wrote is removed so the screen must load the employee without a
        ' picture file.
        IO.File.Delete(IO.Path.Combine(IO.Directory.GetCurrentDirectory(), mdlVariables.pathfotosemploy & "1750000259.jpg"))
        Personal.Adelanto("ANOMINA03", Today.AddDays(-1), "ADELANTO", 12D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem2.PerformClick()
                                   Dim s As SrptAdelantos = p.MdiChildren.OfType(Of SrptAdelantos)().Single()
                                   s.TxtPass.Text = "clv259"
                                   Entorno.Teclear(s.TxtPass, ChrW(13))
                                   ' Enter is pressed a second time on purpose; the data must
                                   ' still load once, not fail or double.
                                   Entorno.Teclear(s.TxtPass, ChrW(13))
                                   ' The total is still 12,00 after the second Enter, so the
                                   ' advance is not counted twice.
                                   Assert.Equal({"ZNOMINA RIO", "12,00"}, {s.TxtApelploy.Text, s.LblTotal.Text})
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub AdvanceWithAnUnknownKeyIsRefused()
        Personal.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem2.PerformClick()
                                   Dim s As SrptAdelantos = p.MdiChildren.OfType(Of SrptAdelantos)().Single()
                                   s.TxtPass.Text = "nadie13"
                                   ' No employee has this key, since Limpiar removed the test
                                   ' users and none was inserted.
                                   Entorno.Teclear(s.TxtPass, ChrW(13))
                                   Assert.Contains("CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO", Entorno.Mensajes)
                                   ' A refused key leaves the user field empty and the accept
                                   ' button disabled, so nothing can be saved for it.
                                   Assert.Equal(String.Empty, s.TxtUsuario.Text)
                                   Assert.False(s.BtnAceptar.Enabled)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub StaffPurchaseIsRecordedInInstalmentsAndCollected()
        Personal.Limpiar()
        Personal.Empleado("CNOMINA01", "1750000251", "ZNOMINA MAR", "RAUL", "Vendedor", 500D, "NO", "NO", "NO", "clv251")
        Personal.Adelanto("CNOMINA01", Today.AddDays(-1), "ADELANTO", 20D)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.MnuBuyemploy.PerformClick()
                                   Dim f As FrmCompraPerso = p.MdiChildren.OfType(Of FrmCompraPerso)().Single()
                                   ' Choosing the employee fills the user key shown on the form.
                                   Personal.Elegir(f.CmbEmploy, "ZNOMINA MAR RAUL - 1750000251")
                                   Assert.Equal("CNOMINA01", f.lblUsuario.Text)
                                   f.TxtLocal.Text = "ZNOMINA LOCAL"
                                   f.TxtFactura.Text = "001-001-77"
                                   f.TxtTotal.Text = "90,00"
                                   ' The total is confirmed with Enter before the payment form and
                                   ' instalments are set.
                                   Entorno.Teclear(f.TxtTotal, ChrW(13))
                                   f.TxtObserva.Text = "GAFAS"
                                   f.CmbForma.SelectedItem = "DIFERIDO"
                                   f.Cuotas.Value = 3
                                   ' Three instalments of a 90 purchase: 90 / 3 = 30,00 each.
                                   Assert.Equal("30,00", f.TxtPagos.Text)
                                   f.BtnIngresa.PerformClick()
                                   ' Right after recording, nothing has been collected, so the
                                   ' balance is the full 90,00.
                                   Assert.Equal("90,00", f.LblSaldo.Text)
                                   ' The purchase row and the pending advance row are ticked in
                                   ' their check columns before collecting.
                                   f.DtgvListado.Rows(0).Cells("Column1").Value = True
                                   f.DtgvAdelanto.Rows(0).Cells("Column2").Value = True
                                   f.BtnCobrar.PerformClick()
                                   ' Collecting takes one instalment: 90 − 30 = 60,00 remaining.
                                   Assert.Equal("60,00", f.LblSaldo.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' The purchase row shows one of three instalments paid, 60.00 left, still pending, marked
        ' to discount, with the month of payment as the es-EC month name of today.
        Assert.Equal("EM:0001|ZNOMINA LOCAL|COMPRAS|90.00|DIFERIDO|3|1|30.00|60.00|PENDIENTE|SI|" & UCase(New Globalization.CultureInfo("es-EC").DateTimeFormat.GetMonthName(Today.Month)),
                     Personal.Fila("SELECT buyemp, buylocal, buytipo, buyvalor, buypago, buycuotas, buynumcuota, buyvalpag, buysaldo, buyestado, buydescontar, buyfechapago FROM dbo.tbdsComprasPerso WHERE buycode='CNOMINA01'"))
        ' The ticked advance is marked collected along with the instalment.
        Assert.Equal("COBRADO", Personal.Fila("SELECT adlest FROM dbo.tbdsAdelFalta WHERE adlusr='CNOMINA01'"))
    End Sub

    <Fact>
    Public Sub CertificateOptometristIsChangedOnTheChosenExam()
        Personal.Limpiar()
        Personal.Empleado("ONOMINA01", "1750000261", "ZNOMINA OJO", "IRIS", "Optómetra", 800D, "NO", "NO", "NO", "clv261")
        Personal.Empleado("ONOMINA02", "1750000262", "ZNOMINA VISTA", "TEO", "Optómetra", 800D, "NO", "NO", "NO", "clv262")
        ' Two exams of one patient by the same optometrist, HS:0001 dated before HS:0002.
        Entorno.Sql("INSERT INTO dbo.tbdsExaGeneral (exacodpaci, exanumisto, exausr, exafechisto) VALUES ('PC:96001','HS:0001','ONOMINA01',@a), ('PC:96001','HS:0002','ONOMINA01',@b)",
                    New Date(2026, 3, 2, 9, 30, 0), New Date(2026, 6, 8, 16, 45, 0))
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem6.PerformClick()
                                   Dim f As FrmCambioCerti = p.MdiChildren.OfType(Of FrmCambioCerti)().Single()
                                   ' The search text has the patient's name and code separated by
                                   ' " / ".
                                   f.TxtBuscar.Text = "PACIENTE PRUEBA / PC:96001"
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal(2, f.CmbFechas.Items.Count)
                                   ' Of the two dates listed, index 1 is the one the assertions
                                   ' tie to HS:0001.
                                   f.CmbFechas.SelectedIndex = 1
                                   Assert.Empty(Entorno.Mensajes)
                                   Assert.Equal("HS:0001", f.TxtHistory.Text)
                                   ' The current optometrist is shown as first given name and
                                   ' first surname word.
                                   Assert.Equal("IRIS ZNOMINA", f.LblUsr.Text)
                                   f.CmbUsr.SelectedItem = "TEO ZNOMINA"
                                   f.BtnCambiar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Only the chosen exam changes optometrist; HS:0002 keeps the original one.
        Assert.Equal("HS:0001=ONOMINA02|HS:0002=ONOMINA01", Personal.Fila("SELECT string_agg(exanumisto || '=' || exausr, '|' ORDER BY exanumisto) FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:96001'"))
    End Sub

    <Fact>
    Public Sub CustomMessageTextIsSaved()
        ' The single row of custom messages is read first so Finally can put both texts back
        ' whatever the test does.
        Dim antes As String = Personal.Fila("SELECT msjcontrol || '|' || msjcumples FROM dbo.tbdsMensajesPer")
        Try
            Entorno.EnPantalla(Sub()
                                   Dim p As MdiPrincipal = Personal.Principal()
                                   Try
                                       p.ToolStripMenuItem24.PerformClick()
                                       Dim f As FrmPerMensajes = p.MdiChildren.OfType(Of FrmPerMensajes)().Single()
                                       ' Choosing the birthday option loads its stored text into
                                       ' the box, compared below with spaces trimmed.
                                       Personal.Pulsar(f.OptCumples)
                                       Assert.Equal(antes.Split("|"c)(1).Trim(), f.TxtTexto.Text)
                                       f.TxtTexto.Text = "FELIZ CUMPLEAÑOS DE PARTE DE ZNOMINA"
                                       f.BtnRegis.PerformClick()
                                       ' Saving closes the form, so IsDisposed shows the register
                                       ' went through.
                                       Assert.True(f.IsDisposed)
                                   Finally
                                       p.Dispose()
                                   End Try
                               End Sub)
            ' Only the birthday text changes; the other message stays as it was.
            Assert.Equal(antes.Split("|"c)(0) & "|FELIZ CUMPLEAÑOS DE PARTE DE ZNOMINA", Personal.Fila("SELECT msjcontrol || '|' || msjcumples FROM dbo.tbdsMensajesPer"))
        Finally
            ' The saved texts are written back even when an assertion fails, so other runs see the
            ' original messages.
            Entorno.Sql("UPDATE dbo.tbdsMensajesPer SET msjcontrol=@a, msjcumples=@b", antes.Split("|"c)(0), antes.Split("|"c)(1))
        End Try
    End Sub

    <Fact>
    Public Sub SignatureAndStampAreRegisteredForTheEmployeeKey()
        Personal.Limpiar()
        Personal.Empleado("ONOMINA03", "1750000271", "ZNOMINA CRUZ", "ELSA", "Optómetra", 800D, "NO", "NO", "NO", "clv271")
        ' Both pictures are written under the program's images path with distinct colours, so each
        ' stored image can be told apart later.
        Personal.Imagen("C:/Brirovan Team/CalroTec/ResourceBox/Imagenes/znomfirma.png", Color.Blue)
        Personal.Imagen("C:/Brirovan Team/CalroTec/ResourceBox/Imagenes/znomsello.png", Color.Lime)
        ' Preparar runs after the pictures exist, as in the first test.
        Entorno.Preparar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem21.PerformClick()
                                   Dim f As FrmFirmasySellos = p.MdiChildren.OfType(Of FrmFirmasySellos)().Single()
                                   ' The employee key typed here and confirmed with Enter selects
                                   ' whose signature is registered.
                                   f.TxtPaciente.Text = "clv271"
                                   Entorno.Teclear(f.TxtPaciente, ChrW(13))
                                   Assert.Equal("ONOMINA03", f.LblUsuario.Text)
                                   f.TxtUsuario.Text = "DRA. ELSA ZNOMINA"
                                   f.TxtTitulo.Text = "OPTOMETRA"
                                   Entorno.Archivo = "znomfirma.png"
                                   f.BtnFirma.PerformClick()
                                   Entorno.Archivo = "znomsello.png"
                                   f.BtnSello.PerformClick()
                                   ' The file dialog closing activates the screen again.
                                   Entorno.Activar(f)
                                   ' BtnRegistrar saves name, title and both pictures together.
                                   f.BtnRegistrar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("DRA. ELSA ZNOMINA|OPTOMETRA", Personal.Fila("SELECT rfsNomi, rfsTitu FROM dbo.tbdsSignaPrint WHERE rfsUsr='ONOMINA03'"))
        ' PNG is lossless, so the middle pixel must equal the drawn colour exactly.
        Assert.Equal(Color.Blue.ToArgb(), Personal.ColorDe("SELECT rfsSigna FROM dbo.tbdsSignaPrint WHERE rfsUsr='ONOMINA03'").ToArgb())
        Assert.Equal(Color.Lime.ToArgb(), Personal.ColorDe("SELECT rfsPrint FROM dbo.tbdsSignaPrint WHERE rfsUsr='ONOMINA03'").ToArgb())
    End Sub

    <Fact>
    Public Sub SignatureAndStampFromAnotherFolderWithDotsInTheirNamesAreTheFilesPicked()
        Personal.Limpiar()
        Personal.Empleado("ONOMINA03", "1750000271", "ZNOMINA CRUZ", "ELSA", "Optómetra", 800D, "NO", "NO", "NO", "clv271")
        ' Names with several dots are written in the working folder, away from the program's
        ' images path, and Imagen returns their full paths.
        Dim firma As String = Personal.Imagen("znom.firma.v2.png", Color.Blue)
        Dim sello As String = Personal.Imagen("znom.sello.v2.png", Color.Lime)
        Entorno.Preparar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem21.PerformClick()
                                   Dim f As FrmFirmasySellos = p.MdiChildren.OfType(Of FrmFirmasySellos)().Single()
                                   f.TxtPaciente.Text = "clv271"
                                   Entorno.Teclear(f.TxtPaciente, ChrW(13))
                                   f.TxtUsuario.Text = "DRA. ELSA ZNOMINA"
                                   f.TxtTitulo.Text = "OPTOMETRA"
                                   ' The full path is handed over, so the picture must be read
                                   ' from the folder it was picked in.
                                   Entorno.Archivo = firma
                                   f.BtnFirma.PerformClick()
                                   Entorno.Archivo = sello
                                   f.BtnSello.PerformClick()
                                   Entorno.Activar(f)
                                   f.BtnRegistrar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Blue signature and lime stamp stored prove each button kept its own file despite the
        ' dotted names.
        Assert.Equal(Color.Blue.ToArgb(), Personal.ColorDe("SELECT rfsSigna FROM dbo.tbdsSignaPrint WHERE rfsUsr='ONOMINA03'").ToArgb())
        Assert.Equal(Color.Lime.ToArgb(), Personal.ColorDe("SELECT rfsPrint FROM dbo.tbdsSignaPrint WHERE rfsUsr='ONOMINA03'").ToArgb())
    End Sub

    <Fact>
    Public Sub CompanyDataAndSignatureAreRegisteredOnceAndThenShownLocked()
        Dim firma As String = Personal.Imagen("znomempresa.png", Color.Blue)
        ' The company table is copied aside first so its rows can be put back in Finally.
        Entorno.Sql("DROP TABLE IF EXISTS dbo.znomina_company")
        Entorno.Sql("CREATE TABLE dbo.znomina_company AS SELECT * FROM dbo.tbdsCompany")
        Try
            ' With the table empty the form opens for registering rather than showing existing
            ' data.
            Entorno.Sql("DELETE FROM dbo.tbdsCompany")
            Entorno.EnPantalla(Sub()
                                   Dim p As MdiPrincipal = Personal.Principal()
                                   Try
                                       p.MnuEmprise.PerformClick()
                                       Dim f As FrmEmpresa = p.MdiChildren.OfType(Of FrmEmpresa)().Single()
                                       f.TxtEmpresa.Text = "ZNOMINA OPTICA"
                                       f.TxtGerente.Text = "ANA ZNOMINA"
                                       Personal.Pulsar(f.OptCedula)
                                       f.TxtRuc.Text = "1600000002"
                                       ' With the cédula option chosen, a ten-digit number gets
                                       ' 001 added to make the RUC.
                                       Assert.Equal("1600000002001", f.TxtRuc.Text)
                                       f.TxtDireccion.Text = "AV. CEVALLOS"
                                       f.TxtCiudad.Text = "PUYO"
                                       f.TxtMail.Text = "optica@localhost"
                                       f.TxtKey.Text = "secreto"
                                       f.TxtFonoa.Text = "2885000"
                                       Entorno.Teclear(f.TxtFonoa, ChrW(13))
                                       f.BtnRegistrar.PerformClick()
                                       Entorno.Archivo = firma
                                       ' The signature is loaded and saved only after the company
                                       ' data, so there are two success messages.
                                       f.BtnCargar.PerformClick()
                                       f.BtnSignature.PerformClick()
                                       Assert.Equal(2, Entorno.Mensajes.Where(Function(m) m = "LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE").Count())
                                       f.Close()
                                       ' Reopening from the menu must show the stored company with
                                       ' RUC read-only and register disabled.
                                       p.MnuEmprise.PerformClick()
                                       Dim g As FrmEmpresa = p.MdiChildren.OfType(Of FrmEmpresa)().Single()
                                       Assert.Equal("ZNOMINA OPTICA", g.TxtEmpresa.Text)
                                       Assert.True(g.TxtRuc.ReadOnly)
                                       Assert.False(g.BtnRegistrar.Enabled)
                                   Finally
                                       p.Dispose()
                                   End Try
                               End Sub)
            ' The stored values get fixed wording: a prefix on the address, " - ECUADOR" after the
            ' city, an area prefix on the phone, "-" for the empty second phone, and the manager
            ' as HTML paragraphs.
            Assert.Equal("ZNOMINA OPTICA|1600000002001|Dirección: AV. CEVALLOS|PUYO - ECUADOR|(03)2885000|-|<p>ANA ZNOMINA</p><p>Gerente General</p>",
                         Personal.Fila("SELECT empname, empruc, empdire, empcity, emptela, emptelc, mltchief FROM dbo.tbdsCompany"))
            Dim azul As Color = Personal.ColorDe("SELECT empsigna FROM dbo.tbdsCompany")
            ' The signature is checked with bounds near pure blue rather than exact equality.
            Assert.True(azul.B > 240 AndAlso azul.R < 15 AndAlso azul.G < 15, azul.ToString())
        Finally
            ' The original rows are restored and the copy dropped even if the test failed.
            Entorno.Sql("DELETE FROM dbo.tbdsCompany")
            Entorno.Sql("INSERT INTO dbo.tbdsCompany SELECT * FROM dbo.znomina_company")
            Entorno.Sql("DROP TABLE dbo.znomina_company")
        End Try
    End Sub

    <Fact>
    Public Sub CompanyWithoutMailOrKeyIsRegisteredWithDashes()
        Entorno.Sql("DROP TABLE IF EXISTS dbo.znomina_company")
        Entorno.Sql("CREATE TABLE dbo.znomina_company AS SELECT * FROM dbo.tbdsCompany")
        Try
            Entorno.Sql("DELETE FROM dbo.tbdsCompany")
            Entorno.EnPantalla(Sub()
                                   Dim p As MdiPrincipal = Personal.Principal()
                                   Try
                                       p.MnuEmprise.PerformClick()
                                       Dim f As FrmEmpresa = p.MdiChildren.OfType(Of FrmEmpresa)().Single()
                                       f.TxtEmpresa.Text = "ZNOMINA VISION"
                                       f.TxtGerente.Text = "LUIS ZNOMINA"
                                       Personal.Pulsar(f.OptCedula)
                                       f.TxtRuc.Text = "1600000002"
                                       f.TxtDireccion.Text = "AV. ALFARO"
                                       f.TxtCiudad.Text = "PUYO"
                                       f.TxtFonoa.Text = "2885001"
                                       Entorno.Teclear(f.TxtFonoa, ChrW(13))
                                       f.BtnRegistrar.PerformClick()
                                       ' Empty mail and key are not treated as empty fields.
                                       Assert.DoesNotContain("EXISTEN CAMPOS VACIOS", Entorno.Mensajes)
                                       Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   Finally
                                       p.Dispose()
                                   End Try
                               End Sub)
            ' Mail and key left blank are stored as "-".
            Assert.Equal("ZNOMINA VISION|-|-", Personal.Fila("SELECT empname, empmail, empkey FROM dbo.tbdsCompany"))
        Finally
            Entorno.Sql("DELETE FROM dbo.tbdsCompany")
            Entorno.Sql("INSERT INTO dbo.tbdsCompany SELECT * FROM dbo.znomina_company")
            Entorno.Sql("DROP TABLE dbo.znomina_company")
        End Try
    End Sub

    <Fact>
    Public Sub AgreementCompanyIsRegisteredWithDiscountsAndStaffThenListedEditedAndTrimmed()
        Personal.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem28.PerformClick()
                                   Dim f As FrmEmpConvenio = p.MdiChildren.OfType(Of FrmEmpConvenio)().Single()
                                   f.TxtEmpresa.Text = "ZNOMINA CIA"
                                   ' Enter on the company name moves on to the next fields, as a
                                   ' user does.
                                   Entorno.Teclear(f.TxtEmpresa, ChrW(13))
                                   f.TxtRuc.Text = "1790012344"
                                   ' As in the company form, the ten-digit number becomes a RUC
                                   ' ending in 001.
                                   Assert.Equal("1790012344001", f.TxtRuc.Text)
                                   f.TxtContacto.Text = "PEDRO ZNOMINA"
                                   f.TxtCiudad.Text = "PUYO"
                                   ' Typing the city fills its province.
                                   Assert.Equal("PASTAZA", f.TxtProvis.Text)
                                   f.TxtDircli.Text = "AV. ALBERDI"
                                   Entorno.Teclear(f.TxtDircli, ChrW(13))
                                   f.ChkExaVal.Checked = True
                                   f.TxtExaVal.Text = "10"
                                   f.ChkLen.Checked = True
                                   f.TxtLen.Text = "15"
                                   ' Saving the company gives it a code starting with EM:, which
                                   ' is what the staff rows refer to.
                                   f.BtnEmpresa.PerformClick()
                                   Assert.StartsWith("EM:", f.TxtCodigo.Text)
                                   f.TxtCedcli.Text = "1750000281"
                                   Entorno.Teclear(f.TxtCedcli, ChrW(13))
                                   f.TxtApelcli.Text = "ZNOMINA ALBA"
                                   f.TxtNomcli.Text = "JOSE"
                                   f.TxtValor.Text = "150"
                                   Entorno.Teclear(f.TxtValor, ChrW(13))
                                   f.BtnNomina.PerformClick()
                                   ' The question after saving the employee shows the staff row
                                   ' was registered.
                                   Assert.Contains("¿DESEA REGISTRAR OTRO EMPLEADO?", Entorno.Mensajes)

                                   p.ToolStripMenuItem29.PerformClick()
                                   Dim l As FrmEmpConvLista = p.MdiChildren.OfType(Of FrmEmpConvLista)().Single()
                                   ' Selecting the company in the list window loads its data,
                                   ' discounts and staff.
                                   l.CmbEmpresas.SelectedItem = "ZNOMINA CIA"
                                   Assert.Equal("1790012344001", l.TxtRuc.Text)
                                   Assert.True(l.ChkExaVal.Checked)
                                   Assert.Equal({"10", "15"}, {l.TxtExaVal.Text, l.TxtLen.Text})
                                   Assert.Equal(1, l.DtgvEmpleados.Rows.Count)
                                   Assert.Equal("ZNOMINA ALBA", l.DtgvEmpleados.Rows(0).Cells(3).Value)
                                   ' The first BtnModificar unlocks the fields and the second
                                   ' saves them; the stored contact and exam discount confirm the
                                   ' save.
                                   l.BtnModificar.PerformClick()
                                   l.TxtContacto.Text = "ROSA ZNOMINA"
                                   l.TxtExaVal.Text = "20"
                                   l.BtnModificar.PerformClick()
                                   l.BtnRegistrar.PerformClick()
                                   ' Single() requires exactly one agreement form among the
                                   ' children after BtnRegistrar.
                                   Dim g As FrmEmpConvenio = p.MdiChildren.OfType(Of FrmEmpConvenio)().Single()
                                   ' Typing the cédula already on this company is refused and the
                                   ' field cleared.
                                   Entorno.Teclear(g.TxtCedcli, "1750000281")
                                   Assert.Contains("NÚMERO DE IDENTIFICACIÓN YA EXISTE", Entorno.Mensajes)
                                   Assert.Equal(String.Empty, g.TxtCedcli.Text)
                                   g.TxtCedcli.Text = "1750000282"
                                   Entorno.Teclear(g.TxtCedcli, ChrW(13))
                                   g.TxtApelcli.Text = "ZNOMINA BRAVO"
                                   g.TxtNomcli.Text = "LIA"
                                   ' The value is confirmed with Enter without typing one, so this
                                   ' employee is stored with 0.00.
                                   Entorno.Teclear(g.TxtValor, ChrW(13))
                                   g.BtnNomina.PerformClick()
                                   ' The selection is cleared before choosing the same company
                                   ' again, since selecting the item already selected would not
                                   ' reload the grid.
                                   l.CmbEmpresas.SelectedIndex = -1
                                   l.CmbEmpresas.SelectedItem = "ZNOMINA CIA"
                                   Assert.Equal(2, l.DtgvEmpleados.Rows.Count)
                                   l.TxtFinder.Text = "ZNOMINA A"
                                   ' "ZNOMINA A" keeps only the first employee, the one then
                                   ' ticked and removed.
                                   Assert.Equal(1, l.DtgvEmpleados.Rows.Count)
                                   l.DtgvEmpleados.Rows(0).Cells("Column1").Value = True
                                   l.BtnElimina.PerformClick()
                                   ' The removed employee leaves the grid while the other stays.
                                   Assert.Equal("ZNOMINA BRAVO", l.DtgvEmpleados.Rows.Cast(Of DataGridViewRow)().Single().Cells(3).Value)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Dim codigo As String = Personal.Fila("SELECT ecvcod FROM dbo.tbdsEmpCon WHERE ecvemp='ZNOMINA CIA'")
        ' The edited contact is saved, and the province and region are filled from the city.
        Assert.Equal("ROSA ZNOMINA|PASTAZA|ORIENTE", Personal.Fila("SELECT ecvconta, ecvpro, ecvreg FROM dbo.tbdsEmpCon WHERE ecvemp='ZNOMINA CIA'"))
        ' One row for each product is stored; the unticked ones carry 0.00, the exam holds the
        ' edited 20 and lenses keep 15.
        Assert.Equal("ARMALEN=0.00|ARMAZONES=0.00|EXAMEN=20.00|GAFAS=0.00|LCONTA=0.00|LENTES=15.00|REPUESTOS=0.00|TERAPIAS=0.00",
                     Personal.Fila("SELECT string_agg(ecppro || '=' || ecpprc, '|' ORDER BY ecppro) FROM dbo.tbdsEmpConProd WHERE ecpemp='ZNOMINA CIA'"))
        ' Removal keeps the row with state ELIMINADO and its 150.00; the second employee is active
        ' with 0.00.
        Assert.Equal("ZNOMINA ALBA=150.00=ELIMINADO|ZNOMINA BRAVO=0.00=ACTIVO",
                     Personal.Fila("SELECT string_agg(nmcapel || '=' || nmcval || '=' || nmcest, '|' ORDER BY nmcapel) FROM dbo.tbdsEmpConNom WHERE nmccod=@a", codigo))
    End Sub

    <Fact>
    Public Sub AgreementCompanySavedWithABlankAddressCanBeCompletedAndSaved()
        Personal.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem28.PerformClick()
                                   Dim f As FrmEmpConvenio = p.MdiChildren.OfType(Of FrmEmpConvenio)().Single()
                                   f.TxtEmpresa.Text = "ZNOMINA VACIA"
                                   Entorno.Teclear(f.TxtEmpresa, ChrW(13))
                                   f.TxtRuc.Text = "1790012352"
                                   f.TxtContacto.Text = "PEDRO ZNOMINA"
                                   f.TxtCiudad.Text = "PUYO"
                                   ' Enter is pressed on the empty address so it stays blank when
                                   ' saving.
                                   Entorno.Teclear(f.TxtDircli, ChrW(13))
                                   f.ChkExaVal.Checked = True
                                   f.TxtExaVal.Text = "10"
                                   f.BtnEmpresa.PerformClick()
                                   ' Saving with a blank address is refused, and the company
                                   ' fields and button stay enabled so the user can complete them.
                                   Assert.Contains("EXISTEN CAMPOS VACIOS", Entorno.Mensajes)
                                   Assert.True(f.grpEmpresa.Enabled)
                                   Assert.True(f.BtnEmpresa.Enabled)
                                   f.TxtDircli.Text = "AV. ALBERDI"
                                   ' After the address is filled, the same button saves and a code
                                   ' is assigned.
                                   f.BtnEmpresa.PerformClick()
                                   Assert.StartsWith("EM:", f.TxtCodigo.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("AV. ALBERDI", Personal.Fila("SELECT ecvdir FROM dbo.tbdsEmpCon WHERE ecvemp='ZNOMINA VACIA'"))
    End Sub

    <Fact>
    Public Sub AgreementEmployeeWithAnAmountOfTwoSeparatorsIsNotSavedAndDoesNotFail()
        Personal.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem28.PerformClick()
                                   Dim f As FrmEmpConvenio = p.MdiChildren.OfType(Of FrmEmpConvenio)().Single()
                                   f.TxtEmpresa.Text = "ZNOMINA MONTO"
                                   Entorno.Teclear(f.TxtEmpresa, ChrW(13))
                                   f.TxtRuc.Text = "1790012344"
                                   f.TxtContacto.Text = "PEDRO ZNOMINA"
                                   f.TxtCiudad.Text = "PUYO"
                                   f.TxtDircli.Text = "AV. ALBERDI"
                                   Entorno.Teclear(f.TxtDircli, ChrW(13))
                                   f.ChkExaVal.Checked = True
                                   f.TxtExaVal.Text = "10"
                                   f.BtnEmpresa.PerformClick()
                                   f.TxtCedcli.Text = "1750000281"
                                   Entorno.Teclear(f.TxtCedcli, ChrW(13))
                                   f.TxtApelcli.Text = "ZNOMINA ALBA"
                                   f.TxtNomcli.Text = "JOSE"
                                   ' A valid amount is confirmed first, then replaced by one with
                                   ' two separators that is never confirmed.
                                   f.TxtValor.Text = "12,50"
                                   Entorno.Teclear(f.TxtValor, ChrW(13))
                                   f.TxtValor.Text = "12,5,0"
                                   ' Earlier messages, including the company's success, are
                                   ' cleared so only the outcome of BtnNomina is checked.
                                   Entorno.Mensajes.Clear()
                                   f.BtnNomina.PerformClick()
                                   Assert.DoesNotContain("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        ' Fila returns Nothing when no row matches, so no staff row was saved for this cédula.
        Assert.Null(Personal.Fila("SELECT nmcapel FROM dbo.tbdsEmpConNom WHERE nmcced='1750000281'"))
    End Sub

    <Fact>
    Public Sub RemovingOrBlockingAnAgreementEmployeeLeavesTheSameIdentificationOnAnotherCompany()
        Personal.Limpiar()
        For Each empresa As String In {"UNO", "DOS"}
            ' The same cédula is registered on two agreement companies with codes EM:UNO and
            ' EM:DOS.
            Entorno.Sql("INSERT INTO dbo.tbdsEmpCon (ecvruc, ecvcod, ecvemp, ecvconta, ecvdir, ecvtlfa, ecvtlfc, ecvciu, ecvpro, ecvreg, ecvmail) " &
                        "VALUES ('1790012344001', @a, @b, 'ANA', 'CALLE 1', '-', '-', 'PUYO', 'PASTAZA', 'ORIENTE', '-')", "EM:" & empresa, "ZNOMINA " & empresa)
            Entorno.Sql("INSERT INTO dbo.tbdsEmpConNom (nmccod, nmcced, nmcapel, nmcnom, nmcval, nmcest) VALUES (@a, '1750000291', 'ZNOMINA DIAZ', 'EVA', 0, 'ACTIVO')", "EM:" & empresa)
        Next
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem29.PerformClick()
                                   Dim l As FrmEmpConvLista = p.MdiChildren.OfType(Of FrmEmpConvLista)().Single()
                                   l.CmbEmpresas.SelectedItem = "ZNOMINA UNO"
                                   l.TxtFinder.Text = "ZNOMINA D"
                                   l.DtgvEmpleados.Rows(0).Cells("Column1").Value = True
                                   l.BtnEstado.PerformClick()
                                   ' Descending code order puts EM:UNO first, so only the chosen
                                   ' company's row is blocked and the other stays active.
                                   Assert.Equal("BLOQUEADO|ACTIVO", Personal.Fila("SELECT string_agg(nmcest, '|' ORDER BY nmccod DESC) FROM dbo.tbdsEmpConNom WHERE nmcced='1750000291'"))
                                   l.TxtFinder.Text = "ZNOMINA DI"
                                   l.DtgvEmpleados.Rows(0).Cells("Column1").Value = True
                                   ' Removing from the first company again touches only that
                                   ' company's row.
                                   l.BtnElimina.PerformClick()
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
        Assert.Equal("ELIMINADO|ACTIVO", Personal.Fila("SELECT string_agg(nmcest, '|' ORDER BY nmccod DESC) FROM dbo.tbdsEmpConNom WHERE nmcced='1750000291'"))
    End Sub

    <Fact>
    Public Sub AgreementCompanyChosenAfterOneWithMoreDiscountsShowsOnlyItsOwn()
        Personal.Limpiar()
        For Each empresa As String In {"UNO", "DOS"}
            Entorno.Sql("INSERT INTO dbo.tbdsEmpCon (ecvruc, ecvcod, ecvemp, ecvconta, ecvdir, ecvtlfa, ecvtlfc, ecvciu, ecvpro, ecvreg, ecvmail) " &
                        "VALUES ('1790012344001', @a, @b, 'ANA', 'CALLE 1', '-', '-', 'PUYO', 'PASTAZA', 'ORIENTE', '-')", "EM:" & empresa, "ZNOMINA " & empresa)
        Next
        ' The first company has exam and lens discounts; the second has only an exam discount.
        Entorno.Sql("INSERT INTO dbo.tbdsEmpConProd (ecpemp, ecppro, ecpprc) VALUES ('ZNOMINA UNO', 'EXAMEN', 10), ('ZNOMINA UNO', 'LENTES', 15), ('ZNOMINA DOS', 'EXAMEN', 5)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem29.PerformClick()
                                   Dim l As FrmEmpConvLista = p.MdiChildren.OfType(Of FrmEmpConvLista)().Single()
                                   l.CmbEmpresas.SelectedItem = "ZNOMINA UNO"
                                   ' The second company is chosen straight after the first, with
                                   ' no reset between them.
                                   l.CmbEmpresas.SelectedItem = "ZNOMINA DOS"
                                   ' The second company's exam discount 5 shows and the lens field
                                   ' falls back to 0, with nothing carried over from the first
                                   ' company.
                                   Assert.Equal({"5", "0"}, {l.TxtExaVal.Text, l.TxtLen.Text})
                                   Assert.False(l.ChkLen.Checked)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub AgreementCompanyWithNoStaffOpensWithAnEmptyList()
        Personal.Limpiar()
        Entorno.Sql("INSERT INTO dbo.tbdsEmpCon (ecvruc, ecvcod, ecvemp, ecvconta, ecvdir, ecvtlfa, ecvtlfc, ecvciu, ecvpro, ecvreg, ecvmail) " &
                    "VALUES ('1790012344001', 'EM:9961', 'ZNOMINA SOLA', 'ANA', 'CALLE 1', '-', '-', 'PUYO', 'PASTAZA', 'ORIENTE', '-')")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Personal.Principal()
                               Try
                                   p.ToolStripMenuItem29.PerformClick()
                                   Dim l As FrmEmpConvLista = p.MdiChildren.OfType(Of FrmEmpConvLista)().Single()
                                   l.CmbEmpresas.SelectedItem = "ZNOMINA SOLA"
                                   Assert.Empty(Entorno.Mensajes)
                                   ' A company with no staff opens without any message, with an
                                   ' empty grid and registering still allowed.
                                   Assert.Equal(0, l.DtgvEmpleados.Rows.Count)
                                   Assert.True(l.BtnRegistrar.Enabled)
                                   l.TxtFinder.Text = "X"
                                   ' Searching in the empty list warns and clears the search box.
                                   Assert.Contains("EL NOMBRE DEL CLIENTE Y/O EMPRESA, NO ESTA REGISTRADO", Entorno.Mensajes)
                                   Assert.Equal(String.Empty, l.TxtFinder.Text)
                               Finally
                                   p.Dispose()
                               End Try
                           End Sub)
    End Sub
End Class

''' <summary>Main window, test staff, advances, purchases and pictures for the staff tests.</summary>
Friend Module Personal
    ''' <summary>The program's own main window (forms such as FrmEmpConvLista hand children to it).</summary>
    Function Principal() As MdiPrincipal
        ' My.Forms hands out the program's default main window; after a test disposes it, the next
        ' access creates a new one.
        Dim p As MdiPrincipal = Global.Zenveza.Look.My.MyProject.Forms.MdiPrincipal
        p.Show()
        Return p
    End Function

    ''' <summary>
    ''' Deletes every row the tests can create, chosen by the markers in the class summary, so each
    ''' test starts from the same state.
    ''' </summary>
    Sub Limpiar()
        For Each t As String In {"DELETE FROM dbo.tbdsUsuarios WHERE usremp LIKE '%NOMINA%'",
                                 "DELETE FROM dbo.tbdsEmpresa WHERE empced LIKE '17500002%'",
                                 "DELETE FROM dbo.tbdsEmpleHijos WHERE hjecedu LIKE '17500002%'",
                                 "DELETE FROM dbo.tbdsEmpleados WHERE trbced LIKE '17500002%'",
                                 "DELETE FROM dbo.tbdsAdelFalta WHERE adlusr LIKE '%NOMINA%'",
                                 "DELETE FROM dbo.tbdsComprasPerso WHERE buycode LIKE '%NOMINA%'",
                                 "DELETE FROM dbo.tbdsRoles WHERE rolusr LIKE '%NOMINA%'",
                                 "DELETE FROM dbo.tbdsSignaPrint WHERE rfsUsr LIKE '%NOMINA%'",
                                 "DELETE FROM dbo.tbdsExaGeneral WHERE exacodpaci LIKE 'PC:96%'",
                                 "DELETE FROM dbo.tbdsEmpConNom WHERE nmcced LIKE '17500002%' OR nmccod IN (SELECT ecvcod FROM dbo.tbdsEmpCon WHERE ecvemp LIKE 'ZNOMINA%')",
                                 "DELETE FROM dbo.tbdsEmpConProd WHERE ecpemp LIKE 'ZNOMINA%'",
                                 "DELETE FROM dbo.tbdsEmpCon WHERE ecvemp LIKE 'ZNOMINA%'"}
            ' Order matters: agreement staff are deleted while their companies still exist,
            ' because the subquery finds the companies' codes in tbdsEmpCon.
            Entorno.Sql(t)
        Next
    End Sub

    ''' <summary>A full-time employee with role, salary, monthly extras (SI/NO), key and photo.</summary>
    Sub Empleado(usuario As String, cedula As String, apellidos As String, nombres As String, cargo As String, sueldo As Decimal,
                 dcua As String, dter As String, fondo As String, clave As String)
        ' The alias is the given names plus the first word of the surnames, and the photo name is
        ' the cédula plus .jpg.
        Entorno.Sql("INSERT INTO dbo.tbdsEmpleados (trbusr, trbced, trbapel, trbnom, trbalis, trbgen, trbfoto) VALUES (@a, @b, @c, @d, @e, 'Femenino', @f)",
                    usuario, cedula, apellidos, nombres, nombres & " " & apellidos.Split(" "c)(0), cedula & ".jpg")
        ' Role, wage and the three SI/NO extras go into tbdsEmpresa, linked by cédula and by the
        ' user key in emplog.
        Entorno.Sql("INSERT INTO dbo.tbdsEmpresa (empced, empcrg, empcoel, empctt, empsue, empdcua, empdter, empfon, empcmp, emplog) VALUES (@a, @b, 95, 'Tiempo Completo', @c, @d, @e, @f, 0, @g)",
                    cedula, cargo, sueldo, dcua, dter, fondo, usuario)
        ' The key is stored encrypted with the program's own routine, so screens that ask for it
        ' can match what is typed.
        Entorno.Sql("INSERT INTO dbo.tbdsUsuarios (usremp, usrswt, usraut) VALUES (@a, @b, 0)", usuario, mdlRutinas.Encriptar(clave))
        ' A grey photo is written where the program reads employee photos, so screens that load it
        ' find a file.
        Imagen(mdlVariables.pathfotosemploy & cedula & ".jpg", Color.Gray)
    End Sub

    ''' <summary>
    ''' Adds a pending advance or shortfall, as given by tipo, for the user key, with a fixed detail
    ''' and nothing paid yet.
    ''' </summary>
    Sub Adelanto(usuario As String, fecha As Date, tipo As String, valor As Decimal)
        Entorno.Sql("INSERT INTO dbo.tbdsAdelFalta (adlfecha, adltipo, adlusr, adldetal, adltotal, adlcta, adlvalpar, adlest) VALUES (@a, @b, @c, 'PRUEBA', @d, '0', 0, 'PENDIENTE')",
                    fecha, tipo, usuario, valor)
    End Sub

    ''' <summary>
    ''' Adds a pending staff purchase to be discounted, with instalment count, instalments paid,
    ''' instalment value and balance given by the caller.
    ''' </summary>
    Sub Compra(usuario As String, fecha As Date, factura As String, pago As String, valor As Decimal, cuotas As Integer, pagadas As Integer,
               cuota As Decimal, saldo As Decimal, Optional observa As String = "VARIOS")
        Entorno.Sql("INSERT INTO dbo.tbdsComprasPerso (buyemp, buycode, buyfecha, buylocal, buyfactu, buytipo, buyvalor, buypago, buycuotas, buynumcuota, buyvalpag, buyfechapago, buysaldo, buyestado, buyobserva, buydescontar) " &
                    "VALUES ('EM:0001', @a, @b, 'ZNOMINA LOCAL', @c, 'COMPRAS', @d, @e, @f, @g, @h, 'ENERO', @i, 'PENDIENTE', @j, 'SI')",
                    usuario, fecha, factura, valor, pago, CStr(cuotas), pagadas, cuota, saldo, observa)
    End Sub

    ''' <summary>
    ''' Writes a 16x16 picture of one colour at the name in the working folder and returns its full path.
    ''' A name with the program's "C:\..." folders is one file, as the program writes pictures under Mono.
    ''' </summary>
    Function Imagen(nombre As String, tinte As Color) As String
        ' The name is joined to the working folder, so a relative name lands beside the running
        ' program.
        Dim ruta As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory(), nombre)
        Using b As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(tinte)
            End Using
            ' A .png name is saved as PNG and any other as JPEG, so checks on JPEG pictures must
            ' allow for lossy colours.
            b.Save(ruta, If(nombre.EndsWith(".png"), Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg))
        End Using
        Return ruta
    End Function

    ''' <summary>The colour in the middle of a picture stored in the database.</summary>
    Function ColorDe(texto As String) As Color
        ' The query must return one binary column; the bytes are decoded as a picture.
        Dim datos As Byte() = CType(Entorno.Sql(texto), Byte())
        Using m As New IO.MemoryStream(datos), b As New Bitmap(m)
            ' Pixel (8, 8) is the middle of the 16 × 16 pictures Imagen writes.
            Return b.GetPixel(8, 8)
        End Using
    End Function

    ''' <summary>The first row of a query, its columns joined by "|" (numbers with a point).</summary>
    Function Fila(texto As String, ParamArray valores() As Object) As String
        ' The connection string is the program's own setting, so checks read the same database the
        ' screens write.
        Using cn As New Data.SqlClient.SqlConnection(Global.Zenveza.Look.My.MySettings.Default.SyvonoKloud)
            cn.Open()
            Using cmd As New Data.SqlClient.SqlCommand(texto, cn)
                For i As Integer = 0 To valores.Length - 1
                    ' Parameters are named by position: the first value is @a, the second @b, and
                    ' so on.
                    cmd.Parameters.AddWithValue("@" & ChrW(AscW("a"c) + i), valores(i))
                Next
                Using r = cmd.ExecuteReader()
                    ' With no row, Nothing is returned, which lets a test assert that nothing was
                    ' saved.
                    If Not r.Read() Then Return Nothing
                    ' Each column is converted with the invariant culture, so 600 reads as 600.00
                    ' with a point, and trimmed of the padding fixed-width columns carry; a null
                    ' column becomes an empty text.
                    Return String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) Convert.ToString(r(i), Globalization.CultureInfo.InvariantCulture).Trim()))
                End Using
            End Using
        End Using
    End Function

    ''' <summary>Picks the item of a combo as the user does.</summary>
    Sub Elegir(combo As ComboBox, texto As String)
        ' Setting SelectedIndex raises the same change events a user's pick does; FindStringExact
        ' gives −1 when no item matches.
        combo.SelectedIndex = combo.FindStringExact(texto)
        ' A missing item fails here at once rather than leaving the combo with no selection.
        Assert.NotEqual(-1, combo.SelectedIndex)
    End Sub

    ''' <summary>Clicks a check box or option as the mouse does (it toggles, then Click runs).</summary>
    Sub Pulsar(control As Control)
        ' OnClick is protected, so it is reached through reflection; calling it toggles a check
        ' box or option before Click handlers run.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>The tables a report window shows (the viewer's grids, by table name).</summary>
    Function Tablas(ventana As Control) As Dictionary(Of String, DataTable)
        ' Keys are the grid controls' names, and a later grid with the same name overwrites an
        ' earlier one.
        Dim lista As New Dictionary(Of String, DataTable)
        For Each c As Control In ventana.Controls
            ' Only grids bound directly to a DataTable are taken; other data sources are skipped.
            If TypeOf c Is DataGridView AndAlso TypeOf CType(c, DataGridView).DataSource Is DataTable Then lista(c.Name) = CType(CType(c, DataGridView).DataSource, DataTable)
            ' The search goes down through every nested container, since the viewer's grids sit
            ' inside other controls.
            For Each t In Tablas(c)
                lista(t.Key) = t.Value
            Next
        Next
        Return lista
    End Function
End Module
