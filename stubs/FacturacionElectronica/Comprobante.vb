' Part of the e-invoicing stand-in (see CLLamada.vb): the document XML (invoice "factura" or credit
' note "notaCredito", SRI format 1.1.0) built from the voucher rows, and its access key.
Namespace LibreriaFacturacionElectronica

    Friend Module Comprobante

        ' IVA percentage -> the authority's codigoPorcentaje.
        Friend ReadOnly CodigosIva As New Dictionary(Of Integer, String) From {{0, "0"}, {12, "2"}, {14, "3"}, {15, "4"}, {5, "5"}, {13, "10"}}

        Friend Function Construir(cabecera As DataRow, detalles As DataTable, empresa As DataRow, comprador As DataRow,
                                  tipo As String, ruc As String, nota As Boolean) As XDocument
            Dim s As String = If(nota, "nc", "")
            Dim fecha As Date = CDate(cabecera("ComprobantevFecha" & s))
            Dim numero() As String = Convert.ToString(cabecera("ComprobantevNumero" & s)).Trim().Split("-"c)
            Dim estab As String = numero(0)
            Dim ptoEmi As String = If(numero.Length > 1, numero(1), String.Empty)
            Dim secuencial As String = numero(numero.Length - 1)
            Dim clave As String = ClaveAcceso(fecha, tipo, ruc, estab & ptoEmi, secuencial)

            Dim subtotal0 As Decimal = Valor(cabecera("ComprobantevSubtotal0" & s))
            Dim subtotal As Decimal = Valor(cabecera("ComprobantevSubtotal" & s))
            Dim iva As Decimal = Valor(cabecera("ComprobantevIvaTotal" & s))
            Dim total As Decimal = Valor(cabecera("ComprobantevTotal" & s))
            Dim baseGravada As Decimal = subtotal - subtotal0
            ' The stub derives a single rate for the whole voucher from its totals and gives it to
            ' every taxed line. For example, IVA 15 on a subtotal of 115, of which 15 is at zero
            ' rate, gives a base of 100 and a rate of 15. The SRI format lets each line state its
            ' own rate.
            Dim tarifa As Integer = If(baseGravada > 0, CInt(Math.Round(iva * 100D / baseGravada)), 0)

            Dim identificacion As String = Texto(comprador, "pctced")
            Dim impuestos As New XElement("totalConImpuestos")
            If subtotal0 > 0 OrElse baseGravada <= 0 Then impuestos.Add(Impuesto("totalImpuesto", 0, subtotal0, 0D, False))
            If baseGravada > 0 Then impuestos.Add(Impuesto("totalImpuesto", tarifa, baseGravada, iva, False))

            Dim info As XElement
            If nota Then
                ' The stub always writes codDocModificado 01 and motivo DEVOLUCION, whatever
                ' document the note modifies and whatever its reason. In the SRI credit-note
                ' format, these fields carry the modified document's type and the stated reason.
                info = New XElement("infoNotaCredito",
                    New XElement("fechaEmision", fecha.ToString("dd/MM/yyyy")),
                    New XElement("dirEstablecimiento", Texto(empresa, "empdire")),
                    New XElement("tipoIdentificacionComprador", TipoIdentificacion(identificacion)),
                    New XElement("razonSocialComprador", Texto(comprador, "pctalia")),
                    New XElement("identificacionComprador", identificacion),
                    New XElement("obligadoContabilidad", "NO"),
                    New XElement("codDocModificado", "01"),
                    New XElement("numDocModificado", NumeroDocumento(Convert.ToString(cabecera("ComprobantevNumDocModinc")))),
                    New XElement("fechaEmisionDocSustento", FechaTexto(cabecera("ComprobantevFechaModinc"))),
                    New XElement("totalSinImpuestos", Monto(subtotal)),
                    New XElement("valorModificacion", Monto(total)),
                    New XElement("moneda", "DOLAR"),
                    impuestos,
                    New XElement("motivo", "DEVOLUCION"))
            Else
                ' obligadoContabilidad is always NO and propina always 0.00, and one payment
                ' covers the whole total, whatever the issuer or the sale. The SRI invoice format
                ' takes these from the issuer and the voucher.
                info = New XElement("infoFactura",
                    New XElement("fechaEmision", fecha.ToString("dd/MM/yyyy")),
                    New XElement("dirEstablecimiento", Texto(empresa, "empdire")),
                    New XElement("obligadoContabilidad", "NO"),
                    New XElement("tipoIdentificacionComprador", TipoIdentificacion(identificacion)),
                    New XElement("razonSocialComprador", Texto(comprador, "pctalia")),
                    New XElement("identificacionComprador", identificacion),
                    New XElement("direccionComprador", Texto(comprador, "pctdir")),
                    New XElement("totalSinImpuestos", Monto(subtotal)),
                    New XElement("totalDescuento", Monto(Valor(cabecera("ComprobantevDescuento")))),
                    impuestos,
                    New XElement("propina", "0.00"),
                    New XElement("importeTotal", Monto(total)),
                    New XElement("moneda", "DOLAR"),
                    New XElement("pagos", New XElement("pago",
                        New XElement("formaPago", Convert.ToString(cabecera("ComprobantevFormaPago")).Trim()),
                        New XElement("total", Monto(total)))))
            End If

            Dim lineas As New XElement("detalles")
            For Each detalle As DataRow In detalles.Rows
                Dim gravado As Boolean = tarifa > 0 AndAlso Valor(detalle("ProductoIva")) > 0
                Dim baseLinea As Decimal = Valor(detalle("DetallevTotal"))
                lineas.Add(New XElement("detalle",
                    New XElement(If(nota, "codigoInterno", "codigoPrincipal"), Convert.ToString(detalle("ProductoCod")).Trim()),
                    New XElement("descripcion", Convert.ToString(detalle("ProductoDescripcion")).Trim()),
                    New XElement("cantidad", Monto(Valor(detalle("DetallevCantidad")))),
                    New XElement("precioUnitario", Monto(Valor(detalle("DetallevValor")))),
                    New XElement("descuento", Monto(Valor(detalle("DetallevDescuento")))),
                    New XElement("precioTotalSinImpuesto", Monto(baseLinea)),
                    New XElement("impuestos", Impuesto("impuesto", If(gravado, tarifa, 0), baseLinea,
                                                       If(gravado, Math.Round(baseLinea * tarifa / 100D, 2), 0D), True))))
            Next

            Dim adicional As New XElement("infoAdicional")
            For Each campo In {New String() {"Email", "pctmail"}, New String() {"Telefono", "pcttelc"}}
                Dim dato As String = Texto(comprador, campo(1))
                If dato <> String.Empty AndAlso dato <> "-" Then adicional.Add(New XElement("campoAdicional", New XAttribute("nombre", campo(0)), dato))
            Next

            Dim raiz As New XElement(If(nota, "notaCredito", "factura"),
                New XAttribute("id", "comprobante"), New XAttribute("version", "1.1.0"),
                New XElement("infoTributaria",
                    New XElement("ambiente", "2"),
                    New XElement("tipoEmision", "1"),
                    New XElement("razonSocial", Texto(empresa, "emppropi", "empname")),
                    New XElement("nombreComercial", Texto(empresa, "empname")),
                    New XElement("ruc", ruc),
                    New XElement("claveAcceso", clave),
                    New XElement("codDoc", tipo),
                    New XElement("estab", estab),
                    New XElement("ptoEmi", ptoEmi),
                    New XElement("secuencial", secuencial),
                    New XElement("dirMatriz", Texto(empresa, "empdire"))),
                info, lineas)
            If adicional.HasElements Then raiz.Add(adicional)
            Return New XDocument(New XDeclaration("1.0", "UTF-8", Nothing), raiz)
        End Function

        ''' <summary>mdlElectronica.Autorizarsri's rule: ddMMyyyy, document type, RUC, environment "2",
        ''' series and sequence, the last 8 digits of them as numeric code, emission "1", and a
        ''' mod-11 check digit.</summary>
        Friend Function ClaveAcceso(fecha As Date, tipo As String, ruc As String, serie As String, secuencial As String) As String
            Dim numero As String = serie & secuencial
            Dim clave As String = fecha.ToString("ddMMyyyy") & tipo & ruc & "2" & numero & Right(numero, 8) & "1"
            Return clave & DigitoVerificador(clave)
        End Function

        ''' <summary>Weights 7,6,5,4,3,2 repeated from the left; 11 gives 0 and 10 gives 1. Empty
        ''' unless the key so far is 48 digits.</summary>
        Friend Function DigitoVerificador(clave As String) As String
            If clave.Length <> 48 OrElse Not Digitos(clave) Then Return String.Empty
            Dim suma As Integer = 0
            For i As Integer = 0 To 47
                suma += CInt(clave(i).ToString()) * (7 - i Mod 6)
            Next
            Dim digito As Integer = 11 - suma Mod 11
            If digito = 11 Then digito = 0
            If digito = 10 Then digito = 1
            Return digito.ToString()
        End Function

        Friend Function Digitos(texto As String) As Boolean
            Return texto.Length > 0 AndAlso texto.All(Function(c) c >= "0"c AndAlso c <= "9"c)
        End Function

        Friend Function TipoIdentificacion(identificacion As String) As String
            If identificacion = "9999999999999" Then Return "07"
            If identificacion.Length = 13 AndAlso Digitos(identificacion) Then Return "04"
            If identificacion.Length = 10 AndAlso Digitos(identificacion) Then Return "05"
            Return "06"
        End Function

        ''' <summary>"001-002-125" or "001-002-001-002-000000125" -> "001-002-000000125".</summary>
        Private Function NumeroDocumento(numero As String) As String
            Dim partes() As String = numero.Trim().Split("-"c)
            If partes.Length < 3 Then Return numero.Trim()
            Return partes(0) & "-" & partes(1) & "-" & partes(partes.Length - 1).PadLeft(9, "0"c)
        End Function

        Private Function FechaTexto(dato As Object) As String
            Dim fecha As Date
            If TypeOf dato Is Date Then Return CDate(dato).ToString("dd/MM/yyyy")
            If Date.TryParse(Convert.ToString(dato), CultureInfo.CurrentCulture, DateTimeStyles.None, fecha) OrElse
               Date.TryParse(Convert.ToString(dato), CultureInfo.InvariantCulture, DateTimeStyles.None, fecha) Then Return fecha.ToString("dd/MM/yyyy")
            Return Convert.ToString(dato).Trim()
        End Function

        Private Function Impuesto(nombre As String, tarifa As Integer, base As Decimal, valorIva As Decimal, conTarifa As Boolean) As XElement
            Dim codigo As String = If(CodigosIva.ContainsKey(tarifa), CodigosIva(tarifa), tarifa.ToString())
            Dim elemento As New XElement(nombre, New XElement("codigo", "2"), New XElement("codigoPorcentaje", codigo))
            If conTarifa Then elemento.Add(New XElement("tarifa", tarifa.ToString()))
            elemento.Add(New XElement("baseImponible", Monto(base)), New XElement("valor", Monto(valorIva)))
            Return elemento
        End Function

        Friend Function Valor(dato As Object) As Decimal
            If dato Is Nothing OrElse IsDBNull(dato) Then Return 0D
            If TypeOf dato Is String Then
                Dim numero As Decimal
                Decimal.TryParse(CStr(dato).Trim().Replace(",", "."), NumberStyles.Number, CultureInfo.InvariantCulture, numero)
                Return numero
            End If
            Return Convert.ToDecimal(dato)
        End Function

        Friend Function Monto(numero As Decimal) As String
            Return numero.ToString("0.00", CultureInfo.InvariantCulture)
        End Function

        Private Function Texto(fila As DataRow, ParamArray columnas() As String) As String
            If fila Is Nothing Then Return String.Empty
            For Each columna In columnas
                If fila.Table.Columns.Contains(columna) AndAlso Not IsDBNull(fila(columna)) AndAlso Convert.ToString(fila(columna)).Trim() <> String.Empty Then
                    Return Convert.ToString(fila(columna)).Trim()
                End If
            Next
            Return String.Empty
        End Function

    End Module

End Namespace
