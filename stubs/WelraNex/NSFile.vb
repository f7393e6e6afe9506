' Stand-in for the type library of the WelraNex COM table engine (.nsd tables), which cannot be
' had here: there is no COM on Mono. It is written in VB because the callers need named indexed
' properties (Fields, KField, GetFieldNum), which C# cannot declare. The interfaces are
' ComImport so that C# callers may leave out "ref" as they do with the real interop, and
' "New NSFile" makes the managed NSFileClass (NSFileClass.vb), which does the real work.
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

Namespace WelraNex

    ''' <summary>
    ''' The engine's default interface, in the by-reference form of its type library: the
    ''' get_/set_ methods are what C# callers call (with or without "ref").
    ''' </summary>
    <ComImport, Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140")>
    Public Interface _NSFile
        Function OpenFile(ByRef FileName As String, Optional ByRef TableDirectory As String = "") As Integer
        Sub CloseDB()
        Function Filter(ByVal Parameters As String) As Object
        Sub Sort(ByRef SortFields As String)
        Sub MoveFirst()
        Sub MoveNext()
        Sub MoveLast()
        Sub MovePrevious()
        ReadOnly Property Eof As Boolean
        ReadOnly Property Bof As Boolean
        ReadOnly Property RecordCount As Integer
        ReadOnly Property FieldCount As Short
        Sub AddNew()
        Sub Edit()
        Sub Update()
        Sub Delete(Optional ByRef BookMark As Integer = -1)
        Function get_Fields(ByRef FieldN As Object) As <Dynamic> Object
        Sub set_Fields(ByRef FieldN As Object, ByRef p1 As Object)
        Function get_BookMark() As Integer
        Sub set_BookMark(ByRef p0 As Integer)
    End Interface

    ''' <summary>
    ''' The coclass interface the callers declare (New NSFile). It adds the properties.
    ''' </summary>
    <ComImport, Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140"), CoClass(GetType(NSFileClass))>
    Public Interface NSFile
        Inherits _NSFile
        <Dynamic> Shadows Property Fields(ByVal FieldN As Object) As <Dynamic> Object
        <Dynamic> Property KField(ByVal FieldNo As Short, Optional ByVal Offset As Short = 0) As <Dynamic> Object
        ReadOnly Property GetFieldNum(ByVal FieldName As String) As Short
        Shadows Property BookMark As Integer
    End Interface

End Namespace
