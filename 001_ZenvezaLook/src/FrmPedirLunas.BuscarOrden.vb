' Loads one order, identified by caporden, into the lens-request form so its lenses can be
' requested from a supplier. Buscando clears every field, then opens the shared connection and
' runs three queries in a fixed order. The first query fills the per-eye prescription and frame
' measurements. The second shows which supplier each side was already requested from. The third
' applies recorded changes on top of the prescription. All queries share the reader, command and
' text variables, so each reader must be closed before the next command runs; afterwards
' Buscamedidas is called and focus moves to TxtRepre.
Imports System.Data.SqlClient
Imports Zenveza.ConexionBase
Imports Zenveza.Accesos
Imports Zenveza.Conexiones
Imports Zenveza.Orden.Compra.Optometria
Imports Zenveza.Suministros

Partial Public Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every field is cleared first, so a side or type that the order lacks stays empty instead of
    ''' showing the previous order's values.
    ''' </summary>
    Private Sub Buscando()
        textpedirluna = String.Empty
        ' Resets tipoprote to its default for each new search.
        tipoprote = "OTROS"
        TxtNasleder.Clear()
        TxtNasceder.Clear()
        TxtAltmder.Clear()
        TxtAltcder.Clear()
        TxtNasleizq.Clear()
        TxtNasceizq.Clear()
        TxtAltmizq.Clear()
        TxtAltcizq.Clear()
        TxtInterle.Clear()
        TxtInterce.Clear()
        TxtPuente.Clear()
        TxtHbox.Clear()
        TxtVbox.Clear()
        TxtDiam.Clear()
        TxtPano.Clear()
        TxtPanto.Clear()
        TxtVertice.Clear()
        TxtEspejo.Clear()
        RxfodEsf.Clear()
        RxfodCyl.Clear()
        RxfodEje.Clear()
        TxtLenteD.Clear()
        RxfoiEsf.Clear()
        RxfoiCyl.Clear()
        RxfoiEje.Clear()
        TxtLenteI.Clear()
        TxtOberva.Clear()
        TxtAnexo.Clear()
        TxtInvOd.Clear()
        TxtInvOi.Clear()
        TxtAddD.Clear()
        TxtAddI.Clear()

        TxtodValp.Clear()
        TxtodEjep.Clear()
        TxtodBasep.Clear()
        TxtoiValp.Clear()
        TxtoiEjep.Clear()
        TxtoiBasep.Clear()

        LblInvd.Text = String.Empty
        LblInvi.Text = String.Empty

        ' Image.FromFile keeps its file locked until disposed, so the blank image is copied into a
        ' new Bitmap and the source is released by the Using block. The previous background is
        ' kept and disposed only after it has been replaced, so the control never holds a disposed
        ' image.
        Dim oldShamir As Image = ImgShamir.BackgroundImage
        Using tmpShamir As Image = Image.FromFile(pathfotosemploy + "blanco.jpg")
            ImgShamir.BackgroundImage = New Bitmap(tmpShamir)
        End Using
        If oldShamir IsNot Nothing Then oldShamir.Dispose()
        ' Both request buttons start enabled and both supplier indicators start hidden; the
        ' solicitud query further down only turns indicators on.
        BtnSolicitarD.Enabled = True
        BtnSolicitarI.Enabled = True
        Sid.Visible = False
        Sil.Visible = False
        LblSoliA.Text = String.Empty
        LblSoliB.Text = String.Empty
        adider = String.Empty
        adiizq = String.Empty
        ' TxtAdd1 and TxtAdd2 must start empty because the loop below appends to them instead of
        ' overwriting.
        TxtAdd1.Clear()
        TxtAdd2.Clear()

        Try
            ' Wikonex must open mainframe before any command is built on it.
            Wikonex()

            ' The join returns one row per order detail line, with the order's measurement columns
            ' repeated on each row. Lines in categories ARMAZONES, ARMESTUCHE, VARIOS, REPUESTOS
            ' and L. LECTURA, and lines whose odtprover is ANULADO, are excluded, so only
            ' lens-related and observation lines remain.
            textpedirluna = "SELECT m.odtmednum, m.odtmedtipo, m.odtmedrxfodesf, m.odtmedrxfodcyl, m.odtmedrxfodesfc, m.odtmedrxfodcylc, m.odtmedrxfodeje,
                                m.odtmedrxfoiesf, m.odtmedrxfoicyl, m.odtmedrxfoiesfc, m.odtmedrxfoicylc, m.odtmedrxfoieje, d.odtdetcate, d.odtdetdescrip, d.odtdetlado,
                                m.odtmednasleder, m.odtmednasceder, m.odtmedaltmder, m.odtmedaltcder, m.odtmednasleizq, m.odtmednasceizq, m.odtmedaltmizq, m.odtmedaltcizq,
                                m.odtmedrxfadd, m.odtmedrxfdp ,m.odtmedrxfodvalp, m.odtmedrxfodejep, m.odtmedrxfodbasep, m.odtmedrxfoivalp, m.odtmedrxfoiejep, m.odtmedrxfoibasep,
                                m.odtmedinterle, m.odtmedinterce, m.odtmedpuente, m.odtmedhbox, m.odtmedvbox, m.odtmeddiam, m.odtmedpano, m.odtmedpanto, m.odtmedvertice, m.odtmedespejo, m.odtmedrxfodinv, m.odtmedrxfoiinv,
                                m.odtmedlcodma2, m.odtmedlcodmb2, m.odtmedlcodmc2, m.odtmedlcodmd2, m.odtmedlcodme2, m.odtmedlcodmf2, m.odtmedlcodmg2, m.odtmedlcodmh2,
                                m.odtmedlcoima2, m.odtmedlcoimb2, m.odtmedlcoimc2, m.odtmedlcoimd2, m.odtmedlcoime2, m.odtmedlcoimf2, m.odtmedlcoimg2, m.odtmedlcoimh2
                             FROM dbo.tbdsOrdMedidas m
                             INNER JOIN dbo.tbdsOrdDetalle d ON d.odtdetord=m.odtmednum WHERE m.odtmednum=@orden AND (d.odtdetcate<>'ARMAZONES' AND d.odtdetcate<>'ARMESTUCHE' AND d.odtdetcate<>'VARIOS' AND d.odtdetcate<>'REPUESTOS' AND d.odtdetcate<>'L. LECTURA' AND d.odtprover<>'ANULADO')"
            lunacmd = Nothing
            lunacmd = New SqlCommand(textpedirluna.Trim(), mainframe)
            lunacmd.Parameters.AddWithValue("@orden", caporden.Trim())
            lectorluna = lunacmd.ExecuteReader

            While lectorluna.Read
                ' Every row carries the same odtmedtipo, so each row writes the same value again.
                ' That value selects which prescription columns are read below.
                LblTipo.Text = lectorluna.Item("odtmedtipo")

                ' Only multifocal orders show the nasal, height and frame measurements. For other
                ' types these boxes keep the empty values set above.
                If LblTipo.Text.Trim() = "Multifocal" Then
                    TxtNasleder.Text = lectorluna.Item("odtmednasleder")
                    TxtNasceder.Text = lectorluna.Item("odtmednasceder")
                    TxtAltmder.Text = lectorluna.Item("odtmedaltmder")
                    TxtAltcder.Text = lectorluna.Item("odtmedaltcder")
                    TxtNasleizq.Text = lectorluna.Item("odtmednasleizq")
                    TxtNasceizq.Text = lectorluna.Item("odtmednasceizq")
                    TxtAltmizq.Text = lectorluna.Item("odtmedaltmizq")
                    TxtAltcizq.Text = lectorluna.Item("odtmedaltcizq")
                    TxtInterle.Text = lectorluna.Item("odtmedinterle")
                    TxtInterce.Text = lectorluna.Item("odtmedinterce")
                    TxtPuente.Text = lectorluna.Item("odtmedpuente")
                    TxtHbox.Text = lectorluna.Item("odtmedhbox")
                    TxtVbox.Text = lectorluna.Item("odtmedvbox")
                    TxtDiam.Text = lectorluna.Item("odtmeddiam")
                    TxtPano.Text = lectorluna.Item("odtmedpano")
                    TxtPanto.Text = lectorluna.Item("odtmedpanto")
                    TxtVertice.Text = lectorluna.Item("odtmedvertice")
                    TxtEspejo.Text = lectorluna.Item("odtmedespejo")
                End If

                caplado = lectorluna.Item("odtdetlado")
                capcate = lectorluna.Item("odtdetcate")

                ' A row fills only the side named in odtdetlado, so one row per eye is needed for
                ' both sides to appear.
                If caplado.Trim() = "DERECHO" Then

                    ' Distance and multifocal orders read the distance sphere and cylinder plus
                    ' the addition. Near-vision orders read the near columns and show "-" for the
                    ' addition. For any other type, sphere, cylinder and addition stay blank,
                    ' while axis, prism and the other fields below are still filled.
                    If LblTipo.Text.Trim() = "Visión Lejana" Or LblTipo.Text.Trim() = "Multifocal" Then
                        RxfodEsf.Text = lectorluna.Item("odtmedrxfodesf")
                        RxfodCyl.Text = lectorluna.Item("odtmedrxfodcyl")
                        TxtAddD.Text = lectorluna.Item("odtmedrxfadd")
                    ElseIf LblTipo.Text.Trim() = "Visión Cercana" Then
                        RxfodEsf.Text = lectorluna.Item("odtmedrxfodesfc")
                        RxfodCyl.Text = lectorluna.Item("odtmedrxfodcylc")
                        TxtAddD.Text = "-"
                    End If

                    RxfodEje.Text = lectorluna.Item("odtmedrxfodeje")
                    TxtInvOd.Text = lectorluna.Item("odtmedrxfodinv")
                    TxtodValp.Text = lectorluna.Item("odtmedrxfodvalp")
                    TxtodEjep.Text = lectorluna.Item("odtmedrxfodejep")
                    TxtodBasep.Text = lectorluna.Item("odtmedrxfodbasep")
                    TxtDp.Text = lectorluna.Item("odtmedrxfdp")

                    ' Each ADICIONALES line on this side is appended with a " // " separator. For
                    ' example, two extras A and B turn TxtAdd1 into " // A" and then into "// A //
                    ' B", since Trim drops the leading space before each append.
                    If capcate.Trim() = "ADICIONALES" Then
                        adider = lectorluna.Item("odtdetdescrip")
                        TxtAdd1.Text = TxtAdd1.Text.Trim() & " // " & adider.Trim()
                    End If
                    ' With several LENTES lines on one side, the last row read wins.
                    If capcate.Trim() = "LENTES" Then
                        TxtLenteD.Text = lectorluna.Item("odtdetdescrip")
                    End If

                End If

                If caplado.Trim() = "IZQUIERDO" Then

                    If LblTipo.Text.Trim() = "Visión Lejana" Or LblTipo.Text.Trim() = "Multifocal" Then
                        RxfoiEsf.Text = lectorluna.Item("odtmedrxfoiesf")
                        RxfoiCyl.Text = lectorluna.Item("odtmedrxfoicyl")
                        TxtAddI.Text = lectorluna.Item("odtmedrxfadd")
                    ElseIf LblTipo.Text.Trim() = "Visión Cercana" Then
                        RxfoiEsf.Text = lectorluna.Item("odtmedrxfoiesfc")
                        RxfoiCyl.Text = lectorluna.Item("odtmedrxfoicylc")
                        TxtAddI.Text = "-"
                    End If

                    RxfoiEje.Text = lectorluna.Item("odtmedrxfoieje")
                    TxtInvOi.Text = lectorluna.Item("odtmedrxfoiinv")

                    TxtoiValp.Text = lectorluna.Item("odtmedrxfoivalp")
                    TxtoiEjep.Text = lectorluna.Item("odtmedrxfoiejep")
                    TxtoiBasep.Text = lectorluna.Item("odtmedrxfoibasep")
                    TxtDp.Text = lectorluna.Item("odtmedrxfdp")

                    If capcate.Trim() = "ADICIONALES" Then
                        adiizq = lectorluna.Item("odtdetdescrip")
                        TxtAdd2.Text = TxtAdd2.Text.Trim() & " // " & adiizq.Trim()
                    End If

                    If capcate.Trim() = "LENTES" Then
                        TxtLenteI.Text = lectorluna.Item("odtdetdescrip")
                    End If

                End If

                ' OBSERVA rows carry the order's observation text rather than an eye.
                If caplado.Trim() = "OBSERVA" Then
                    TxtOberva.Text = lectorluna.Item("odtdetdescrip")
                End If

                ' The coding columns come from the measurement record, so every row writes the
                ' same values regardless of side or category.
                TxtLCodma2.Text = lectorluna.Item("odtmedlcodma2")
                TxtLCodmb2.Text = lectorluna.Item("odtmedlcodmb2")
                TxtLCodmc2.Text = lectorluna.Item("odtmedlcodmc2")
                TxtLCodmd2.Text = lectorluna.Item("odtmedlcodmd2")
                TxtLCodme2.Text = lectorluna.Item("odtmedlcodme2")
                TxtLCodmf2.Text = lectorluna.Item("odtmedlcodmf2")
                TxtLCodmg2.Text = lectorluna.Item("odtmedlcodmg2")
                TxtLCodmh2.Text = lectorluna.Item("odtmedlcodmh2")

                TxtLCoima2.Text = lectorluna.Item("odtmedlcoima2")
                TxtLCoimb2.Text = lectorluna.Item("odtmedlcoimb2")
                TxtLCoimc2.Text = lectorluna.Item("odtmedlcoimc2")
                TxtLCoimd2.Text = lectorluna.Item("odtmedlcoimd2")
                TxtLCoime2.Text = lectorluna.Item("odtmedlcoime2")
                TxtLCoimf2.Text = lectorluna.Item("odtmedlcoimf2")
                TxtLCoimg2.Text = lectorluna.Item("odtmedlcoimg2")
                TxtLCoimh2.Text = lectorluna.Item("odtmedlcoimh2")

            End While
            ' The reader must be closed before the next command runs on the same connection.
            lectorluna.Close()

            ' Starts as a normal request; nothing in this method changes it afterwards.
            usrpedido = "PEDIDO NORMAL"

            textpedirluna = String.Empty
            textpedirluna = "SELECT sltnumord, sltprove, sltubica FROM dbo.tbdsSolicitud WHERE sltnumord=@orden"
            lunacmd = Nothing
            lunacmd = New SqlCommand(textpedirluna.Trim(), mainframe)
            lunacmd.Parameters.AddWithValue("@orden", caporden.Trim())
            lectorluna = lunacmd.ExecuteReader()
            ' sltubica tells which side the existing request belongs to. A side's supplier label
            ' and indicator appear only when such a row exists. With several rows for one side,
            ' the last supplier read is shown.
            While lectorluna.Read
                caplado = String.Empty
                caplado = lectorluna.Item("sltubica")
                If caplado.Trim() = "DERECHO" Then
                    LblSoliA.Text = "SOLICITADO A:" & lectorluna.Item("sltprove")
                    Sid.Visible = True
                    BtnSolicitarD.Enabled = True
                End If

                If caplado.Trim() = "IZQUIERDO" Then
                    LblSoliB.Text = "SOLICITADO A:" & lectorluna.Item("sltprove")
                    Sil.Visible = True
                    BtnSolicitarI.Enabled = True
                End If
            End While
            lectorluna.Close()

            textcambios = String.Empty
            schgodt = String.Empty
            schglado = String.Empty

            ' Change requests are read after the original prescription so that they overwrite
            ' sphere, cylinder, axis and lens description for their side. Rows are ordered by
            ' side, and when a side has several rows the last one read is kept.
            textcambios = "SELECT chgodt, chglado, chgesf, chgcyl, chgeje, chglente FROM dbo.tbdsSoliCambios WHERE chgodt=@orden ORDER BY chglado"
            cmdcambios = Nothing
            cmdcambios = New SqlCommand(textcambios, mainframe)
            cmdcambios.Parameters.AddWithValue("@orden", caporden.Trim())
            lectorcambios = cmdcambios.ExecuteReader()

            While lectorcambios.Read
                schgodt = lectorcambios.Item("chgodt")
                schglado = lectorcambios.Item("chglado")

                ' The side comparison has no Trim, so chglado must equal "DERECHO" or "IZQUIERDO"
                ' exactly for the row to apply.
                If schglado = "DERECHO" Then
                    RxfodEsf.Text = lectorcambios.Item("chgesf")
                    RxfodCyl.Text = lectorcambios.Item("chgcyl")
                    RxfodEje.Text = lectorcambios.Item("chgeje")
                    TxtLenteD.Text = lectorcambios.Item("chglente")

                ElseIf schglado = "IZQUIERDO" Then
                    RxfoiEsf.Text = lectorcambios.Item("chgesf")
                    RxfoiCyl.Text = lectorcambios.Item("chgcyl")
                    RxfoiEje.Text = lectorcambios.Item("chgeje")
                    TxtLenteI.Text = lectorcambios.Item("chglente")
                End If
            End While
            lectorcambios.Close()

            ' The snapshot is taken after the changes are applied, so it holds the values finally
            ' shown, including any overrides.
            tempodesf = RxfodEsf.Text.Trim()
            tempodcyl = RxfodCyl.Text.Trim()
            tempoiesf = RxfoiEsf.Text.Trim()
            tempoicyl = RxfoiCyl.Text.Trim()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' Buscamedidas runs outside the Try, after the connection is closed, so it is reached even
        ' when a query failed.
        Buscamedidas()
        TxtRepre.Focus()
    End Sub
End Class
