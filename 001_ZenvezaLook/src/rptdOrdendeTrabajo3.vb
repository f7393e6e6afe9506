' Report shown by rptiOrdendeTrabajo3: the workshop copy of the work order (order, lines, measures).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdOrdendeTrabajo3
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "ordendetalle.xml"}
        End Get
    End Property

End Class
