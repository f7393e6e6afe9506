' Report shown by rptiRoles: the payroll slip that FrmRoles writes.
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdRolesmes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "rolesdepago.xml"}
        End Get
    End Property

End Class
