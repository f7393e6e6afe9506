' Report shown by rptiComprobanteCaja: the cash receipt that FrmOrdenCcaja and FrmReimpricmp write.
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdComprobanteBox
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "comprobantecaja.xml"}
        End Get
    End Property

End Class
