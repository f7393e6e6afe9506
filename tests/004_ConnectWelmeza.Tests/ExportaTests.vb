Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports ConnectWelmeza

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Connect@ WELMEZA on the sample company of 004_ConnectWelmeza/data: invoice lines F0002 (01/03/24),
''' F0003 (15/03/24) and R0004 (31/03/24) inside March, F0001 and F0005 outside it.
''' </summary>
Public Class ExportaTests

    ''' <summary>
    ''' A new company folder from Prepara; xUnit builds a new instance of this class for each test.
    ''' </summary>
    Private Dir As String
    Private Xml As String

    Public Sub New()
        ' Under es-ES, dates typed as dd/MM/yy are read day first. The own-customer files below
        ' show decimal commas, while the P01 file shows points.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Dir = Prepara("data")
        Xml = Path.Combine(Dir, "ConectaClient.xml")
        ' Exports go to the salida subfolder that Prepara creates.
        Parametro(Xml, "FolderSaveXML", Path.Combine(Dir, "salida"))
    End Sub

    ''' <summary>
    ''' Sets the range from 01/03/24 to 31/03/24, optionally picks own customers, clicks Transfer
    ''' and closes the form. It returns the output folder.
    ''' </summary>
    Private Function Transfiere(ByVal propios As Boolean) As String
        Dim f As Principal = Abre(Of Principal)()
        Control(Of MaskedTextBox)(f, "ClDfecha").Text = "01/03/24"
        Control(Of MaskedTextBox)(f, "ClHFEcha").Text = "31/03/24"
        If propios Then Control(Of RadioButton)(f, "Opt_Propios").Checked = True
        ' The OK answer must be queued before the click, because the click stays inside the
        ' message box until the timer answers it.
        Contesta(DialogResult.OK)
        Control(Of Button)(f, "BotTransFerir").PerformClick()
        f.Close()
        Return Path.Combine(Dir, "salida")
    End Function

    Private Function Lineas() As String()
        ' The single-supplier file name carries the supplier code and today's date in yyyy-MM-dd.
        Return File.ReadAllLines(Path.Combine(Dir, "salida", "ProductosDistribuidor.P01." & Format(Date.Today, "yyyy-MM-dd") & ".txt"))
    End Function

    <Fact>
    Public Sub TransferirEscribeLasLineasDeFacturaDelPeriodo()
        Transfiere(False)
        Dim l As String() = Lineas()
        ' F0002 gives two lines and F0003 one. R0004, although in March, is left out under the
        ' sample's TipoFac setting.
        Assert.Equal(3, l.Length)
        ' The date comes out with a four-digit year.
        Assert.Equal({"0002", "1", "A001", "Caldo de pollo 1L", "WELMEZA", "", "8410000000011", "4", "UD", "2.50", "0.25", "9",
                      "01/03/2024", "2024", "0001", "Bar Manolo", "Manuel Pérez García", "12345678Z", "C/ Mayor 1", "Madrid", "28001",
                      "01", "Centro", "02", "Luis Gómez", "", "", "003", "", "Hostelería"}, Columnas(l(0)))
        ' The counter restarts with each invoice.
        Assert.Equal({"0002", "2"}, Columnas(l(1)).Take(2).ToArray())
        Assert.Equal({"0003", "1"}, Columnas(l(2)).Take(2).ToArray())
        ' Column 29 changes from one invoice to the next.
        Assert.Equal("Alimentación", Columnas(l(2))(29))
    End Sub

    <Fact>
    Public Sub DescuentoUnitarioEImporteSeRehacenRedondeados()
        Transfiere(False)
        Dim l As String() = Lineas()
        ' uds 3, precio 10, importe 28: 0.67 per unit and (10 - 0.67) x 3 = 27.99.
        Assert.Equal({"3", "UD", "10.00", "0.67", "27.99"}, Columnas(l(1)).Skip(7).Take(5).ToArray())
        ' No discount gives an empty column; the amount keeps its sign.
        Assert.Equal({"-2", "UD", "2.50", "", "-5"}, Columnas(l(2)).Skip(7).Take(5).ToArray())
    End Sub

    <Fact>
    Public Sub AmbasFechasLimiteEntranYSinTipoFacEntranTodosLosTipos()
        ' An empty TipoFac also lets R0004 in, which gives four lines.
        Parametro(Xml, "TipoFac", "")
        Transfiere(False)
        Dim l As String() = Lineas()
        ' Both limit dates, 01/03 and 31/03, are included.
        Assert.Equal({"01/03/2024", "01/03/2024", "15/03/2024", "31/03/2024"}, l.Select(Function(x) Columnas(x)(12)).ToArray())
        Assert.Equal("A003", Columnas(l(3))(2))
    End Sub

    <Fact>
    Public Sub FamiliaDejaSoloLaMarcaIgualYSeSaltanLasLineasSinUnidades()
        Parametro(Xml, "TipoFac", "")
        ' The family is given padded with spaces, and R0004's line still matches.
        Parametro(Xml, "Familia", " OTRA ")
        Transfiere(False)
        ' A003 of OTRA is on F0002 with 0 units (left out) and on R0004 with 1.
        Assert.Equal({"0004"}, Lineas().Select(Function(x) Columnas(x)(0)).ToArray())
    End Sub

    <Fact>
    Public Sub ClientesPropiosEscribeProductosLineasYClientesDelProveedor()
        Dim salida As String = Transfiere(True)
        ' The own-customer files are named with today's date in dd-MM-yyyy and no supplier code.
        Dim dia As String = Format(Date.Today, "dd-MM-yyyy")
        Dim productos As String() = File.ReadAllLines(Path.Combine(salida, "ProductosDistribuidor." & dia & ".txt"))
        ' A003 belongs to another supplier (P02); A001 is written once.
        Assert.Equal({"A001", "A002"}, productos.Select(Function(x) Columnas(x)(0)).ToArray())
        Assert.Equal("gb", Columnas(productos(0))(20))
        Dim lineas As String() = File.ReadAllLines(Path.Combine(salida, "LineasFacturasVentasDistribuidor." & dia & ".txt"))
        Assert.Equal(3, lineas.Length)
        Dim c As String() = Columnas(lineas(0))
        Assert.Equal({"0002", "2024", "001", "A001", "4", "UN"}, c.Take(6).ToArray())
        ' Unlike the P01 file, amounts here use decimal commas, and the unit is written as "UN".
        Assert.Equal({"2,50", "0,25", "9"}, c.Skip(10).Take(3).ToArray())
        Assert.Equal({"0001", "01/03/2024", ""}, c.Skip(30).ToArray())
        Dim clientes As String() = File.ReadAllLines(Path.Combine(salida, "ClientesFinalesDistribuidor." & dia & ".txt"))
        ' Each customer appears once, although 0002 has more than one line.
        Assert.Equal({"0001", "0002"}, clientes.Select(Function(x) Columnas(x)(0)).ToArray())
        Assert.Equal({"0001", "Bar Manolo", "", "BAR MANOLO", "12345678Z"}, Columnas(clientes(0)).Take(5).ToArray())
    End Sub

    <Fact>
    Public Sub UnCodigoQueAcabaOtroYaEscritoTambienSeEscribe()
        ' Two more lines on F0002: article AB01, then B01, the tail of its code.
        Dim apunt As String = Path.Combine(Dir, "apunt01.nsd"), artic As String = Path.Combine(Dir, "artic01.nsd")
        ' Row 3 of apunt01 and row 2 of artic01 are the A002 rows, which are copied with the code
        ' replaced.
        Dim linea As String = File.ReadAllLines(apunt)(3), ficha As String = File.ReadAllLines(artic)(2)
        File.AppendAllLines(apunt, {linea.Replace("A002", "AB01"), linea.Replace("A002", "B01")})
        File.AppendAllLines(artic, {ficha.Replace("A002", "AB01"), ficha.Replace("A002", "B01")})
        Dim salida As String = Transfiere(True)
        Dim productos As String() = File.ReadAllLines(Path.Combine(salida, "ProductosDistribuidor." & Format(Date.Today, "dd-MM-yyyy") & ".txt"))
        ' B01 is still written after AB01, so a code ending another already written code does not
        ' count as already written.
        Assert.Equal({"A001", "A002", "AB01", "B01"}, productos.Select(Function(x) Columnas(x)(0)).ToArray())
    End Sub

    <Fact>
    Public Sub UnClienteQueAcabaOtroYaEscritoTambienSeEscribe()
        ' Invoice F0006 of customer 10002 (01/03/24, an A002 line) before F0003 of customer 0002,
        ' the tail of its code.
        Dim albar As New List(Of String)(File.ReadAllLines(Path.Combine(Dir, "albar01.nsd")))
        ' In albar01, field 0 is the customer and field 3 the invoice number. The row is inserted
        ' at index 3, ahead of F0003.
        Dim c As String() = albar(2).Split(ControlChars.Tab)
        c(0) = "10002" : c(3) = "0006"
        albar.Insert(3, String.Join(ControlChars.Tab, c))
        File.WriteAllLines(Path.Combine(Dir, "albar01.nsd"), albar)
        c = File.ReadAllLines(Path.Combine(Dir, "apunt01.nsd"))(3).Split(ControlChars.Tab)
        ' In apunt01, field 4 is the invoice number and field 7 the customer.
        c(4) = "0006" : c(7) = "10002"
        File.AppendAllLines(Path.Combine(Dir, "apunt01.nsd"), {String.Join(ControlChars.Tab, c)})
        c = File.ReadAllLines(Path.Combine(Dir, "ges1001.nsd"))(2).Split(ControlChars.Tab)
        ' The customer record copied into ges1001 gets the new code 10002.
        c(0) = "10002"
        File.AppendAllLines(Path.Combine(Dir, "ges1001.nsd"), {String.Join(ControlChars.Tab, c)})
        Dim salida As String = Transfiere(True)
        Dim clientes As String() = File.ReadAllLines(Path.Combine(salida, "ClientesFinalesDistribuidor." & Format(Date.Today, "dd-MM-yyyy") & ".txt"))
        ' Customers follow invoice order, and 0002 is still written after 10002.
        Assert.Equal({"0001", "10002", "0002"}, clientes.Select(Function(x) Columnas(x)(0)).ToArray())
    End Sub

    <Fact>
    Public Sub ConfiguracionGuardaLasClavesDelFichero()
        Dim f As Principal = Abre(Of Principal)()
        ' The dialog's answer is queued before BofConf opens it. TextBox_07 shows the supplier
        ' read from the XML.
        Responde(Sub(c)
                     Assert.Equal("P01", Control(Of TextBox)(c, "TextBox_07").Text)
                     Control(Of TextBox)(c, "TextBox_05").Text = "FA"
                     Control(Of Button)(c, "Bot_AcePTar").PerformClick()
                 End Sub)
        Control(Of Button)(f, "BofConf").PerformClick()
        f.Close()
        Dim doc As XDocument = XDocument.Load(Xml)
        Assert.Equal("FA", doc.Root.Element("TipoFac").Value)
        Assert.Equal("P01", doc.Root.Element("CodigoProveedor").Value)
    End Sub

    <Fact>
    Public Sub SinFicheroDeConfiguracionLaConfiguracionLoCrea()
        ' With no settings file, the dialog starts with empty boxes. Accepting it writes a new
        ' GBSetup file with eight keys.
        File.Delete(Xml)
        Dim f As Principal = Abre(Of Principal)()
        Responde(Sub(c)
                     Assert.Equal("", Control(Of TextBox)(c, "TextBox_01").Text)
                     Control(Of TextBox)(c, "TextBox_01").Text = "/tmp"
                     Control(Of Button)(c, "Bot_AcePTar").PerformClick()
                 End Sub)
        Control(Of Button)(f, "BofConf").PerformClick()
        f.Close()
        Dim doc As XDocument = XDocument.Load(Xml)
        Assert.Equal("GBSetup", doc.Root.Name.LocalName)
        Assert.Equal("/tmp", doc.Root.Element("FolderSaveXML").Value)
        Assert.Equal(8, doc.Root.Elements().Count())
    End Sub

    <Fact>
    Public Sub EnterEnDesdeFechaPasaAHastaFecha()
        Dim f As Principal = Abre(Of Principal)()
        Dim desde As MaskedTextBox = Control(Of MaskedTextBox)(f, "ClDfecha")
        desde.Focus()
        ' Tecla sends key down and then the character; Return in the start date moves focus to the
        ' end date.
        Tecla(desde, Keys.Return)
        Assert.Same(Control(Of MaskedTextBox)(f, "ClHFEcha"), f.ActiveControl)
        f.Close()
    End Sub

End Class
