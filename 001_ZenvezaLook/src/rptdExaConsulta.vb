' Report shown by rptiExaConsulta: the patient's exams that FrmExamConsulta, FrmExamen, FrmPedirLunas and SrptMedidas write.
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdExaConsulta
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "paciente.xml"}
        End Get
    End Property

End Class
