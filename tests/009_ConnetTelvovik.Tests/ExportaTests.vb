Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports ConnetTelvovik

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Connect@ Alimentos Ejemplo on the sample company of 004_ConnectWelmeza/data with
''' TelvovikConecta.xml (TipoFac F): in March, invoice lines of F0002 (01/03/24: A001 CALDOS, A002 SOPAS,
''' A003 ACEITES with no units), F0003 (15/03/24) and R0004 (31/03/24).
''' </summary>
Public Class ExportaTests

    ''' <summary>
    ''' Folder from Prepara holding the sample tables and TelvovikConecta.xml that the tests read
    ''' and edit.
    ''' </summary>
    Private Dir As String
    ''' <summary>
    ''' Path of TelvovikConecta.xml, changed with Parametro before transfers and read back after the
    ''' configuration dialog.
    ''' </summary>
    Private Xml As String

    ''' <summary>
    ''' Runs before every test, as xUnit makes one instance per test. It sets es-ES for the comma
    ''' decimals ("2,50", "10,00") and sends the output to Dir\salida, where Fichero reads.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Dir = Prepara("data")
        Xml = Path.Combine(Dir, "TelvovikConecta.xml")
        Parametro(Xml, "FolderSaveXML", Path.Combine(Dir, "salida"))
    End Sub

    ''' <summary>
    ''' Transfers 01/03/24 to 31/03/24, which covers F0002, F0003 and R0004. With propios True the
    ''' Opt_Propios option is picked before the click.
    ''' </summary>
    Private Sub Transfiere(ByVal propios As Boolean)
        Dim f As Principal = Abre(Of Principal)()
        Control(Of MaskedTextBox)(f, "ClDfecha").Text = "01/03/24"
        Control(Of MaskedTextBox)(f, "ClHFEcha").Text = "31/03/24"
        If propios Then Control(Of RadioButton)(f, "Opt_Propios").Checked = True
        ' Answer prepared before the synchronous click, so the output files are complete when it
        ' returns.
        Contesta(DialogResult.OK)
        Control(Of Button)(f, "BotTransFerir").PerformClick()
        f.Close()
    End Sub

    ''' <summary>
    ''' Output file salida\&lt;nombre&gt;.&lt;today dd-MM-yyyy&gt;.txt, split into one array of
    ''' fields per line.
    ''' </summary>
    Private Function Fichero(ByVal nombre As String) As String()()
        Return File.ReadAllLines(Path.Combine(Dir, "salida", nombre & "." & Format(Date.Today, "dd-MM-yyyy") & ".txt")).Select(Function(l) Columnas(l)).ToArray()
    End Function

    <Fact>
    Public Sub TransferirEscribeLasLineasDeFacturaDelPeriodo()
        Transfiere(False)
        Dim l As String()() = Fichero("ProductosDistribuidor")
        ' First row: invoice 0002, counter 1, article A001, then its description and codes. Next
        ' come units, packaging, price, quantity and amount in es-ES format, and the date with a
        ' four-digit year. The row ends with customer data and further codes with their names.
        Assert.Equal({"0002", "1", "A001", "Caldo de pollo 1L", "AFVDANONE", "", "8410000000011", "1", "CJ", "2,50", "10", "10,00",
                      "01/03/2024", "0001", "Bar Manolo", "Manuel Pérez García", "12345678Z", "C/ Mayor 1", "Madrid", "28001",
                      "01", "Centro", "02", "Luis Gómez"}, l(0))
        ' Lines without units are exported too; the counter restarts with each invoice.
        Assert.Equal({"0002|1|A001", "0002|2|A002", "0002|3|A003", "0003|1|A001"}, l.Select(Function(c) c(0) & "|" & c(1) & "|" & c(2)).ToArray())
    End Sub

    <Fact>
    Public Sub FamiliaEsUnaListaDeFamilias()
        ' Familia takes several families separated by a space. ACEITES is not among them, so A003
        ' drops out.
        Parametro(Xml, "Familia", "SOPAS CALDOS")
        Transfiere(False)
        ' Article is column 2 in this file; A001 appears twice, from F0002 and F0003.
        Assert.Equal({"A001", "A002", "A001"}, Fichero("ProductosDistribuidor").Select(Function(c) c(2)).ToArray())
    End Sub

    <Fact>
    Public Sub AmbasFechasLimiteEntranYSinTipoFacEntranTodosLosTipos()
        ' An empty TipoFac lets every document type in, so R0004 is exported as well.
        Parametro(Xml, "TipoFac", "")
        Transfiere(False)
        Dim l As String()() = Fichero("ProductosDistribuidor")
        ' The distinct dates include 01/03/2024 and 31/03/2024, so both ends of the range are
        ' inclusive.
        Assert.Equal({"01/03/2024", "15/03/2024", "31/03/2024"}, l.Select(Function(c) c(12)).Distinct().ToArray())
        ' R0004 comes last, and its counter starts again at 1.
        Assert.Equal({"0004", "1", "A003"}, l.Last().Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub ClientesPropiosEscribeProductosLineasYClientesDelProveedor()
        ' In propios mode A003 is left out of the products.
        Transfiere(True)
        Assert.Equal({"A001", "A002"}, Fichero("ProductosDistribuidor").Select(Function(c) c(0)).ToArray())
        ' Columns 0 and 3 are invoice and article.
        Assert.Equal({"0002|A001", "0002|A002", "0003|A001"}, Fichero("LineasFacturasVentasDistribuidor").Select(Function(c) c(0) & "|" & c(3)).ToArray())
        Assert.Equal({"0001", "0002"}, Fichero("ClientesFinalesDistribuidor").Select(Function(c) c(0)).ToArray())
    End Sub

    <Fact>
    Public Sub UnCodigoQueAcabaOtroYaEscritoTambienSeEscribe()
        ' Two more lines on F0002: article AB01, then B01, the tail of its code.
        Dim apunt As String = Path.Combine(Dir, "apunt01.nsd"), artic As String = Path.Combine(Dir, "artic01.nsd")
        ' Row 3 of apunt01.nsd is an A002 line and row 2 of artic01.nsd the A002 article; they are
        ' copied under the two new codes.
        Dim linea As String = File.ReadAllLines(apunt)(3), ficha As String = File.ReadAllLines(artic)(2)
        File.AppendAllLines(apunt, {linea.Replace("A002", "AB01"), linea.Replace("A002", "B01")})
        File.AppendAllLines(artic, {ficha.Replace("A002", "AB01"), ficha.Replace("A002", "B01")})
        Transfiere(True)
        ' B01 is written after AB01 even though AB01 already ends with it.
        Assert.Equal({"A001", "A002", "AB01", "B01"}, Fichero("ProductosDistribuidor").Select(Function(c) c(0)).ToArray())
    End Sub

    <Fact>
    Public Sub UnClienteQueAcabaOtroYaEscritoTambienSeEscribe()
        ' Invoice F0006 of customer 10002 (01/03/24, an A002 line) before F0003 of customer 0002,
        ' the tail of its code.
        Dim albar As New List(Of String)(File.ReadAllLines(Path.Combine(Dir, "albar01.nsd")))
        ' Row 2 of albar01.nsd becomes invoice 0006 (column 3) of customer 10002 (column 0).
        Dim c As String() = albar(2).Split(ControlChars.Tab)
        c(0) = "10002" : c(3) = "0006"
        ' Index 3 puts F0006 ahead of F0003, so 10002 is met before 0002.
        albar.Insert(3, String.Join(ControlChars.Tab, c))
        File.WriteAllLines(Path.Combine(Dir, "albar01.nsd"), albar)
        ' One invoice line moved to document 0006 and customer 10002.
        c = File.ReadAllLines(Path.Combine(Dir, "apunt01.nsd"))(3).Split(ControlChars.Tab)
        c(4) = "0006" : c(7) = "10002"
        File.AppendAllLines(Path.Combine(Dir, "apunt01.nsd"), {String.Join(ControlChars.Tab, c)})
        ' Master record for 10002 copied from row 2 of ges1001.nsd.
        c = File.ReadAllLines(Path.Combine(Dir, "ges1001.nsd"))(2).Split(ControlChars.Tab)
        c(0) = "10002"
        File.AppendAllLines(Path.Combine(Dir, "ges1001.nsd"), {String.Join(ControlChars.Tab, c)})
        Transfiere(True)
        ' Order of first use; 0002 still appears after 10002, which ends with it.
        Assert.Equal({"0001", "10002", "0002"}, Fichero("ClientesFinalesDistribuidor").Select(Function(x) x(0)).ToArray())
    End Sub

    <Fact>
    Public Sub ConfiguracionGuardaLasClavesDelFichero()
        Dim f As Principal = Abre(Of Principal)()
        ' Registered before the click that opens the dialog it fills in.
        Responde(Sub(c)
                     Control(Of TextBox)(c, "TextBox_06").Text = "CALDOS"
                     Control(Of Button)(c, "Bot_AcePTar").PerformClick()
                 End Sub)
        Control(Of Button)(f, "BofConf").PerformClick()
        f.Close()
        ' TextBox_06 was saved under the Familia key.
        Assert.Equal("CALDOS", XDocument.Load(Xml).Root.Element("Familia").Value)
    End Sub

    <Fact>
    Public Sub EnterEnDesdeFechaPasaAHastaFecha()
        Dim f As Principal = Abre(Of Principal)()
        Dim desde As MaskedTextBox = Control(Of MaskedTextBox)(f, "ClDfecha")
        ' Focus first, so the from-date box is active when Enter arrives.
        desde.Focus()
        Tecla(desde, Keys.Return)
        Assert.Same(Control(Of MaskedTextBox)(f, "ClHFEcha"), f.ActiveControl)
        f.Close()
    End Sub

End Class
