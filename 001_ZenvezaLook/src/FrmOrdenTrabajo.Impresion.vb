Imports System.Data.SqlClient
Imports System.Data
Imports System.Xml
Imports System.IO
Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the current order. It writes the query results to XML files in the Filesxml folder
    ''' and opens the matching report forms. It picks either the work-order set or the certificate
    ''' set from the product code in capcodepro.
    ''' </summary>
    Private Sub BtnPrinter_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrinter.Click
        BtnPrinter.Enabled = True
        ' The printer name is read from the database only while nomprinter is still empty, so
        ' after the first successful read it is reused for the rest of the form's life.
        If nomprinter Is String.Empty Then
            Try
                Wikonex()
                textauxiliar = String.Empty
                textauxiliar = "SELECT xprinter FROM dbo.tbdsCadeDocum"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
                lectorauxiliar = cmdauxiliar.ExecuteReader

                ' Only the first row's xprinter is used. If the table has no rows, Read returns
                ' False and Item throws; the Catch block shows the message, and nomprinter stays
                ' empty for the next click.
                lectorauxiliar.Read()
                nomprinter = lectorauxiliar.Item("xprinter")
                lectorauxiliar.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                ' The Finally block closes the connection again, so Wikclose also runs after a
                ' caught error, not just on success.
                If IsDBNull(mainframe) Then
                Else
                    Wikclose()
                End If
            End Try
        End If
        ' Deletes every file in the XML folder before new ones are written, so the reports only
        ' see the XML produced by this click.
        For Each miFichero As String In Directory.GetFiles(Filesxml)
            File.Delete(miFichero)
        Next


        ' For certificate orders, the product code comes from column index 4 of the first grid
        ' row. For any other order type, capcodepro keeps whatever value it already held.
        If ordtipo = "Certificado" Then
            capfila = 0
            capcodepro = DtgvProductos.Rows(capfila).Cells(4).Value
        End If

        ' And binds tighter than Or, so this reads as (not EXACM, EXASM or EXAN, and not empty) Or
        ' empty. For example, "LENT" or an empty code takes the work-order branch, while "EXASM "
        ' (trimmed to EXASM) takes the certificate branch below.
        If capcodepro.Trim <> "EXACM" And capcodepro.Trim <> "EXASM" And capcodepro.Trim <> "EXAN" And capcodepro <> String.Empty Or capcodepro Is String.Empty Then

            textprinorden = String.Empty
            cmdprinorden.Clear()
            ' Counts how many of the two XML files were written. The three work-order reports open
            ' only when both exist.
            Dim ordenxml As Integer = 0

            ' The query text is set only when OptVenta is checked with nopacys = 1, or when
            ' nopacys = 0. For any other combination textprinorden stays empty when it is passed
            ' on.
            If OptVenta.Checked = True And nopacys = 1 Then
                ' One batch of five SELECTs: the order joined to its patient, the order's detail
                ' lines, the company data, the measurements, and the contact-lens exam for the
                ' patient and history number. The typed text fields have their quotes doubled
                ' before being concatenated.
                textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a " &
                             "INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod " &
                             "WHERE a.ordnum = '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                             "SELECT * FROM dbo.tbdsVtaTempi WHERE odtdetord= '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                             "SELECT * FROM dbo.tbdsCompany ; " &
                             "SELECT * FROM dbo.tbdsOrdMedidas WHERE odtmednum='" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                             "SELECT * FROM dbo.tbdsExaLentecon WHERE ktmcodpaci='" & codipacy.Trim & "' AND ktmnumisto='" & TxtHistoria.Text.Trim.Replace("'", "''") & "';"
            End If

            If nopacys = 0 Then
                textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a " &
                         "INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod " &
                         "WHERE a.ordnum = '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                         "SELECT * FROM dbo.tbdsVtaTempi WHERE odtdetord= '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                         "SELECT * FROM dbo.tbdsCompany ; " &
                         "SELECT * FROM dbo.tbdsOrdMedidas WHERE odtmednum='" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                         "SELECT * FROM dbo.tbdsExaLentecon WHERE ktmcodpaci='" & codipacy.Trim & "' AND ktmnumisto='" & TxtHistoria.Text.Trim.Replace("'", "''") & "';"
            End If

            ' Findordentrab fills cmdprinorden. The code then expects the first result to be
            ' reachable as table "dbo.tbdsOrdTrabajo", and an empty table means the order was not
            ' found.
            If Findordentrab(textprinorden) Then
                If cmdprinorden.Tables("dbo.tbdsOrdTrabajo").Rows.Count = 0 Then
                    Nofactura()
                Else
                    ' The file name is appended directly to Filesxml(), so that path must already
                    ' end with a separator.
                    ordentrab = Filesxml() & "ordendetalle.xml"
                    ' WriteSchema stores the column types alongside the data, so the report can
                    ' rebuild the tables from the XML file alone.
                    cmdprinorden.WriteXml(ordentrab, XmlWriteMode.WriteSchema)
                    ordenxml += 1
                End If
            End If

            ' The dataset is cleared before the second batch, so the order-pickup file holds only
            ' the order, the patient and the employee row for the typed user.
            textprinorden = String.Empty
            cmdprinorden.Clear()
            If OptVenta.Checked = True And nopacys = 1 Then
                textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a " &
                            "INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod " &
                            "WHERE a.ordnum = '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                            "SELECT * FROM dbo.tbdsEmpleados WHERE trbusr= '" & TxtUsuario.Text.Trim.Replace("'", "''") & "';"
            End If

            If nopacys = 0 Then
                textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a " &
                            "INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod " &
                            "WHERE a.ordnum = '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                            "SELECT * FROM dbo.tbdsEmpleados WHERE trbusr= '" & TxtUsuario.Text.Trim.Replace("'", "''") & "';"
            End If
            If Findordenretiro(textprinorden) Then
                If cmdprinorden.Tables("dbo.tbdsOrdTrabajo").Rows.Count = 0 Then
                    Nofactura()
                Else
                    ordentrab = Filesxml() & "ordenretiro.xml"
                    cmdprinorden.WriteXml(ordentrab, XmlWriteMode.WriteSchema)
                    ordenxml += 1
                End If
            End If
            ' Both XML files must exist. If either batch returned no order row, Nofactura was
            ' called and no report opens.
            If ordenxml = 2 Then
                ' Each report form is closed, refreshed and then shown with ShowDialog, which
                ' blocks until the user closes it. The three reports therefore appear one after
                ' another: the base form, then 3, then 2.
                rptiOrdendeTrabajo.Close()
                rptiOrdendeTrabajo.Update()
                rptiOrdendeTrabajo.Refresh()
                rptiOrdendeTrabajo.CrystalReportViewer1.RefreshReport()
                rptiOrdendeTrabajo.ShowDialog()

                rptiOrdendeTrabajo3.Close()
                rptiOrdendeTrabajo3.Update()
                rptiOrdendeTrabajo3.Refresh()
                rptiOrdendeTrabajo3.CrystalReportViewer1.RefreshReport()
                rptiOrdendeTrabajo3.ShowDialog()

                rptiOrdendeTrabajo2.Close()
                rptiOrdendeTrabajo2.Update()
                rptiOrdendeTrabajo2.Refresh()
                rptiOrdendeTrabajo2.CrystalReportViewer1.RefreshReport()
                rptiOrdendeTrabajo2.ShowDialog()
            End If
        ElseIf capcodepro.Trim = "EXACM" Or capcodepro.Trim = "EXASM" Or capcodepro.Trim = "EXAN" Then 'EL CERTIFICADO OFTALMOLOGICO EXACM

            ' Certificate branch. Its first batch matches the work-order detail but adds the
            ' signature row for the optometrist shown in LblOptometra instead of the contact-lens
            ' exam.
            textprinorden = String.Empty
            cmdprinorden.Clear()
            textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a " &
                       "INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod " &
                       "WHERE a.ordnum = '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                       "SELECT * FROM dbo.tbdsVtaTempi WHERE odtdetord= '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                       "SELECT * FROM dbo.tbdsCompany ; " &
                       "SELECT * FROM dbo.tbdsOrdMedidas WHERE odtmednum='" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
                       "SELECT * FROM dbo.tbdsSignaPrint WHERE rfsUsr='" & LblOptometra.Text.Trim & "';"

            If Findordentrab(textprinorden) Then
                If cmdprinorden.Tables("dbo.tbdsOrdTrabajo").Rows.Count = 0 Then
                    Nofactura()
                Else
                    ' This overwrites the same ordendetalle.xml name used by the work-order
                    ' branch. That is possible because only one branch runs per click.
                    ordentrab = Filesxml() & "ordendetalle.xml"
                    cmdprinorden.WriteXml(ordentrab, XmlWriteMode.WriteSchema)
                End If
            End If
            textprinorden = String.Empty
            cmdprinorden.Clear()
            ' The second batch loads the general exam, final prescription and visual-acuity rows
            ' for the patient and the history number held in numrxfinhistory, plus the company and
            ' signature rows.
            textprinorden = "SELECT * FROM dbo.tbdsOrdTrabajo a " &
               "INNER JOIN dbo.tbdsPacientes b ON a.ordcodcli = b.pctcod " &
               "WHERE a.ordnum = '" & TxtOrden.Text.Trim.Replace("'", "''") & "'; " &
               "SELECT * FROM dbo.tbdsExaGeneral WHERE exacodpaci='" & codipacy.Trim & "' AND exanumisto= '" & numrxfinhistory.Trim & "'; " &
               "SELECT * FROM dbo.tbdsCompany ; " &
               "SELECT * FROM dbo.tbdsExaRxFi WHERE rxfnumisto='" & numrxfinhistory.Trim & "' AND rxfcodpaci='" & codipacy.Trim & "'; " &
               "SELECT * FROM dbo.tbdsExaAgv WHERE agvnumisto='" & numrxfinhistory.Trim & "' AND agvcodpaci='" & codipacy.Trim & "'; " &
               "SELECT * FROM dbo.tbdsSignaPrint WHERE rfsUsr='" & LblOptometra.Text.Trim & "';" 'consulta de certificado la mias completa

            ' Unlike the work-order branch, nothing here counts the files, so the certificate
            ' report opens after the prompt even if Nofactura was called.
            If Findordencertifi(textprinorden) Then
                If cmdprinorden.Tables("dbo.tbdsOrdTrabajo").Rows.Count = 0 Then
                    Nofactura()
                Else
                    ordentrab = Filesxml() & "certificado.xml"
                    cmdprinorden.WriteXml(ordentrab, XmlWriteMode.WriteSchema)
                End If
            End If
            ' The user is asked to load letterhead paper. With OkOnly the only button is OK, so
            ' the check below passes whenever the box is dismissed with it.
            response = MsgBox("POR FAVOR, COLOQUE EL DOCUMENTO MEMBRETADO EN IMPRESORA Y HAGA CLICK EN BOTON ACEPTAR",
                              MsgBoxStyle.OkOnly, Titulos() & " - INFORMA")
            If response = MsgBoxResult.Ok Then

                ' Exactly one report is chosen by the trimmed code: EXACM opens rptiCertificado,
                ' EXASM opens rptiCertificadoSinMed, and EXAN opens rptiOrdenCertificado.
                If capcodepro.Trim = "EXACM" Then
                    rptiCertificado.Close()
                    rptiCertificado.Update()
                    rptiCertificado.Refresh()
                    rptiCertificado.CrystalReportViewer1.RefreshReport()
                    rptiCertificado.ShowDialog()
                ElseIf capcodepro.Trim = "EXASM" Then
                    rptiCertificadoSinMed.Close()
                    rptiCertificadoSinMed.Update()
                    rptiCertificadoSinMed.Refresh()
                    rptiCertificadoSinMed.CrystalReportViewer1.RefreshReport()
                    rptiCertificadoSinMed.ShowDialog()
                ElseIf capcodepro.Trim = "EXAN" Then
                    ' The visual exam without a certificate prints its order of the exam.
                    rptiOrdenCertificado.Close()
                    rptiOrdenCertificado.Update()
                    rptiOrdenCertificado.Refresh()
                    rptiOrdenCertificado.CrystalReportViewer1.RefreshReport()
                    rptiOrdenCertificado.ShowDialog()
                End If

            End If

        End If

        ' Removes the XML written by this click once the dialogs have closed, so no order data is
        ' left in the folder.
        For Each miFichero As String In Directory.GetFiles(Filesxml)
            File.Delete(miFichero)
        Next

        BtnSalir.Enabled = True
        ' After printing, the user's product rows for this order are removed through Deleproduser,
        ' the same call made on exit.
        Deleproduser(TxtUsuario.Text.Trim, TxtOrden.Text.Trim)
        BtnSalir.Focus()
    End Sub

    ''' <summary>
    ''' Resets the payment controls to their idle state. Bank, lot, voucher, deferral, check number
    ''' and payment fields are emptied or set to zero and made read-only. The payment options are
    ''' unchecked and disabled.
    ''' </summary>
    Private Sub Inicializa()
        GroupBox12.Enabled = False
        Label34.Enabled = False
        OptData.Checked = False
        OptMedia.Checked = False
        OptData.Enabled = False
        OptMedia.Enabled = False

        Label30.Enabled = False
        TxtBancos.Clear()
        TxtBancos.Visible = False
        Label64.Enabled = False
        TxtLote.Text = "0"
        TxtLote.ReadOnly = True
        Label33.Enabled = False
        TxtVoucher.Text = "0"
        TxtVoucher.ReadOnly = True

        Label36.Enabled = False
        OptCorriente.Checked = False
        OptDifiere.Checked = False
        OptCorriente.Enabled = False
        OptDifiere.Enabled = False

        TxtDifiere.Text = "0"
        TxtDifiere.ReadOnly = True
        Label35.Enabled = False
        Label32.Enabled = False
        TxtNcheque.Text = "0"
        TxtNcheque.ReadOnly = True
        Label37.Enabled = False
        ' The amount is written with a comma as decimal separator, matching the format the form
        ' shows for money.
        TxtPagos.Text = "0,00"
        TxtPagos.ReadOnly = True
        BtnPagos.Enabled = False
        Label4.Visible = True
        PictureBox4.Visible = True
        PictureBox26.Visible = False
        Label65.Visible = False
    End Sub

    ''' <summary>
    ''' Close raises the Closed event, so Deleproduser and Deleusr run again from
    ''' FrmOrdenTrabajo_Closed after running here.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As System.Object, e As System.EventArgs) Handles BtnSalir.Click
        rptiOrdendeTrabajo.Close()
        Deleproduser(TxtUsuario.Text.Trim, TxtOrden.Text.Trim)
        Deleusr()
        Close()
    End Sub

    ''' <summary>
    ''' Runs however the form is closed, including the window's close button. Either way, the user's
    ''' order rows and authorization flag are cleared.
    ''' </summary>
    Private Sub FrmOrdenTrabajo_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
        Deleproduser(TxtUsuario.Text.Trim, TxtOrden.Text.Trim)
        Deleusr()
    End Sub

    ''' <summary>
    ''' Sets usraut to 0 for the user in TxtUsuario. Unlike the print queries, it passes the value
    ''' as a parameter instead of concatenating it.
    ''' </summary>
    Private Sub Deleusr()
        Try
            Wikonex()
            textusuario = String.Empty
            textusuario = "UPDATE dbo.tbdsUsuarios SET usraut=0 WHERE usremp=@usremp"
            cmdusuario = Nothing
            cmdusuario = New SqlClient.SqlCommand(textusuario, mainframe)
            cmdusuario.Parameters.AddWithValue("@usremp", TxtUsuario.Text.Trim)
            cmdusuario.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On an error the connection is closed here and again in Finally, so Wikclose runs
            ' twice on that path.
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try
    End Sub

End Class
