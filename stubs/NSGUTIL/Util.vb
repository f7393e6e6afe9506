' Stand-in for the NSGUTIL COM utility library, which cannot be had here (no COM on Mono). Only
' the members the programs call: the company lookup (done by 015_LKgUtil), the concept lookup
' over ".con" files, and a pick list over an array. Concept files in this stand-in's own format:
' UTF-8 text, one concept per line, "code<TAB>description".
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace NSGUTIL

    ''' <summary>The coclass interface the callers declare: New NSGUTIL.Util makes a UtilClass.</summary>
    <ComImport, Guid("EF7906BF-59F2-4E5F-8F0D-075D55D843D5"), CoClass(GetType(UtilClass))>
    Public Interface Util
        Sub LocalizaEMpresa(ByRef opcion As Short, ByRef Direc As String, ByRef DirEx As String, ByRef Comun As String, ByRef NamEM As String)
        Function OpenConceptos(ByVal Fichero As String, ByVal Codigo As String, ByVal Largo As Short, ByVal p4 As Boolean, ByRef Descripcion As String, ByVal Lista As Boolean, ByVal p7 As String, ByVal p8 As Boolean, ByVal p9 As Boolean) As String
        Function WindowsMatrix(ByRef Matriz As Array, ByRef Titulo As String) As String
    End Interface

    <Guid("4CFE81FB-3862-48A4-9B91-269208247499"), ProgId("NSGUTIL.Util"), ClassInterface(ClassInterfaceType.None)>
    Public Class UtilClass
        Implements Util

        ''' <summary>
        ''' The active company: data folder, program folder, company code and name, as 015's
        ''' LkGutil.LocalizaEmpresa reads them from the registry. opcion is left as given.
        ''' </summary>
        Public Sub LocalizaEMpresa(ByRef opcion As Short, ByRef Direc As String, ByRef DirEx As String, ByRef Comun As String, ByRef NamEM As String) Implements Util.LocalizaEMpresa
            Dim v As LKgUtil.LkGutil.Values = New LKgUtil.LkGutil().LocalizaEmpresa()
            Direc = v.DirEC
            DirEx = v.DirEX
            Comun = v.ComUN
            NamEM = v.NamEM
        End Sub

        ''' <summary>
        ''' The description of Codigo in the concepts file Fichero (Descripcion, "" when the code is
        ''' not there); returns the code found, or "". Numeric codes compare zero-padded to Largo
        ''' places ("5" finds "05"). With Lista the concepts are shown in a pick list positioned on
        ''' Codigo, and the chosen one is returned ("" when cancelled). p4, p7, p8, p9 are not used
        ''' here.
        ''' </summary>
        Public Function OpenConceptos(ByVal Fichero As String, ByVal Codigo As String, ByVal Largo As Short, ByVal p4 As Boolean, ByRef Descripcion As String, ByVal Lista As Boolean, ByVal p7 As String, ByVal p8 As Boolean, ByVal p9 As Boolean) As String Implements Util.OpenConceptos
            Dim filas As New List(Of KeyValuePair(Of String, String()))
            Dim ruta As String = Fichero
            If IO.Path.DirectorySeparatorChar <> "\"c Then ruta = ruta.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If File.Exists(ruta) Then
                For Each linea As String In File.ReadAllLines(ruta, Encoding.UTF8)
                    If Trim(linea) = "" Then Continue For
                    Dim p As String() = linea.Split(ControlChars.Tab)
                    filas.Add(New KeyValuePair(Of String, String())(Trim(p(0)), New String() {If(p.Length > 1, Trim(p(1)), "")}))
                Next
            End If
            Dim buscado As String = Rellena(Codigo, Largo)
            Dim hallado = filas.FirstOrDefault(Function(f) Rellena(f.Key, Largo) = buscado)
            If Lista Then
                Dim elegido As String = ListaSeleccion.Elegir(Fichero, New String() {"Código", "Descripción"}, filas, hallado.Key)
                hallado = filas.FirstOrDefault(Function(f) f.Key = elegido)
            End If
            If hallado.Key Is Nothing Then
                Descripcion = ""
                Return ""
            End If
            Descripcion = hallado.Value(0)
            Return hallado.Key
        End Function

        ''' <summary>
        ''' A pick list over the rows of a two-dimensional array from row 1 on (row 0 is not used):
        ''' column 0 is the code, the other columns are shown beside it. Empty rows are skipped.
        ''' Returns the chosen code, or "" when cancelled. Titulo is not used here.
        ''' </summary>
        Public Function WindowsMatrix(ByRef Matriz As Array, ByRef Titulo As String) As String Implements Util.WindowsMatrix
            Dim filas As New List(Of KeyValuePair(Of String, String()))
            Dim columnas As Integer = If(Matriz.Rank > 1, Matriz.GetLength(1), 1)
            For i As Integer = Matriz.GetLowerBound(0) + 1 To Matriz.GetUpperBound(0)
                Dim codigo As Object = If(Matriz.Rank > 1, Matriz.GetValue(i, Matriz.GetLowerBound(1)), Matriz.GetValue(i))
                If codigo Is Nothing OrElse Trim(codigo.ToString()) = "" Then Continue For
                Dim textos As New List(Of String)
                For j As Integer = 1 To columnas - 1
                    textos.Add(If(Matriz.GetValue(i, Matriz.GetLowerBound(1) + j), "").ToString())
                Next
                filas.Add(New KeyValuePair(Of String, String())(codigo.ToString(), textos.ToArray()))
            Next
            Dim cabeceras As New List(Of String) From {"Código"}
            For j As Integer = 1 To columnas - 1
                cabeceras.Add("")
            Next
            Return ListaSeleccion.Elegir("", cabeceras.ToArray(), filas, Nothing)
        End Function

        Private Shared Function Rellena(ByVal codigo As String, ByVal largo As Short) As String
            codigo = Trim(If(codigo, ""))
            If codigo <> "" AndAlso IsNumeric(codigo) AndAlso codigo.Length < largo Then codigo = codigo.PadLeft(largo, "0"c)
            Return codigo.ToUpperInvariant()
        End Function

    End Class

End Namespace
