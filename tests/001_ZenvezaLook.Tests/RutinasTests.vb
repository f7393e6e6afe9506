Imports Zenveza.Look

''' <summary>
''' Rules of the shared routines the screens rest on: amounts for display and for SQL, Rx values,
''' documents, phones, ages, keys, new codes and the cost/stock rows of new products.
''' </summary>
<Collection("Programa")>
Public Class RutinasTests

    ''' <summary>
    ''' Normalizar rounds to two decimals and writes comma text. 11.2 / 1.12 = 10 gives "10,00".
    ''' "1234,567" gives "1234,57". -0.755 gives "-0,76". In "1.234,567" the point is read as a
    ''' thousands separator, so the result parses back to 1234.57. Puntos turns comma text into
    ''' point text for SQL and keeps the two decimals of "12,50". A decimal sum such as 63.5 comes
    ''' out unpadded. Puntos2 goes back from point to comma.
    ''' </summary>
    <Fact>
    Public Sub AmountsGoToCommaTextAndBackToPointTextForSql()
        Entorno.EnPantalla(Sub()
                               Assert.Equal("12,50", mdlRutinas.Normalizar(12.5D))
                               Assert.Equal("10,00", mdlRutinas.Normalizar(11.2D / 1.12D))
                               Assert.Equal("1234,57", mdlRutinas.Normalizar("1234,567"))
                               Assert.Equal("-0,76", mdlRutinas.Normalizar(-0.755D))
                               Assert.Equal(1234.57D, Decimal.Parse(mdlRutinas.Normalizar("1.234,567")))
                               Assert.Equal("12.50", mdlRutinas.Puntos(mdlRutinas.Normalizar("12,5")))
                               Assert.Equal("63.5", mdlRutinas.Puntos(31.5D + 32D))
                               Assert.Equal("12,50", mdlRutinas.Puntos2(mdlRutinas.Puntos(Decimal.Parse("12,50"))))
                           End Sub)
    End Sub

    ''' <summary>
    ''' Rx values are stored with an explicit sign, and Puntos2 reads them back as numbers.
    ''' Buscarlente places sphere, cylinder and addition in mdlVariables without the plus sign, and
    ''' an addition of "-" becomes "0.00". In the second call medtalla is -2.00 + -1.50 = -3.50, the
    ''' sphere plus the cylinder.
    ''' </summary>
    <Fact>
    Public Sub StoredRxValuesReadBackAsNumbers()
        Entorno.EnPantalla(Sub()
                               Assert.Equal(1.25D, Decimal.Parse(mdlRutinas.Puntos2("+1.25")))
                               Assert.Equal(-0.75D, Decimal.Parse(mdlRutinas.Puntos2("-0.75")))
                               mdlRutinas.Buscarlente("+1.25", "-0.75", "-")
                               Assert.Equal("1.25", mdlVariables.medesfera)
                               Assert.Equal("-0.75", mdlVariables.medcylindro)
                               Assert.Equal("0.00", mdlVariables.mediadd)
                               mdlRutinas.Buscarlente("-2.00", "-1.50", "+2.25")
                               Assert.Equal("-3.50", mdlVariables.medtalla)
                               Assert.Equal("2.25", mdlVariables.mediadd)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Ruc keeps digits only and cuts them to 13. "17-1234a567890012" yields the digits
    ''' 171234567890012, whose first 13 are 1712345678900. A third digit of 9 is dropped by Ruc, so
    ''' "179" leaves "17". Jruc keeps a third digit of 9 or 6 but drops 1, so "171" also leaves
    ''' "17".
    ''' </summary>
    <Fact>
    Public Sub DocumentsKeepDigitsAndTheThirdDigitOfTheirKind()
        Assert.Equal("1712345678900", mdlRutinas.Ruc("17-1234a567890012"))
        Assert.Equal("1712345678", Mid(mdlRutinas.Ruc("1712345678"), 1, 10))
        Assert.Equal("17", mdlRutinas.Ruc("179"))
        Assert.Equal("1790012345001", mdlRutinas.Jruc("1790012345001"))
        Assert.Equal("1760001230001", mdlRutinas.Jruc("1760001230001"))
        Assert.Equal("17", mdlRutinas.Jruc("171"))
    End Sub

    ''' <summary>
    ''' A test city is seeded with area code 03. A ten-digit mobile number becomes 099-123-4567. A
    ''' seven-digit landline gets the city's code in parentheses. A city not in the table, or an
    ''' eight-digit number, leaves the text as typed. None of these raises a message. The city row
    ''' is deleted both before and after.
    ''' </summary>
    <Fact>
    Public Sub PhonesTakeTheirFormatAndTheCityAreaCode()
        Entorno.EnPantalla(Sub()
                               Entorno.Sql("DELETE FROM dbo.tbdsPais WHERE ecuciu='CIUDADPRUEBA'")
                               Entorno.Sql("INSERT INTO dbo.tbdsPais (ecucod,ecureg,ecupro,ecuciu) VALUES ('03','ORIENTE','PASTAZA','CIUDADPRUEBA')")
                               Try
                                   Assert.Equal("099-123-4567", mdlRutinas.Telefono("0991234567", "CIUDADPRUEBA"))
                                   Assert.Equal("(03)2885123", mdlRutinas.Telefono("2885123", "CIUDADPRUEBA"))
                                   Assert.Equal("2885123", mdlRutinas.Telefono("2885123", "NINGUNA"))
                                   Assert.Equal("12345678", mdlRutinas.Telefono("12345678", "CIUDADPRUEBA"))
                                   Assert.Empty(Entorno.Mensajes)
                               Finally
                                   Entorno.Sql("DELETE FROM dbo.tbdsPais WHERE ecuciu='CIUDADPRUEBA'")
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' A birthday exactly 35 years back counts as 35 years. One day later it is still 34, so a year
    ''' only counts once its day has come. Under a year the age is given in months. A future date,
    ''' 31 February or an empty day all give empty text. Meses turns a Spanish month name into its
    ''' number in any letter case, and an unknown name gives empty text.
    ''' </summary>
    <Fact>
    Public Sub AgesCountWholeYearsOrMonthsAndRefuseImpossibleDates()
        Dim cumple As Date = Today.AddYears(-35)
        Assert.Equal("35 AÑOS", mdlRutinas.Edades(cumple.Day, cumple.Month, cumple.Year))
        cumple = Today.AddYears(-35).AddDays(1)
        Assert.Equal("34 AÑOS", mdlRutinas.Edades(cumple.Day, cumple.Month, cumple.Year))
        cumple = Today.AddMonths(-7)
        Assert.Equal("7 MESES", mdlRutinas.Edades(cumple.Day, cumple.Month, cumple.Year))
        cumple = Today.AddDays(1)
        Assert.Equal(String.Empty, mdlRutinas.Edades(cumple.Day, cumple.Month, cumple.Year))
        Assert.Equal(String.Empty, mdlRutinas.Edades("31", mdlRutinas.Meses("FEBRERO"), "2000"))
        Assert.Equal(String.Empty, mdlRutinas.Edades(String.Empty, "5", "2000"))
        Assert.Equal("9", mdlRutinas.Meses("septiembre"))
        Assert.Equal(String.Empty, mdlRutinas.Meses("XYZ"))
    End Sub

    ''' <summary>
    ''' For this seven-character key, Encriptar gives 14 uppercase hex digits. The same input always
    ''' gives the same output. Changing the case of one letter, or swapping the order of characters,
    ''' changes the result. Keyuser finds the user whose stored key matches, and gives empty text
    ''' when none does.
    ''' </summary>
    <Fact>
    Public Sub KeysAreStoredEncryptedAndFindTheirUser()
        Dim cifrada As String = mdlRutinas.Encriptar("adm2024")
        Assert.Equal(14, cifrada.Length)
        Assert.Matches("^[0-9A-F]+$", cifrada)
        Assert.Equal(cifrada, mdlRutinas.Encriptar("adm2024"))
        Assert.NotEqual(cifrada, mdlRutinas.Encriptar("Adm2024"))
        Assert.NotEqual(mdlRutinas.Encriptar("ab"), mdlRutinas.Encriptar("ba"))
        Entorno.EnPantalla(Sub()
                               Assert.Equal("PRUEBAADM", mdlFunciones.Keyuser(cifrada))
                               Assert.Equal(String.Empty, mdlFunciones.Keyuser(mdlRutinas.Encriptar("adm2025")))
                           End Sub)
    End Sub

    ''' <summary>
    ''' Costosystock receives the brand in the second argument for frames but in the third for
    ''' contact lenses, with "-" in the second. Both rows must still store MARCAPRUEBA as the brand,
    ''' keep their own group and quantity, and record 20 as the sale price in tbdsProdCostos. The
    ''' PRB00 rows are deleted in the Finally.
    ''' </summary>
    <Fact>
    Public Sub NewProductsKeepTheBrandWhicheverOrderTheScreenPassesIt()
        Entorno.EnPantalla(Sub()
                               Try
                                   mdlRutinas.Costosystock("ARMAZONES", "MARCAPRUEBA", "X", "PRB001", "0", "0", "0", "0", "0", "10.00", "8.00", 2, "Principal")
                                   mdlRutinas.Costosystock("L. CONTACTO", "-", "MARCAPRUEBA", "PRB002", "0", "0", "0", "0", "0", "20.00", "15.00", 1, "Principal")
                                   Assert.Empty(Entorno.Mensajes)
                                   Assert.Equal("MARCAPRUEBA/X/2", Entorno.Sql("SELECT CONCAT(prdsmarca, '/', prdsgrupo, '/', prdscanti) FROM dbo.tbdsProdStock WHERE prdscode='PRB001'"))
                                   Assert.Equal("MARCAPRUEBA/-/1", Entorno.Sql("SELECT CONCAT(prdsmarca, '/', prdsgrupo, '/', prdscanti) FROM dbo.tbdsProdStock WHERE prdscode='PRB002'"))
                                   Assert.Equal(20D, CDec(Entorno.Sql("SELECT prdvpreven FROM dbo.tbdsProdCostos WHERE prdvcode='PRB002' AND prdvmarca='MARCAPRUEBA'")))
                               Finally
                                   Entorno.Sql("DELETE FROM dbo.tbdsProdStock WHERE prdscode LIKE 'PRB00%'")
                                   Entorno.Sql("DELETE FROM dbo.tbdsProdCostos WHERE prdvcode LIKE 'PRB00%'")
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Codpaciente returns the number after the highest patient id. A seeded 99990 gives 99991,
    ''' provided no higher id exists.
    ''' </summary>
    <Fact>
    Public Sub NewPatientCodeFollowsTheHighestOne()
        Entorno.EnPantalla(Sub()
                               Entorno.Sql("DELETE FROM dbo.tbdsPacientes WHERE pctcod='PC:99990'")
                               Entorno.Sql("INSERT INTO dbo.tbdsPacientes (pctid,pctcod) VALUES ('99990','PC:99990')")
                               Try
                                   Assert.Equal("99991", mdlRutinas.Codpaciente(String.Empty))
                               Finally
                                   Entorno.Sql("DELETE FROM dbo.tbdsPacientes WHERE pctcod='PC:99990'")
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Calculoiva reads the VAT percent from xviva into porceiva and derives the multiplier 1 +
    ''' percent / 100. A 12 percent setting, for example, gives 1.12.
    ''' </summary>
    <Fact>
    Public Sub VatFactorComesFromTheConfiguredPercent()
        Entorno.EnPantalla(Sub()
                               Dim iva As Decimal = CDec(Entorno.Sql("SELECT xviva FROM dbo.tbdsCadenas"))
                               mdlRutinas.Calculoiva()
                               Assert.Equal(iva, mdlVariables.porceiva)
                               Assert.Equal(1 + iva / 100, mdlVariables.porcevaliva)
                           End Sub)
    End Sub
End Class
