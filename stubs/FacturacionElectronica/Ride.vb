' Part of the e-invoicing stand-in (see CLLamada.vb): the RIDE, the printed form of an authorized
' document (issuer, number, authorization, buyer, lines, totals), drawn with PDFsharp.
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace LibreriaFacturacionElectronica

    Friend Module Ride

        Private Const Letra As String = "Segoe WP"
        Private ReadOnly Negro As XBrush = XBrushes.Black
        Private ReadOnly Linea As New XPen(XColors.Black, 0.6)

        ''' <summary>Draws the RIDE of the authorized document; nothing when it is not authorized.</summary>
        Friend Sub Generar(autorizado As String, destino As String)
            If Not CLLamada.Existe(autorizado) Then Exit Sub
            Dim respuesta As XElement = XDocument.Load(autorizado).Root
            If respuesta.Element("estado").Value <> "AUTORIZADO" Then Exit Sub
            Dim raiz As XElement = XDocument.Parse(respuesta.Element("comprobante").Value).Root
            Dim nota As Boolean = raiz.Name.LocalName = "notaCredito"
            Dim tributaria As XElement = raiz.Element("infoTributaria")
            Dim info As XElement = raiz.Element(If(nota, "infoNotaCredito", "infoFactura"))

            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New Fuentes()
            Dim normal As New XFont(Letra, 8)
            Dim negrita As New XFont(Letra, 8, XFontStyleEx.Bold)
            Dim titulo As New XFont(Letra, 12, XFontStyleEx.Bold)

            Using pdf As New PdfDocument()
                pdf.Info.Title = If(nota, "NOTA DE CRÉDITO ", "FACTURA ") & Numero(tributaria)
                Dim pagina As PdfPage = pdf.AddPage()
                pagina.Size = PdfSharp.PageSize.A4
                Dim g As XGraphics = XGraphics.FromPdfPage(pagina)

                ' Issuer (left) and document (right).
                g.DrawRectangle(Linea, 30, 30, 260, 150)
                Dim y As Double = 40
                g.DrawString(Dato(tributaria, "razonSocial"), titulo, Negro, 38, y + 10) : y += 30
                Escribir(g, negrita, normal, 38, y, "Nombre comercial: ", Dato(tributaria, "nombreComercial")) : y += 14
                Escribir(g, negrita, normal, 38, y, "Dirección matriz: ", Dato(tributaria, "dirMatriz")) : y += 14
                Escribir(g, negrita, normal, 38, y, "Dirección sucursal: ", Dato(info, "dirEstablecimiento")) : y += 14
                Escribir(g, negrita, normal, 38, y, "OBLIGADO A LLEVAR CONTABILIDAD: ", Dato(info, "obligadoContabilidad"))

                g.DrawRectangle(Linea, 300, 30, 265, 150)
                y = 44
                Escribir(g, titulo, titulo, 308, y, "R.U.C.: ", Dato(tributaria, "ruc")) : y += 18
                g.DrawString(If(nota, "NOTA DE CRÉDITO", "FACTURA"), titulo, Negro, 308, y) : y += 16
                Escribir(g, negrita, normal, 308, y, "No. ", Numero(tributaria)) : y += 14
                g.DrawString("NÚMERO DE AUTORIZACIÓN", negrita, Negro, 308, y) : y += 12
                g.DrawString(respuesta.Element("numeroAutorizacion").Value, normal, Negro, 308, y) : y += 14
                Escribir(g, negrita, normal, 308, y, "FECHA Y HORA DE AUTORIZACIÓN: ", respuesta.Element("fechaAutorizacion").Value.Replace("T", " ")) : y += 14
                Escribir(g, negrita, normal, 308, y, "AMBIENTE: ", respuesta.Element("ambiente").Value) : y += 14
                Escribir(g, negrita, normal, 308, y, "EMISIÓN: ", "NORMAL") : y += 14
                g.DrawString("CLAVE DE ACCESO", negrita, Negro, 308, y) : y += 12
                g.DrawString(Dato(tributaria, "claveAcceso"), normal, Negro, 308, y)

                ' Buyer.
                y = 190
                g.DrawRectangle(Linea, 30, y, 535, If(nota, 70, 44))
                y += 14
                Escribir(g, negrita, normal, 38, y, "Razón social / Nombres y apellidos: ", Dato(info, "razonSocialComprador"))
                Escribir(g, negrita, normal, 380, y, "Identificación: ", Dato(info, "identificacionComprador")) : y += 14
                Escribir(g, negrita, normal, 38, y, "Fecha de emisión: ", Dato(info, "fechaEmision"))
                If Not nota Then Escribir(g, negrita, normal, 200, y, "Dirección: ", Dato(info, "direccionComprador"))
                If nota Then
                    y += 14
                    Escribir(g, negrita, normal, 38, y, "Comprobante que se modifica: ", "FACTURA " & Dato(info, "numDocModificado"))
                    Escribir(g, negrita, normal, 330, y, "Fecha de emisión (comprobante a modificar): ", Dato(info, "fechaEmisionDocSustento")) : y += 14
                    Escribir(g, negrita, normal, 38, y, "Razón de modificación: ", Dato(info, "motivo"))
                End If

                ' Lines.
                y += 26
                Dim columnas() As Double = {30, 110, 155, 400, 455, 510, 565}
                Dim encabezados() As String = {"Cód. principal", "Cant.", "Descripción", "P. unitario", "Descuento", "P. total"}
                g.DrawRectangle(Linea, 30, y - 10, 535, 14)
                For i As Integer = 0 To encabezados.Length - 1
                    g.DrawString(encabezados(i), negrita, Negro, columnas(i) + 3, y)
                Next
                y += 16
                For Each detalle As XElement In raiz.Element("detalles").Elements("detalle")
                    If y > 700 Then
                        pagina = pdf.AddPage()
                        pagina.Size = PdfSharp.PageSize.A4
                        g.Dispose()
                        g = XGraphics.FromPdfPage(pagina)
                        y = 50
                    End If
                    Dim valores() As String = {If(Dato(detalle, "codigoPrincipal"), Dato(detalle, "codigoInterno")), Dato(detalle, "cantidad"),
                                               Dato(detalle, "descripcion"), Dato(detalle, "precioUnitario"), Dato(detalle, "descuento"),
                                               Dato(detalle, "precioTotalSinImpuesto")}
                    For i As Integer = 0 To valores.Length - 1
                        Dim texto As String = Recortar(g, valores(i), normal, columnas(i + 1) - columnas(i) - 6)
                        If i = 1 OrElse i >= 3 Then
                            g.DrawString(texto, normal, Negro, columnas(i + 1) - 3 - g.MeasureString(texto, normal).Width, y)
                        Else
                            g.DrawString(texto, normal, Negro, columnas(i) + 3, y)
                        End If
                    Next
                    g.DrawLine(Linea, 30, y + 4, 565, y + 4)
                    y += 14
                Next

                ' Additional information and payment (left), totals (right).
                y += 10
                Dim yTotales As Double = y
                g.DrawString("Información adicional", negrita, Negro, 38, y) : y += 14
                If raiz.Element("infoAdicional") IsNot Nothing Then
                    For Each campo As XElement In raiz.Element("infoAdicional").Elements("campoAdicional")
                        Escribir(g, negrita, normal, 38, y, campo.Attribute("nombre").Value & ": ", campo.Value) : y += 12
                    Next
                End If
                If Not nota Then
                    Dim pago As XElement = info.Element("pagos").Element("pago")
                    Escribir(g, negrita, normal, 38, y + 6, "Forma de pago: ", Dato(pago, "formaPago") & "   Valor: " & Dato(pago, "total"))
                End If

                Dim totales As New List(Of String())
                For Each impuesto As XElement In info.Element("totalConImpuestos").Elements("totalImpuesto")
                    Dim tarifa As Integer = Comprobante.CodigosIva.FirstOrDefault(Function(t) t.Value = Dato(impuesto, "codigoPorcentaje")).Key
                    totales.Add({"SUBTOTAL " & tarifa & "%", Dato(impuesto, "baseImponible")})
                Next
                totales.Add({"SUBTOTAL SIN IMPUESTOS", Dato(info, "totalSinImpuestos")})
                If Not nota Then totales.Add({"TOTAL DESCUENTO", Dato(info, "totalDescuento")})
                For Each impuesto As XElement In info.Element("totalConImpuestos").Elements("totalImpuesto")
                    Dim tarifa As Integer = Comprobante.CodigosIva.FirstOrDefault(Function(t) t.Value = Dato(impuesto, "codigoPorcentaje")).Key
                    If tarifa > 0 Then totales.Add({"IVA " & tarifa & "%", Dato(impuesto, "valor")})
                Next
                totales.Add({If(nota, "VALOR DE LA MODIFICACIÓN", "VALOR TOTAL"), Dato(info, If(nota, "valorModificacion", "importeTotal"))})
                For Each total As String() In totales
                    g.DrawRectangle(Linea, 380, yTotales - 10, 185, 14)
                    g.DrawString(total(0), negrita, Negro, 385, yTotales)
                    g.DrawString(total(1), normal, Negro, 562 - g.MeasureString(total(1), normal).Width, yTotales)
                    yTotales += 14
                Next
                g.Dispose()
                CLLamada.Preparar(destino)
                pdf.Save(destino)
            End Using
        End Sub

        Private Sub Escribir(g As XGraphics, fuenteEtiqueta As XFont, fuenteDato As XFont, x As Double, y As Double, etiqueta As String, dato As String)
            g.DrawString(etiqueta, fuenteEtiqueta, Negro, x, y)
            g.DrawString(If(dato, String.Empty), fuenteDato, Negro, x + g.MeasureString(etiqueta, fuenteEtiqueta).Width, y)
        End Sub

        Private Function Recortar(g As XGraphics, texto As String, fuente As XFont, ancho As Double) As String
            While texto.Length > 1 AndAlso g.MeasureString(texto, fuente).Width > ancho
                texto = texto.Substring(0, texto.Length - 1)
            End While
            Return texto
        End Function

        Private Function Numero(tributaria As XElement) As String
            Return Dato(tributaria, "estab") & "-" & Dato(tributaria, "ptoEmi") & "-" & Dato(tributaria, "secuencial")
        End Function

        Private Function Dato(elemento As XElement, nombre As String) As String
            Dim hijo As XElement = elemento.Element(nombre)
            Return If(hijo Is Nothing, Nothing, hijo.Value)
        End Function

        ''' <summary>The fonts PDFsharp draws with: Segoe WP, which the PDFsharp package itself ships.</summary>
        Private Class Fuentes
            Implements IFontResolver

            Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
                Return New FontResolverInfo(If(bold, "SegoeWP-Bold", "SegoeWP"), False, italic)
            End Function

            Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
                Return If(faceName = "SegoeWP-Bold", PdfSharp.WPFonts.FontDataHelper.SegoeWPBold, PdfSharp.WPFonts.FontDataHelper.SegoeWP)
            End Function
        End Class

    End Module

End Namespace
