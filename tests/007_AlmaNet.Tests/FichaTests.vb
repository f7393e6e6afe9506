Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports AlmaNet

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Warehouse record screen on the sample company of 007_AlmaNet/data (warehouses 01 and 02).</summary>
Public Class FichaTests

    Private Dir As String

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Dir = Prepara("data")
    End Sub

    ''' <summary>
    ''' Rows of &lt;nombre&gt;01.nsd after its first line, split on tabs.
    ''' </summary>
    Private Function Tabla(ByVal nombre As String) As String()()
        Return File.ReadAllLines(Path.Combine(Dir, nombre & "01.nsd")).Skip(1).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
    End Function

    <Fact>
    Public Sub BuscarPorCodigoLlenaLaFicha()
        Dim f As Principal = Abre(Of Principal)()
        Dim codigo As TextBox = Control(Of TextBox)(f, "TextBox_01")
        codigo.Focus()
        codigo.Text = "1"
        Control(Of TextBox)(f, "TextBox_02").Focus()
        Application.DoEvents()
        ' On leaving the box, the code "1" is padded to two digits, "01".
        Assert.Equal("01", codigo.Text)
        Assert.Equal("Almacén central", Control(Of TextBox)(f, "TextBox_02").Text)
        Assert.Equal("Pedro Ruiz", Control(Of TextBox)(f, "TextBox_09").Text)
        Assert.Equal("5", Control(Of TextBox)(f, "ClPorcVariacionPVP").Text)
        Assert.Equal("ROPO-28-001", Control(Of TextBox)(f, "ClRopo").Text)
        f.Close()
    End Sub

    Private Function Ficha(ByVal codigo As String, ByVal nombre As String) As Principal
        Dim f As Principal = Abre(Of Principal)()
        Control(Of TextBox)(f, "TextBox_01").Text = codigo
        Control(Of TextBox)(f, "TextBox_02").Text = nombre
        ' TextBox_03 to TextBox_09 are filled with "dato 3" to "dato 9".
        For i As Integer = 3 To 9
            Control(Of TextBox)(f, "TextBox_0" & i).Text = "dato " & i
        Next
        ' The percentage is written with a decimal comma, as es-ES expects.
        Control(Of TextBox)(f, "ClPorcVariacionPVP").Text = "7,5"
        Control(Of TextBox)(f, "ClRopo").Text = "ROPO-3"
        Return f
    End Function

    <Fact>
    Public Sub GrabarAnadeElAlmacenYSusExtras()
        Dim f As Principal = Ficha("3", "Almacén norte")
        Control(Of Button)(f, "Bot_Grabar").PerformClick()
        ' After saving, the screen is cleared.
        Assert.Equal("", Control(Of TextBox)(f, "TextBox_02").Text)
        f.Close()
        ' almac stores the padded code and the nine boxes. alma2 gets code, name, percentage and
        ' ROPO.
        Assert.Equal({"03", "Almacén norte", "dato 3", "dato 4", "dato 5", "dato 6", "dato 7", "dato 8", "dato 9"}, Tabla("almac").Last())
        Assert.Equal({"03", "Almacén norte", "7,5", "ROPO-3"}, Tabla("alma2").Last())
    End Sub

    <Fact>
    Public Sub GrabarUnCodigoExistenteLoSustituyeSinDuplicar()
        Dim f As Principal = Ficha("01", "Central nuevo")
        Control(Of Button)(f, "Bot_AcePTar").PerformClick()
        f.Close()
        ' The existing 01 is replaced in almac, and alma2 gets the new percentage, each with a
        ' single row.
        Assert.Equal({"Central nuevo"}, Tabla("almac").Where(Function(r) r(0) = "01").Select(Function(r) r(1)).ToArray())
        Assert.Equal({"7,5"}, Tabla("alma2").Where(Function(r) r(0) = "01").Select(Function(r) r(2)).ToArray())
    End Sub

    <Fact>
    Public Sub SinCodigoNoSeGraba()
        Dim antes As String = File.ReadAllText(Path.Combine(Dir, "almac01.nsd"))
        ' A code of one space counts as no code.
        Dim f As Principal = Ficha(" ", "Sin código")
        Control(Of Button)(f, "Bot_Grabar").PerformClick()
        f.Close()
        ' almac is left exactly as it was, and alma2 keeps its single row.
        Assert.Equal(antes, File.ReadAllText(Path.Combine(Dir, "almac01.nsd")))
        Assert.Equal(1, Tabla("alma2").Length)
    End Sub

    <Fact>
    Public Sub BorrarQuitaElAlmacenYDejaSusExtras()
        Dim f As Principal = Abre(Of Principal)()
        Control(Of TextBox)(f, "TextBox_01").Text = "1"
        Contesta(DialogResult.Yes)
        Control(Of Button)(f, "Bot_Borrar").PerformClick()
        f.Close()
        ' Deleting 01 takes it out of almac only; its alma2 row stays.
        Assert.Equal({"02"}, Tabla("almac").Select(Function(r) r(0)).ToArray())
        Assert.Equal({"01"}, Tabla("alma2").Select(Function(r) r(0)).ToArray())
    End Sub

    <Fact>
    Public Sub BorrarContestandoNoNoBorra()
        Dim f As Principal = Abre(Of Principal)()
        Control(Of TextBox)(f, "TextBox_01").Text = "2"
        ' Answering No leaves both warehouses in almac.
        Contesta(DialogResult.No)
        Control(Of Button)(f, "Bot_Borrar").PerformClick()
        f.Close()
        Assert.Equal({"01", "02"}, Tabla("almac").Select(Function(r) r(0)).ToArray())
    End Sub

End Class
