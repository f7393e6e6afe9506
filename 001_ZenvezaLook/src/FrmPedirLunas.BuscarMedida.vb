Partial Public Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only digits, minus, dot, backspace (8) and Enter (13) are accepted here. Any other key shows
    ''' the numbers-only message and is replaced by Chr(0). Enter enables the search button and
    ''' moves focus to it, which is the only place in this code that turns the button on.
    ''' </summary>
    Private Sub TxtBcyl_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBcyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call MdlMessage.Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnBusCam.Enabled = True
                BtnBusCam.Focus()
            Else
                'no hacer nada
            End If
        End If
    End Sub

    ''' <summary>
    ''' Before querying, a blank sphere box is given "+0.00" and a blank cylinder box "-0.00",
    ''' because both values are matched as text against the request rows.
    ''' </summary>
    Private Sub BtnBusCam_Click(sender As System.Object, e As System.EventArgs) Handles BtnBusCam.Click
        If TxtBesf.Text.Trim Is String.Empty Then
            TxtBesf.Text = "+0.00"
        Else

        End If
        If TxtBcyl.Text.Trim Is String.Empty Then
            TxtBcyl.Text = "-0.00"
        Else

        End If

        ' The list is emptied before each search, so results from an earlier search never mix with
        ' the new ones.
        CmbListado.Items.Clear()
        Try
            Call Wikonex()
            textcambios = String.Empty
            ' Only today's requests that are SOLICITADO and still PENDIENTE, with matching sphere
            ' and cylinder text, are returned. DISTINCT makes each order number appear once, in
            ' ascending order.
            textcambios = "SELECT DISTINCT sltnumord " &
                          "FROM dbo.tbdsSolicitud " &
                          "WHERE sltfecord=@fecha AND sltesta='SOLICITADO' AND sltfecsoli='PENDIENTE' AND sltnesf=@esf AND sltncyl=@cyl " &
                          "ORDER BY sltnumord"
            cmdcambios = Nothing
            cmdcambios = New System.Data.SqlClient.SqlCommand(textcambios, mainframe)
            cmdcambios.Parameters.AddWithValue("@fecha", Today)
            cmdcambios.Parameters.AddWithValue("@esf", TxtBesf.Text.Trim())
            cmdcambios.Parameters.AddWithValue("@cyl", TxtBcyl.Text.Trim())
            lectorcambios = cmdcambios.ExecuteReader
            While lectorcambios.Read
                CmbListado.Items.Add(lectorcambios("sltnumord"))
            End While
            lectorcambios.Close()
            If CmbListado.Items.Count > 0 Then
                Label29.Enabled = True
                CmbListado.Enabled = True
                CmbListado.Focus()
            Else
                ' With no matching order, the list and its label are locked and the search button
                ' is disabled again. The user must press Enter in the cylinder box to search once
                ' more.
                Noordensoli()
                CmbListado.Enabled = False
                Label29.Enabled = False
                BtnBusCam.Enabled = False
                TxtBesf.Focus()
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Call Wikclose()
        Finally
            ' The connection is closed on both the success path and the error path.
            If Not IsDBNull(mainframe) Then
                Call Wikclose()
            End If
        End Try
    End Sub

    Private Sub CmbListado_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles CmbListado.SelectedValueChanged
        If CmbListado.Text.Trim = String.Empty Then

        Else
            ' The selected order is kept in caporden. The provider, representative and user values
            ' are reset before the queries fill them.
            caporden = CmbListado.Text.Trim
            capprovelu = String.Empty
            capreprelu = String.Empty
            capvendelu = String.Empty
            Label31.Enabled = True
            lblPaciente.Enabled = True
            BtnRevisa.Enabled = True

            ' Buscando runs before the lookups. The patient label is then filled from the work
            ' order, and the provider data from the request.
            Buscando()
            Try
                Call Wikonex()
                textodtpacy = String.Empty
                textodtpacy = "SELECT p.pctalia, p.pctcod " &
                              "FROM dbo.tbdsPacientes p INNER JOIN tbdsOrdTrabajo o ON p.pctcod=o.ordcodcli " &
                              "WHERE o.ordnum=@orden"
                cmdodtpacy = Nothing
                cmdodtpacy = New System.Data.SqlClient.SqlCommand(textodtpacy, mainframe)
                cmdodtpacy.Parameters.AddWithValue("@orden", CmbListado.Text.Trim)
                lectorodtpacy = cmdodtpacy.ExecuteReader
                ' If several rows match, the last one wins. With no row, the label keeps its
                ' previous text.
                While lectorodtpacy.Read
                    lblPaciente.Text = lectorodtpacy("pctalia") & " / " & lectorodtpacy("pctcod")
                End While
                lectorodtpacy.Close()

                textodtpacy = String.Empty
                textodtpacy = "SELECT sltprove, sltrepre, sltusr " &
                              "FROM dbo.tbdsSolicitud " &
                              "WHERE sltnumord=@orden"
                cmdodtpacy = Nothing
                cmdodtpacy = New System.Data.SqlClient.SqlCommand(textodtpacy, mainframe)
                cmdodtpacy.Parameters.AddWithValue("@orden", CmbListado.Text.Trim)
                lectorodtpacy = cmdodtpacy.ExecuteReader
                ' Only the first request row for the order supplies provider, representative and
                ' user.
                lectorodtpacy.Read()
                capprovelu = lectorodtpacy("sltprove")
                capreprelu = lectorodtpacy("sltrepre")
                capvendelu = lectorodtpacy("sltusr")
                lectorodtpacy.Close()

                ' Each provider item is selected in turn until its text equals the stored
                ' provider. For example, with items A, B, C and provider "B", the loop stops at
                ' index 1. With no match, the last item stays selected.
                For y As Integer = 0 To CmbProve.Items.Count - 1
                    CmbProve.SelectedIndex = y
                    If CmbProve.Text.Trim = capprovelu.Trim Then
                        Exit For
                    Else

                    End If
                Next y
                TxtRepre.Text = capreprelu.Trim
                LblPass.Text = capvendelu.Trim

            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Call Wikclose()
                End If
            End Try
            BtnRevisa.Focus()
        End If
    End Sub

    Private Sub BtnRevisa_Click(sender As System.Object, e As System.EventArgs) Handles BtnRevisa.Click
        ' Every file in the Filesxml folder is deleted before the report data is written, and
        ' again after the report closes at 711. The XML therefore exists only while the viewer is
        ' open.
        Dim ficheros() As String = System.IO.Directory.GetFiles(Filesxml)
        For Each archivo As String In ficheros
            System.IO.File.Delete(archivo)
        Next

        textexamen = String.Empty
        codipacymed = String.Empty
        ' This takes the last eight characters of "alias / code". For example, "PEREZ ANA /
        ' PC:00123" gives "PC:00123", matching the "PC:" plus five-character codes the patient
        ' form stores.
        codipacymed = Microsoft.VisualBasic.Right(lblPaciente.Text.Trim, 8)
        ' Any single quote is doubled so the value stays inside the quoted literals that the query
        ' below is built from.
        Dim codigopaci As String = codipacymed.Trim().Replace("'", "''")

        examset.Clear()
        ' Each exam table is tied to the patient code and to the same history number as the
        ' general exam. Rows come highest history number first.
        textexamen = "SELECT DISTINCT exanumisto, exacodpaci, exausr, exaedad, pctalia, pctcod, pctprf, pctfena,   
						exafechisto, exampc, exaante, exasinto, exasignos, 
						atrodesf, atrodcyl, atrodeje, atroiesf, atroicyl, atroieje, 
                        agvod,agvoi, agvodc, agvoic,
						kerodhori, kerodverti, kerodeje, kerodcyl, keroihori, keroiverti, keroieje, keroicyl,
                        rxaodesf, rxaodcyl, rxaodeje, rxaodav, rxaodavc ,rxaoiesf, rxaoicyl, rxaoieje, rxaoiav, rxaoiavc, rxadp, rxaadd, rxaaoav, rxaaoavc, 
						rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfodavc ,rxfoiesf, rxfoicyl, rxfoieje, rxfoiav, rxfoiavc, rxfdp, rxfadd, rxfaoav, rxfaoavc,
						rxfodvalp, rxfodejep, rxfodbasep, rxfoivalp, rxfoiejep, rxfoibasep, 
                        rxpodesf, rxpodcyl, rxpodeje, rxpodav, rxpodavc ,rxpoiesf, rxpoicyl, rxpoieje, rxpoiav, rxpoiavc, rxpdp, rxpadd, rxpaoav, rxpaoavc,
						rxtodesf, rxtodcyl, rxtodeje, rxtodav, rxtodavc ,rxtoiesf, rxtoicyl, rxtoieje, rxtoiav, rxtoiavc, rxtdp, rxtadd, rxtaoav, rxtaoavc,
                        exadiagod, exadiagoi, exacieod, exacieoi, exatrata, exaexam, exaviscro, examoti, exatest, exappc, exaoftal, exaobs, exatpvis 
                      FROM dbo.tbdsExaGeneral, dbo.tbdsExaRxFi, dbo.tbdsExaRxAn, dbo.tbdsExaAgv, dbo.tbdsExaAutoref, dbo.tbdsExaRxPa, dbo.tbdsExaRxTo, 
						   dbo.tbdsExaKerat, dbo.tbdsPacientes 
                      WHERE exacodpaci='" & codigopaci & "' AND rxfcodpaci='" & codigopaci & "' AND rxacodpaci='" & codigopaci & "' 
                        AND agvcodpaci='" & codigopaci & "' AND atrcodpaci = '" & codigopaci & "' AND rxpcodpaci='" & codigopaci & "' 
                        AND rxtcodpaci='" & codigopaci & "' AND kercodpaci='" & codigopaci & "' AND pctcod='" & codigopaci & "'
                        AND exanumisto=rxfnumisto AND exanumisto=rxanumisto AND exanumisto=agvnumisto AND exanumisto=atrnumisto AND exanumisto=rxpnumisto 
						AND exanumisto=rxtnumisto AND exanumisto=kernumisto
                      ORDER BY exanumisto DESC"
        ' Only when Findpaciente returns True is the "dbo.tbdsPacientes" table of examset checked.
        ' With zero rows, Nofactura runs and no XML is written.
        If Findpaciente(textexamen) Then
            If examset.Tables("dbo.tbdsPacientes").Rows.Count = 0 Then
                Call Nofactura()
            Else
                reportexam = Filesxml() & "paciente.xml"
                ' The schema is written together with the data into paciente.xml inside the
                ' Filesxml folder.
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If

        rptiExaConsulta.Close()
        rptiExaConsulta.Update()
        rptiExaConsulta.Refresh()
        rptiExaConsulta.CrystalReportViewer1.RefreshReport()
        ' ShowDialog blocks until the report window is closed. Only then do the next lines delete
        ' the XML it was reading.
        rptiExaConsulta.ShowDialog()

        Dim quedar() As String = System.IO.Directory.GetFiles(Filesxml)
        For Each archivo As String In quedar
            System.IO.File.Delete(archivo)
        Next
    End Sub

End Class
