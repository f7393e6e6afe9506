' Report shown by rptiCertificadoSinMed: the eye-exam certificate without the order's measures (product EXASM).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdCertificadoSinMed
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "certificado.xml"}
        End Get
    End Property

End Class
