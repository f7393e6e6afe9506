' Report shown by rptiRepoLentes: the lens restock list that FrmProdLenBode writes.
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdRepoLentes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "reponer.xml"}
        End Get
    End Property

End Class
