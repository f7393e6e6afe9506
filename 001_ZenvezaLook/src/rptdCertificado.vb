' Report shown by rptiCertificado: the eye-exam certificate with the order's measures (product EXACM).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdCertificado
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "certificado.xml", Filesxml() & "ordendetalle.xml"}
        End Get
    End Property

End Class
