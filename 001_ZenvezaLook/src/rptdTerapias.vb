' Report shown by rptiTerapias: the visual therapy that FrmOrdenTerapia writes.
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdTerapias
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "terapia.xml"}
        End Get
    End Property

End Class
