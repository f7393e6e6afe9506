' Report shown by rptiOrdenCertificado: the certificate order (Findordencertifi data).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdOrdenCertificado
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "certificado.xml"}
        End Get
    End Property

End Class
