' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine): a report is the
' set of XML files (DataSet.WriteXml with schema) that its callers write before showing it.
' Refresh reads them again; CrystalReportViewer shows their tables.
Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument

        Private ReadOnly tablas As New List(Of DataTable)

        ''' <summary>Full paths of the XML files this report reads; each report class names its own.</summary>
        Public Overridable ReadOnly Property DataFiles As String()
            Get
                Return New String() {}
            End Get
        End Property

        ''' <summary>Tables read by the last Refresh, in file order. A file that is not there adds none.</summary>
        Friend ReadOnly Property Tables As IList(Of DataTable)
            Get
                Return tablas.AsReadOnly()
            End Get
        End Property

        Public Overridable Sub Refresh()
            tablas.Clear()
            For Each archivo As String In DataFiles
                Dim datos As New DataSet()
                Try
                    ' Read through a stream, as the callers write it: File.Exists does not follow
                    ' Mono's path mapping (MONO_IOMAP) that streams follow.
                    Using lector As Stream = File.OpenRead(archivo)
                        datos.ReadXml(lector, XmlReadMode.ReadSchema)
                    End Using
                Catch ex As IOException
                    Continue For
                End Try
                For Each tabla As DataTable In datos.Tables
                    tabla.ExtendedProperties("Archivo") = Path.GetFileName(archivo.Replace("\", "/"))
                    tablas.Add(tabla)
                Next
            Next
        End Sub

    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

End Namespace
