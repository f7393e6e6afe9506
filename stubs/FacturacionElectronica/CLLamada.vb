' Stand-in for the e-invoicing library LibreriaFacturacionElectronica.CLLamada and for the tax
' authority's (SRI) reception and authorization services it calls. It builds the document from the
' rows that 001's sp_electrocomp / sp_electrocompnc / sp_electroprodu / sp_electroprodetal write,
' and keeps each step's result as a file in 001's folder for electronic documents, named by the
' 49-digit access key:
'   generados\      the document built by GenerarXml / GenerarXmlNCred
'   firmados\       the same, signed by FirmaXml (XML-DSig with the RSA key of the issuer's RUC, firmas\<ruc>.xml)
'   recibidos\, devueltos\                     reception's verdict (devueltos keeps the reasons)
'   documentosautorizados\, noautorizados\     authorization's verdict (noautorizados keeps the reasons)
'   pdf\            the RIDE made by GeneracionRide / GeneracionRideNC
'   autorizados.txt  the authority's register of authorized keys
' The database is reached through the host's connection string named "FacturacionElectronica".
Imports System.Configuration
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Xml
Imports WebApiRest.Dto

Namespace LibreriaFacturacionElectronica

    Public Class CLLamada

        ' The folder 001's ElectronicaFiles() names.
        Friend Const Carpeta As String = "C:\Brirovan Team\CalroTec\Zenveza.Look\FoldElec\"

        Public Function GenerarXml(dto As GenerarXmlDTO) As ViewXmlDto
            Return Generar(dto, False)
        End Function

        Public Function GenerarXmlNCred(dto As GenerarXmlDTO) As ViewXmlDto
            Return Generar(dto, True)
        End Function

        Public Function FirmaXml(dto As FirmaXmlDto) As ViewXmlDto
            Dim respuesta As New ViewXmlDto()
            Dim generado As String = Archivo("generados", dto.ClaveAcceso, ".xml")
            If Not Existe(generado) Then Return respuesta
            Dim documento As New XmlDocument()
            documento.PreserveWhitespace = True
            documento.Load(generado)
            Dim firma As New SignedXml(documento)
            firma.SigningKey = ClaveRsa(dto.RucEmpresa, True)
            firma.SignedInfo.SignatureMethod = SignedXml.XmlDsigRSASHA1Url
            Dim referencia As New Reference("#comprobante")
            referencia.DigestMethod = SignedXml.XmlDsigSHA1Url
            referencia.AddTransform(New XmlDsigEnvelopedSignatureTransform())
            firma.AddReference(referencia)
            Dim datosClave As New KeyInfo()
            datosClave.AddClause(New RSAKeyValue(CType(firma.SigningKey, RSA)))
            firma.KeyInfo = datosClave
            firma.ComputeSignature()
            documento.DocumentElement.AppendChild(documento.ImportNode(firma.GetXml(), True))
            Preparar(Archivo("firmados", dto.ClaveAcceso, ".xml"))
            documento.Save(Archivo("firmados", dto.ClaveAcceso, ".xml"))
            respuesta.Id = dto.ClaveAcceso
            Return respuesta
        End Function

        ''' <summary>RECIBIDA when the signed document passes the reception checks, DEVUELTA when not,
        ''' empty when there is no signed document with that key.</summary>
        Public Function Recepcion(dto As RecepcionDto) As RespuestaRecepcionSri
            Dim respuesta As New RespuestaRecepcionSri()
            Dim firmado As String = Archivo("firmados", dto.ClaveAcceso, ".xml")
            If Not Existe(firmado) Then
                respuesta.RespuestaRecepcion = String.Empty
                Return respuesta
            End If
            Dim mensajes As List(Of String) = Validacion.Recepcion(firmado, dto.ClaveAcceso)
            If mensajes.Count = 0 Then
                Preparar(Archivo("recibidos", dto.ClaveAcceso, ".xml"))
                File.Copy(firmado, Archivo("recibidos", dto.ClaveAcceso, ".xml"), True)
                respuesta.RespuestaRecepcion = "RECIBIDA"
            Else
                Veredicto("devueltos", dto.ClaveAcceso, "DEVUELTA", mensajes, Nothing)
                respuesta.RespuestaRecepcion = "DEVUELTA"
            End If
            Return respuesta
        End Function

        ''' <summary>AUTORIZADO or NO AUTORIZADO for a received document, empty for a key the
        ''' reception never took.</summary>
        Public Function Autorizacion(dto As AutorizacionDto) As RespuestaAutorizacionSri
            Dim respuesta As New RespuestaAutorizacionSri()
            If Existe(Archivo("documentosautorizados", dto.ClaveAcceso, ".xml")) Then
                respuesta.RespuestaAutorizacion = "AUTORIZADO"
            ElseIf Existe(Archivo("noautorizados", dto.ClaveAcceso, ".xml")) Then
                respuesta.RespuestaAutorizacion = "NO AUTORIZADO"
            ElseIf Not Existe(Archivo("recibidos", dto.ClaveAcceso, ".xml")) Then
                respuesta.RespuestaAutorizacion = String.Empty
            Else
                Dim recibido As String = Archivo("recibidos", dto.ClaveAcceso, ".xml")
                Dim mensajes As List(Of String) = Validacion.Autorizacion(XDocument.Load(recibido), dto.ClaveAcceso, Autorizadas())
                If mensajes.Count = 0 Then
                    Veredicto("documentosautorizados", dto.ClaveAcceso, "AUTORIZADO", mensajes, File.ReadAllText(recibido))
                    File.AppendAllText(Registro, dto.ClaveAcceso.Trim() & Environment.NewLine)
                    respuesta.RespuestaAutorizacion = "AUTORIZADO"
                Else
                    Veredicto("noautorizados", dto.ClaveAcceso, "NO AUTORIZADO", mensajes, File.ReadAllText(recibido))
                    respuesta.RespuestaAutorizacion = "NO AUTORIZADO"
                End If
            End If
            Return respuesta
        End Function

        Public Function GeneracionRide(dto As PdfDTO) As ViewPathPDFDTo
            Ride.Generar(Archivo("documentosautorizados", dto.ClaveAcceso, ".xml"), Archivo("pdf", dto.ClaveAcceso, ".pdf"))
            Return New ViewPathPDFDTo()
        End Function

        Public Function GeneracionRideNC(dto As PdfDTO) As ViewPathPDFDTo
            Ride.Generar(Archivo("documentosautorizados", dto.ClaveAcceso, ".xml"), Archivo("pdf", dto.ClaveAcceso, ".pdf"))
            Return New ViewPathPDFDTo()
        End Function

        ''' <summary>Builds the document of voucher dto.Id, writes generados\&lt;key&gt;.xml and stores
        ''' the key in ComprobanteVenta.Docsri (ComprobanteNotaCredito.Docsrinc for a credit note).</summary>
        Private Function Generar(dto As GenerarXmlDTO, nota As Boolean) As ViewXmlDto
            Dim respuesta As New ViewXmlDto()
            Dim sufijo As String = If(nota, "nc", "")
            Dim tablaCabecera As String = If(nota, "dbo.ComprobanteNotaCredito", "dbo.ComprobanteVenta")
            Dim cadena As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("FacturacionElectronica")
            If cadena Is Nothing Then Throw New ConfigurationErrorsException("Falta la cadena de conexión ""FacturacionElectronica"" en el archivo de configuración.")
            Using conexion As New SqlConnection(cadena.ConnectionString)
                conexion.Open()
                Dim cabecera As DataTable = Consulta(conexion, "SELECT * FROM " & tablaCabecera & " WHERE ComprobantevId" & sufijo & "=@id", "@id", dto.Id)
                If cabecera.Rows.Count = 0 Then Return respuesta
                Dim fila As DataRow = cabecera.Rows(0)
                Dim detalles As DataTable = Consulta(conexion,
                    "SELECT p.ProductoCod, p.ProductoDescripcion, p.ProductoIva, d.DetallevCantidad, d.DetallevValor, d.DetallevDescuento, d.DetallevTotal " &
                    "FROM dbo.DetalleVenta d INNER JOIN dbo.Producto p ON p.ProductoId = d.ProductoId AND p.ProductoComprobante = d.ComprobantevId " &
                    "WHERE d.ComprobantevId=@id ORDER BY p.ProductoCod", "@id", dto.Id)
                Dim empresa As DataTable = Consulta(conexion, "SELECT * FROM dbo.tbdsCompany", Nothing, Nothing)
                Dim comprador As DataTable = Consulta(conexion, "SELECT * FROM dbo.tbdsPacientes WHERE pctcod=@pctcod", "@pctcod", "PC:" & Convert.ToString(fila("ClienteId" & sufijo)).Trim())
                Dim documento As XDocument = Comprobante.Construir(fila, detalles, If(empresa.Rows.Count > 0, empresa.Rows(0), Nothing),
                                                                   If(comprador.Rows.Count > 0, comprador.Rows(0), Nothing), dto.ComprobantevTipo, dto.RucEmpresa, nota)
                Dim clave As String = documento.Root.Element("infoTributaria").Element("claveAcceso").Value
                Preparar(Archivo("generados", clave, ".xml"))
                documento.Save(Archivo("generados", clave, ".xml"))
                Using comando As New SqlCommand("UPDATE " & tablaCabecera & " SET Docsri" & sufijo & "=@clave WHERE ComprobantevId" & sufijo & "=@id", conexion)
                    comando.Parameters.AddWithValue("@clave", clave)
                    comando.Parameters.AddWithValue("@id", dto.Id)
                    comando.ExecuteNonQuery()
                End Using
                respuesta.Id = clave
            End Using
            Return respuesta
        End Function

        Private Shared Function Consulta(conexion As SqlConnection, texto As String, parametro As String, valor As Object) As DataTable
            Dim tabla As New DataTable()
            Using comando As New SqlCommand(texto, conexion)
                If parametro IsNot Nothing Then comando.Parameters.AddWithValue(parametro, valor)
                Using adaptador As New SqlDataAdapter(comando)
                    adaptador.Fill(tabla)
                End Using
            End Using
            Return tabla
        End Function

        ''' <summary>The authority's register of authorized keys, one a line.</summary>
        Private Const Registro As String = Carpeta & "autorizados.txt"

        Private Shared Function Autorizadas() As List(Of String)
            If Not Existe(Registro) Then Return New List(Of String)
            Return File.ReadAllLines(Registro).Select(Function(l) l.Trim()).Where(Function(l) l <> String.Empty).ToList()
        End Function

        ''' <summary>Whether the file can be opened: File.Exists does not follow the path mapping
        ''' (MONO_IOMAP) that file streams follow, so the check opens the file as 001's own reads do.</summary>
        Friend Shared Function Existe(ruta As String) As Boolean
            Try
                File.OpenRead(ruta).Dispose()
                Return True
            Catch ex As IOException
                Return False
            Catch ex As UnauthorizedAccessException
                Return False
            End Try
        End Function

        ''' <summary>Creates the folder of a file about to be written, where the path has one.</summary>
        Friend Shared Sub Preparar(ruta As String)
            Dim carpetaArchivo As String = Path.GetDirectoryName(ruta)
            If Not String.IsNullOrEmpty(carpetaArchivo) Then Directory.CreateDirectory(carpetaArchivo)
        End Sub

        Friend Shared Function Archivo(carpetaPaso As String, clave As String, extension As String) As String
            Return Carpeta & carpetaPaso & "\" & If(clave, String.Empty).Trim() & extension
        End Function

        ''' <summary>The issuer's signing key: created on its first signature and kept in firmas\&lt;ruc&gt;.xml,
        ''' where the reception also finds it to check the signature.</summary>
        Friend Shared Function ClaveRsa(ruc As String, crear As Boolean) As RSA
            Dim archivoClave As String = Archivo("firmas", ruc, ".xml")
            Dim rsa As New RSACryptoServiceProvider(2048)
            If Existe(archivoClave) Then
                rsa.FromXmlString(File.ReadAllText(archivoClave))
            ElseIf crear Then
                Preparar(archivoClave)
                File.WriteAllText(archivoClave, rsa.ToXmlString(True))
            Else
                Return Nothing
            End If
            Return rsa
        End Function

        ''' <summary>Writes the authority's answer as it keeps it: state, number and date of
        ''' authorization, the document and the reasons for a refusal.</summary>
        Private Shared Sub Veredicto(carpetaPaso As String, clave As String, estado As String, mensajes As List(Of String), comprobante As String)
            Dim respuesta As New XElement("autorizacion",
                New XElement("estado", estado),
                New XElement("numeroAutorizacion", If(estado = "AUTORIZADO", clave, String.Empty)),
                New XElement("fechaAutorizacion", DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)),
                New XElement("ambiente", "PRODUCCIÓN"),
                New XElement("comprobante", New XCData(If(comprobante, String.Empty))),
                New XElement("mensajes", From m In mensajes Select New XElement("mensaje", m)))
            Preparar(Archivo(carpetaPaso, clave, ".xml"))
            Dim documento As New XDocument(New XDeclaration("1.0", "UTF-8", Nothing), respuesta)
            documento.Save(Archivo(carpetaPaso, clave, ".xml"))
        End Sub

    End Class

End Namespace
