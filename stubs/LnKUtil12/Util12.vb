' Stand-in for the LnKUtil12 COM utility library, which cannot be had here (no COM on Mono). Only
' VisualizaAV: a modal pick list over the records of an .nsd table (WelraNex stand-in), shown
' with NSGUTIL's pick list.
Imports System.Runtime.InteropServices
Imports WelraNex

Namespace LnKUtil12

    <ProgId("LnKUtil12.Util12")>
    Public Class Util12

        ''' <summary>
        ''' Shows the records of Directorio\&lt;Tabla&gt;&lt;Comun&gt;.nsd with the fields listed in
        ''' Campos ("codigo|nombre"; items holding "=", such as "formabusqueda=2", are options, not
        ''' fields) and returns the chosen record's bookmark, or 0 when nothing is chosen. Modo, p6
        ''' and p7 are not used here.
        ''' </summary>
        Public Function VisualizaAV(ByVal Directorio As String, ByVal Tabla As String, ByVal Comun As String, ByVal Campos As String, ByVal Modo As Integer, ByVal p6 As String, ByVal p7 As Object) As Integer
            Dim nombres As String() = Campos.Split("|"c).Where(Function(c) Trim(c) <> "" AndAlso InStr(c, "=") = 0).ToArray()
            Dim fichero As NSFile = New NSFileClass()
            Dim carpeta As String = Directorio.TrimEnd("\"c, "/"c)
            fichero.OpenFile(carpeta & "\" & Tabla & Comun & ".nsd", carpeta)
            Dim filas As New List(Of KeyValuePair(Of String, String()))
            fichero.MoveFirst()
            Do While Not fichero.Eof
                Dim textos As New List(Of String)
                For Each n As String In nombres
                    textos.Add(Trim(CStr(fichero.Fields(n))))
                Next
                filas.Add(New KeyValuePair(Of String, String())(CStr(fichero.BookMark), textos.ToArray()))
                fichero.MoveNext()
            Loop
            fichero.CloseDB()
            Dim elegido As String = NSGUTIL.ListaSeleccion.Elegir(Tabla, nombres, filas, Nothing, False)
            Return CInt(Val(elegido))
        End Function

    End Class

End Namespace
