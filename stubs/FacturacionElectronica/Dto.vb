' Stand-in for the e-invoicing library's data transfer objects (WebApiRest.Dto), members as 001 uses them.
Namespace WebApiRest.Dto
    Public Class GenerarXmlDTO
        Public Property Id As String
        Public Property ComprobantevTipo As String
        Public Property RucEmpresa As String
    End Class
    Public Class ViewXmlDto
        Public Property Id As String
    End Class
    Public Class FirmaXmlDto
        Public Property ClaveAcceso As String
        Public Property RucEmpresa As String
    End Class
    Public Class RecepcionDto
        Public Property ClaveAcceso As String
    End Class
    Public Class RespuestaRecepcionSri
        Public Property RespuestaRecepcion As String
    End Class
    Public Class AutorizacionDto
        Public Property ClaveAcceso As String
    End Class
    Public Class RespuestaAutorizacionSri
        Public Property RespuestaAutorizacion As String
    End Class
    Public Class PdfDTO
        Public Property ClaveAcceso As String
        Public Property RucEmpresa As String
    End Class
    Public Class ViewPathPDFDTo
    End Class
End Namespace
