' Report shown by rptiFactura: the invoice (Findfactura data).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdFactura
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "factura.xml"}
        End Get
    End Property

End Class
