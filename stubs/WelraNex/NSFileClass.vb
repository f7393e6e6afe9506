' Stand-in for the WelraNex COM table engine (.nsd tables), which cannot be had here (no COM on
' Mono). NSFileClass keeps each table in one UTF-8 text file of this stand-in's own format, under
' the .nsd name the callers give:
'   Line 1, the header: one spec per field, separated by TAB. A spec is the field name, then
'     optional ":" attributes: C text (the default), N number, D date (kept as dd/MM/yy text,
'     compared as a date), Kn part of index n (the "\n\value" filter), Kn.p part p of index n.
'     With no K attribute at all, index 1 is the first field. Example:
'     codigo:K1<TAB>descripcion<TAB>importe:N<TAB>fecha:D
'   Every further line is one record: its values in field order, separated by TAB, with "\t",
'     "\n", "\r" and "\\" standing for TAB, line feed, carriage return and "\". Numbers are
'     written with "." as decimal point.
' A record's bookmark is its number in the file (1 = the first record after the header). Fields
' and KField count fields from 1. Text fields are read as String, N fields as Double, D fields as
' "dd/MM/yy" String. Every write (Update, Delete) rewrites the file at once.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Text.RegularExpressions

Namespace WelraNex

    ''' <summary>
    ''' All records sit in Filas as arrays of text. Vista holds the positions in Filas of the
    ''' records that pass the filter, in sort order, and Pos indexes Vista, so Eof and Bof mean Pos
    ''' is past either end. Filter, Update and Delete first reread the file through Leer, and Sort
    ''' only reorders Vista. Field writes go into Buffer, which is filled by AddNew, by Edit or by a
    ''' field write outside both. They reach the file only through Update, and any move drops an
    ''' unsaved Buffer. After Delete, Borrado makes the next MoveNext stay on the record that moved
    ''' into place.
    ''' </summary>
    <Guid("242E2B4E-1A41-4DE1-9809-E37D9B444E08"), ProgId("WelraNex.NSFile"), ClassInterface(ClassInterfaceType.None)>
    Public Class NSFileClass
        Implements NSFile

        Private Ruta As String = ""
        Private Cabecera As String = ""
        Private Nombres As New List(Of String)
        Private Tipos As New List(Of Char)
        ' index number -> field positions (0-based) in key order
        Private Claves As New Dictionary(Of Integer, List(Of Integer))
        Private Filas As New List(Of String())
        ' the filtered and sorted records, as positions in Filas
        Private Vista As New List(Of Integer)
        Private Pos As Integer
        Private Filtro As String = ""
        Private Orden As String = ""
        ' the record being added (Nuevo) or edited (at Editado) until Update
        Private Buffer As String()
        Private Nuevo As Boolean
        Private Editado As Integer
        ' after Delete the current position already holds the following record
        Private Borrado As Boolean

        Private Shared ReadOnly Fechas As String() = {"dd/MM/yy", "d/M/yy", "dd/MM/yyyy", "d/M/yyyy", "dd-MM-yy", "dd-MM-yyyy", "ddMMyy", "ddMMyyyy", "yyyy-MM-dd"}

        Public Function OpenFile(ByRef FileName As String, Optional ByRef TableDirectory As String = "") As Integer Implements _NSFile.OpenFile
            Ruta = Resolver(FileName, TableDirectory)
            If Not File.Exists(Ruta) Then Throw New FileNotFoundException("No existe la tabla " & FileName, Ruta)
            Leer()
            Filtro = ""
            Orden = ""
            Aplicar()
            Return 0
        End Function

        Public Sub CloseDB() Implements _NSFile.CloseDB
            ' Nothing stays open between calls; RecordCount and the field list stay readable.
            Buffer = Nothing
        End Sub

        Public Function Filter(ByVal Parameters As String) As Object Implements _NSFile.Filter
            Leer()
            Filtro = If(Parameters, "")
            Aplicar()
            Return Vista.Count
        End Function

        Public Sub Sort(ByRef SortFields As String) Implements _NSFile.Sort
            Orden = If(SortFields, "")
            Ordenar()
            Pos = 0
            Borrado = False
            Buffer = Nothing
        End Sub

        Public Sub MoveFirst() Implements _NSFile.MoveFirst
            Mover(0)
        End Sub

        Public Sub MoveNext() Implements _NSFile.MoveNext
            If Borrado Then
                Borrado = False
            ElseIf Pos < Vista.Count Then
                Mover(Pos + 1)
            End If
        End Sub

        Public Sub MoveLast() Implements _NSFile.MoveLast
            Mover(Vista.Count - 1)
        End Sub

        Public Sub MovePrevious() Implements _NSFile.MovePrevious
            ' Before the first record is Bof, as the engine declares it apart from Eof.
            If Pos >= 0 Then Mover(Pos - 1)
        End Sub

        Public ReadOnly Property Eof As Boolean Implements _NSFile.Eof
            Get
                Return Pos >= Vista.Count OrElse Vista.Count = 0
            End Get
        End Property

        Public ReadOnly Property Bof As Boolean Implements _NSFile.Bof
            Get
                Return Pos < 0 OrElse Vista.Count = 0
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer Implements _NSFile.RecordCount
            Get
                Return Vista.Count
            End Get
        End Property

        Public ReadOnly Property FieldCount As Short Implements _NSFile.FieldCount
            Get
                Return CShort(Nombres.Count)
            End Get
        End Property

        Public Sub AddNew() Implements _NSFile.AddNew
            Dim r(Nombres.Count - 1) As String
            For i As Integer = 0 To r.Length - 1
                r(i) = If(Tipos(i) = "N"c, "0", "")
            Next
            Buffer = r
            Nuevo = True
        End Sub

        Public Sub Edit() Implements _NSFile.Edit
            If Eof OrElse Bof Then Throw New InvalidOperationException("No hay registro actual en " & Ruta)
            Editado = Vista(Pos)
            Buffer = CType(Filas(Editado).Clone(), String())
            Nuevo = False
            Borrado = False
        End Sub

        Public Sub Update() Implements _NSFile.Update
            If Buffer Is Nothing Then Exit Sub
            Dim r As String() = Buffer
            Buffer = Nothing
            Dim vista0 As New List(Of Integer)(Vista)
            Leer()
            If Nuevo Then
                Filas.Add(r)
                Escribir()
                ' The new record becomes the current one.
                Vista = vista0
                Vista.Add(Filas.Count - 1)
                Pos = Vista.Count - 1
            Else
                If Editado >= Filas.Count Then Throw New InvalidOperationException("El registro " & (Editado + 1) & " ya no existe en " & Ruta)
                Filas(Editado) = r
                Escribir()
                Vista = vista0
            End If
        End Sub

        Public Sub Delete(Optional ByRef BookMark As Integer = -1) Implements _NSFile.Delete
            Dim n As Integer
            Buffer = Nothing
            If BookMark > 0 Then
                n = BookMark - 1
            Else
                If Eof OrElse Bof Then Exit Sub
                n = Vista(Pos)
            End If
            Dim vista0 As New List(Of Integer)(Vista)
            Leer()
            If n >= Filas.Count Then Exit Sub
            Filas.RemoveAt(n)
            Escribir()
            ' Later records move up one place; the current position then holds the next record.
            Dim p As Integer = vista0.IndexOf(n)
            If p >= 0 Then
                vista0.RemoveAt(p)
                If p = Pos Then Borrado = True Else If p < Pos Then Pos -= 1
            End If
            For i As Integer = 0 To vista0.Count - 1
                If vista0(i) > n Then vista0(i) -= 1
            Next
            Vista = vista0
        End Sub

        Public Property Fields(ByVal FieldN As Object) As Object Implements NSFile.Fields
            Get
                Dim i As Integer = Campo(FieldN)
                Return Valor(i, Actual()(i))
            End Get
            Set(value As Object)
                Dim i As Integer = Campo(FieldN)
                ' Writing a field outside AddNew or Edit edits the current record.
                If Buffer Is Nothing Then Edit()
                Buffer(i) = Texto(i, value)
            End Set
        End Property

        Public Property KField(ByVal FieldNo As Short, Optional ByVal Offset As Short = 0) As Object Implements NSFile.KField
            Get
                Return Fields(CInt(FieldNo) + Offset)
            End Get
            Set(value As Object)
                Fields(CInt(FieldNo) + Offset) = value
            End Set
        End Property

        Public ReadOnly Property GetFieldNum(ByVal FieldName As String) As Short Implements NSFile.GetFieldNum
            Get
                Return CShort(Buscar(FieldName) + 1)
            End Get
        End Property

        ''' <summary>The current record's number in the file (1 = first); set it to move there.</summary>
        Public Property BookMark As Integer Implements NSFile.BookMark
            Get
                If Eof OrElse Bof Then Return 0
                Return Vista(Pos) + 1
            End Get
            Set(value As Integer)
                ' A record outside the current filter leaves the table at Eof.
                Dim p As Integer = Vista.IndexOf(value - 1)
                Mover(If(p < 0, Vista.Count, p))
            End Set
        End Property

        Private Function LeeCampo(ByRef FieldN As Object) As Object Implements _NSFile.get_Fields
            Return Fields(FieldN)
        End Function

        Private Sub PonCampo(ByRef FieldN As Object, ByRef p1 As Object) Implements _NSFile.set_Fields
            Fields(FieldN) = p1
        End Sub

        Private Function LeeBookMark() As Integer Implements _NSFile.get_BookMark
            Return BookMark
        End Function

        Private Sub PonBookMark(ByRef p0 As Integer) Implements _NSFile.set_BookMark
            BookMark = p0
        End Sub

        '--------------------------------------------------------------- table file

        Private Shared Function Resolver(ByVal Fichero As String, ByVal Carpeta As String) As String
            Dim s As String = Normalizar(Fichero)
            If Not Path.IsPathRooted(s) AndAlso InStr(s, Path.DirectorySeparatorChar) = 0 AndAlso Trim(Carpeta) <> "" Then
                s = Path.Combine(Normalizar(Carpeta), s)
            End If
            If File.Exists(s) Then Return s
            ' The callers' names may differ in case from the file's (Windows paths).
            Dim d As String = Path.GetDirectoryName(s)
            If d <> "" AndAlso Directory.Exists(d) Then
                For Each f As String In Directory.GetFiles(d)
                    If String.Equals(Path.GetFileName(f), Path.GetFileName(s), StringComparison.OrdinalIgnoreCase) Then Return f
                Next
            End If
            Return s
        End Function

        Private Shared Function Normalizar(ByVal s As String) As String
            s = Trim(If(s, ""))
            If Path.DirectorySeparatorChar <> "\"c Then s = s.Replace("\"c, Path.DirectorySeparatorChar)
            Dim doble As String = Path.DirectorySeparatorChar & Path.DirectorySeparatorChar
            Do While s.Contains(doble)
                s = s.Replace(doble, Path.DirectorySeparatorChar)
            Loop
            Return s
        End Function

        Private Sub Leer()
            If Ruta = "" Then Throw New InvalidOperationException("La tabla no está abierta (OpenFile)")
            Dim lineas As String() = File.ReadAllLines(Ruta, Encoding.UTF8)
            Cabecera = If(lineas.Length > 0, lineas(0), "")
            Nombres.Clear()
            Tipos.Clear()
            Claves.Clear()
            Dim partes As New Dictionary(Of Integer, SortedDictionary(Of Double, Integer))
            For Each spec As String In Cabecera.Split(ControlChars.Tab)
                Dim a As String() = spec.Split(":"c)
                Dim tipo As Char = "C"c
                For Each at As String In a.Skip(1)
                    at = Trim(at).ToUpperInvariant()
                    If at.StartsWith("K") Then
                        Dim k As String() = at.Substring(1).Split("."c)
                        Dim n As Integer = CInt(k(0))
                        If Not partes.ContainsKey(n) Then partes(n) = New SortedDictionary(Of Double, Integer)
                        partes(n).Add(If(k.Length > 1, CDbl(k(1)), Nombres.Count / 1000.0), Nombres.Count)
                    ElseIf at <> "" Then
                        tipo = at(0)
                    End If
                Next
                Nombres.Add(Trim(a(0)))
                Tipos.Add(tipo)
            Next
            For Each p In partes
                Claves(p.Key) = New List(Of Integer)(p.Value.Values)
            Next
            If Not Claves.ContainsKey(1) Then Claves(1) = New List(Of Integer) From {0}
            Filas.Clear()
            For j As Integer = 1 To lineas.Length - 1
                If lineas(j) = "" Then Continue For
                Dim v As String() = lineas(j).Split(ControlChars.Tab)
                Dim r(Nombres.Count - 1) As String
                For i As Integer = 0 To r.Length - 1
                    r(i) = If(i < v.Length, Desescapar(v(i)), If(Tipos(i) = "N"c, "0", ""))
                Next
                Filas.Add(r)
            Next
        End Sub

        Private Sub Escribir()
            Dim sb As New StringBuilder()
            sb.Append(Cabecera).Append(vbLf)
            For Each r As String() In Filas
                sb.Append(String.Join(ControlChars.Tab, r.Select(Function(x) Escapar(x)))).Append(vbLf)
            Next
            File.WriteAllText(Ruta, sb.ToString(), New UTF8Encoding(False))
        End Sub

        Private Shared Function Escapar(ByVal s As String) As String
            Return s.Replace("\", "\\").Replace(ControlChars.Tab, "\t").Replace(vbLf, "\n").Replace(vbCr, "\r")
        End Function

        Private Shared Function Desescapar(ByVal s As String) As String
            If s.IndexOf("\"c) < 0 Then Return s
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            Do While i < s.Length
                If s(i) = "\"c AndAlso i + 1 < s.Length Then
                    i += 1
                    Select Case s(i)
                        Case "t"c : sb.Append(ControlChars.Tab)
                        Case "n"c : sb.Append(vbLf)
                        Case "r"c : sb.Append(vbCr)
                        Case Else : sb.Append(s(i))
                    End Select
                Else
                    sb.Append(s(i))
                End If
                i += 1
            Loop
            Return sb.ToString()
        End Function

        '--------------------------------------------------------------- fields and values

        Private Function Buscar(ByVal Nombre As String) As Integer
            Nombre = Trim(Nombre)
            For i As Integer = 0 To Nombres.Count - 1
                If String.Equals(Nombres(i), Nombre, StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Private Function Campo(ByVal FieldN As Object) As Integer
            Dim i As Integer
            If TypeOf FieldN Is String Then
                i = Buscar(CStr(FieldN))
                If i < 0 Then Throw New ArgumentException("No existe el campo '" & CStr(FieldN) & "' en " & Ruta)
            Else
                i = CInt(FieldN) - 1
                If i < 0 OrElse i >= Nombres.Count Then Throw New ArgumentException("No existe el campo " & CStr(FieldN) & " en " & Ruta)
            End If
            Return i
        End Function

        Private Function Actual() As String()
            If Buffer IsNot Nothing Then Return Buffer
            If Not (Eof OrElse Bof) Then Return Filas(Vista(Pos))
            ' Past either end the fields read empty.
            Dim r(Nombres.Count - 1) As String
            For i As Integer = 0 To r.Length - 1
                r(i) = If(Tipos(i) = "N"c, "0", "")
            Next
            Return r
        End Function

        Private Function Valor(ByVal i As Integer, ByVal s As String) As Object
            If Tipos(i) = "N"c Then Return Numero(s)
            Return s
        End Function

        Private Function Texto(ByVal i As Integer, ByVal v As Object) As String
            Select Case Tipos(i)
                Case "N"c
                    Dim d As Double
                    If v Is Nothing OrElse IsDBNull(v) Then
                        d = 0
                    ElseIf TypeOf v Is String Then
                        d = Numero(CStr(v))
                    Else
                        d = CDbl(v)
                    End If
                    Return d.ToString("R", CultureInfo.InvariantCulture)
                Case "D"c
                    Dim f As Date? = If(TypeOf v Is Date, CType(v, Date?), Fecha(If(v Is Nothing, "", v.ToString())))
                    Return If(f.HasValue, f.Value.ToString("dd/MM/yy", CultureInfo.InvariantCulture), "")
                Case Else
                    Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
            End Select
        End Function

        ''' <summary>Text to number: this machine's culture ("12,50" in Spain), else ".", else 0.</summary>
        Private Shared Function Numero(ByVal s As String) As Double
            Dim d As Double
            s = Trim(s)
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) AndAlso Not s.Contains(",") Then Return d
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return d
            Return 0
        End Function

        Private Shared Function Fecha(ByVal s As String) As Date?
            Dim f As Date
            If Date.TryParseExact(Trim(s), Fechas, CultureInfo.InvariantCulture, DateTimeStyles.None, f) Then Return f
            Return Nothing
        End Function

        '--------------------------------------------------------------- filter, sort, position

        Private Sub Mover(ByVal p As Integer)
            Pos = p
            Borrado = False
            Buffer = Nothing
        End Sub

        Private Sub Aplicar()
            Dim conds As List(Of Func(Of String(), Boolean)) = Condiciones(Filtro)
            Vista = New List(Of Integer)
            For n As Integer = 0 To Filas.Count - 1
                Dim r As String() = Filas(n)
                If conds.All(Function(c) c(r)) Then Vista.Add(n)
            Next
            Ordenar()
            Mover(0)
        End Sub

        ''' <summary>
        ''' "" (all records); "\n\value" (records whose index n key starts with the value, the key
        ''' parts compared trimmed); or "field op value [and field op value ...]" with op = (or ==),
        ''' =>, >=, &lt;=, =&lt;, &lt;&gt;, &gt;, &lt; or like (with * and ?), values bare or quoted.
        ''' </summary>
        Private Function Condiciones(ByVal f As String) As List(Of Func(Of String(), Boolean))
            Dim lista As New List(Of Func(Of String(), Boolean))
            If Trim(f) = "" Then Return lista
            Dim m As Match = Regex.Match(f, "^\s*\\(\d+)\\(.*)$", RegexOptions.Singleline)
            If m.Success Then
                Dim k As Integer = CInt(m.Groups(1).Value)
                If Not Claves.ContainsKey(k) Then Throw New ArgumentException("La tabla " & Ruta & " no tiene índice " & k)
                Dim partes As List(Of Integer) = Claves(k)
                Dim buscado As String = Trim(m.Groups(2).Value)
                lista.Add(Function(r) ClaveCoincide(r, partes, buscado))
                Return lista
            End If
            For Each c As String In Regex.Split(f, "\s+and\s+", RegexOptions.IgnoreCase)
                Dim op As String, nombre As String, valor As String
                m = Regex.Match(c, "^(.+?)\s+like\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m.Success Then
                    nombre = m.Groups(1).Value : op = "like" : valor = m.Groups(2).Value
                Else
                    m = Regex.Match(c, "^(.+?)\s*(==|=>|>=|=<|<=|<>|=|>|<)\s*(.*)$", RegexOptions.Singleline)
                    If Not m.Success Then Throw New ArgumentException("Filtro no válido: " & f)
                    nombre = m.Groups(1).Value : op = m.Groups(2).Value : valor = m.Groups(3).Value
                End If
                Dim i As Integer = Buscar(nombre)
                If i < 0 Then Throw New ArgumentException("No existe el campo '" & Trim(nombre) & "' en " & Ruta)
                valor = Trim(valor)
                If valor.Length >= 2 AndAlso (valor(0) = "'"c OrElse valor(0) = """"c) AndAlso valor(valor.Length - 1) = valor(0) Then
                    valor = valor.Substring(1, valor.Length - 2)
                End If
                Dim campoN As Integer = i, operador As String = op, buscado As String = valor
                lista.Add(Function(r) Cumple(campoN, r(campoN), operador, buscado))
            Next
            Return lista
        End Function

        Private Function ClaveCoincide(ByVal r As String(), ByVal partes As List(Of Integer), ByVal buscado As String) As Boolean
            ' The value may name the whole key or its first parts, e.g. "\1\" & tipo & numero.
            ' A key of one number field compares as a number ("7" finds 07).
            If partes.Count = 1 AndAlso Tipos(partes(0)) = "N"c AndAlso IsNumeric(buscado) Then Return Numero(r(partes(0))) = Numero(buscado)
            Dim clave As String = ""
            For Each i As Integer In partes
                clave &= Trim(r(i))
                If String.Equals(clave, buscado, StringComparison.CurrentCultureIgnoreCase) Then Return True
            Next
            Return buscado = ""
        End Function

        Private Function Cumple(ByVal i As Integer, ByVal s As String, ByVal op As String, ByVal valor As String) As Boolean
            If op = "like" Then Return LCase(Trim(s)) Like LCase(valor)
            Dim c As Integer = Comparar(i, s, valor)
            Select Case op
                Case "=", "==" : Return c = 0
                Case "=>", ">=" : Return c >= 0
                Case "=<", "<=" : Return c <= 0
                Case "<>" : Return c <> 0
                Case ">" : Return c > 0
                Case Else : Return c < 0
            End Select
        End Function

        Private Function Comparar(ByVal i As Integer, ByVal a As String, ByVal b As String) As Integer
            Select Case Tipos(i)
                Case "N"c
                    Return Numero(a).CompareTo(Numero(b))
                Case "D"c
                    ' An empty or unreadable date sorts before every date.
                    Return Fecha(a).GetValueOrDefault(Date.MinValue).CompareTo(Fecha(b).GetValueOrDefault(Date.MinValue))
                Case Else
                    Return String.Compare(Trim(a), Trim(b), StringComparison.CurrentCultureIgnoreCase)
            End Select
        End Function

        ''' <summary>"field" or "field1+field2+...", ascending; equal keys keep file order.</summary>
        Private Sub Ordenar()
            If Trim(Orden) = "" Then Exit Sub
            Dim campos As New List(Of Integer)
            For Each nombre As String In Orden.Split("+"c)
                Dim i As Integer = Buscar(nombre)
                If i < 0 Then Throw New ArgumentException("No existe el campo '" & Trim(nombre) & "' en " & Ruta)
                campos.Add(i)
            Next
            Vista.Sort(Function(x, y)
                           For Each i As Integer In campos
                               Dim c As Integer = Comparar(i, Filas(x)(i), Filas(y)(i))
                               If c <> 0 Then Return c
                           Next
                           Return x.CompareTo(y)
                       End Function)
        End Sub

    End Class

End Namespace
