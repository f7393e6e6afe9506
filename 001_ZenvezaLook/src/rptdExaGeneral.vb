' Report shown by rptiHistoria: the exam history that FrmExamConsulta writes, one file per section.
' It reads the XML file(s) its callers write to Filesxml() before they open the viewer.
Public Class rptdExaGeneral
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides ReadOnly Property DataFiles As String()
        Get
            Return New String() {Filesxml() & "general.xml",
                                 Filesxml() & "agudeza.xml",
                                 Filesxml() & "autoref.xml",
                                 Filesxml() & "rxante.xml",
                                 Filesxml() & "rxfinal.xml",
                                 Filesxml() & "rxtotal.xml",
                                 Filesxml() & "rxparcial.xml",
                                 Filesxml() & "kerato.xml",
                                 Filesxml() & "lentescon.xml"}
        End Get
    End Property

End Class
