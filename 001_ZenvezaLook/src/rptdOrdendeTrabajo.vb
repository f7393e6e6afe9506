' Report shown by rptiOrdendeTrabajo: the work order that FrmOrdenTrabajo and FrmReimprime write.
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdOrdendeTrabajo
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "ordendetalle.xml"}
        End Get
    End Property

End Class
