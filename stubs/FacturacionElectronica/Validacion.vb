' Part of the e-invoicing stand-in (see CLLamada.vb): the tax authority's checks. Reception looks at
' the file (structure, signature, access key); authorization at what the document says (issuer and
' buyer identification, payment, amounts, dates, a sequence number used twice). Each failed check
' adds the authority's message; a document with any message is returned or not authorized.
Imports System.Security.Cryptography.Xml
Imports System.Xml

Namespace LibreriaFacturacionElectronica

    Friend Module Validacion

        Private ReadOnly FormasPago As String() = {"01", "15", "16", "17", "18", "19", "20", "21"}

        Friend Function Recepcion(archivo As String, clave As String) As List(Of String)
            Dim mensajes As New List(Of String)
            Dim documento As New XmlDocument()
            documento.PreserveWhitespace = True
            Try
                documento.Load(archivo)
            Catch ex As XmlException
                mensajes.Add("ARCHIVO NO CUMPLE ESTRUCTURA XML: " & ex.Message)
                Return mensajes
            End Try
            Dim raiz As XmlElement = documento.DocumentElement
            Dim tributaria As XmlNode = raiz.SelectSingleNode("infoTributaria")
            Dim info As XmlNode = raiz.SelectSingleNode(If(raiz.Name = "notaCredito", "infoNotaCredito", "infoFactura"))
            If (raiz.Name <> "factura" AndAlso raiz.Name <> "notaCredito") OrElse tributaria Is Nothing OrElse info Is Nothing Then
                mensajes.Add("ARCHIVO NO CUMPLE ESTRUCTURA XML")
                Return mensajes
            End If

            Dim ruc As String = Dato(tributaria, "ruc")
            Dim nodosFirma As XmlNodeList = documento.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)
            Dim clavePublica = CLLamada.ClaveRsa(ruc, False)
            If nodosFirma.Count <> 1 OrElse clavePublica Is Nothing Then
                mensajes.Add("FIRMA INVALIDA: el comprobante no está firmado por el emisor " & ruc)
            Else
                Dim firma As New SignedXml(documento)
                firma.LoadXml(CType(nodosFirma(0), XmlElement))
                If Not firma.CheckSignature(clavePublica) Then mensajes.Add("FIRMA INVALIDA: la firma no corresponde al comprobante o al emisor " & ruc)
            End If

            Dim claveDocumento As String = Dato(tributaria, "claveAcceso")
            Dim fecha As Date
            Date.TryParseExact(Dato(info, "fechaEmision"), "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, fecha)
            Dim esperada As String = fecha.ToString("ddMMyyyy") & Dato(tributaria, "codDoc") & ruc & Dato(tributaria, "ambiente") &
                                     Dato(tributaria, "estab") & Dato(tributaria, "ptoEmi") & Dato(tributaria, "secuencial")
            If claveDocumento <> clave OrElse claveDocumento.Length <> 49 OrElse
               Comprobante.DigitoVerificador(claveDocumento.Substring(0, 48)) <> claveDocumento.Substring(48) OrElse
               Not claveDocumento.StartsWith(esperada) OrElse claveDocumento.Substring(47, 1) <> Dato(tributaria, "tipoEmision") Then
                mensajes.Add("CLAVE ACCESO NO VALIDA: " & claveDocumento)
            End If
            Return mensajes
        End Function

        Friend Function Autorizacion(documento As XDocument, clave As String, autorizadas As List(Of String)) As List(Of String)
            Dim mensajes As New List(Of String)
            Dim raiz As XElement = documento.Root
            Dim nota As Boolean = raiz.Name.LocalName = "notaCredito"
            Dim tributaria As XElement = raiz.Element("infoTributaria")
            Dim info As XElement = raiz.Element(If(nota, "infoNotaCredito", "infoFactura"))

            Dim ruc As String = tributaria.Element("ruc").Value
            If Not RucValido(ruc) Then mensajes.Add("RUC DEL EMISOR NO VALIDO: " & ruc)
            If tributaria.Element("razonSocial").Value = String.Empty Then mensajes.Add("RAZON SOCIAL DEL EMISOR VACIA")

            Dim tipoId As String = info.Element("tipoIdentificacionComprador").Value
            Dim identificacion As String = info.Element("identificacionComprador").Value
            Dim idValida As Boolean
            Select Case tipoId
                Case "04" : idValida = RucValido(identificacion)
                Case "05" : idValida = CedulaValida(identificacion)
                Case "07" : idValida = identificacion = "9999999999999" AndAlso Not nota
                Case Else : idValida = identificacion <> String.Empty
            End Select
            If Not idValida Then mensajes.Add("IDENTIFICACION DEL COMPRADOR NO VALIDA: " & identificacion)
            If info.Element("razonSocialComprador").Value = String.Empty Then mensajes.Add("RAZON SOCIAL DEL COMPRADOR VACIA")

            Dim fecha As Date
            If Not Date.TryParseExact(info.Element("fechaEmision").Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) OrElse fecha > Date.Today Then
                mensajes.Add("FECHA DE EMISION NO VALIDA: " & info.Element("fechaEmision").Value)
            End If

            ' A line may sell nothing (quantity 0, as the note line of an order does); a negative quantity is refused.
            Dim detalles = raiz.Element("detalles").Elements("detalle").ToList()
            If detalles.Count = 0 OrElse detalles.Any(Function(d) Comprobante.Valor(d.Element("cantidad").Value) < 0) Then
                mensajes.Add("DETALLES DEL COMPROBANTE VACIOS O CON CANTIDAD NO VALIDA")
            End If

            ' Amounts: base + IVA = total, and the IVA is the base times a legal rate.
            Dim baseTotal As Decimal = Comprobante.Valor(info.Element("totalSinImpuestos").Value)
            Dim total As Decimal = Comprobante.Valor(info.Element(If(nota, "valorModificacion", "importeTotal")).Value)
            Dim ivaTotal As Decimal = 0D
            For Each impuesto As XElement In info.Element("totalConImpuestos").Elements("totalImpuesto")
                Dim codigo As String = impuesto.Element("codigoPorcentaje").Value
                Dim base As Decimal = Comprobante.Valor(impuesto.Element("baseImponible").Value)
                Dim valorIva As Decimal = Comprobante.Valor(impuesto.Element("valor").Value)
                ivaTotal += valorIva
                If Not Comprobante.CodigosIva.ContainsValue(codigo) Then
                    mensajes.Add("TARIFA DE IVA NO VALIDA: " & codigo)
                ElseIf Math.Abs(Math.Round(base * Comprobante.CodigosIva.First(Function(t) t.Value = codigo).Key / 100D, 2) - valorIva) > 0.01D Then
                    mensajes.Add("ERROR EN DIFERENCIAS: IVA " & Comprobante.Monto(valorIva) & " de la base " & Comprobante.Monto(base))
                End If
            Next
            If total <= 0 OrElse Math.Abs(baseTotal + ivaTotal - total) > 0.01D Then
                mensajes.Add("ERROR EN DIFERENCIAS: " & Comprobante.Monto(baseTotal) & " + IVA " & Comprobante.Monto(ivaTotal) & " <> total " & Comprobante.Monto(total))
            End If

            If nota Then
                Dim sustento As Date
                If Not System.Text.RegularExpressions.Regex.IsMatch(info.Element("numDocModificado").Value, "^\d{3}-\d{3}-\d{9}$") Then
                    mensajes.Add("NUMERO DEL DOCUMENTO MODIFICADO NO VALIDO: " & info.Element("numDocModificado").Value)
                End If
                If Not Date.TryParseExact(info.Element("fechaEmisionDocSustento").Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, sustento) OrElse sustento > fecha Then
                    mensajes.Add("FECHA DEL DOCUMENTO MODIFICADO NO VALIDA: " & info.Element("fechaEmisionDocSustento").Value)
                End If
            Else
                Dim forma As String = info.Element("pagos").Element("pago").Element("formaPago").Value
                If Not FormasPago.Contains(forma) Then mensajes.Add("FORMA DE PAGO NO VALIDA: " & forma)
            End If

            ' The same type, issuer, series and sequence may be authorized once only.
            If clave.Length = 49 Then
                For Each otra As String In autorizadas
                    If otra.Length = 49 AndAlso otra <> clave AndAlso otra.Substring(8, 15) = clave.Substring(8, 15) AndAlso otra.Substring(24, 15) = clave.Substring(24, 15) Then
                        mensajes.Add("ERROR SECUENCIAL REGISTRADO: ya autorizado con la clave " & otra)
                    End If
                Next
            End If
            Return mensajes
        End Function

        ''' <summary>Ecuadorian ID card: province 01-24 or 30, third digit below 6, mod-10 check digit.</summary>
        Friend Function CedulaValida(id As String) As Boolean
            If id.Length <> 10 OrElse Not Comprobante.Digitos(id) OrElse Not ProvinciaValida(id) OrElse id(2) >= "6"c Then Return False
            Dim suma As Integer = 0
            For i As Integer = 0 To 8
                Dim producto As Integer = CInt(id(i).ToString()) * If(i Mod 2 = 0, 2, 1)
                suma += If(producto > 9, producto - 9, producto)
            Next
            Return (10 - suma Mod 10) Mod 10 = CInt(id(9).ToString())
        End Function

        ''' <summary>RUC: 13 digits, establishment not 000; a person's RUC starts with a valid ID card,
        ''' a public body's (third digit 6) and a company's (9) carry a mod-11 check digit.</summary>
        Friend Function RucValido(ruc As String) As Boolean
            If ruc.Length <> 13 OrElse Not Comprobante.Digitos(ruc) OrElse ruc.EndsWith("000") OrElse Not ProvinciaValida(ruc) Then Return False
            Dim pesos() As Integer
            Select Case ruc(2)
                Case "6"c : pesos = {3, 2, 7, 6, 5, 4, 3, 2}
                Case "9"c : pesos = {4, 3, 2, 7, 6, 5, 4, 3, 2}
                Case Else : Return CedulaValida(ruc.Substring(0, 10))
            End Select
            Dim suma As Integer = 0
            For i As Integer = 0 To pesos.Length - 1
                suma += CInt(ruc(i).ToString()) * pesos(i)
            Next
            Dim resto As Integer = suma Mod 11
            Return If(resto = 0, 0, 11 - resto) = CInt(ruc(pesos.Length).ToString())
        End Function

        Private Function ProvinciaValida(id As String) As Boolean
            Dim provincia As Integer = CInt(id.Substring(0, 2))
            Return (provincia >= 1 AndAlso provincia <= 24) OrElse provincia = 30
        End Function

        Private Function Dato(nodo As XmlNode, nombre As String) As String
            Dim hijo As XmlNode = nodo.SelectSingleNode(nombre)
            Return If(hijo Is Nothing, String.Empty, hijo.InnerText.Trim())
        End Function

    End Module

End Namespace
