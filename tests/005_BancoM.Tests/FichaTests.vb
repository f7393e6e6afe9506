Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports BancoM

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Bank record screen on the sample company of 005_BancoM/data (banks 1 and 2 in bancm and banc2, numeric codes).</summary>
Public Class FichaTests

    Private Dir As String

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Dir = Prepara("data")
    End Sub

    ''' <summary>
    ''' Reads &lt;nombre&gt;01.nsd, drops its first line and splits each remaining row on tabs.
    ''' </summary>
    Private Function Tabla(ByVal nombre As String) As String()()
        Return File.ReadAllLines(Path.Combine(Dir, nombre & "01.nsd")).Skip(1).Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
    End Function

    ''' <summary>The box whose Tag names the field, on the form or its tab pages.</summary>
    Private Function Caja(ByVal f As Control, ByVal campo As String) As TextBox
        ' Depth-first in Controls order: a box directly on f is checked before its children are
        ' searched, and the first match wins. Nothing comes back when no box carries that Tag.
        For Each c As Control In f.Controls
            If TypeOf c Is TextBox AndAlso CStr(c.Tag) = campo Then Return CType(c, TextBox)
            Dim t As TextBox = Caja(c, campo)
            If t IsNot Nothing Then Return t
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub BuscarPorCodigoLlenaLaFichaDeAmbosFicheros()
        Dim f As Principal = Abre(Of Principal)()
        ' Typing the code and then moving focus away makes the screen look the bank up. DoEvents
        ' lets the queued focus events run first.
        Caja(f, "codigo").Focus()
        Caja(f, "codigo").Text = "1"
        Caja(f, "descripcion entidad").Focus()
        Application.DoEvents()
        ' Codes here are numeric, so "1" stays unpadded.
        Assert.Equal("1", Caja(f, "codigo").Text)
        Assert.Equal("Banco Uno", Caja(f, "descripcion entidad").Text)
        Assert.Equal("B12345678", Caja(f, "nif").Text)
        ' The NIF and reference come from banc2, the name and IDs from bancm.
        Assert.Equal("REF19-01", Caja(f, "referencia 19").Text)
        Assert.Equal("ES12000B12345678", Caja(f, "id c58").Text)
        Assert.Equal("C32-01", Caja(f, "id c32").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ElegirDeLaListaCargaElBanco()
        Dim f As Principal = Abre(Of Principal)()
        ' The pick list answer is queued before the search button opens it; filtering by "Caja"
        ' picks bank 2.
        Elige("Caja")
        Control(Of Button)(f, "Bot_BuscaBanco").PerformClick()
        Assert.Equal("2", Caja(f, "codigo").Text)
        Assert.Equal("Caja Dos", Caja(f, "descripcion entidad").Text)
        Assert.Equal("REF19-02", Caja(f, "referencia 19").Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' Fills a record on the screen without saving it.
    ''' </summary>
    Private Function Ficha(ByVal codigo As String, ByVal nombre As String) As Principal
        Dim f As Principal = Abre(Of Principal)()
        Caja(f, "codigo").Text = codigo
        Caja(f, "descripcion entidad").Text = nombre
        Caja(f, "nif").Text = "B33333333"
        Caja(f, "cuaderno 19").Text = "002"
        Caja(f, "id c58").Text = "C58-3"
        Caja(f, "id c32").Text = "C32-3"
        Caja(f, "c cliente").Text = "4300003"
        Return f
    End Function

    <Fact>
    Public Sub GrabarRepartelaFichaEntreBancmYBanc2()
        Dim f As Principal = Ficha("3", "Banco Tres")
        Control(Of Button)(f, "Bot_Grabar").PerformClick()
        ' After saving, the screen is cleared.
        Assert.Equal("", Caja(f, "codigo").Text)
        f.Close()
        Dim m As String() = Tabla("bancm").Last()
        Assert.Equal({"3", "Banco Tres"}, m.Take(2).ToArray())
        ' Fields 16 to 18 of bancm hold the C58 ID, the C32 ID and the customer account.
        Assert.Equal({"C58-3", "C32-3", "4300003"}, m.Skip(16).Take(3).ToArray())
        ' banc2 keeps code, cuaderno 19, an empty field and the NIF.
        Assert.Equal({"3", "002", "", "B33333333"}, Tabla("banc2").Last())
    End Sub

    <Fact>
    Public Sub GrabarUnCodigoExistenteLoSustituyeEnAmbosFicheros()
        ' "01" is the same numeric code as the stored 1, so the record is replaced instead of
        ' added.
        Dim f As Principal = Ficha("01", "Banco Uno Nuevo")
        Control(Of Button)(f, "Bot_AcePTar").PerformClick()
        f.Close()
        Assert.Equal({"Banco Uno Nuevo"}, Tabla("bancm").Where(Function(r) r(0) = "1").Select(Function(r) r(1)).ToArray())
        Assert.Equal({"B33333333"}, Tabla("banc2").Where(Function(r) r(0) = "1").Select(Function(r) r(3)).ToArray())
    End Sub

    <Fact>
    Public Sub SinCodigoNoSeGraba()
        ' With an empty code, neither file changes.
        Dim f As Principal = Ficha("", "Sin código")
        Control(Of Button)(f, "Bot_Grabar").PerformClick()
        f.Close()
        Assert.Equal({"1", "2"}, Tabla("bancm").Select(Function(r) r(0)).ToArray())
        Assert.Equal({"1", "2"}, Tabla("banc2").Select(Function(r) r(0)).ToArray())
    End Sub

    <Fact>
    Public Sub BorrarQuitaElBancoDeAmbosFicheros()
        Dim f As Principal = Abre(Of Principal)()
        Caja(f, "codigo").Text = "2"
        ' Yes is queued before Bot_Borrar asks for confirmation.
        Contesta(DialogResult.Yes)
        Control(Of Button)(f, "Bot_Borrar").PerformClick()
        f.Close()
        Assert.Equal({"1"}, Tabla("bancm").Select(Function(r) r(0)).ToArray())
        Assert.Equal({"1"}, Tabla("banc2").Select(Function(r) r(0)).ToArray())
    End Sub

End Class
