' Report shown by rptiNotacredito: the credit note (Findnotadredito data).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdNotacredito
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "notacredito.xml"}
        End Get
    End Property

End Class
