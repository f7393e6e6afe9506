Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports ConnetGB

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Connect@ Gallina Blanca on the sample company of 004_ConnectWelmeza/data with GBConecta.xml
''' (TipoFac F): in March, invoices F0002 (01/03/24, customer 0001), F0003 (15/03/24, 0002, negative
''' total) and R0004 (31/03/24).
''' </summary>
Public Class ExportaTests

    ''' <summary>
    ''' Folder returned by Prepara for the sample company; every test reads and edits the .nsd
    ''' tables and GBConecta.xml found there.
    ''' </summary>
    Private Dir As String
    ''' <summary>
    ''' Path of GBConecta.xml in Dir; tests change its keys with Parametro before a transfer, and
    ''' read it back with XDocument after the configuration dialog.
    ''' </summary>
    Private Xml As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. The es-ES culture
    ''' gives the decimal commas that the asserts expect (as "10,00" and "0,67"). FolderSaveXML
    ''' points the output at Dir\salida, the folder Fichero reads.
    ''' </summary>
    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Dir = Prepara("data")
        Xml = Path.Combine(Dir, "GBConecta.xml")
        Parametro(Xml, "FolderSaveXML", Path.Combine(Dir, "salida"))
    End Sub

    ''' <summary>
    ''' Runs one transfer over 01/03/24 to 31/03/24. That range takes in all three March documents,
    ''' including R0004 on its last day. With propios True the Opt_Propios option is picked first;
    ''' otherwise the form keeps its default option.
    ''' </summary>
    Private Sub Transfiere(ByVal propios As Boolean)
        Dim f As Principal = Abre(Of Principal)()
        Control(Of MaskedTextBox)(f, "ClDfecha").Text = "01/03/24"
        Control(Of MaskedTextBox)(f, "ClHFEcha").Text = "31/03/24"
        If propios Then Control(Of RadioButton)(f, "Opt_Propios").Checked = True
        ' The OK answer is set up before the click because PerformClick runs the transfer
        ' synchronously, and the asserts read the output files as soon as it returns.
        Contesta(DialogResult.OK)
        Control(Of Button)(f, "BotTransFerir").PerformClick()
        f.Close()
    End Sub

    ''' <summary>
    ''' Reads salida\&lt;nombre&gt;.&lt;today as dd-MM-yyyy&gt;.txt and turns each line into an
    ''' array of fields, so asserts can index columns as c(0) or c(20).
    ''' </summary>
    Private Function Fichero(ByVal nombre As String) As String()()
        Return File.ReadAllLines(Path.Combine(Dir, "salida", nombre & "." & Format(Date.Today, "dd-MM-yyyy") & ".txt")).Select(Function(l) Columnas(l)).ToArray()
    End Function

    <Fact>
    Public Sub GallinaBlancaEscribeLosCincoFicheros()
        Transfiere(False)
        ' Each March article appears once, in order of first use, although A001 is on both F0002
        ' and F0003.
        Assert.Equal({"A001", "A002", "A003"}, Fichero("ProductosDistribuidor").Select(Function(c) c(0)).ToArray())
        ' Column 20 of a product row holds GB.
        Assert.Equal("GB", Fichero("ProductosDistribuidor")(0)(20))
        Dim clientes As String()() = Fichero("ClientesFinalesDistribuidor")
        ' The customer row carries its code, name, upper-cased name and NIF, then the address. The
        ' empty fields between them stay in place, so every column keeps its position.
        Assert.Equal({"0001", "Bar Manolo", "", "BAR MANOLO", "12345678Z", "", "", "", "", "C/ Mayor 1"}, clientes(0).Take(10).ToArray())
        Assert.Equal("0002", clientes(1)(0))
        Assert.Equal({"0001", "GB", "GB-1001"}, Fichero("CodigosClientesFinalesDistribuidor")(0).Take(3).ToArray())
        ' The document number loses its F letter, followed by the year, GB, customer 0001, and
        ' then the invoice date twice for the two date columns.
        Assert.Equal({"0002", "2024", "GB", "0001", "", "01/03/24", "01/03/24", "12345678Z", "", "", "", "910000001", "C/ Mayor 1"},
                     Fichero("AlbaranesDistribuidor")(0).Take(13).ToArray())
        Dim lineas As String()() = Fichero("LineasAlbaranesDistribuidor")
        ' Four lines in all: three of F0002 and one of F0003. R0004 is absent, since TipoFac F
        ' leaves it out.
        Assert.Equal(4, lineas.Length)
        ' Line number 001, movement CC, article A001, 4 units of UN.
        Assert.Equal({"0002", "2024", "GB", "001", "CC", "", "A001", "4", "UN"}, lineas(0).Take(9).ToArray())
        ' Columns 18 to 20 hold both dates and the invoice's note.
        Assert.Equal({"01/03/24", "01/03/24", "Entrega por la mañana"}, lineas(0).Skip(18).Take(3).ToArray())
        ' F0003 has a negative total: its lines are returns.
        Assert.Equal({"0003", "DV", "-2"}, {lineas(3)(0), lineas(3)(4), lineas(3)(7)})
    End Sub

    <Fact>
    Public Sub TipoFacDejaSoloLosDocumentosDeEseTipoHastaElUltimoDia()
        ' With TipoFac R only R0004 goes through, and it is dated on the last day of the range, so
        ' the upper date limit is inclusive.
        Parametro(Xml, "TipoFac", "R")
        Transfiere(False)
        Assert.Equal({"A003"}, Fichero("ProductosDistribuidor").Select(Function(c) c(0)).ToArray())
        Assert.Equal({"0004"}, Fichero("AlbaranesDistribuidor").Select(Function(c) c(0)).ToArray())
        ' Fields are document, movement and date: R0004 goes out as CC, not as a DV return.
        Assert.Equal({"0004|CC|31/03/24"}, Fichero("LineasAlbaranesDistribuidor").Select(Function(c) c(0) & "|" & c(4) & "|" & c(18)).ToArray())
    End Sub

    <Fact>
    Public Sub ClientesPropiosEscribeProductosLineasYClientesDelProveedor()
        ' In this mode A003 is left out of the products.
        Transfiere(True)
        Assert.Equal({"A001", "A002"}, Fichero("ProductosDistribuidor").Select(Function(c) c(0)).ToArray())
        Dim lineas As String()() = Fichero("LineasFacturasVentasDistribuidor")
        ' Fields are invoice, line number and article; each invoice keeps its own numbering, so
        ' F0003 starts again at 001.
        Assert.Equal({"0002|001|A001", "0002|002|A002", "0003|001|A001"}, lineas.Select(Function(c) c(0) & "|" & c(2) & "|" & c(3)).ToArray())
        ' Unit discount without sign, then the stored net amount.
        Assert.Equal({"10,00", "0,67", "28"}, lineas(1).Skip(10).Take(3).ToArray())
        ' Only the customers of the exported lines appear, each once.
        Assert.Equal({"0001", "0002"}, Fichero("ClientesFinalesDistribuidor").Select(Function(c) c(0)).ToArray())
    End Sub

    <Fact>
    Public Sub UnCodigoQueAcabaOtroYaEscritoTambienSeEscribe()
        ' Two more lines on F0002: article AB01, then B01, the tail of its code.
        Dim apunt As String = Path.Combine(Dir, "apunt01.nsd"), artic As String = Path.Combine(Dir, "artic01.nsd")
        ' Row 3 of apunt01.nsd is an A002 line of F0002, and row 2 of artic01.nsd is article A002.
        ' Replacing the code gives two new lines and two new articles with otherwise the same
        ' data.
        Dim linea As String = File.ReadAllLines(apunt)(3), ficha As String = File.ReadAllLines(artic)(2)
        File.AppendAllLines(apunt, {linea.Replace("A002", "AB01"), linea.Replace("A002", "B01")})
        File.AppendAllLines(artic, {ficha.Replace("A002", "AB01"), ficha.Replace("A002", "B01")})
        Transfiere(True)
        ' B01 comes after AB01 and ends with the same characters, so it is written even though a
        ' code ending in B01 is already out.
        Assert.Equal({"A001", "A002", "AB01", "B01"}, Fichero("ProductosDistribuidor").Select(Function(c) c(0)).ToArray())
        ' A second transfer in the same test, now with the default option, writes a file holding
        ' only its own list, with A003 back in.
        Transfiere(False)
        Assert.Equal({"A001", "A002", "A003", "AB01", "B01"}, Fichero("ProductosDistribuidor").Select(Function(c) c(0)).ToArray())
    End Sub

    <Fact>
    Public Sub UnClienteQueAcabaOtroYaEscritoTambienSeEscribe()
        ' Invoice F0006 of customer 10002 (01/03/24, an A002 line) before F0003 of customer 0002,
        ' the tail of its code.
        Dim albar As New List(Of String)(File.ReadAllLines(Path.Combine(Dir, "albar01.nsd")))
        ' Row 2 of albar01.nsd is copied as the header of a new invoice: column 0 becomes customer
        ' 10002 and column 3 number 0006.
        Dim c As String() = albar(2).Split(ControlChars.Tab)
        c(0) = "10002" : c(3) = "0006"
        ' Inserted at index 3 so that F0006 sits before F0003 in the table, and 10002 is met
        ' before 0002.
        albar.Insert(3, String.Join(ControlChars.Tab, c))
        File.WriteAllLines(Path.Combine(Dir, "albar01.nsd"), albar)
        ' An F0002 line is copied and moved to document 0006 (column 4) and customer 10002 (column
        ' 7).
        c = File.ReadAllLines(Path.Combine(Dir, "apunt01.nsd"))(3).Split(ControlChars.Tab)
        c(4) = "0006" : c(7) = "10002"
        File.AppendAllLines(Path.Combine(Dir, "apunt01.nsd"), {String.Join(ControlChars.Tab, c)})
        ' Row 2 of ges1001.nsd is copied as the master record of customer 10002.
        c = File.ReadAllLines(Path.Combine(Dir, "ges1001.nsd"))(2).Split(ControlChars.Tab)
        c(0) = "10002"
        File.AppendAllLines(Path.Combine(Dir, "ges1001.nsd"), {String.Join(ControlChars.Tab, c)})
        Transfiere(True)
        ' Customers come in order of first use, and 0002 is still written although 10002 ends with
        ' it.
        Assert.Equal({"0001", "10002", "0002"}, Fichero("ClientesFinalesDistribuidor").Select(Function(x) x(0)).ToArray())
    End Sub

    <Fact>
    Public Sub ConfiguracionGuardaLasClavesDelFichero()
        Dim f As Principal = Abre(Of Principal)()
        ' The answer is registered before the click that opens the configuration dialog, because
        ' that dialog shows from inside the click.
        Responde(Sub(c)
                     Control(Of TextBox)(c, "TextBox_08").Text = "PX"
                     Control(Of Button)(c, "Bot_AcePTar").PerformClick()
                 End Sub)
        Control(Of Button)(f, "BofConf").PerformClick()
        f.Close()
        ' Reading the file shows that accepting the dialog saved TextBox_08 under the TiposPropios
        ' key.
        Assert.Equal("PX", XDocument.Load(Xml).Root.Element("TiposPropios").Value)
        ' TipoFac, untouched in the dialog, keeps F.
        Assert.Equal("F", XDocument.Load(Xml).Root.Element("TipoFac").Value)
    End Sub

    <Fact>
    Public Sub EnterEnDesdeFechaPasaAHastaFecha()
        Dim f As Principal = Abre(Of Principal)()
        Dim desde As MaskedTextBox = Control(Of MaskedTextBox)(f, "ClDfecha")
        ' Focus first, so the from-date box is active before Enter is sent.
        desde.Focus()
        Tecla(desde, Keys.Return)
        Assert.Same(Control(Of MaskedTextBox)(f, "ClHFEcha"), f.ActiveControl)
        f.Close()
    End Sub

End Class
