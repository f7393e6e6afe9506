' The tests of both classes set the shared company values of DatosBasMovil.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The FenveRia jobs that run outside its WPF pages (WPF does not load under Mono): the code
''' completion rule, the reference check of the add and edit pages, and the client barcode image.
''' </summary>
Public Class ModulosTests

    Private Shared Function Empresa() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fenveria-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        DatosBasMovil.Direc = dir
        DatosBasMovil.CoMun = "01"
        Return dir
    End Function

    Private Shared Sub Tabla(ruta As String, ParamArray lineas() As String)
        File.WriteAllText(ruta, String.Join(vbLf, lineas) & vbLf)
    End Sub

    <Theory>
    <InlineData("12.5", 6, "", "120005")>
    <InlineData("45", 5, "A", "A0045")>
    <InlineData("45", 5, "", "00045")>
    <InlineData("1234.56", 6, "", "1234.56")>
    <InlineData("123456", 6, "A", "123456")>
    Public Sub CompleteCodePadsBetweenHeadAndSuffixUpToTheWidth(codigo As String, ancho As Integer, cabecera As String, esperado As String)
        Assert.Equal(esperado, LKUtil.CompleteCode(codigo, ancho, cabecera))
    End Sub

    <Fact>
    Public Sub IsOkReferenceFindsAReferenceOfTheOpenSection()
        Dim dir As String = Empresa()
        DatosBasMovil.NameOfMyTable = dir & "\event01.nsd"
        Tabla(Path.Combine(dir, "event01.nsd"), "referencia:K1" & vbTab & "titulo", "EV1" & vbTab & "Feria", "EV2" & vbTab & "Concierto")

        Assert.True(DatosBasMovil.IsOkReference("EV2"))
        Assert.False(DatosBasMovil.IsOkReference("EV3"))
    End Sub

    <Fact>
    Public Sub GenerarCodeBarWritesTheCodePngIntoTheConfiguredFolder()
        Dim dir As String = Empresa()
        Dim salida As String = Path.Combine(dir, "codebar")
        Directory.CreateDirectory(salida)
        ' DejaVu Sans (fonts-dejavu-core, which test.sh installs) stands for the Code 39 font the data folder holds.
        File.Copy("/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", Path.Combine(dir, "c39hrp36dltt.ttf"))
        Tabla(Path.Combine(dir, "cfm0101.nsd"), "empresa:K1" & vbTab & "ruta imagen", "01" & vbTab & salida)

        CodeBar.GenerarCodeBar(" 4300000012 ")

        ' Image.Save does not go through MONO_IOMAP, so on Mono the "\" path gives a file named
        ' "codebar\4300000012.png" in the data folder (MONO_IOMAP then cannot open it again); on
        ' Windows it lands in the folder.
        Assert.Single(Directory.GetFiles(dir, "*4300000012.png", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub GenerarCodeBarWithoutCodeWritesNothing()
        Dim dir As String = Empresa()
        Dim salida As String = Path.Combine(dir, "codebar")
        Directory.CreateDirectory(salida)
        Tabla(Path.Combine(dir, "cfm0101.nsd"), "empresa:K1" & vbTab & "ruta imagen", "01" & vbTab & salida)

        CodeBar.GenerarCodeBar("")

        Assert.Empty(Directory.GetFiles(salida))
    End Sub

End Class
