' Report shown by rptiFichaPacientes: the patient's record (Findfichapaciente data).
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdFichaPaciente
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "fichapaciente.xml"}
        End Get
    End Property

End Class
