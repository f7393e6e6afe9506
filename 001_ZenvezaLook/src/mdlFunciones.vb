' Reads report data and single records from SQL Server over the shared connection mainframe, and
' runs stored procedures that write or remove payment, product, shift and key data. Each Find*
' function runs a complete SELECT text and fills a fresh module-level DataSet with one named
' table. The caller then reads the rows from that shared DataSet; the function itself returns only
' "True" or "False" as text. Dataemployers, Datapatientes, Patientcode, Newdate and Keyuser run a
' parameterized query or procedure and return values directly. Database work sits in Try blocks
' that show the exception in a message box and call Wikclose in Finally; Genpaymentinc has no Try
' and opens no connection.
Imports System.Data.SqlClient
Module mdlFunciones
#Region "traer datos sql server para reportes"
    ''' <summary>
    ''' Runs datosfac as the adapter's select text and leaves the rows in examset. The Boolean
    ''' result becomes text: "True" on success, or "False" after the error has been shown. examset
    ''' is shared with the nine exam lookups that follow, so each call discards what the previous
    ''' one loaded.
    ''' </summary>
    Public Function Findgeneral(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            ' Clear empties the old DataSet object before a new one replaces it, so anything still
            ' bound to the old object sees no rows. examset must already exist here, or this line
            ' throws and the function returns "False".
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            ' The mapping only renames a source table called "numfactu". Fill is given
            ' "dbo.tbdsExaGeneral" as the source name, so the DataTable keeps that name, and
            ' callers must look it up by it.
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaGeneral")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaGeneral")
            ' On the success path Wikclose runs here and again in Finally.
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral, with the rows stored under "dbo.tbdsPacientes" in examset,
    ''' replacing any exam data loaded before.
    ''' </summary>
    Public Function Findpaciente(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsPacientes")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsPacientes")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaAgv".
    ''' </summary>
    Public Function Findagudeza(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaAgv")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaAgv")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaAutoref".
    ''' </summary>
    Public Function Findautoref(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaAutoref")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaAutoref")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaRxAn".
    ''' </summary>
    Public Function Findrxan(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaRxAn")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaRxAn")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaRxFi".
    ''' </summary>
    Public Function Findrxfin(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaRxFi")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaRxFi")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaRxTo".
    ''' </summary>
    Public Function Findrxtot(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaRxTo")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaRxTo")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaRxPa".
    ''' </summary>
    Public Function Findrxpar(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaRxPa")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaRxPa")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaKerat".
    ''' </summary>
    Public Function Findkerat(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaKerat")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaKerat")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same steps as Findgeneral; the rows land in examset as "dbo.tbdsExaLentecon".
    ''' </summary>
    Public Function Findlecon(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            examset.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsExaLentecon")
            examset = New DataSet("tablas")
            examadp.Fill(examset, "dbo.tbdsExaLentecon")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Fills cmdprinorden, which Findordenretiro, Findordencertifi, Findnotadredito and Findfactura
    ''' also fill, so only the latest call's rows remain. The mapping names "dbo.tbdsVtaTempi", but
    ''' the rows are stored in a table named "dbo.tbdsOrdTrabajo", the name callers must use.
    ''' </summary>
    Public Function Findordentrab(ByVal datosfac As String) As String
        Try
            Wikonex()
            ordenadp = Nothing
            cmdprinorden.Clear()
            ordenadp = New SqlDataAdapter(datosfac, mainframe)
            ordenadp.TableMappings.Add("numfactu", "dbo.tbdsVtaTempi")
            cmdprinorden = New DataSet("tablas")
            ordenadp.Fill(cmdprinorden, "dbo.tbdsOrdTrabajo")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same effect as Findordentrab: the rows of datosfac go to "dbo.tbdsOrdTrabajo" in
    ''' cmdprinorden.
    ''' </summary>
    Public Function Findordenretiro(ByVal datosfac As String) As String
        Try
            Wikonex()
            ordenadp = Nothing
            cmdprinorden.Clear()
            ordenadp = New SqlDataAdapter(datosfac, mainframe)
            ordenadp.TableMappings.Add("numfactu", "dbo.tbdsOrdTrabajo")
            cmdprinorden = New DataSet("tablas")
            ordenadp.Fill(cmdprinorden, "dbo.tbdsOrdTrabajo")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Same effect as Findordentrab and Findordenretiro: the rows go to "dbo.tbdsOrdTrabajo" in
    ''' cmdprinorden, replacing what was there.
    ''' </summary>
    Public Function Findordencertifi(ByVal datosfac As String) As String
        Try
            Wikonex()
            ordenadp = Nothing
            cmdprinorden.Clear()
            ordenadp = New SqlDataAdapter(datosfac, mainframe)
            ordenadp.TableMappings.Add("numfactu", "dbo.tbdsOrdTrabajo")
            cmdprinorden = New DataSet("tablas")
            ordenadp.Fill(cmdprinorden, "dbo.tbdsOrdTrabajo")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Detalle pagos"
    ''' <summary>
    ''' Writes one payment line through sp_paymentdetailodt. It returns Nothing when the procedure
    ''' completes, or "False" after an error has been shown.
    ''' </summary>
    Public Function Detallespagos(ByVal dettipo As String, ByVal detusr As String, ByVal detpacy As String, ByVal detformpag As String, ByVal detmedio As String, ByVal detbanco As String, ByVal detnumche As String, ByVal detlote As String, ByVal detrefer As String, ByVal dettipopg As String, ByVal detplazo As String, ByVal detvalor As String) As String
        ' Decimal.Parse runs outside the Try and follows the current culture's decimal separator.
        ' A blank or non-numeric detvalor therefore raises to the caller instead of showing a
        ' message. The parsed amount goes through Puntos, and the result is held as text in
        ' valorpago, since it is trimmed below.
        valorpago = 0
        valorpago = Puntos(Decimal.Parse(detvalor.Trim))
        ' The term gets a fixed suffix, so a detplazo of "6" is stored as "6 meses.".
        detplazo = detplazo & " meses."
        Try
            Wikonex()
            cmdordenpgd = Nothing
            cmdordenpgd = New SqlCommand("sp_paymentdetailodt", mainframe)
            cmdordenpgd.CommandType = CommandType.StoredProcedure
            ' The bindings follow the signature order, not the parameter names: dettipo feeds
            ' @tdetacrom, detpacy feeds @tdetpgtipo and detusr feeds @tdetpgusr.
            With cmdordenpgd.Parameters
                .AddWithValue("@tdetacrom", dettipo.Trim)
                .AddWithValue("@tdetpgtipo", detpacy.Trim)
                .AddWithValue("@tdetpgusr", detusr.Trim)
                ' The date is sent as text, year first. In a .NET custom format the slash becomes
                ' the current culture's date separator.
                .AddWithValue("@tdetpgfecha", Format(Now, "yyyy/MM/dd"))
                .AddWithValue("@tdetpgformpag", detformpag.Trim)
                .AddWithValue("@tdetpgmedpag", detmedio.Trim)
                .AddWithValue("@tdetpgbancocta", detbanco.Trim)
                .AddWithValue("@tdetpgnumche", detnumche.Trim)
                .AddWithValue("@tdetpglote", detlote.Trim)
                .AddWithValue("@tdetpgrefer", detrefer.Trim)
                .AddWithValue("@tdetpgtippg", dettipopg.Trim)
                .AddWithValue("@tdetpgplazo", detplazo.Trim)
                .AddWithValue("@tdetpgvalor", valorpago.Trim)
            End With
            cmdordenpgd.ExecuteNonQuery()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            ' After this call in Catch, Finally calls Wikclose again.
            Wikclose()
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    Public Function Delepaymendetail(ByVal deltipo As String, ByVal delusr As String, ByVal delpacy As String, ByVal delformpay As String) As String
        Try
            Wikonex()
            cmdordenpgd = Nothing
            cmdordenpgd = New SqlCommand("sp_delpaymentdetailodt", mainframe)
            cmdordenpgd.CommandType = CommandType.StoredProcedure
            With cmdordenpgd.Parameters
                .AddWithValue("@tdetpgtipo", deltipo.Trim)
                .AddWithValue("@tdetpgusr", delusr.Trim)
                .AddWithValue("@tdetpacy", delpacy.Trim)
                .AddWithValue("@tdetpgformpag", delformpay.Trim)
            End With
            cmdordenpgd.ExecuteNonQuery()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Records an order's payment total through sp_genpayodt. It calls neither Wikonex nor Wikclose
    ''' and has no Try. ExecuteNonQuery needs an open connection, so mainframe must already be open
    ''' when this runs. Any parse or database error reaches the caller directly.
    ''' </summary>
    Public Function Genpaymentinc(ByVal gpipayacrom As String, ByVal usuario As String, ByVal gpinumorden As String, ByVal gpipaytype As String, ByVal gpipayvalue As String) As String
        valorgeneral = 0
        ' Same conversion as in Detallespagos: parsed as a Decimal in the current culture, passed
        ' through Puntos, then kept as text in valorgeneral.
        valorgeneral = Puntos(Decimal.Parse(gpipayvalue.Trim))
        cmdordenpgd = Nothing
        cmdordenpgd = New SqlCommand("sp_genpayodt", mainframe)
        cmdordenpgd.CommandType = CommandType.StoredProcedure
        With cmdordenpgd.Parameters
            .AddWithValue("@pgodtacrom", gpipayacrom.Trim)
            .AddWithValue("@pgodtusr", usuario.Trim)
            .AddWithValue("@pgodtnum", gpinumorden.Trim)
            .AddWithValue("@pgodtfec", Format(Now, "yyyy/MM/dd"))
            .AddWithValue("@pgforpag", gpipaytype.Trim)
            .AddWithValue("@pgtotal", valorgeneral.Trim)
        End With
        cmdordenpgd.ExecuteNonQuery()

        ' Returns Nothing whenever the procedure call completes.
        Return Nothing
    End Function
#End Region
#Region "Detalle de producto"
    ''' <summary>
    ''' Runs the procedure elimusrodt with a trimmed user code and order number. Returns Nothing on
    ''' success, or "False" after the error has been shown.
    ''' </summary>
    Public Function Deleproduser(ByVal codeuser As String, ByVal numorden As String) As String
        Try
            Wikonex()
            cmdventa = Nothing
            cmdventa = New SqlCommand("elimusrodt", mainframe)
            cmdventa.CommandType = CommandType.StoredProcedure
            With cmdventa.Parameters
                .AddWithValue("@usuario", codeuser.Trim)
                .AddWithValue("@numorden", numorden.Trim)
            End With
            cmdventa.ExecuteNonQuery()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Varios"
    Public Function Keyuser(ByVal keyus As String) As String
        ' The output parameter is VarChar(15), so at most 15 characters come back from
        ' sp_cardinalys.
        Dim retorno As New SqlParameter("@caplog", SqlDbType.VarChar, 15)
        Try
            Wikonex()
            cmdempresa = Nothing
            cmdempresa = New SqlCommand("sp_cardinalys", mainframe)
            cmdempresa.CommandType = CommandType.StoredProcedure
            cmdempresa.Parameters.AddWithValue("@chief", keyus.Trim)
            retorno.Direction = ParameterDirection.Output
            cmdempresa.Parameters.Add(retorno)
            cmdempresa.ExecuteNonQuery()
            ' The output value is readable only after ExecuteNonQuery. A NULL output is DBNull,
            ' whose ToString is an empty string, so the caller gets "" rather than Nothing. Any
            ' error yields the text "False".
            Return retorno.Value.ToString.Trim
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Buscador de datos"
    Public Function Dataemployers(ByVal codeusers As String) As Array
        ' Six slots, index 0 to 5: the full name as trbnom, a space, then trbapel; then trbusr,
        ' trbapel, trbnom, trbced and empcoel.
        Dim datosemp(5) As String
        Try
            Wikonex()
            textemploy = String.Empty
            ' The inner join returns an employee only if a tbdsEmpresa row has emplog equal to
            ' trbusr.
            textemploy = "SELECT e.trbusr, e.trbnom, e.trbapel, e.trbced, p.empcrg, p.empcoel FROM dbo.tbdsEmpleados e INNER JOIN dbo.tbdsEmpresa p ON e.trbusr=p.emplog WHERE trbusr=@trbusr"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            cmdemploy.Parameters.AddWithValue("@trbusr", codeusers.Trim)
            lectoremploy = cmdemploy.ExecuteReader
            ' If Read finds no row, the first column access throws; the message is shown and the
            ' array comes back with its slots still Nothing. A NULL column also throws when
            ' converted to String, which leaves that slot and all later ones unset.
            lectoremploy.Read()
            datosemp(0) = lectoremploy("trbnom") & " " & lectoremploy("trbapel")
            datosemp(1) = lectoremploy("trbusr")
            datosemp(2) = lectoremploy("trbapel")
            datosemp(3) = lectoremploy("trbnom")
            datosemp(4) = lectoremploy("trbced")
            datosemp(5) = lectoremploy("empcoel")
            lectoremploy.Close()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return datosemp
    End Function
    Public Function Datapatientes(ByVal codepatient As String) As Array
        ' Thirteen slots, 0 to 12, in a fixed order that callers index by: pctced first, the
        ' formatted pctfena second, pctcod at 11 and pctmail at 12.
        Dim datospacy(12) As String
        Try
            Wikonex()
            textpaciente = "SELECT pctcod, pctced, pctfena, pctdir, pctciu, pctprov, pcttela, pcttelc, pctemp, pctocp, 
                                   pctprf, pctalia, pctcod, pctmail FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdpaciente = Nothing
            cmdpaciente = New SqlCommand(textpaciente, mainframe)
            cmdpaciente.Parameters.AddWithValue("@pctcod", codepatient.Trim)
            lectorpaciente = cmdpaciente.ExecuteReader
            ' As in Dataemployers, no matching row or a NULL column throws. The message is shown
            ' and the remaining slots stay Nothing.
            lectorpaciente.Read()
            datospacy(0) = lectorpaciente("pctced")
            ' pctfena is written as the day without a leading zero, the current culture's
            ' abbreviated month name and a four-digit year, separated by spaces.
            datospacy(1) = Format(lectorpaciente("pctfena"), "d MMM yyyy")
            datospacy(2) = lectorpaciente("pctdir")
            datospacy(3) = lectorpaciente("pctciu")
            datospacy(4) = lectorpaciente("pctprov")
            datospacy(5) = lectorpaciente("pcttela")
            datospacy(6) = lectorpaciente("pcttelc")
            datospacy(7) = lectorpaciente("pctemp")
            datospacy(8) = lectorpaciente("pctocp")
            datospacy(9) = lectorpaciente("pctprf")
            datospacy(10) = lectorpaciente("pctalia")
            datospacy(11) = lectorpaciente("pctcod")
            datospacy(12) = lectorpaciente("pctmail")
            lectorpaciente.Close()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return datospacy
    End Function
#End Region
#Region "Tratamiento de cadenas de caracteres"
    ''' <summary>Text for a DataView Like filter: [ ] * % are bracketed as literals, quotes doubled.</summary>
    Public Function EscapaLike(valor As String) As String
        ' Worked cases: "50%" becomes "50[%]", "a'b" becomes "a''b", other characters pass through
        ' unchanged, and an empty input gives an empty string.
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In valor
            If c = "["c OrElse c = "]"c OrElse c = "*"c OrElse c = "%"c Then
                sb.Append("[").Append(c).Append("]")
            ElseIf c = "'"c Then
                sb.Append("''")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function
    ''' <summary>
    ''' Moves the degree sign to the end: every "°" is removed and exactly one is appended after
    ''' trimming. "12°5" gives "125°", "45" gives "45°" and "30°" stays "30°". Blank or
    ''' whitespace-only input comes back as given.
    ''' </summary>
    Public Function Ojitos(ByVal valeje As String) As String
        If valeje.Trim = String.Empty Then Return valeje
        ' ojito, valoreje and longinum are module-level fields, so this function overwrites them
        ' and they keep their last values after the call.
        ojito = String.Empty
        valoreje = String.Empty
        longinum = Len(valeje.Trim)
        For i = 1 To longinum
            ojito = Mid(valeje.Trim, i, 1)
            ' Each single character is trimmed before the comparison, so a whitespace character
            ' becomes "" and is kept; inner spaces survive into the result.
            If ojito.Trim = "°" Then

            Else
                valoreje = valoreje & ojito
            End If
        Next
        ojito = valoreje.Trim & "°"
        valeje = ojito.Trim
        Return valeje
    End Function
#End Region
#Region "Codigo paciente"
    Public Function Patientcode(ByVal numodt As String, ByVal acromi As String) As String
        Dim codigoodt As String = String.Empty
        Try
            Wikonex()
            ' The prefix "CMP" is searched as "ODT", so numodt "15" with prefix "CMP" looks up the
            ' key "ODT:15".
            If acromi.Trim = "CMP" Then acromi = "ODT"
            textpaciente = "SELECT ordnum, ordcodcli, ordcedcli FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
            cmdpaciente = Nothing
            cmdpaciente = New SqlCommand(textpaciente, mainframe)
            cmdpaciente.Parameters.AddWithValue("@ordnum", acromi.Trim & ":" & numodt.Trim)
            lectorpaciente = cmdpaciente.ExecuteReader
            ' If several rows match, the last row's ordcodcli wins; with no row, the result stays
            ' String.Empty.
            Do While lectorpaciente.Read()
                codigoodt = lectorpaciente("ordcodcli")
            Loop
            lectorpaciente.Close()
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return codigoodt
    End Function
#End Region
#Region "Agregar dias fecha entrega"
    Public Function Newdate(ByVal nodtra As String, ByVal actdate As Date) As Date
        Try
            Wikonex()
            ' DATEDIFF(day, ordfec, ordfecent) counts the day boundaries from ordfec to ordfecent
            ' for the given order.
            textauxiliar = "SELECT ordnum, DATEDIFF (day,ordfec,ordfecent) AS 'duration' FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@ordnum", nodtra.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            Dim days As Integer = lectorauxiliar("duration")
            lectorauxiliar.Close()
            ' The same span is added to actdate: a duration of 3 moves it three days later, and a
            ' negative duration moves it earlier. The result passes through the text variable
            ' textauxiliar before it is assigned back.
            textauxiliar = DateAdd("d", days, actdate)
            actdate = textauxiliar
        Catch exc As Exception
            MessageBox.Show(exc.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' With no matching order or a NULL duration, the read or the Integer conversion throws;
        ' the message is shown and actdate comes back unchanged.
        Return actdate
    End Function
#End Region
#Region "Comprobante pagos caja"
    ''' <summary>
    ''' Fills cmdprincompro. The mapping names "dbo.tbdsOrdDetPag", but the rows are stored in a
    ''' table named "dbo.tbdsCmpCaja".
    ''' </summary>
    Public Function Findcomprobox(ByVal datosfac As String) As String
        Try
            Wikonex()
            cmpboxadp = Nothing
            cmdprincompro.Clear()
            cmpboxadp = New SqlDataAdapter(datosfac, mainframe)
            cmpboxadp.TableMappings.Add("numfactu", "dbo.tbdsOrdDetPag")
            cmdprincompro = New DataSet("tablas")
            cmpboxadp.Fill(cmdprincompro, "dbo.tbdsCmpCaja")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Funcion para enviar datos turnos"
    ''' <summary>
    ''' Sends sp_turnos the trimmed patient code and a single name built from apellido, a space,
    ''' then nombre. Returns "True" or "False" as text.
    ''' </summary>
    Public Function Funturno(ByVal historia As String, ByVal apellido As String, ByVal nombre As String) As String
        Try
            Wikonex()
            cmdturnos = Nothing
            cmdturnos = New SqlCommand("sp_turnos", mainframe)
            cmdturnos.CommandType = CommandType.StoredProcedure
            With cmdturnos.Parameters
                .AddWithValue("@codepaci", historia.Trim)
                .AddWithValue("@paciente", apellido.Trim & " " & nombre.Trim)
            End With
            cmdturnos.ExecuteNonQuery()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Ficha del paciente"
    ''' <summary>
    ''' Same steps as the exam lookups, but in its own DataSet fichapaci, with the rows under
    ''' "dbo.tbdsPrinHisto".
    ''' </summary>
    Public Function Findfichapaciente(ByVal datosfac As String) As String
        Try
            Wikonex()
            fichaadp = Nothing
            fichapaci.Clear()
            fichaadp = New SqlDataAdapter(datosfac, mainframe)
            fichaadp.TableMappings.Add("numfactu", "dbo.tbdsPrinHisto")
            fichapaci = New DataSet("tablas")
            fichaadp.Fill(fichapaci, "dbo.tbdsPrinHisto")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Nota de credito"
    ''' <summary>
    ''' Also fills cmdprinorden, so it replaces whatever Findordentrab, Findordenretiro,
    ''' Findordencertifi or Findfactura loaded; the rows are under "dbo.tbdsOrdNotaCred".
    ''' </summary>
    Public Function Findnotadredito(ByVal datosfac As String) As String
        Try
            Wikonex()
            ordenadp = Nothing
            cmdprinorden.Clear()
            ordenadp = New SqlDataAdapter(datosfac, mainframe)
            ordenadp.TableMappings.Add("numfactu", "dbo.tbdsOrdNotaCred")
            cmdprinorden = New DataSet("tablas")
            ordenadp.Fill(cmdprinorden, "dbo.tbdsOrdNotaCred")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Exportar factura"
    ''' <summary>
    ''' Fills cmdprinorden with the rows under "dbo.tbdsFactura"; the mapping's "dbo.tbdsOrdDetalle"
    ''' does not change that name.
    ''' </summary>
    Public Function Findfactura(ByVal datosfac As String) As String
        Try
            Wikonex()
            ordenadp = Nothing
            cmdprinorden.Clear()
            ordenadp = New SqlDataAdapter(datosfac, mainframe)
            ordenadp.TableMappings.Add("numfactu", "dbo.tbdsOrdDetalle")
            cmdprinorden = New DataSet("tablas")
            ordenadp.Fill(cmdprinorden, "dbo.tbdsFactura")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Tabla de roles"
    ''' <summary>
    ''' Keeps its rows in its own DataSet setroles, under "dbo.tbdsRoles", so it does not disturb
    ''' the report DataSets.
    ''' </summary>
    Public Function Findroles(ByVal datosfac As String) As String
        Try
            Wikonex()
            roladp = Nothing
            setroles.Clear()
            roladp = New SqlDataAdapter(datosfac, mainframe)
            roladp.TableMappings.Add("numfactu", "dbo.tbdsRoles")
            setroles = New DataSet("tablas")
            roladp.Fill(setroles, "dbo.tbdsRoles")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Funcion para imprimir terapias"
    ''' <summary>
    ''' Fills setterapia. The rows are stored as "dbo.tbdsOrdTerEjer", not as the
    ''' "dbo.tbdsOrdTerEjerPro" named in the mapping.
    ''' </summary>
    Public Function Findterapia(ByVal datosfac As String) As String
        Try
            Wikonex()
            ordenterapias = Nothing
            setterapia.Clear()
            ordenterapias = New SqlDataAdapter(datosfac, mainframe)
            ordenterapias.TableMappings.Add("numfactu", "dbo.tbdsOrdTerEjerPro")
            setterapia = New DataSet("tablas")
            ordenterapias.Fill(setterapia, "dbo.tbdsOrdTerEjer")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
#Region "Bodega lentes reposicion"
    ''' <summary>
    ''' Reuses the adapter variable examadp but fills setaux, so examset keeps its rows; the result
    ''' table is "dbo.tbdsProLenBode".
    ''' </summary>
    Public Function Findreponerlente(ByVal datosfac As String) As String
        Try
            Wikonex()
            examadp = Nothing
            setaux.Clear()
            examadp = New SqlDataAdapter(datosfac, mainframe)
            examadp.TableMappings.Add("numfactu", "dbo.tbdsProLenBode")
            setaux = New DataSet("tablas")
            examadp.Fill(setaux, "dbo.tbdsProLenBode")
            Wikclose()
            Return True
        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Return False
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        Return Nothing
    End Function
#End Region
End Module
