' Handles the electronic invoice button on FrmFactura. It checks the customer data and, for a new
' customer, first registers them as a patient. It then takes the next invoice counter, builds the
' padded invoice number and works out base, VAT and total. The header, product and detail rows go
' in through stored procedures. A CLLamada object then generates the XML, signs it, sends it for
' reception and asks for authorization, and once it is authorized builds the PDF. The files are
' copied, stored and mailed, and the invoice is saved. Class-level fields such as capcodepacy,
' codelectro, newruccli, acceso and filecopypdf carry values from one step to the next, and every
' database block opens mainframe with Wikonex and closes it with Wikclose.
Imports System.IO
Imports System.Data.SqlClient
Partial Public Class FrmFactura
    Inherits System.Windows.Forms.Form

    Private Sub BtnFacElec_Click(sender As Object, e As EventArgs) Handles BtnFacElec.Click
        ' Both buttons are disabled so the invoice cannot be started twice. The validation exits
        ' below turn only BtnFacElec back on, so BtnModificar stays off on those paths.
        BtnFacElec.Enabled = False
        BtnModificar.Enabled = False
        ' The same cleanup runs at the very end of the method, so each run starts and finishes
        ' with the electronic data cleared.
        Eliminardatoselectronicos()
        ' A blank RUC or a bare "-" placeholder stops the invoice, because the later steps and the
        ' 13-character check need a real identification.
        If TxtRuc.Text.Trim = "-" Or TxtRuc.Text.Trim Is String.Empty Then
            MdlMessage.Noceduruc()
            capturuc = String.Empty
            TxtRuc.Focus()
            BtnFacElec.Enabled = True
            Exit Sub
        End If
        ' A new patient is registered only when the typed customer name differs from the patient
        ' name and optpacynew is 1. Otherwise the existing patient code in capcodepacy is used as
        ' it stands.
        If TxtPaciente.Text.Trim <> TxtNombres.Text.Trim And optpacynew = 1 Then
            ' Name, RUC and address are required, and each check shows the same blank-field
            ' message. Mail and phone only get a "-" placeholder.
            If TxtNombres.Text.Trim Is String.Empty Or TxtNombres.Text.Trim = "-" Then
                MdlMessage.Blanco()
                BtnFacElec.Enabled = True
                Exit Sub
            Else
                If TxtRuc.Text.Trim Is String.Empty Then
                    MdlMessage.Blanco()
                    BtnFacElec.Enabled = True
                    Exit Sub
                Else
                    If TxtDire.Text.Trim Is String.Empty Then
                        MdlMessage.Blanco()
                        BtnFacElec.Enabled = True
                        Exit Sub
                    Else
                        If TxtMail.Text.Trim Is String.Empty Then
                            TxtMail.Text = "-"
                        End If
                        If TxtTelef.Text.Trim Is String.Empty Then
                            TxtTelef.Text = "-"
                        End If
                        ' A new code is made only when none has been captured yet. It is prefixed
                        ' with "PC:" and appended to the visible name after " / ".
                        If capcodepacy = String.Empty Then
                            capcodepacy = "PC:" & Codpaciente(capcodepacy)
                            TxtNombres.Text = TxtNombres.Text.Trim & " / " & capcodepacy.Trim
                        End If
                        Try
                            Wikonex()
                            ' Drops the last 10 characters of the trimmed name before it is stored
                            ' as the alias. The result is trimmed again when passed as @pctalia.
                            TxtNombres.Text = Mid(TxtNombres.Text.Trim, 1, Len(TxtNombres.Text.Trim) - 10)
                            cmdpaciente = Nothing
                            cmdpaciente = New SqlCommand("sp_patients", mainframe)
                            cmdpaciente.CommandType = CommandType.StoredProcedure
                            With cmdpaciente.Parameters
                                ' @pctid takes 5 characters starting at position 4 of the code,
                                ' which is the part after the "PC:" prefix. Most other patient
                                ' columns get fixed placeholders.
                                .AddWithValue("@pctid", Mid(capcodepacy.Trim, 4, 5))
                                .AddWithValue("@pctcod", capcodepacy.Trim)
                                .AddWithValue("@pctced", TxtRuc.Text.Trim)
                                .AddWithValue("@pctapel", "-")
                                .AddWithValue("@pctnom", "-")
                                .AddWithValue("@pctalia", TxtNombres.Text.Trim) '//Con tildes y Ñ
                                .AddWithValue("@pctfena", Now)
                                .AddWithValue("@pctciv", "-")
                                .AddWithValue("@pctgen", "-")
                                .AddWithValue("@pctmail", TxtMail.Text.Trim)
                                .AddWithValue("@pctdis", "NINGUN@")
                                .AddWithValue("@pctciu", "-")
                                .AddWithValue("@pctprov", "-")
                                .AddWithValue("@pctreg", "-")
                                .AddWithValue("@pctocp", "-")
                                .AddWithValue("@pctprf", "NINGUNA")
                                .AddWithValue("@pctdir", TxtDire.Text.Trim)
                                .AddWithValue("@pcttela", TxtTelef.Text.Trim)
                                .AddWithValue("@pcttelc", TxtTelef.Text.Trim)
                                .AddWithValue("@pctvinc", "-")
                                .AddWithValue("@pctemp", "-")
                                .AddWithValue("@pctregpac", Now)
                                .AddWithValue("@pctestate", "NOPTE")
                                cmdpaciente.ExecuteNonQuery()
                            End With
                        Catch ex As Exception ' Atrapamos la excepcion que salte
                            MessageBox.Show(ex.Message) ' Mostramos el texto de la excepcion.
                            Wikclose() ' Desconectamos al usuario (por si se produce la excepcion a mitad de la consulta).
                            ' A failed registration ends the whole invoice. The Finally block
                            ' still runs before the method returns.
                            Exit Sub
                        Finally
                            If Not IsDBNull(mainframe) Then ' Si la variable conexion contiene un objeto de conexiones...
                                Wikclose() ' Desconectamos al usuario.
                            End If
                        End Try
                    End If
                End If
            End If
        End If
        '
        '//CODIGO PARA INCREMENTAR EL NUMERO DE TURNO
        '
        Try
            Wikonex()
            textfactura = String.Empty
            textfactura = "SELECT xfac FROM dbo.tbdsCadenas"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            ' Reads xfac from the first row the reader returns and adds 1. For example, a stored
            ' 41 makes TxtFacturar 42, and the UPDATE then writes 42 back to every row of
            ' tbdsCadenas so the next invoice gets 43.
            lectorfactu = cmdfactura.ExecuteReader
            lectorfactu.Read()
            TxtFacturar.Text = lectorfactu.Item("xfac") + 1
            lectorfactu.Close()
            textfactura = String.Empty
            textfactura = "UPDATE  dbo.tbdsCadenas SET xfac=" & "'" & Integer.Parse(TxtFacturar.Text.Trim) & "'"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            cmdfactura.ExecuteNonQuery()
        Catch ex As Exception ' Atrapamos la excepcion que salte.
            ' A failure here is shown but does not stop the method, so the steps below go on with
            ' whatever TxtFacturar holds.
            MessageBox.Show(ex.Message) ' Mostramos el texto de la excepcion.
            Wikclose() ' Desconectamos al usuario (por si se produce la excpecion a mitad de la querie).
        Finally
            If Not IsDBNull(mainframe) Then ' Si la variable conexion contiene un objeto de conexiones...
                Wikclose() ' Desconectamos al usuario.
            End If
        End Try
        ' Left-pads the counter with zeros to 9 digits after the header text in LblCabFactura. For
        ' example, "42" has length 2, so it gets "0000000" and becomes header plus "000000042". A
        ' counter of 10 or more digits matches no case and leaves secuencia empty.
        secu = Len(TxtFacturar.Text.Trim)
        secuencia = String.Empty
        Select Case secu
            Case 1
                secuencia = LblCabFactura.Text.Trim & "00000000" & TxtFacturar.Text.Trim
            Case 2
                secuencia = LblCabFactura.Text.Trim & "0000000" & TxtFacturar.Text.Trim
            Case 3
                secuencia = LblCabFactura.Text.Trim & "000000" & TxtFacturar.Text.Trim
            Case 4
                secuencia = LblCabFactura.Text.Trim & "00000" & TxtFacturar.Text.Trim
            Case 5
                secuencia = LblCabFactura.Text.Trim & "0000" & TxtFacturar.Text.Trim
            Case 6
                secuencia = LblCabFactura.Text.Trim & "000" & TxtFacturar.Text.Trim
            Case 7
                secuencia = LblCabFactura.Text.Trim & "00" & TxtFacturar.Text.Trim
            Case 8
                secuencia = LblCabFactura.Text.Trim & "0" & TxtFacturar.Text.Trim
            Case 9
                secuencia = LblCabFactura.Text.Trim & TxtFacturar.Text.Trim
        End Select
        Try
            Wikonex()
            ' TxtDodt holds a price that includes 12% VAT, as in the credit note. For example,
            ' 22.40 / 1.12 gives a base of 20.00 and VAT of 20.00 × 0.12 = 2.40. The total is
            ' rebuilt from base plus VAT rather than copied from the input.
            If capcatecrt.Trim <> "CERTIFICADO" Then
                basefv = 0
                basefv = Decimal.Parse(TxtDodt.Text.Trim)
                basefv = Normalizar(basefv / (1 + 0.12))
                basef = Puntos2(basefv)
                ivav = Normalizar(basefv * 0.12)
                iva = Puntos2(ivav)
                totfacv = basefv + ivav
                totfac = Puntos2(totfacv)
            ElseIf capcatecrt.Trim = "CERTIFICADO" Then
                ' Certificates carry no VAT, so the total is the normalized input amount itself
                ' and iva is not recalculated.
                basefv = 0
                basefv = Decimal.Parse(TxtDodt.Text.Trim)
                basefv = Normalizar(basefv)
                basef = Puntos2(basefv)
                totfacv = basefv
                totfac = Puntos2(totfacv)
            End If
            ' A 13-character RUC is checked against the stored patient identification. When the
            ' stored value equals its first 10 characters, the patient row briefly holds the full
            ' 13-character RUC for the tax steps, and newruccli is set to a non-empty marker. That
            ' marker later triggers the restore after the tax steps, or in the Catch below.
            If Len(TxtRuc.Text.Trim) = 13 Then
                textcmbruc = String.Empty
                newruccli = String.Empty
                textcmbruc = "SELECT pctced FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdcmbruc = Nothing
                cmdcmbruc = New SqlCommand(textcmbruc, mainframe)
                cmdcmbruc.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorcmbruc = cmdcmbruc.ExecuteReader
                lectorcmbruc.Read()
                ' The reader is read once without checking for a row, so the patient code must
                ' already exist in tbdsPacientes.
                newruccli = lectorcmbruc.Item("pctced")
                lectorcmbruc.Close()
                If newruccli.Trim = Mid(TxtRuc.Text.Trim, 1, 10) Then
                    textcmbruc = String.Empty
                    textcmbruc = "UPDATE dbo.tbdsPacientes SET pctced=@pctced WHERE pctcod=@pctcod"
                    cmdcmbruc = Nothing
                    cmdcmbruc = New SqlCommand(textcmbruc, mainframe)
                    cmdcmbruc.Parameters.AddWithValue("@pctced", TxtRuc.Text.Trim)
                    cmdcmbruc.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                    cmdcmbruc.ExecuteNonQuery()
                    newruccli = String.Empty
                    newruccli = 1
                Else
                    newruccli = String.Empty
                End If
            End If
            ' Writes the invoice header under codelectro with type "01" and the padded number.
            ' Certificates put the base in the 0% subtotal and leave VAT at 0. Other invoices put
            ' it in the 12% subtotal.
            cmdelectro = New SqlCommand("sp_electrocomp", mainframe)
            cmdelectro.CommandType = CommandType.StoredProcedure
            With cmdelectro.Parameters
                .AddWithValue("@comprobantevid", codelectro.Trim)
                .AddWithValue("@clienteId", Mid(capcodepacy.Trim, 4, 7))
                .AddWithValue("@comprobantevfecha", Now)
                .AddWithValue("@comprobantevtipo", "01")
                .AddWithValue("@comprobantevnumero", secuencia.Trim)
                .AddWithValue("@comprobantevformapago", fpagos)
                .AddWithValue("@comprobantevremision", 0)
                .AddWithValue("@comprobantevestado", "act")
                If capcatecrt.Trim = "CERTIFICADO" Then
                    .AddWithValue("@comprobantevsubtotal0", Puntos(Decimal.Parse(basef)))
                    .AddWithValue("@comprobantevsubtotal12", 0)
                ElseIf capcatecrt.Trim <> "CERTIFICADO" Then
                    .AddWithValue("@comprobantevsubtotal0", 0)
                    ' When TxtEmpresa is not "-", the 12% subtotal and the discount come from
                    ' subto and descu as set elsewhere on the form. Otherwise the computed base is
                    ' used and the discount is 0.
                    If TxtEmpresa.Text.Trim <> "-" Then
                        .AddWithValue("@comprobantevsubtotal12", Puntos(Decimal.Parse(subto)))
                    Else
                        If TxtEmpresa.Text.Trim = "-" Then
                            .AddWithValue("@comprobantevsubtotal12", Puntos(Decimal.Parse(basef)))
                        End If
                    End If
                End If
                If TxtEmpresa.Text.Trim <> "-" Then
                    .AddWithValue("@comprobantevdescuento", Puntos(Decimal.Parse(descu)))
                Else
                    If TxtEmpresa.Text.Trim = "-" Then
                        .AddWithValue("@comprobantevdescuento", 0)
                    End If
                End If
                .AddWithValue("@comprobantevsubtotal", Puntos(Decimal.Parse(basef)))
                If capcatecrt.Trim = "CERTIFICADO" Then
                    .AddWithValue("@comprobantevivatotal", 0)
                ElseIf capcatecrt.Trim <> "CERTIFICADO" Then
                    .AddWithValue("@comprobantevivatotal", Puntos(Decimal.Parse(iva)))
                End If
                ' The total sent is the one rebuilt from base plus VAT above. For certificates it
                ' is the base alone.
                .AddWithValue("@usuarioid", 0)
                .AddWithValue("@comprobantevtotal", Puntos(Decimal.Parse(totfac)))
                .AddWithValue("@docsri", "-")
                cmdelectro.ExecuteNonQuery()
            End With
            numfila = 0
            numfilaconfi = 0
            cantirepeat = 0
            conficantidad = 0
            costoconfir = 0
            codenorepeat = String.Empty
            ' Sends one product row per run of rows with the same code. codenorepeat holds the
            ' previous row's code, so only the first row of a run passes the check. For example,
            ' rows with codes A, A, B produce two calls, one for A and one for B.
            For Each fila As DataGridViewRow In DtgvDetalle.Rows
                cmdelectro = New SqlCommand("sp_electroprodu", mainframe)
                cmdelectro.CommandType = CommandType.StoredProcedure
                capcoderepeat = Trim(DtgvDetalle.Rows.Item(numfila).Cells(2).Value)
                If Trim(DtgvDetalle.Rows.Item(numfila).Cells(2).Value) <> codenorepeat.Trim Then
                    numfilaconfi = numfila
                    ' Counts the rows with this code in cantirepeat. It also reads the quantity
                    ' (cell 4) and price (cell 6) from consecutive rows starting at the current
                    ' one, since numfilaconfi moves forward once per match. Price is added to
                    ' costoconfir only while the running quantity exceeds the match count.
                    For Each filaxml As DataGridViewRow In DtgvDetalle.Rows
                        If filaxml.Cells(2).Value = capcoderepeat Then
                            cantirepeat += 1
                            conficantidad += DtgvDetalle.Rows.Item(numfilaconfi).Cells(4).Value
                            If conficantidad > cantirepeat Then
                                costoconfir += DtgvDetalle.Rows.Item(numfilaconfi).Cells(6).Value
                            End If
                            numfilaconfi += 1
                        End If
                    Next
                    With cmdelectro.Parameters
                        .AddWithValue("@productoid", Trim(DtgvDetalle.Rows.Item(numfila).Cells(10).Value))
                        .AddWithValue("@productocomprobante", codelectro.Trim)
                        .AddWithValue("@productocod", Trim(DtgvDetalle.Rows.Item(numfila).Cells(2).Value))
                        .AddWithValue("@productodescripcion", Trim(DtgvDetalle.Rows.Item(numfila).Cells(3).Value)) 'Tildes y Ñ
                        .AddWithValue("@productoestado", "act")
                        ' When the quantities equal the row count (every row quantity 1), the unit
                        ' value is the current row's price and the quantity is the count. For
                        ' example, two rows of quantity 1 give quantity 2. Otherwise the value is
                        ' costoconfir averaged over the summed quantity.
                        If conficantidad = cantirepeat Then
                            .AddWithValue("@productovalor", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows.Item(numfila).Cells(6).Value))))
                            .AddWithValue("@productocantidad", cantirepeat)
                        ElseIf conficantidad > cantirepeat Then
                            .AddWithValue("@productovalor", Puntos(costoconfir / conficantidad))
                            .AddWithValue("@productocantidad", conficantidad)
                        End If
                        ' The product VAT rate follows the same certificate rule as the header:
                        ' "12.00" normally and "0.00" for certificates.
                        If capcatecrt.Trim <> "CERTIFICADO" Then
                            .AddWithValue("@productoiva", "12.00")
                        ElseIf capcatecrt = "CERTIFICADO" Then
                            .AddWithValue("@productoiva", "0.00")
                        End If
                        .AddWithValue("@productofabricacion", 0)
                        cmdelectro.ExecuteNonQuery()
                    End With
                End If
                codenorepeat = Trim(DtgvDetalle.Rows.Item(numfila).Cells(2).Value)
                numfila += 1
                ' All counters are reset after each row so the next run of codes starts from zero.
                sumvalrepear = 0
                costoconfir = 0
                cantirepeat = 0
                conficantidad = 0
                numfilaconfi = 0
            Next
            numfila = 0
            numfilaconfi = 0
            cantirepeat = 0
            conficantidad = 0
            costoconfir = 0
            codenorepeat = String.Empty
            ' Repeats the same grouping for the detail rows, so each product row above has one
            ' matching detail row with the same quantity and value.
            For Each fila As DataGridViewRow In DtgvDetalle.Rows
                cmdelectro = New SqlCommand("sp_electroprodetal", mainframe)
                cmdelectro.CommandType = CommandType.StoredProcedure
                capcoderepeat = Trim(DtgvDetalle.Rows.Item(numfila).Cells(2).Value)
                If Trim(DtgvDetalle.Rows.Item(numfila).Cells(2).Value) <> codenorepeat.Trim Then
                    numfilaconfi = numfila
                    For Each filaxml As DataGridViewRow In DtgvDetalle.Rows
                        If filaxml.Cells(2).Value = capcoderepeat Then
                            cantirepeat += 1
                            conficantidad += DtgvDetalle.Rows.Item(numfilaconfi).Cells(4).Value
                            If conficantidad > cantirepeat Then
                                costoconfir += DtgvDetalle.Rows.Item(numfilaconfi).Cells(6).Value
                            End If
                            numfilaconfi += 1
                        End If
                    Next
                    With cmdelectro.Parameters
                        .AddWithValue("@productoid", Trim(DtgvDetalle.Rows.Item(numfila).Cells(10).Value))
                        .AddWithValue("@comprobantevid", codelectro.Trim)
                        If conficantidad = cantirepeat Then
                            .AddWithValue("@detallevcantidad", cantirepeat)
                            .AddWithValue("@detallevvalor", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows(numfila).Cells(6).Value))))
                        ElseIf conficantidad > cantirepeat Then
                            .AddWithValue("@detallevcantidad", conficantidad)
                            .AddWithValue("@detallevvalor", Puntos(costoconfir / conficantidad))
                        End If
                        .AddWithValue("@detallevestado", "act")
                        If TxtEmpresa.Text.Trim <> "-" Then
                            ' The row discount is read from cell 9 only when a company is set,
                            ' matching the header discount rule.
                            .AddWithValue("@detallevdescuento", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows.Item(numfila).Cells(9).Value))))
                        Else
                            If TxtEmpresa.Text.Trim = "-" Then
                                .AddWithValue("@detallevdescuento", "0.00")
                            End If
                        End If
                        ' The line total is the unit price times the count in the simple case, or
                        ' the accumulated costoconfir otherwise.
                        If conficantidad = cantirepeat Then
                            .AddWithValue("@detallevtotal", Puntos(Decimal.Parse(Trim(DtgvDetalle.Rows.Item(numfila).Cells(6).Value)) * cantirepeat))
                        ElseIf conficantidad > cantirepeat Then
                            .AddWithValue("@detallevtotal", Puntos(costoconfir))
                        End If
                        .AddWithValue("@detallevdescuentoporc", "0.00")
                        cmdelectro.ExecuteNonQuery()
                    End With
                End If
                codenorepeat = Trim(DtgvDetalle.Rows.Item(numfila).Cells(2).Value)
                numfila += 1
                cantirepeat = 0
                conficantidad = 0
                costoconfir = 0
                numfilaconfi = 0
            Next
        Catch ex As Exception ' Atrapamos la excepcion que salte.
            MessageBox.Show(ex.Message) ' Mostramos el texto de la excepcion.
            ' The 10-character identification is put back before leaving, as after the tax steps.
            If newruccli <> String.Empty Then
                cmdcmbruc = New SqlCommand("UPDATE dbo.tbdsPacientes SET pctced=@pctced WHERE pctcod=@pctcod", mainframe)
                cmdcmbruc.Parameters.AddWithValue("@pctced", Mid(TxtRuc.Text.Trim, 1, 10))
                cmdcmbruc.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                cmdcmbruc.ExecuteNonQuery()
                newruccli = String.Empty
            End If
            Wikclose() ' Desconectamos al usuario (por si se produce la excpecion a mitad de la querie).
            ' A failure while writing the invoice rows ends the method before anything is sent to
            ' the tax service.
            Exit Sub
        Finally
            If Not IsDBNull(mainframe) Then ' Si la variable conexion contiene un objeto de conexiones...
                Wikclose() ' Desconectamos al usuario.
            End If
        End Try
        Dim conectarr As LibreriaFacturacionElectronica.CLLamada = New LibreriaFacturacionElectronica.CLLamada()
        Dim generarDTO As WebApiRest.Dto.GenerarXmlDTO = New WebApiRest.Dto.GenerarXmlDTO()
        Dim _generarView As WebApiRest.Dto.ViewXmlDto = New WebApiRest.Dto.ViewXmlDto()
        Dim firmarDTO As WebApiRest.Dto.FirmaXmlDto = New WebApiRest.Dto.FirmaXmlDto()
        Dim _firmarView As WebApiRest.Dto.ViewXmlDto = New WebApiRest.Dto.ViewXmlDto()
        Dim recepcionDto As WebApiRest.Dto.RecepcionDto = New WebApiRest.Dto.RecepcionDto()
        Dim _recepcionView As WebApiRest.Dto.RespuestaRecepcionSri = New WebApiRest.Dto.RespuestaRecepcionSri()
        Dim autorizacionDTO As WebApiRest.Dto.AutorizacionDto = New WebApiRest.Dto.AutorizacionDto()
        Dim _autorizacionView As WebApiRest.Dto.RespuestaAutorizacionSri = New WebApiRest.Dto.RespuestaAutorizacionSri()
        Dim pdfDTO As WebApiRest.Dto.PdfDTO = New WebApiRest.Dto.PdfDTO()
        Dim _pdfView As WebApiRest.Dto.ViewPathPDFDTo = New WebApiRest.Dto.ViewPathPDFDTo()
        answerRecibe = Nothing
        answerAutoriza = Nothing

        'Generar XML
        generarDTO.Id = codelectro
        generarDTO.ComprobantevTipo = "01"
        generarDTO.RucEmpresa = ruc.Trim
        ' The XML is generated from the stored invoice codelectro, with document type "01" and the
        ' company RUC.
        answerGxml = conectarr.GenerarXml(generarDTO).Id
        '//LECTURA Y ESCRITURA DE LA CLAVE DE ACCESO PARA FIRMA,RECEPCION,AUTORIZACION Y RIDE PDF
        Try
            Wikonex()
            textacceso = String.Empty
            ' The access key is taken from Docsri on the first row the query returns. It is then
            ' used for signing, reception, authorization, the PDF and the file names.
            textacceso = "SELECT Docsri FROM dbo.ComprobanteVenta"
            cmdacceso = Nothing
            cmdacceso = New SqlCommand(textacceso, mainframe)
            lectorbasacceso = cmdacceso.ExecuteReader
            lectorbasacceso.Read()
            acceso = lectorbasacceso.Item("Docsri")
            lectorbasacceso.Close()
        Catch ex As Exception ' Atrapamos la excepcion que salte.
            MessageBox.Show(ex.Message) ' Mostramos el texto de la excepcion.
            Wikclose() ' Desconectamos al usuario (por si se produce la excpecion a mitad de la querie).
        Finally
            If Not IsDBNull(mainframe) Then ' Si la variable conexion contiene un objeto de conexiones...
                Wikclose() ' Desconectamos al usuario.
            End If
        End Try
        '// FIRMA ELECTRONICA
        firmarDTO.ClaveAcceso = acceso.Trim
        firmarDTO.RucEmpresa = ruc.Trim
        ' Signs the generated XML. Reception and authorization below depend on this step having
        ' run.
        conectarr.FirmaXml(firmarDTO)
        '//ENVIO AL SRI PARA RECEPCION DE COMPROBANTES
        recepcionDto.ClaveAcceso = acceso.Trim
        ' VB string comparison treats Nothing as equal to an empty string, so this branch runs
        ' only for a non-empty answer. Each While loop runs at most once, because its body
        ' replaces the answer with "COMPLETADO".
        answerRecibe = conectarr.Recepcion(recepcionDto).RespuestaRecepcion
        If answerRecibe <> String.Empty Or answerRecibe <> Nothing Then
            While answerRecibe.Trim = "RECIBIDA"
                '//AUTORIZACION DE COMPROBANTE EN SRI
                autorizacionDTO.ClaveAcceso = acceso.Trim
                answerAutoriza = conectarr.Autorizacion(autorizacionDTO).RespuestaAutorizacion
                answerRecibe = "COMPLETADO"
            End While
        ElseIf answerRecibe = Nothing Or answerRecibe Is String.Empty Then
            recepcionDto.ClaveAcceso = acceso.Trim
            answerRecibe = conectarr.Recepcion(recepcionDto).RespuestaRecepcion
            If answerRecibe <> String.Empty Or answerRecibe <> Nothing Then
                While answerRecibe.Trim = "RECIBIDA"
                    '//AUTORIZACION DE COMPROBANTE EN SRI
                    autorizacionDTO.ClaveAcceso = acceso.Trim
                    answerAutoriza = conectarr.Autorizacion(autorizacionDTO).RespuestaAutorizacion
                    answerRecibe = "COMPLETADO"
                End While
            End If
        End If

        ' Authorization gets up to three chances. The answer from reception is checked first, then
        ' one new request if it was empty, then a last request after the not-authorized message.
        If answerAutoriza <> String.Empty Or answerAutoriza <> Nothing Then
            While answerAutoriza.Trim = "AUTORIZADO"
                MdlMessage.facelecsi()
                '//GENERACION DE PDF DEL COMPROBANTE AUTORIZADO
                pdfDTO.ClaveAcceso = acceso.Trim
                pdfDTO.RucEmpresa = ruc.Trim
                ' The PDF is generated only for an "AUTORIZADO" answer, and filecopypdf = 1 marks
                ' that the PDF and authorized XML exist for the steps below.
                conectarr.GeneracionRide(pdfDTO)
                MdlMessage.rideelecsi()
                filecopypdf = 1
                answerAutoriza = "COMPLETADO"
            End While
        ElseIf answerAutoriza = Nothing Or answerAutoriza = String.Empty Then
            '//AUTORIZACION DE COMPROBANTE EN SRI
            autorizacionDTO.ClaveAcceso = acceso.Trim
            answerAutoriza = conectarr.Autorizacion(autorizacionDTO).RespuestaAutorizacion
            If answerAutoriza <> String.Empty Or answerAutoriza <> Nothing Then
                While answerAutoriza.Trim = "AUTORIZADO"
                    MdlMessage.facelecsi()
                    '//GENERACION DE PDF DEL COMPROBANTE AUTORIZADO
                    pdfDTO.ClaveAcceso = acceso.Trim
                    pdfDTO.RucEmpresa = ruc.Trim
                    conectarr.GeneracionRide(pdfDTO)
                    MdlMessage.rideelecsi()
                    filecopypdf = 1
                    answerAutoriza = "COMPLETADO"
                End While
            ElseIf answerAutoriza = Nothing Or answerAutoriza Is String.Empty Then
                MdlMessage.Noautorizado()
                '//AUTORIZACION DE COMPROBANTE EN SRI
                autorizacionDTO.ClaveAcceso = acceso.Trim
                answerAutoriza = conectarr.Autorizacion(autorizacionDTO).RespuestaAutorizacion
                ' On this last attempt only "AUTORIZADO" generates the PDF and sets filecopypdf.
                If answerAutoriza <> Nothing AndAlso answerAutoriza.Trim = "AUTORIZADO" Then
                    MdlMessage.facelecsi()
                    '//GENERACION DE PDF DEL COMPROBANTE AUTORIZADO
                    pdfDTO.ClaveAcceso = acceso.Trim
                    pdfDTO.RucEmpresa = ruc.Trim
                    conectarr.GeneracionRide(pdfDTO)
                    MdlMessage.rideelecsi()
                    filecopypdf = 1
                End If
            End If
        End If
        If filecopypdf = 1 Then
            keysri = String.Empty
            keysri = acceso.Trim
            ' Copies the PDF from the pdf folder and the XML from the authorized-documents folder
            ' into the mail folder, both named after the access key.
            My.Computer.FileSystem.CopyFile(ElectronicaFiles & "pdf\" & keysri.Trim & ".pdf", ElectronicaMail & keysri.Trim & ".pdf")
            My.Computer.FileSystem.CopyFile(ElectronicaFiles & "documentosautorizados\" & keysri.Trim & ".xml", ElectronicaMail & keysri.Trim & ".xml")
        End If
        Try
            Wikonex()
            ' Puts the 10-character identification back once the tax steps are done, so the
            ' temporary 13-character RUC is not kept on the patient.
            If newruccli <> String.Empty Then
                textcmbruc = String.Empty
                textcmbruc = "UPDATE dbo.tbdsPacientes SET pctced=@pctced WHERE pctcod=@pctcod"
                cmdcmbruc = Nothing
                cmdcmbruc = New SqlCommand(textcmbruc, mainframe)
                cmdcmbruc.Parameters.AddWithValue("@pctced", Mid(TxtRuc.Text.Trim, 1, 10))
                cmdcmbruc.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                cmdcmbruc.ExecuteNonQuery()
                newruccli = String.Empty
            End If
            If filecopypdf = 1 Then
                pdfPath = ElectronicaMail & keysri.Trim & ".pdf"
                ' Reads the copied PDF and XML from the mail folder into byte arrays so both can
                ' be stored in the database with sp_docselectro.
                Dim fs As New FileStream(pdfPath, FileMode.Open, FileAccess.Read)
                ' VB array bounds are upper bounds, so the bound is fs.Length - 1 to hold
                ' exactly fs.Length bytes.
                Dim fileData(fs.Length - 1) As Byte
                fs.Read(fileData, 0, fs.Length)
                fs.Close()
                xmlPath = ElectronicaMail & keysri.Trim & ".xml"
                Dim fsx As New FileStream(xmlPath, FileMode.Open, FileAccess.Read)
                Dim fileDatax(fsx.Length - 1) As Byte
                fsx.Read(fileDatax, 0, fsx.Length)
                fsx.Close()
                ' Keeps the last 8 characters of the patient text in capcodepacyele.
                capcodepacyele = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
                'doccode,docfecha,docfile,docpdf,docxml
                docpdfxml = Nothing
                docpdfxml = New SqlCommand("sp_docselectro", mainframe)
                docpdfxml.CommandType = CommandType.StoredProcedure
                With docpdfxml.Parameters
                    ' Each stored document is keyed by the document code in TxtDocum and named
                    ' after the access key in @docfile.
                    .AddWithValue("@doccode", TxtDocum.Text.Trim)
                    .AddWithValue("@docfecha", Now)
                    .AddWithValue("@docfile", keysri.Trim)
                    .AddWithValue("@docpdf", fileData)
                    .AddWithValue("@docxml", fileDatax)
                    docpdfxml.ExecuteNonQuery()
                End With
            End If
            '
            Verificayenviacorreo()
            '
            Savefactura()
            resmens = MsgBox("¿Desea imprimir la factura?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Imprimir Factura")
            If resmens = vbYes Then
                ' Answering Yes opens the invoice in Visorpdf.
                Visorpdf()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message) ' Mostramos el texto de la excepcion.
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Eliminardatoselectronicos()
        ' The closing message runs after cleanup, whether or not the database block above failed,
        ' because that Catch does not leave the method.
        MdlMessage.Ingresos()
    End Sub
End Class
