Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Net.Mail

Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decides the advice text in TxtTrata from the final Rx. For each eye it adds the sphere and
    ''' cylinder magnitudes and rounds the sum to a whole number. Mid(…, 2, 6) drops the first
    ''' character, which is the sign, so plus and minus powers count the same. A blank box counts as
    ''' "0".
    ''' </summary>
    Private Sub Tratamientos()
        If RxfodEsf.Text.Trim <> String.Empty And RxfodCyl.Text.Trim <> String.Empty Then
            capesfs = Puntos2(Trim(Mid(RxfodEsf.Text.Trim, 2, 6)))
            capcyls = Puntos2(Trim(Mid(RxfodCyl.Text.Trim, 2, 6)))
        ElseIf RxfodEsf.Text.Trim = String.Empty And RxfodCyl.Text.Trim <> String.Empty Then
            capesfs = "0"
            capcyls = Puntos2(Trim(Mid(RxfodCyl.Text.Trim, 2, 6)))
        ElseIf RxfodEsf.Text.Trim <> String.Empty And RxfodCyl.Text.Trim = String.Empty Then
            capesfs = Puntos2(Trim(Mid(RxfodEsf.Text.Trim, 2, 6)))
            capcyls = "0"
        Else
            capesfs = "0"
            capcyls = "0"
        End If

        ' CInt uses banker's rounding. If Puntos2 returns "0.75" and "0.50", the sum 1.25 gives 1;
        ' a sum of 2.5 gives 2, and 0.5 gives 0.
        captotrxod = CInt(Double.Parse(capesfs) + Double.Parse(capcyls))
        If RxfoiEsf.Text.Trim <> String.Empty And RxfoiCyl.Text.Trim <> String.Empty Then
            capesfs = Puntos2(Trim(Mid(RxfoiEsf.Text.Trim, 2, 6)))
            capcyls = Puntos2(Trim(Mid(RxfoiCyl.Text.Trim, 2, 6)))
        ElseIf RxfoiEsf.Text.Trim = String.Empty And RxfoiCyl.Text.Trim <> String.Empty Then
            capesfs = "0"
            capcyls = Puntos2(Trim(Mid(RxfoiCyl.Text.Trim, 2, 6)))
        ElseIf RxfoiEsf.Text.Trim <> String.Empty And RxfoiCyl.Text.Trim = String.Empty Then
            capesfs = Puntos2(Trim(Mid(RxfoiEsf.Text.Trim, 2, 6)))
            capcyls = "0"
        Else
            capesfs = "0"
            capcyls = "0"
        End If

        captotrxoi = CInt(Double.Parse(capesfs) + Double.Parse(capcyls))
        ' The first matching branch wins. Case by case: od=1 and oi=1 takes this first branch, not
        ' the "permanent" one. Both 0 with an addition skips to near vision. Any eye above 1 with
        ' the other at 0 or 1 falls to the last branch. Every pair of values sets TxtTrata.
        If captotrxod <= 1 And captotrxoi <= 1 And Not (captotrxod = 0 And captotrxoi = 0 And RxfAdd.Text.Trim <> String.Empty) Then
            TxtTrata.Text = "Uso de corrección óptica en tareas de concentración visual."
        ElseIf captotrxod >= 1 And captotrxoi >= 1 Then
            TxtTrata.Text = "Uso de corrección óptica permanente."
        ElseIf captotrxod = 0 And captotrxoi = 0 And RxfAdd.Text.Trim <> String.Empty Then
            TxtTrata.Text = "Uso de corrección óptica en tareas de visión cercana."
        ElseIf captotrxod >= 1 Or captotrxoi >= 1 Then
            TxtTrata.Text = "Uso de corrección óptica permanente."
        End If

    End Sub


    ''' <summary>
    ''' Runs the stored procedure sp_anulenrecla on the shared mainframe connection. It is keyed by
    ''' the patient code and the history number typed on the form, and returns no rows.
    ''' </summary>
    Private Sub Anularlenterec()
        Try
            ' Wikonex is called before the command is built, and Wikclose is called after it, as
            ' every database method in this class does.
            Wikonex()
            cmdanulenla = Nothing
            cmdanulenla = New SqlCommand("sp_anulenrecla", mainframe)
            cmdanulenla.CommandType = CommandType.StoredProcedure
            With cmdanulenla.Parameters
                .AddWithValue("@codepac", TxtPaciente.Text.Trim)
                .AddWithValue("@numhisto", TxtHistoria.Text.Trim)
            End With
            cmdanulenla.ExecuteNonQuery()
        Catch ex As Exception
            ' On an error the message is shown and Wikclose is called. The Finally block then
            ' calls it again, because mainframe is an object rather than DBNull.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Opens FrmExaUnificar as an MDI child of MdiPrincipal. The patient text from the search box
    ''' is preset as its main patient.
    ''' </summary>
    Private Sub BtnUnir_Click(sender As System.Object, e As System.EventArgs) Handles BtnUnir.Click
        With FrmExaUnificar
            .TxtPaciprin.Text = TxtBuscapaci.Text.Trim
            .MdiParent = MdiPrincipal
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' OptVca, OptVla and OptMula are kept mutually exclusive by hand: each one unchecks the other
    ''' two. Each also stores its label in the shared tipmedi field and enables BtnRecomendar.
    ''' </summary>
    Private Sub OptVca_Click(sender As Object, e As System.EventArgs) Handles OptVca.Click
        If OptVca.Checked = True Then
            OptMula.Checked = False
            OptVla.Checked = False
            tipmedi = "Visión Cercana"
            ' Only the near-vision choice enables TxtLder and TxtLizq. The other two choices leave
            ' those boxes as they were.
            TxtLder.Enabled = True
            TxtLizq.Enabled = True
            BtnRecomendar.Enabled = True
            BtnRecomendar.Focus()
        End If
    End Sub

    Private Sub OptVla_Click(sender As Object, e As System.EventArgs) Handles OptVla.Click
        If OptVla.Checked = True Then
            OptMula.Checked = False
            OptVca.Checked = False
            tipmedi = "Visión Lejana"
            BtnRecomendar.Enabled = True
            BtnRecomendar.Focus()
        End If
    End Sub

    Private Sub OptMula_Click(sender As Object, e As System.EventArgs) Handles OptMula.Click
        If OptMula.Checked = True Then
            OptVca.Checked = False
            OptVla.Checked = False
            tipmedi = "Multifocal"
            BtnRecomendar.Enabled = True
            BtnRecomendar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The button disables itself. It then hands the patient code and the search text to
    ''' FrmObservar before showing it.
    ''' </summary>
    Private Sub BtnMensaje_Click(sender As Object, e As System.EventArgs) Handles BtnMensaje.Click
        BtnMensaje.Enabled = False
        With FrmObservar
            .lblMensaje.Visible = False
            .LblCode.Text = TxtPaciente.Text.Trim
            .LblDatos.Text = TxtBuscapaci.Text.Trim
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Row index -1 is the column header, so header clicks are ignored.
    ''' </summary>
    Private Sub DtgvHistoria_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DtgvHistoria.CellClick
        If e.RowIndex > -1 Then
            With DtgvHistoria.Rows(e.RowIndex)
                ' The shared fields are reset before the new row's keys are read. Buscarsolicitud
                ' reads codehispacy and codehisnum, so they must be set before it is called at the
                ' end.
                lados = String.Empty
                texthistorial = String.Empty
                codehispacy = String.Empty
                codehisnum = String.Empty
                ' Columns 0 and 1 hold the patient code and history number. The remaining cells
                ' are copied by fixed column index, so any change to the grid's column order must
                ' be matched here.
                codehispacy = Trim(.Cells(0).Value)
                codehisnum = Trim(.Cells(1).Value)

                RxfaodEsf.Text = Trim(.Cells(22).Value)
                RxfaodCyl.Text = Trim(.Cells(23).Value)
                RxfaodEje.Text = Trim(.Cells(24).Value)
                RxfaodAv.Text = Trim(.Cells(25).Value)
                RxfaodAvc.Text = Trim(.Cells(26).Value)

                RxfaoiEsf.Text = Trim(.Cells(27).Value)
                RxfaoiCyl.Text = Trim(.Cells(28).Value)
                RxfaoiEje.Text = Trim(.Cells(29).Value)
                RxfaoiAv.Text = Trim(.Cells(30).Value)
                RxfaoiAvc.Text = Trim(.Cells(31).Value)

                RxfaaoAv.Text = Trim(.Cells(32).Value)
                RxfaaoAvc.Text = Trim(.Cells(33).Value)

                RxtodValp.Text = Trim(.Cells(36).Value)
                TxtodEjep.Text = Trim(.Cells(37).Value)
                TxtodBasep.Text = Trim(.Cells(38).Value)
                TxtoiValp.Text = Trim(.Cells(39).Value)
                TxtoiEjep.Text = Trim(.Cells(40).Value)
                TxtoiBasep.Text = Trim(.Cells(41).Value)

                RxfaDp.Text = Trim(.Cells(34).Value)
                RxfaAdd.Text = Trim(.Cells(35).Value)

                TxtMpcx.Text = Trim(.Cells(17).Value)
                TxtAntex.Text = Trim(.Cells(18).Value)
                TxtSintox.Text = Trim(.Cells(19).Value)
                TxtSignox.Text = Trim(.Cells(20).Value)

                LblAtendio.Text = Trim(.Cells(42).Value)

                ' Columns 2 and 21 are converted with CDate and shown as day/abbreviated
                ' month/year. A cell that cannot convert to a date throws an exception here.
                TxtFecExa.Text = Format(CDate(Trim(.Cells(2).Value)), "dd/MMM/yyyy")
                TxtUltexr.Text = Format(CDate(Trim(.Cells(21).Value)), "dd/MMM/yyyy")
                Buscarsolicitud()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Fills the lens and Rx request boxes for the history selected in the grid. It looks for
    ''' per-eye lens requests first, then per-eye order detail lines, and last a single side-less
    ''' description.
    ''' </summary>
    Private Sub Buscarsolicitud()
        Try
            Wikonex()
            ' All target boxes are cleared first. A history with no orders then shows blanks
            ' instead of the previous row's values.
            TxtLenOdx.Clear()
            TxtLenOix.Clear()
            RxfaodEsfS.Text = String.Empty
            RxfaodCylS.Text = String.Empty
            RxfaodEjeS.Text = String.Empty
            RxfaoiEsfS.Text = String.Empty
            RxfaoiCylS.Text = String.Empty
            RxfaoiEjeS.Text = String.Empty
            texthistorial = String.Empty
            ' Joins work orders to their requests by order number, for one patient and one
            ' history. If several requests exist for the same eye, the last row read overwrites
            ' the earlier ones.
            texthistorial = "SELECT s.sltnesf, s.sltncyl, s.sltneje, s.sltnlente, s.sltubica FROM dbo.tbdsOrdTrabajo o
                                    INNER JOIN dbo.tbdsSolicitud s ON o.ordnum=s.sltnumord 
                                    WHERE o.ordcodcli=@codcli AND  o.ordhistory=@numhis ORDER BY s.sltubica"
            cmdhistorial = Nothing
            cmdhistorial = New SqlCommand(texthistorial, mainframe)
            cmdhistorial.Parameters.AddWithValue("@codcli", codehispacy.Trim)
            cmdhistorial.Parameters.AddWithValue("@numhis", codehisnum.Trim)
            lectorhistorial = cmdhistorial.ExecuteReader
            While lectorhistorial.Read
                If lectorhistorial.Item("sltubica") = "DERECHO" Then
                    RxfaodEsfS.Text = lectorhistorial.Item("sltnesf")
                    RxfaodCylS.Text = lectorhistorial.Item("sltncyl")
                    RxfaodEjeS.Text = lectorhistorial.Item("sltneje")
                    TxtLenOdx.Text = lectorhistorial.Item("sltnlente")
                ElseIf lectorhistorial.Item("sltubica") = "IZQUIERDO" Then
                    RxfaoiEsfS.Text = lectorhistorial.Item("sltnesf")
                    RxfaoiCylS.Text = lectorhistorial.Item("sltncyl")
                    RxfaoiEjeS.Text = lectorhistorial.Item("sltneje")
                    TxtLenOix.Text = lectorhistorial.Item("sltnlente")
                End If
            End While
            ' The reader is closed before the next command runs on the same connection. A
            ' SqlConnection allows one open reader at a time unless MARS is enabled.
            lectorhistorial.Close()
            'VALIDA SI ES VACIO EL TIPO DE LENTE DE LA TABLA SOLICITUD CON SERIES
            If TxtLenOdx.Text.Trim = String.Empty Then
                texthistorial = String.Empty
                texthistorial = "SELECT d.odtdetdescrip, d.odtdetlado FROM dbo.tbdsOrdDetalle d INNER JOIN dbo.tbdsOrdTrabajo o ON o.ordnum=d.odtdetord 
                                        WHERE o.ordcodcli=@codcli AND o.ordhistory=@numhis"
                cmdhistorial = Nothing
                cmdhistorial = New SqlCommand(texthistorial, mainframe)
                cmdhistorial.Parameters.AddWithValue("@codcli", codehispacy.Trim)
                cmdhistorial.Parameters.AddWithValue("@numhis", codehisnum.Trim)
                lectorhistorial = cmdhistorial.ExecuteReader
                While lectorhistorial.Read
                    If Trim(lectorhistorial.Item("odtdetlado")) = "DERECHO" Then
                        TxtLenOdx.Text = lectorhistorial.Item("odtdetdescrip")
                    ElseIf Trim(lectorhistorial.Item("odtdetlado")) = "IZQUIERDO" Then
                        TxtLenOix.Text = lectorhistorial.Item("odtdetdescrip")
                    End If
                End While
                lectorhistorial.Close()
            End If
            'FIN---VALIDA SI ES VACIO EL TIPO DE LENTE DE LA TABLA SOLICITUD CON SERIES
            'PERFIL ORIGINAL
            If TxtLenOix.Text.Trim = String.Empty Then
                TxtLenOdx.Visible = False
                TxtLenOix.Visible = False
                TxtAnterior.Visible = True
                texthistorial = String.Empty
                texthistorial = "SELECT d.odtdetdescrip, d.odtdetlado FROM dbo.tbdsOrdDetalle d INNER JOIN dbo.tbdsOrdTrabajo o ON o.ordnum=d.odtdetord 
                                        WHERE o.ordcodcli=@codcli AND o.ordhistory=@numhis AND d.odtdetcate<>'ARMAZON'"
                cmdhistorial = Nothing
                cmdhistorial = New SqlCommand(texthistorial, mainframe)
                cmdhistorial.Parameters.AddWithValue("@codcli", codehispacy.Trim)
                cmdhistorial.Parameters.AddWithValue("@numhis", codehisnum.Trim)
                lectorhistorial = cmdhistorial.ExecuteReader
                While lectorhistorial.Read
                    ' Only detail lines with side "-" count, and frame lines are excluded in the
                    ' query. The last matching line read is the one shown.
                    If Trim(lectorhistorial.Item("odtdetlado")) = "-" Then
                        TxtAnterior.Text = lectorhistorial.Item("odtdetdescrip")
                    End If
                End While
                lectorhistorial.Close()
            Else
                TxtLenOdx.Visible = True
                TxtLenOix.Visible = True
                TxtAnterior.Visible = False
            End If
            'FIN---PERFIL ORIGINAL
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub TxtExamen_TextChanged(sender As Object, e As System.EventArgs) Handles TxtExamen.TextChanged
        ' A dash or blank is replaced by the default "Normal". Setting Text raises TextChanged
        ' again, but the new value no longer matches, so it stops after one pass.
        If TxtExamen.Text.Trim = "-" Or TxtExamen.Text.Trim = String.Empty Then TxtExamen.Text = "Normal"
    End Sub

    Private Sub TxtVisioncro_TextChanged(sender As Object, e As System.EventArgs) Handles TxtVisioncro.TextChanged
        If TxtVisioncro.Text.Trim = "-" Or TxtVisioncro.Text.Trim = String.Empty Then TxtVisioncro.Text = "Normal"
    End Sub

    Private Sub TxtMotil_TextChanged(sender As Object, e As System.EventArgs) Handles TxtMotil.TextChanged
        If TxtMotil.Text.Trim = "-" Or TxtMotil.Text.Trim = String.Empty Then TxtMotil.Text = "Normal"
    End Sub

    Private Sub TxtTest_TextChanged(sender As Object, e As System.EventArgs) Handles TxtTest.TextChanged
        If TxtTest.Text.Trim = "-" Or TxtTest.Text.Trim = String.Empty Then TxtTest.Text = "Normal"
    End Sub

    Private Sub TxtPpc_TextChanged(sender As Object, e As System.EventArgs) Handles TxtPpc.TextChanged
        ' The near point of convergence box defaults to "10/12" instead of "Normal".
        If TxtPpc.Text.Trim = "-" Or TxtPpc.Text.Trim = String.Empty Then TxtPpc.Text = "10/12"
    End Sub

    Private Sub TxtOftal_TextChanged(sender As Object, e As System.EventArgs) Handles TxtOftal.TextChanged
        If TxtOftal.Text.Trim = "-" Or TxtOftal.Text.Trim = String.Empty Then TxtOftal.Text = "Normal"
    End Sub

    ''' <summary>
    ''' Builds the full exam history report for the patient. The Filesxml directory is emptied
    ''' before and after, so the report only ever sees this run's XML file.
    ''' </summary>
    Private Sub BtnTodohist_Click(sender As System.Object, e As System.EventArgs) Handles BtnTodohist.Click
        'VACIANDO EL DIRECTORIO
        Dim filesPDF As String() = System.IO.Directory.GetFiles(Filesxml)
        Dim i As Integer
        For i = 0 To filesPDF.Length - 1
            System.IO.File.Delete(filesPDF(i))
        Next i
        'FIN----VACIANDO EL DIRECTORIO
        Dim codpaci As String = TxtPaciente.Text.Trim.Replace("'", "''")
        textexamen = String.Empty
        ' examset is cleared so the table checked afterwards holds only this query's rows.
        examset.Clear()
        ' The nine tables are listed without JOIN. They are tied together only by the patient code
        ' filter on each table and by the history number equalities; DISTINCT removes repeated
        ' combinations, and the newest history comes first.
        textexamen = "SELECT DISTINCT exanumisto, exacodpaci, exaedad, pctalia, pctcod, pctprf, pctfena,   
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
                                WHERE exacodpaci='" & codpaci & "' AND rxfcodpaci='" & codpaci & "' AND rxacodpaci='" & codpaci & "' 
                                        AND agvcodpaci='" & codpaci & "' AND atrcodpaci = '" & codpaci & "' AND rxpcodpaci='" & codpaci & "' 
                                        AND rxtcodpaci='" & codpaci & "' AND kercodpaci='" & codpaci & "' AND pctcod='" & codpaci & "'
                                        AND exanumisto=rxfnumisto AND exanumisto=rxanumisto AND exanumisto=agvnumisto AND exanumisto=atrnumisto AND exanumisto=rxpnumisto 
							                AND exanumisto=rxtnumisto AND exanumisto=kernumisto
                                ORDER BY exanumisto DESC"
        If Findpaciente(textexamen) Then
            ' No patient rows sends the user to Nofactura. Otherwise the data set is written with
            ' its schema, so the report can read it from the XML file.
            If examset.Tables("dbo.tbdsPacientes").Rows.Count = 0 Then
                Nofactura()
            Else
                ' The path is Filesxml followed directly by the file name. The file lands inside
                ' the directory that gets emptied only if Filesxml ends with a separator.
                reportexam = Filesxml() & "paciente.xml"
                examset.WriteXml(reportexam, XmlWriteMode.WriteSchema)
            End If
        End If
        ' The report form is closed and refreshed before ShowDialog, so it reloads the XML just
        ' written. It is shown even when Findpaciente returned False.
        rptiExaConsulta.Close()
        rptiExaConsulta.Update()
        rptiExaConsulta.Refresh()
        rptiExaConsulta.CrystalReportViewer1.RefreshReport()
        rptiExaConsulta.ShowDialog()

        'VACIANDO EL DIRECTORIO
        filesPDF = System.IO.Directory.GetFiles(Filesxml)
        For i = 0 To filesPDF.Length - 1
            System.IO.File.Delete(filesPDF(i))
        Next i
        'FIN----VACIANDO EL DIRECTORIO
    End Sub


    ''' <summary>
    ''' Copies the final Rx of both eyes, the prisms and the addition into the shared mp* fields. It
    ''' then opens FrmOrdenPresu with opcpresu = 2.
    ''' </summary>
    Private Sub BtnRecomendar_Click(sender As System.Object, e As System.EventArgs) Handles BtnRecomendar.Click
        ' The fields are blanked and then reassigned from the trimmed boxes, so each value always
        ' comes from the current form.
        mpodesf = String.Empty
        mpodcyl = String.Empty
        mpodeje = String.Empty
        mpodav = String.Empty
        mpodavc = String.Empty
        mpodvalp = String.Empty
        mpodejep = String.Empty
        mpodbasep = String.Empty
        mpadd = String.Empty
        mpoiesf = String.Empty
        mpoicyl = String.Empty
        mpoieje = String.Empty
        mpoiav = String.Empty
        mpoiavc = String.Empty
        mpoivalp = String.Empty
        mpoiejep = String.Empty
        mpoibasep = String.Empty

        mpodesf = RxfodEsf.Text.Trim
        mpodcyl = RxfodCyl.Text.Trim
        mpodeje = RxfodEje.Text.Trim
        mpodav = RxfodAv.Text.Trim
        mpodavc = RxfodAvc.Text.Trim
        mpodvalp = RxfodValp.Text.Trim
        mpodejep = RxfodEjep.Text.Trim
        mpodbasep = RxfodBasep.Text.Trim
        mpadd = RxfAdd.Text.Trim

        mpoiesf = RxfoiEsf.Text.Trim
        mpoicyl = RxfoiCyl.Text.Trim
        mpoieje = RxfoiEje.Text.Trim
        mpoiav = RxfoiAv.Text.Trim
        mpoiavc = RxfoiAvc.Text.Trim
        mpoivalp = RxfoiValp.Text.Trim
        mpoiejep = RxfoiEjep.Text.Trim
        mpoibasep = RxfoiBasep.Text.Trim
        opcpresu = 2

        ' The chosen vision type is mirrored onto the budget form's matching option. If none is
        ' checked, the budget form's options are left untouched.
        If OptVca.Checked = True Then
            FrmOrdenPresu.OptCerca.Checked = True
        ElseIf OptVla.Checked = True Then
            FrmOrdenPresu.OptVlejos.Checked = True
        ElseIf OptMula.Checked = True Then
            FrmOrdenPresu.OptMulti.Checked = True
        End If
        FrmOrdenPresu.TxtUsrp.Text = "USUARIO"
        FrmOrdenPresu.MdiParent = MdiPrincipal
        FrmOrdenPresu.Show()
    End Sub

    ''' <summary>
    ''' Opens the patient's history lookup with Actualizar Historia enabled (habilitar = 2): there the
    ''' image of a pending exam is attached and the history is printed.
    ''' </summary>
    Private Sub BtnModifica_Click(sender As System.Object, e As System.EventArgs) Handles BtnModifica.Click
        habilitar = 2
        With FrmExamConsulta
            .MdiParent = MdiPrincipal
            .Show()
            .TxtPaciente.Text = TxtPaciente.Text.Trim
            .Buscarpaciente()
        End With
    End Sub

    ''' <summary>
    ''' The past exam's Rx boxes take the same keys as the final Rx boxes (RxfodEsf to RxfodAvc);
    ''' Enter moves through OD, then OI.
    ''' </summary>
    Private Sub RxfaEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfaodEsf.KeyPress, RxfaoiEsf.KeyPress
        Dim caja As TextBox = sender
        ' Letters are upper-cased first, so lower-case input passes the allowed-character list.
        e.KeyChar = UCase(e.KeyChar)
        ' InStr returns 0 when the key is not in the list; such a key calls Numeros and is
        ' replaced by Chr(0) so it is not typed. Backspace and Enter are listed so they get
        ' through.
        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            ' Enter is marked handled so the box does not process it further.
            e.Handled = True
            ' A blank sphere becomes "+0.00" before validation, so Medidasrx always receives a
            ' value.
            If caja.Text.Trim = String.Empty Then caja.Text = "+0.00"
            Medidasrx(caja.Text.Trim)
            ' When Medidasrx leaves resrx at 1, the whole text is selected and focus stays on this
            ' box instead of moving on.
            If resrx = 1 Then
                caja.SelectionStart = 0
                caja.SelectionLength = caja.TextLength
                caja.Focus()
                Exit Sub
            End If
            If caja Is RxfaodEsf Then RxfaodCyl.Focus() Else RxfaoiCyl.Focus()
        End If
    End Sub

    Private Sub RxfaCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfaodCyl.KeyPress, RxfaoiCyl.KeyPress
        Dim caja As TextBox = sender
        ' Cylinder accepts only digits, minus and point, with no letters and no plus sign.
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' A blank cylinder is allowed and skips Medidasrx, so Enter moves on with the box
            ' still empty.
            If caja.Text.Trim <> String.Empty Then
                Medidasrx(caja.Text.Trim)
                If resrx = 1 Then
                    caja.SelectionStart = 0
                    caja.SelectionLength = caja.TextLength
                    caja.Focus()
                    Exit Sub
                End If
            End If
            If caja Is RxfaodCyl Then RxfaodEje.Focus() Else RxfaoiEje.Focus()
        End If
    End Sub

    Private Sub RxfaEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfaodEje.KeyPress, RxfaoiEje.KeyPress
        Dim caja As TextBox = sender
        ' The axis accepts digits only.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Text already equal to "0°" is kept as it is; any other text is passed through
            ' Ojitos.
            If caja.Text.Trim <> "0°" Then caja.Text = Ojitos(caja.Text.Trim)
            If caja Is RxfaodEje Then RxfaodAv.Focus() Else RxfaoiAv.Focus()
        End If
    End Sub

    Private Sub RxfaAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfaodAv.KeyPress, RxfaoiAv.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Visual acuity accepts letters, digits, slash, plus, minus and point.
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789/+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            If sender Is RxfaodAv Then RxfaodAvc.Focus() Else RxfaoiAvc.Focus()
        End If
    End Sub

    Private Sub RxfaAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfaodAvc.KeyPress, RxfaoiAvc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Corrected acuity allows only the letters C, D, M, P, L, U, Z, N and V beside digits and
        ' the / + - . signs.
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' OD corrected acuity leads to the OI sphere, and OI corrected acuity leads to the
            ' binocular acuity box RxfaaoAv, which ends the per-eye chain.
            If sender Is RxfaodAvc Then RxfaoiEsf.Focus() Else RxfaaoAv.Focus()
        End If
    End Sub

End Class
