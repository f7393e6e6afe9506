Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports TransNEt

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Carrier record screen on the sample company of 011_TransNEt/data (carriers 1 and 2).</summary>
Public Class FichaTests

    ''' <summary>
    ''' The folder that Prepara returns for the sample data; Tabla reads the carriers file from it.
    ''' </summary>
    Private Dir As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test.
    ''' </summary>
    Public Sub New()
        ' Spanish culture, so decimals show with a comma, as in "0,12" below.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Dir = Prepara("data")
    End Sub

    Private Function Tabla() As String()()
        ' Skips the header row and splits each line on tabs, giving one string array per carrier.
        Return File.ReadAllLines(Path.Combine(Dir, "trans01.nsd")).Skip(1).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
    End Function

    Private Function Caja(ByVal f As Form, ByVal n As Integer) As TextBox
        ' Two-digit control names: n = 1 gives "TextBox_01", and n = 13 gives "TextBox_13".
        Return Control(Of TextBox)(f, "TextBox_" & Format(n, "00"))
    End Function

    <Fact>
    Public Sub BuscarPorCodigoLlenaLaFicha()
        Dim f As Principal = Abre(Of Principal)()
        Caja(f, 1).Focus()
        Caja(f, 1).Text = "1"
        ' Moving focus off the code box and pumping messages lets the form react to leaving it and
        ' fill the record for code 1.
        Caja(f, 2).Focus()
        Application.DoEvents()
        Assert.Equal("Transportes Rápidos", Caja(f, 2).Text)
        Assert.Equal("0,12", Caja(f, 12).Text)
        Assert.Equal("21", Caja(f, 13).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub LaLupaCargaElTransportistaElegidoEnLaLista()
        Dim f As Principal = Abre(Of Principal)()
        ' The choice is set before the click that opens the list.
        Elige("Isla")
        Control(Of Button)(f, "Button1").PerformClick()
        Assert.Equal("2", Caja(f, 1).Text)
        Assert.Equal("Mensajería Isla", Caja(f, 2).Text)
        Assert.Equal("Furgoneta", Caja(f, 11).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub GrabarAnadeElTransportista()
        Dim f As Principal = Abre(Of Principal)()
        For i As Integer = 1 To 13
            ' Code 3 in box 1, then "dato 2" to "dato 13" in boxes 2 to 13.
            Caja(f, i).Text = If(i = 1, "3", "dato " & i)
        Next
        Control(Of Button)(f, "Bot_Grabar").PerformClick()
        ' Once the record is saved, the name box is empty again.
        Assert.Equal("", Caja(f, 2).Text)
        f.Close()
        ' Range(2, 12) yields 2 through 13, so the expected row has 13 fields, one for each box.
        Assert.Equal({"3"}.Concat(Enumerable.Range(2, 12).Select(Function(i) "dato " & i)).ToArray(), Tabla().Last())
    End Sub

    <Fact>
    Public Sub CodigoCeroNoSeGraba()
        Dim f As Principal = Abre(Of Principal)()
        Caja(f, 1).Text = "0"
        Caja(f, 2).Text = "Nadie"
        Control(Of Button)(f, "Bot_AcePTar").PerformClick()
        f.Close()
        ' Code 0 adds no row, even with a name filled in.
        Assert.Equal({"1", "2"}, Tabla().Select(Function(r) r(0)).ToArray())
    End Sub

    <Fact>
    Public Sub BorrarQuitaElTransportista()
        Dim f As Principal = Abre(Of Principal)()
        Caja(f, 1).Text = "2"
        ' The answer is set before the click, so the delete confirmation gets Yes.
        Contesta(DialogResult.Yes)
        Control(Of Button)(f, "Bot_Borrar").PerformClick()
        f.Close()
        Assert.Equal({"1"}, Tabla().Select(Function(r) r(0)).ToArray())
    End Sub

    <Fact>
    Public Sub BorrarUnCodigoQueNoExisteOVacioNoBorraNada()
        Dim f As Principal
        ' One code that matches no carrier and one empty code; f keeps the last form, the one with
        ' the empty code, for the checks after the loop.
        For Each codigo As String In {"2 and 3", ""}
            f = Abre(Of Principal)()
            Caja(f, 1).Text = codigo
            Contesta(DialogResult.Yes)
            Control(Of Button)(f, "Bot_Borrar").PerformClick()
        Next
        ' Leaving an empty code box loads no carrier.
        Caja(f, 1).Focus()
        Caja(f, 2).Focus()
        Application.DoEvents()
        Assert.Equal("", Caja(f, 2).Text)
        f.Close()
        Assert.Equal({"1", "2"}, Tabla().Select(Function(r) r(0)).ToArray())
    End Sub

End Class
