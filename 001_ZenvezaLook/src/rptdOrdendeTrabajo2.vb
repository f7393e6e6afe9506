' Report shown by rptiOrdendeTrabajo2: the pick-up copy of the work order (order and employee).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdOrdendeTrabajo2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "ordenretiro.xml"}
        End Get
    End Property

End Class
