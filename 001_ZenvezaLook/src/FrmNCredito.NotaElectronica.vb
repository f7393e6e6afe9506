' Issues an electronic credit note (document type "04") from this form in one click. It validates
' the customer fields, takes the next note number, splits the amount into base and tax, and writes
' the header and grouped product rows through stored procedures under the id codelectro. It then
' passes that same id to the CLLamada library to build the XML, sign it, send it for reception and
' request authorization, and builds the PDF once the reply is "AUTORIZADO". Last, it stores both
' files in the database and runs the mail and save routines. Each database block opens mainframe
' with Wikonex and closes it with Wikclose, and form-level fields such as secuencia, acceso and
' newruccli carry values from one block to the next.
Imports LibreriaFacturacionElectronica
Imports System.Data.SqlClient
Imports WebApiRest
Imports WebApiRest.Dto
Imports RestSharp
Imports System.IO
Imports System.Drawing.Imaging
Imports LibreriaFacturacionElectronica.CLLamada
Imports System.Net.Mail
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmNCredito
    Inherits System.Windows.Forms.Form

    Private Sub BtnFacElec_Click(sender As Object, e As EventArgs) Handles BtnFacElec.Click
        ' The button is turned off first so a second click cannot start another run while this one
        ' is still working through the database and library calls.
        BtnFacElec.Enabled = False
        Eliminardatoselectronicos()
        ' A RUC of "-" counts as missing, the same as a blank one.
        If TxtRuc.Text.Trim = "-" Or TxtRuc.Text.Trim Is String.Empty Then
            MdlMessage.Noceduruc()
            capturuc = String.Empty
            TxtRuc.Focus()
            BtnFacElec.Enabled = True
            Exit Sub
        ElseIf TxtPaciente.Text.Trim <> TxtNombres.Text.Trim And optpacynew = 1 Then
            If TxtNombres.Text.Trim Is String.Empty Or TxtNombres.Text.Trim = "-" Then
                MdlMessage.Blanco()
                Exit Sub
            ElseIf TxtRuc.Text.Trim Is String.Empty Then
                MdlMessage.Blanco()
                Exit Sub
            ElseIf TxtDire.Text.Trim Is String.Empty Then
                MdlMessage.Blanco()
                Exit Sub
            ElseIf TxtMail.Text.Trim Is String.Empty Then
                TxtMail.Text = "-"
            End If
            If TxtTelef.Text.Trim Is String.Empty Then
                TxtTelef.Text = "-"
            End If
        End If

        ' Takes the next credit-note number. An error here is shown and the issue stops.
        Try
            ' The counter is read from the first row of tbdsCadenas, and the incremented value is
            ' written back at once. A number is therefore used up even when a later step fails,
            ' which keeps two runs from taking the same number.
            Wikonex()
            textfactura = String.Empty
            textfactura = "SELECT xncred FROM dbo.tbdsCadenas"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            lectorfactu = cmdfactura.ExecuteReader()
            lectorfactu.Read()
            ' The stored value plus one becomes the note number, so 41 in xncred gives 42, and 42
            ' is written back below.
            TxtFacturar.Text = lectorfactu.Item("xncred") + 1
            lectorfactu.Close()
            textfactura = String.Empty
            textfactura = "UPDATE  dbo.tbdsCadenas SET xncred=@xncred"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            cmdfactura.Parameters.AddWithValue("@xncred", CStr(Integer.Parse(TxtFacturar.Text.Trim())))
            cmdfactura.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            ' IsDBNull is False for a connection object, so Wikclose runs here on every path,
            ' including after the Catch has already called it.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' Left-pads the number to nine digits after the LblCabFactura prefix. For example, "42"
        ' has length 2 and gets seven zeros, giving prefix + "000000042". A number longer than
        ' nine digits matches no branch and leaves secuencia empty.
        secu = Len(TxtFacturar.Text.Trim())
        secuencia = String.Empty
        If secu = 1 Then
            secuencia = LblCabFactura.Text.Trim() + "00000000" + TxtFacturar.Text.Trim()
        ElseIf secu = 2 Then
            secuencia = LblCabFactura.Text.Trim() + "0000000" + TxtFacturar.Text.Trim()
        ElseIf secu = 3 Then
            secuencia = LblCabFactura.Text.Trim() + "000000" + TxtFacturar.Text.Trim()
        ElseIf secu = 4 Then
            secuencia = LblCabFactura.Text.Trim() + "00000" + TxtFacturar.Text.Trim()
        ElseIf secu = 5 Then
            secuencia = LblCabFactura.Text.Trim() + "0000" + TxtFacturar.Text.Trim()
        ElseIf secu = 6 Then
            secuencia = LblCabFactura.Text.Trim() + "000" + TxtFacturar.Text.Trim()
        ElseIf secu = 7 Then
            secuencia = LblCabFactura.Text.Trim() + "00" + TxtFacturar.Text.Trim()
        ElseIf secu = 8 Then
            secuencia = LblCabFactura.Text.Trim() + "0" + TxtFacturar.Text.Trim()
        ElseIf secu = 9 Then
            secuencia = LblCabFactura.Text.Trim() + TxtFacturar.Text.Trim()
        End If
        Try
            Wikonex()
            ' For ordinary notes the entered amount already includes 12% tax. Dividing 112.00 by
            ' 1.12 gives a base of 100, times 0.12 gives 12, and the two add back to 112, each
            ' step passing through Normalizar and Puntos2 as shown.
            If capcatecrt.Trim() <> "CERTIFICADO" Then
                basefv = 0.0
                basefv = Decimal.Parse(TxtDodt.Text.Trim())
                basefv = Normalizar(basefv / 1.12)
                basef = Puntos2(basefv)
                ivav = Normalizar(basefv * 0.12)
                iva = Puntos2(ivav)
                totfacv = basefv + ivav
                totfac = Puntos2(totfacv)
            ElseIf capcatecrt.Trim() = "CERTIFICADO" Then
                basefv = 0.0
                basefv = Decimal.Parse(TxtDodt.Text.Trim())
                basefv = Normalizar(basefv)
                basef = Puntos2(basefv)
                totfacv = basefv
                totfac = Puntos2(totfacv)
            End If
            ' Only a 13-character RUC is handled here. If the patient's stored id equals its first
            ' ten characters, the record is set to the full RUC for the rest of this run, and
            ' newruccli is set to 1 as a flag.
            If Len(TxtRuc.Text.Trim) = 13 Then
                textcmbruc = String.Empty
                newruccli = String.Empty
                textcmbruc = "SELECT pctced FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdcmbruc = Nothing
                cmdcmbruc = New SqlCommand(textcmbruc, mainframe)
                cmdcmbruc.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorcmbruc = cmdcmbruc.ExecuteReader()
                lectorcmbruc.Read()
                newruccli = lectorcmbruc.Item("pctced")
                lectorcmbruc.Close()
                If newruccli.Trim = Mid(TxtRuc.Text.Trim(), 1, 10) Then
                    textcmbruc = String.Empty
                    textcmbruc = "UPDATE dbo.tbdsPacientes SET pctced=@pctced WHERE pctcod=@pctcod"
                    cmdcmbruc = Nothing
                    cmdcmbruc = New SqlCommand(textcmbruc, mainframe)
                    cmdcmbruc.Parameters.AddWithValue("@pctced", TxtRuc.Text.Trim())
                    cmdcmbruc.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                    cmdcmbruc.ExecuteNonQuery()
                    newruccli = String.Empty
                    newruccli = 1
                Else
                    ' An empty newruccli tells the last block not to restore the patient's id.
                    newruccli = String.Empty
                End If
            End If

            ' The header row is keyed by codelectro, the same id later given to GenerarXmlNCred,
            ' and carries the padded secuencia plus the number and date of the invoice being
            ' modified.
            cmdelectro = New SqlCommand("sp_electrocompnc", mainframe)
            cmdelectro.CommandType = CommandType.StoredProcedure
            With cmdelectro.Parameters
                .AddWithValue("@comprobantevidnc", codelectro.Trim())
                ' Mid(…, 4, 7) passes characters 4 through 10 of the patient code as the client
                ' id.
                .AddWithValue("@clienteIdnc", Mid(capcodepacy.Trim(), 4, 7))
                .AddWithValue("@comprobantevfechanc", Now)
                .AddWithValue("@comprobantevtiponc", "04")
                .AddWithValue("@comprobantevnumeronc", secuencia.Trim())
                .AddWithValue("@comprobantevnumdocmodinc", numfactu.Trim())
                .AddWithValue("@comprobantevfechamodinc", fechafacmodif.Trim())
                .AddWithValue("@comprobantevestadonc", "act")
                ' Certificate amounts go entirely to the zero-rate subtotal, and ordinary ones to
                ' the 12% subtotal. When TxtEmpresa is not "-", the 12% subtotal and the discount
                ' come from subto and descu rather than from basef.
                If capcatecrt.Trim() = "CERTIFICADO" Then
                    .AddWithValue("@comprobantevsubtotal0nc", Puntos(Decimal.Parse(basef)))
                    .AddWithValue("@comprobantevsubtotal12nc", 0)
                ElseIf capcatecrt.Trim() <> "CERTIFICADO" Then
                    .AddWithValue("@comprobantevsubtotal0nc", 0)
                    If TxtEmpresa.Text.Trim() <> "-" Then
                        .AddWithValue("@comprobantevsubtotal12nc", Puntos(Decimal.Parse(subto)))
                    ElseIf TxtEmpresa.Text.Trim() = "-" Then
                        .AddWithValue("@comprobantevsubtotal12nc", Puntos(Decimal.Parse(basef)))
                    End If
                End If
                If TxtEmpresa.Text.Trim() <> "-" Then
                    .AddWithValue("@comprobantevdescuentonc", Puntos(Decimal.Parse(descu)))
                ElseIf TxtEmpresa.Text.Trim() = "-" Then
                    .AddWithValue("@comprobantevdescuentonc", 0)
                End If
                .AddWithValue("@comprobantevsubtotalnc", Puntos(Decimal.Parse(basef)))
                If capcatecrt.Trim() = "CERTIFICADO" Then
                    .AddWithValue("@comprobantevivatotalnc", 0)
                ElseIf capcatecrt.Trim() <> "CERTIFICADO" Then
                    .AddWithValue("@comprobantevivatotalnc", Puntos(Decimal.Parse(iva)))
                End If
                ' Docsrinc is sent as "-" here. The access key is read back from this column after
                ' the XML is generated.
                .AddWithValue("@comprobantevtotalnc", Puntos(Decimal.Parse(totfac)))
                .AddWithValue("@docsrinc", "-")
            End With
            cmdelectro.ExecuteNonQuery()

            numfila = 0
            numfilaconfi = 0
            cantirepeat = 0
            conficantidad = 0
            costoconfir = 0.0
            codenorepeat = String.Empty
            ' Collapses rows that share a product code (cell 2) into one product record. A row
            ' whose code equals the previous row's code is skipped, so each run of equal codes is
            ' sent once.
            For Each row As DataGridViewRow In DtgvDetalle.Rows
                cmdelectro = New SqlCommand("sp_electroprodu", mainframe)
                cmdelectro.CommandType = CommandType.StoredProcedure
                capcoderepeat = Trim(DtgvDetalle.Rows(numfila).Cells(2).Value)
                If Trim(DtgvDetalle.Rows(numfila).Cells(2).Value) <> codenorepeat.Trim() Then
                    numfilaconfi = numfila
                    ' Every row with the same code increments cantirepeat, but quantity and cost
                    ' are read from consecutive rows starting at numfila. The totals are therefore
                    ' right only when rows with the same code sit next to each other.
                    For Each row1 As DataGridViewRow In DtgvDetalle.Rows
                        If row1.Cells(2).Value = capcoderepeat Then
                            cantirepeat += 1
                            conficantidad += DtgvDetalle.Rows(numfilaconfi).Cells(4).Value
                            If conficantidad > cantirepeat Then
                                costoconfir += DtgvDetalle.Rows(numfilaconfi).Cells(6).Value
                            End If
                            numfilaconfi += 1
                        End If
                    Next
                    With cmdelectro.Parameters
                        .AddWithValue("@productoid", Trim(DtgvDetalle.Rows(numfila).Cells(10).Value))
                        .AddWithValue("@productocomprobante", codelectro.Trim())
                        .AddWithValue("@productocod", Trim(DtgvDetalle.Rows(numfila).Cells(2).Value))
                        .AddWithValue("@productodescripcion", Trim(DtgvDetalle.Rows(numfila).Cells(3).Value))
                        .AddWithValue("@productoestado", "act")
                        ' If every quantity is 1, the count and the row's cell 6 value are sent.
                        ' Otherwise, for example a single row with quantity 3 and cell 6 = 30,
                        ' costoconfir is 30 and conficantidad is 3, so the value 10.00 and the
                        ' quantity 3 are sent.
                        If conficantidad = cantirepeat Then
                            .AddWithValue("@productovalor", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows(numfila).Cells(6).Value))))
                            .AddWithValue("@productocantidad", cantirepeat)
                        ElseIf conficantidad > cantirepeat Then
                            .AddWithValue("@productovalor", Puntos(costoconfir / conficantidad))
                            .AddWithValue("@productocantidad", conficantidad)
                        End If
                        ' The tax rate follows the same split as the header: "12.00" for ordinary
                        ' notes and "0.00" for certificates.
                        If capcatecrt.Trim() <> "CERTIFICADO" Then
                            .AddWithValue("@productoiva", "12.00")
                        ElseIf capcatecrt = "CERTIFICADO" Then
                            .AddWithValue("@productoiva", "0.00")
                        End If

                        .AddWithValue("@productofabricacion", 0)
                    End With
                    cmdelectro.ExecuteNonQuery()
                End If
                ' The counters are reset after every row so that each new group starts from zero.
                codenorepeat = Trim(DtgvDetalle.Rows(numfila).Cells(2).Value)
                numfila += 1
                sumvalrepear = 0
                costoconfir = 0.0
                cantirepeat = 0
                conficantidad = 0
                numfilaconfi = 0
            Next
            numfila = 0
            numfilaconfi = 0
            cantirepeat = 0
            conficantidad = 0
            costoconfir = 0.0
            codenorepeat = String.Empty
            ' Makes a second pass with the same grouping rules to write the detail rows for the
            ' same comprobante id.
            For Each row As DataGridViewRow In DtgvDetalle.Rows
                cmdelectro = New SqlCommand("sp_electroprodetal", mainframe)
                cmdelectro.CommandType = CommandType.StoredProcedure
                capcoderepeat = Trim(DtgvDetalle.Rows(numfila).Cells(2).Value)
                If Trim(DtgvDetalle.Rows(numfila).Cells(2).Value) <> codenorepeat.Trim() Then
                    numfilaconfi = numfila
                    For Each row1 As DataGridViewRow In DtgvDetalle.Rows
                        If row1.Cells(2).Value = capcoderepeat Then
                            cantirepeat += 1
                            conficantidad += DtgvDetalle.Rows(numfilaconfi).Cells(4).Value
                            If conficantidad > cantirepeat Then
                                costoconfir += DtgvDetalle.Rows(numfilaconfi).Cells(6).Value
                            End If
                            numfilaconfi += 1
                        End If
                    Next
                    With cmdelectro.Parameters
                        .AddWithValue("@productoid", Trim(DtgvDetalle.Rows(numfila).Cells(10).Value))
                        .AddWithValue("@comprobantevid", codelectro.Trim())
                        If conficantidad = cantirepeat Then
                            .AddWithValue("@detallevcantidad", cantirepeat)
                            .AddWithValue("@detallevvalor", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows(numfila).Cells(6).Value))))
                        ElseIf conficantidad > cantirepeat Then
                            .AddWithValue("@detallevcantidad", conficantidad)
                            .AddWithValue("@detallevvalor", Puntos(costoconfir / conficantidad))
                        End If
                        .AddWithValue("@detallevestado", "act")

                        If TxtEmpresa.Text.Trim() <> "-" Then
                            ' With a company, the discount is taken from cell 9 of the group's
                            ' first row only. Without one, it is "0.00".
                            .AddWithValue("@detallevdescuento", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows(numfila).Cells(9).Value))))
                        ElseIf TxtEmpresa.Text.Trim() = "-" Then
                            .AddWithValue("@detallevdescuento", "0.00")
                        End If
                        If conficantidad = cantirepeat Then
                            ' The line total is the unit value times the count when all quantities
                            ' are 1; otherwise it is the accumulated costoconfir.
                            .AddWithValue("@detallevtotal", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows(numfila).Cells(6).Value)) * cantirepeat))
                        ElseIf conficantidad > cantirepeat Then
                            .AddWithValue("@detallevtotal", Puntos(costoconfir))
                        End If

                        .AddWithValue("@detallevdescuentoporc", "0.00")
                    End With
                    cmdelectro.ExecuteNonQuery()
                End If
                codenorepeat = Trim(DtgvDetalle.Rows(numfila).Cells(2).Value)
                numfila += 1
                cantirepeat = 0
                conficantidad = 0
                numfilaconfi = 0
                costoconfir = 0.0
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Dim CallLibreria As New CLLamada
        Dim GenerarXmlDTO As New GenerarXmlDTO
        Dim viewXml As New ViewXmlDto
        Dim FirmaXmlDto As New FirmaXmlDto
        Dim ViewFirmaXmlDto As New ViewXmlDto
        Dim RecepDTO As New RecepcionDto
        Dim ViewrespRecepcionDto As New RespuestaRecepcionSri
        Dim AutoriDTO As New AutorizacionDto
        Dim ViewAutorizacionDTO As New RespuestaAutorizacionSri
        Dim PdfDTO As New PdfDTO
        Dim ViewPathPDFDTo As New ViewPathPDFDTo
        answerRecibe = Nothing
        answerAutoriza = Nothing

        GenerarXmlDTO.Id = codelectro
        GenerarXmlDTO.ComprobantevTipo = "04"
        GenerarXmlDTO.RucEmpresa = ruc.Trim()
        ' The library takes only the id, the type and the company RUC, so the header and detail
        ' rows written above must already exist under codelectro.
        answerGxml = CallLibreria.GenerarXmlNCred(GenerarXmlDTO).Id

        Try
            Wikonex()
            textacceso = String.Empty
            ' The access key is read from the first row this unfiltered query returns. This Catch
            ' does not exit, so signing goes on with whatever acceso then holds.
            textacceso = "SELECT Docsrinc FROM dbo.ComprobanteNotaCredito"
            cmdacceso = Nothing
            cmdacceso = New SqlCommand(textacceso, mainframe)
            lectorbasacceso = cmdacceso.ExecuteReader()
            lectorbasacceso.Read()
            acceso = lectorbasacceso.Item("Docsrinc")
            lectorbasacceso.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

        ' The same access key is used for signing, reception, authorization and the PDF.
        FirmaXmlDto.ClaveAcceso = acceso.Trim()
        FirmaXmlDto.RucEmpresa = ruc.Trim()
        CallLibreria.FirmaXml(FirmaXmlDto)
        RecepDTO.ClaveAcceso = acceso.Trim()
        answerRecibe = CallLibreria.Recepcion(RecepDTO).RespuestaRecepcion
        ' In VB, a Nothing string compares equal to "", so this branch runs for any non-empty
        ' reply. Only "RECIBIDA" triggers the authorization request, and any other reply leaves
        ' answerAutoriza as Nothing.
        If answerRecibe <> String.Empty Or answerRecibe <> Nothing Then
            If answerRecibe.Trim() = "RECIBIDA" Then
                AutoriDTO.ClaveAcceso = acceso.Trim()
                answerAutoriza = CallLibreria.Autorizacion(AutoriDTO).RespuestaAutorizacion
                answerRecibe = "COMPLETADO"
            End If
        ElseIf answerRecibe = Nothing Or answerRecibe Is String.Empty Then
            RecepDTO.ClaveAcceso = acceso.Trim()
            answerRecibe = CallLibreria.Recepcion(RecepDTO).RespuestaRecepcion
            If answerRecibe <> String.Empty Or answerRecibe <> Nothing Then
                If answerRecibe.Trim() = "RECIBIDA" Then
                    AutoriDTO.ClaveAcceso = acceso.Trim()
                    answerAutoriza = CallLibreria.Autorizacion(AutoriDTO).RespuestaAutorizacion
                    answerRecibe = "COMPLETADO"
                End If
            End If
        End If


        ' Because an unanswered or rejected reception leaves answerAutoriza empty, this block
        ' still requests authorization. On "AUTORIZADO" it runs facelecsi, builds the PDF and runs
        ' rideelecsi.
        If answerAutoriza <> String.Empty Or answerAutoriza <> Nothing Then
            If answerAutoriza.Trim() = "AUTORIZADO" Then
                facelecsi()
                PdfDTO.ClaveAcceso = acceso.Trim()
                PdfDTO.RucEmpresa = ruc.Trim()
                CallLibreria.GeneracionRideNC(PdfDTO)
                rideelecsi()
                answerAutoriza = "COMPLETADO"
            End If
        ElseIf answerAutoriza = Nothing Or answerAutoriza = String.Empty Then
            AutoriDTO.ClaveAcceso = acceso.Trim()
            answerAutoriza = CallLibreria.Autorizacion(AutoriDTO).RespuestaAutorizacion
            If answerAutoriza <> String.Empty Or answerAutoriza <> Nothing Then
                If answerAutoriza.Trim() = "AUTORIZADO" Then
                    facelecsi()
                    PdfDTO.ClaveAcceso = acceso.Trim()
                    PdfDTO.RucEmpresa = ruc.Trim()
                    CallLibreria.GeneracionRideNC(PdfDTO)
                    rideelecsi()
                    answerAutoriza = "COMPLETADO"
                End If
            ElseIf answerAutoriza = Nothing Or answerAutoriza Is String.Empty Then
                ' After two empty replies Noautorizado runs and a third request is made. Only an
                ' "AUTORIZADO" answer to that request builds the PDF.
                Noautorizado()
                AutoriDTO.ClaveAcceso = acceso.Trim()
                answerAutoriza = CallLibreria.Autorizacion(AutoriDTO).RespuestaAutorizacion
                If (answerAutoriza <> String.Empty Or answerAutoriza <> Nothing) AndAlso answerAutoriza.Trim() = "AUTORIZADO" Then
                    facelecsi()
                    PdfDTO.ClaveAcceso = acceso.Trim()
                    PdfDTO.RucEmpresa = ruc.Trim()
                    CallLibreria.GeneracionRideNC(PdfDTO)
                End If
            End If
        End If
        ' The stored key is looked up by note number this time, and it names both the PDF and the
        ' XML file.
        Try
            Wikonex()
            textelectro = String.Empty
            keysri = String.Empty
            textelectro = "SELECT Docsrinc FROM dbo.ComprobanteNotaCredito WHERE ComprobantevNumeronc=@numero"
            cmdelectro = Nothing
            cmdelectro = New SqlCommand(textelectro, mainframe)
            cmdelectro.Parameters.AddWithValue("@numero", secuencia.Trim())
            lectorelectro = cmdelectro.ExecuteReader()
            lectorelectro.Read()
            keysri = lectorelectro.Item("Docsrinc")
            lectorelectro.Close()
            ' CopyFile is called without overwrite, so it throws if the destination file exists or
            ' the source is missing. The Catch then skips storing, mailing and saving.
            My.Computer.FileSystem.CopyFile(ElectronicaFiles() & "pdf\" & keysri.Trim() & ".pdf", ElectronicaMail() & keysri.Trim() & ".pdf")
            My.Computer.FileSystem.CopyFile(ElectronicaFiles() & "documentosautorizados\" & keysri.Trim() & ".xml", ElectronicaMail() & keysri.Trim() & ".xml")
            pdfPath = ElectronicaMail() & keysri.Trim() & ".pdf"
            ' Each file is read whole into a byte array sized from its stream length, so it can be
            ' passed as a binary parameter.
            Dim streamReader = New FileStream(pdfPath, FileMode.Open, FileAccess.Read)
            Dim pdf_byte_array As Byte()
            pdf_byte_array = New Byte(streamReader.Length - 1) {}
            streamReader.Read(pdf_byte_array, 0, streamReader.Length)
            streamReader.close()
            xmlPath = ElectronicaMail() & keysri.Trim() & ".xml"
            Dim reader = New FileStream(xmlPath, FileMode.Open, FileAccess.Read)
            Dim xml_byte_array As Byte()
            xml_byte_array = New Byte(reader.Length - 1) {}
            reader.Read(xml_byte_array, 0, reader.Length)
            reader.close()
            ' Holds the last eight characters of the patient field.
            capcodepacyele = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim(), 8)
            docpdfxml = Nothing
            ' Stores both files under TxtDocum with the access key as the file name.
            docpdfxml = New SqlCommand("sp_docselectro", mainframe)
            docpdfxml.CommandType = CommandType.StoredProcedure
            With docpdfxml.Parameters
                .AddWithValue("@doccode", TxtDocum.Text.Trim())
                .AddWithValue("@docfecha", Now)
                .AddWithValue("@docfile", keysri.Trim())
                .AddWithValue("@docpdf", pdf_byte_array)
                .AddWithValue("@docxml", xml_byte_array)
            End With
            docpdfxml.ExecuteNonQuery()
            ' Mailing runs before the electronic data is cleared and the note is saved, and all
            ' three run only after the files have been stored.
            Verificayenviacorreo()
            Eliminardatoselectronicos()
            SaveNotadeCredito()
            ' Puts back the ten-character id that was replaced with the full RUC earlier in this
            ' run.
            If newruccli <> String.Empty Then
                textcmbruc = String.Empty
                textcmbruc = "UPDATE dbo.tbdsPacientes SET pctced=@pctced WHERE pctcod=@pctcod"
                cmdcmbruc = Nothing
                cmdcmbruc = New SqlCommand(textcmbruc, mainframe)
                cmdcmbruc.Parameters.AddWithValue("@pctced", Mid(TxtRuc.Text.Trim(), 1, 10))
                cmdcmbruc.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                cmdcmbruc.ExecuteNonQuery()
                newruccli = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

    End Sub

End Class
