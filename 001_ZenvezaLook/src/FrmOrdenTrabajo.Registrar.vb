' Registers the document being built on the form: a work order, credit order, certificate, exam or
' sale. A click first checks the selections and gets a new number from a numbering stored
' procedure. It then fills empty prescription and measurement fields with placeholders and parses
' the money totals. In one more session on mainframe it writes, in order, the patient, order,
' certificate, exam, payments, a total correction, the detail, stock and kardex movements, and the
' print table. Shared form-level fields (acrom, ordtipo, tipmedi, estaodt, codipacy, ventarmazon,
' optlocal) carry choices from the early checks into the later writes. Every write after the
' numbering step keys on the number in TxtOrden, so that step must come first.
Imports System.Data.SqlClient

Partial Public Class FrmOrdenTrabajo
    Inherits Form

    ''' <summary>
    ''' Runs the registration in two stages. Validation and numbering come first, and most failures
    ''' there return early with the button enabled again. Then the form is locked and the database
    ''' writes run. The click returns before disabling the button when a certificate still has a
    ''' balance, so the user can correct the payment and click again.
    ''' </summary>
    Private Sub BtnRegistrar_Click(sender As Object, e As EventArgs) Handles BtnRegistrar.Click
        opcpresu = 0
        ' The balance is compared as text, so only the exact string "0,00" counts as settled. A
        ' saldo typed as "0" or "0.00" is treated as outstanding and stops a certificate here.
        If OptCertificado.Checked = True And TxtSaldo.Text.Trim <> "0,00" Then
            Nocobrado()
            Exit Sub
        End If
        ' Disabled so a second click cannot start another registration while this one runs. The
        ' input-check exits below re-enable it in this method.
        BtnRegistrar.Enabled = False
        ' When one of the three exam options is checked and exaexterno is 1, an optical name is
        ' required. The user is sent back to the first tab with the cursor in TxtOptica.
        If (OptVca.Checked = True Or OptVla.Checked = True Or OptMla.Checked = True) And exaexterno = 1 And TxtOptica.Text.Trim = String.Empty Then
            Nomoptica()
            tablero.SelectTab(0)
            BtnRegistrar.Enabled = True
            TxtOptica.Focus()
            Exit Sub
        ElseIf OptVca.Checked = True And tipmedi.Trim = String.Empty Then
            tipmedi = "Visión Cercana"
        ElseIf OptVla.Checked = True And tipmedi.Trim = String.Empty Then
            tipmedi = "Visión Lejana"
        ElseIf OptMla.Checked = True And tipmedi.Trim = String.Empty Then
            tipmedi = "Multifocal"
        ElseIf OptVca.Checked = True And OptVla.Checked = True And tipmedi.Trim = String.Empty Then
            tipmedi = "Lejana y Cercana"
        End If

        ' With a link checked, both the company and the linked name must be filled. Otherwise
        ' registration stops here and the button is enabled again.
        If ChkVinculo.Checked = True And (CmbEmprevin.Text.Trim() = String.Empty Or TxtNomvinc.Text.Trim() = String.Empty) Then
            Blanco()
            BtnRegistrar.Enabled = True
            Exit Sub
        End If

        ' When no exam option is checked, a blank optical name becomes "-". That "-" later sends a
        ' plain sale to sp_numerodevta instead of work-order numbering, and it also skips the exam
        ' record.
        If OptVca.Checked = False And OptVla.Checked = False And OptMla.Checked = False Then
            If TxtOptica.Text.Trim = String.Empty Then TxtOptica.Text = "-"
        End If

        numifila = 0
        capcodekardex = String.Empty
        ' The loop stops at the first frame row, with or without the trailing dot in column 2. In
        ' sale mode it switches the form to order mode and sets ventarmazon to 1, which later
        ' blocks the certificate insert. Rows are read through the numifila counter, which is
        ' raised once per pass, so it stays in step with the loop row.
        For Each filProd As DataGridViewRow In DtgvProductos.Rows
            If (Trim(DtgvProductos.Rows(numifila).Cells(2).Value) = "ARMAZONES." Or Trim(DtgvProductos.Rows(numifila).Cells(2).Value) = "ARMAZONES") AndAlso OptVenta.Checked = True Then
                OptOrden.Checked = True
                ventarmazon = 1
                Exit For
            End If
            numifila += 1
        Next

        ' Any failure while getting the number shows its message and closes the session. Execution
        ' then falls through to the TxtOrden check below, not out of the method.
        Try
            Wikonex()
            cmdauxiliar = Nothing 'ESTE COMANDO SE USARA CONTINUAMENTE
            ' Integer output parameter that the numbering procedure fills with the new document
            ' number.
            caporden = New SqlParameter("@caporden", SqlDbType.Int, 0)

            ' Orders, credit orders and sales that carry an optical name all share the work-order
            ' sequence and the "ODT" prefix. Certificate, exam and plain-sale branches do not set
            ' acrom, so they keep whatever prefix it already held. ordtipo is set only for a plain
            ' sale.
            If OptOrden.Checked = True Or OptCredito.Checked = True Or (OptVenta.Checked = True And TxtOptica.Text.Trim() <> "-") Then
                acrom = "ODT"
                cmdauxiliar = New SqlCommand("sp_numerodeodt", mainframe)
            ElseIf OptCertificado.Checked = True Then
                cmdauxiliar = New SqlCommand("sp_numerodecrt", mainframe)
            ElseIf OptExam.Checked = True Then
                cmdauxiliar = New SqlCommand("sp_numerodeexa", mainframe)
            ElseIf OptVenta.Checked = True And TxtOptica.Text.Trim() = "-" Then
                cmdauxiliar = New SqlCommand("sp_numerodevta", mainframe)
                ordtipo = "Ord. Venta"
            End If

            ' If no option matched, cmdauxiliar is still Nothing here. This line then throws, and
            ' the Catch below shows the message.
            cmdauxiliar.CommandType = CommandType.StoredProcedure
            caporden.Direction = ParameterDirection.Output
            cmdauxiliar.Parameters.Add(caporden)
            cmdauxiliar.ExecuteNonQuery()
            LblNumorden.Text = String.Empty
            ' The output parameter is read only after ExecuteNonQuery, once the procedure has
            ' assigned it.
            LblNumorden.Text = caporden.Value.ToString

            TxtOrden.Clear()
            ' The document number is the prefix, a colon and the sequence value. For example,
            ' acrom "ODT" and a returned 125 give "ODT:125".
            TxtOrden.Text = acrom.Trim & ":" & LblNumorden.Text.Trim
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try

        ' An empty or "-" number means the numbering step produced nothing to register under, so
        ' Blanco is shown and the method ends.
        If TxtOrden.Text.Trim = String.Empty Or TxtOrden.Text.Trim = "-" Then
            Blanco()
            Exit Sub
        End If

        ' Empty prescription fields are replaced before any write so the procedures receive "-"
        ' instead of an empty string. Prism values (Valp) default to "0" and prism axes to "0°".
        If RxfodEsf.Text.Trim = String.Empty Then RxfodEsf.Text = "-"
        If RxfodCyl.Text.Trim = String.Empty Then RxfodCyl.Text = "-"
        If RxfodEje.Text.Trim = String.Empty Then RxfodEje.Text = "-"
        If RxfodAv.Text.Trim = String.Empty Then RxfodAv.Text = "-"

        If RxfoiEsf.Text.Trim = String.Empty Then RxfoiEsf.Text = "-"
        If RxfoiCyl.Text.Trim = String.Empty Then RxfoiCyl.Text = "-"
        If RxfoiEje.Text.Trim = String.Empty Then RxfoiEje.Text = "-"
        If RxfoiAv.Text.Trim = String.Empty Then RxfoiAv.Text = "-"

        If RxfDp.Text.Trim = String.Empty Then RxfDp.Text = "-"
        If RxfAdd.Text.Trim = String.Empty Then RxfAdd.Text = "-"
        If RxfAlt.Text.Trim = String.Empty Then RxfAlt.Text = "-"

        If RxfodValp.Text.Trim = String.Empty Then RxfodValp.Text = "0"
        If RxfoiValp.Text.Trim = String.Empty Then RxfoiValp.Text = "0"

        If RxfodEjep.Text.Trim = String.Empty Then RxfodEjep.Text = "0°"
        If RxfoiEjep.Text.Trim = String.Empty Then RxfoiEjep.Text = "0°"

        If RxfodBasep.Text.Trim = String.Empty Then RxfodBasep.Text = "-"
        If RxfoiBasep.Text.Trim = String.Empty Then RxfoiBasep.Text = "-"

        ' The same placeholder is applied to the history number and the frame and fitting
        ' measurements. The certificate and exam parameters below read these boxes directly.
        If TxtHistoria.Text.Trim = String.Empty Then TxtHistoria.Text = "-"
        If TxtNasceder.Text.Trim = String.Empty Then TxtNasceder.Text = "-"
        If TxtNasceizq.Text.Trim = String.Empty Then TxtNasceizq.Text = "-"

        If TxtNasleder.Text.Trim = String.Empty Then TxtNasleder.Text = "-"
        If TxtNasleizq.Text.Trim = String.Empty Then TxtNasleizq.Text = "-"

        If TxtAltcder.Text.Trim = String.Empty Then TxtAltcder.Text = "-"
        If TxtAltcizq.Text.Trim = String.Empty Then TxtAltcizq.Text = "-"

        If TxtAltmder.Text.Trim = String.Empty Then TxtAltmder.Text = "-"
        If TxtAltmizq.Text.Trim = String.Empty Then TxtAltmizq.Text = "-"

        If TxtInterce.Text.Trim = String.Empty Then TxtInterce.Text = "-"
        If TxtInterle.Text.Trim = String.Empty Then TxtInterle.Text = "-"
        If TxtPuente.Text.Trim = String.Empty Then TxtPuente.Text = "-"

        If TxtHbox.Text.Trim = String.Empty Then TxtHbox.Text = "-"
        If TxtVbox.Text.Trim = String.Empty Then TxtVbox.Text = "-"
        If TxtDiam.Text.Trim = String.Empty Then TxtDiam.Text = "-"

        If TxtPano.Text.Trim = String.Empty Then TxtPano.Text = "-"
        If TxtPanto.Text.Trim = String.Empty Then TxtPanto.Text = "-"
        If TxtVertice.Text.Trim = String.Empty Then TxtVertice.Text = "-"
        If TxtEspejo.Text.Trim = String.Empty Then TxtEspejo.Text = "-"

        ' A blank work status becomes "-". The frame check further down may still replace it with
        ' "NO SOLICITAR".
        If estaodt.Trim = "-" Or estaodt.Trim() = String.Empty Then
            estaodt = "-"
        End If

        ' The database copies of the totals are cleared here and filled only by the parse below.
        valorsubto = String.Empty : valordestos = String.Empty : valorbases = String.Empty : valorivas = String.Empty : valortotales = String.Empty : valorabono = String.Empty : saldo = String.Empty

        ' Empty or non-numeric totals stop here before any database write and before the groups
        ' are locked, and the register button is enabled again. Decimal.Parse follows the current
        ' culture, which matches the "0,00" comma format used throughout.
        Try
        valorsubto = Puntos(Decimal.Parse(TxtSubto.Text.Trim)) 'ESTA ES LA VARIBLE QUE VA A LA BASE DE DATOS
        valordestos = Puntos(Decimal.Parse(TxtDescu.Text.Trim)) 'AQUI ESTA LA VARIABLE QUE VA A LA BASE DE DATOS DEL DESCUENTO
        valorbases = Puntos(Decimal.Parse(TxtBase.Text.Trim)) 'ESTA ES LA VARIUABLE QUE VA A LA BASE DE DATOS PARA LA BASE
        valorivas = Puntos(Decimal.Parse(TxtIva.Text.Trim)) 'ESTA ES LA VARIBLE DEL IVA
        valortotales = Puntos(Decimal.Parse(TxtTotal.Text.Trim)) 'ESTO ES EL TOTAL A LA BASE DE DATOS
        valorabono = Puntos(Decimal.Parse(TxtRecibe.Text.Trim))
        saldo = Puntos(Decimal.Parse(TxtSaldo.Text.Trim))
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            BtnRegistrar.Enabled = True
            Exit Sub
        End Try

        ' The entry groups are locked only after every check and parse has passed. Nothing in this
        ' method enables them again, including when a database step below fails.
        GroupBox1.Enabled = False : GroupBox2.Enabled = False : GroupBox3.Enabled = False : GroupBox4.Enabled = False : GroupBox5.Enabled = False : GroupBox6.Enabled = False
        grpRxFi.Enabled = False : GroupBox7.Enabled = False : GroupBox8.Enabled = False : GroupBox17.Enabled = False

        'TERMINA DE CONVERTIR A PUNTOS PARA ENVIAR A LA BASE DE DATOS
        Try
            ' Every remaining write shares mainframe and this one Try. The first exception shows
            ' its message and skips all later steps. No SqlTransaction is used here, so steps
            ' already executed stay in the database.
            Wikonex() 'ABRIMOS LA CONECION  DE LA BASE DE DATOS
            ' The patient row is inserted only when nopacys is 1 and the cédula is not the literal
            ' compared here. Empty phones become "-" and a "-" history becomes "HS:0001" before
            ' the patient code is built.
            If nopacys = 1 And TxtCedula.Text.Trim <> "9999999999" Then
                If TxtTelef.Text.Trim = String.Empty Then TxtTelef.Text = "-"
                If TxtCelu.Text.Trim = String.Empty Then TxtCelu.Text = "-"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand("sp_patients", mainframe)
                cmdpaciente.CommandType = CommandType.StoredProcedure
                If TxtHistoria.Text.Trim = "-" Then TxtHistoria.Text = "HS:0001"
                ' The patient code is rebuilt only when it does not already start with "PC". The
                ' new code is "PC:" followed by what Codpaciente returns for the history text.
                If Mid(codipacy.Trim(), 1, 2) <> "PC" Then
                    codipacy = "PC:" & Codpaciente(TxtHistoria.Text.Trim())
                End If
                Wikonex()
                With cmdpaciente.Parameters
                    ' Mid from position 4 skips the "PC:" prefix and keeps up to five characters.
                    ' For example, "PC:00042" gives "00042".
                    .AddWithValue("@pctid", Mid(codipacy.Trim(), 4, 5)) '3
                    .AddWithValue("@pctcod", codipacy.Trim()) '4
                    .AddWithValue("@pctced", TxtCedula.Text.Trim) '8
                    .AddWithValue("@pctapel", "-") '13
                    .AddWithValue("@pctnom", "-")
                    .AddWithValue("@pctalia", TxtCliente.Text.Trim())
                    .AddWithValue("@pctfena", Now) '13
                    .AddWithValue("@pctciv", "-") '21
                    .AddWithValue("@pctgen", "-")
                    .AddWithValue("@pctmail", "-") '23
                    .AddWithValue("@pctdis", "-") '18
                    .AddWithValue("@pctciu", "-")
                    .AddWithValue("@pctprov", "-")
                    .AddWithValue("@pctreg", "-")
                    .AddWithValue("@pctocp", "-")
                    .AddWithValue("@pctprf", "-")
                    .AddWithValue("@pctdir", TxtDire.Text.Trim()) '26
                    .AddWithValue("@pcttela", "-")
                    .AddWithValue("@pcttelc", TxtCelu.Text.Trim()) '19
                    .AddWithValue("@pctvinc", "-")
                    .AddWithValue("@pctemp", "-")
                    .AddWithValue("@pctregpac", Now)
                    .AddWithValue("@pctestate", "NUEVO")
                    cmdpaciente.ExecuteNonQuery()
                End With
            End If

            ' Exact text test on the percentage label: only "0%" marks the order CANCELADO, and
            ' any other text, including an empty label, gives PENDIENTE.
            If LblPorce.Text.Trim = "0%" Then
                condiodt = "CANCELADO"
            Else
                condiodt = "PENDIENTE"
            End If

            ' Exams are left out of the order table. Every other document type writes an order row
            ' here.
            If OptOrden.Checked = True Or OptCredito.Checked = True Or OptCertificado.Checked = True Or OptVenta.Checked = True Then

                snarma = String.Empty
                ' Records whether the patient leaves a frame. When neither option is checked, "-"
                ' is stored.
                If OptArmS.Checked = True Then
                    snarma = "PACIENTE: DEJA ARMAZON"
                ElseIf OptArmN.Checked = True Then
                    snarma = "PACIENTE: NO DEJA ARMAZON"
                ElseIf OptArmN.Checked = False And OptArmS.Checked = False Then
                    snarma = "-"
                End If
                ' Finds the first row whose column 2 is "LENTES". If no row matches, caparmazon
                ' keeps the last row's category, or String.Empty for an empty grid, and the work
                ' status becomes "NO SOLICITAR".
                soloarmazon = 0
                caparmazon = String.Empty
                For Each filProductitos As DataGridViewRow In Me.DtgvProductos.Rows
                    caparmazon = Me.DtgvProductos.Rows(soloarmazon).Cells(2).Value
                    If caparmazon.Trim = "LENTES" Then
                        Exit For
                    Else
                        soloarmazon = soloarmazon + 1
                    End If
                Next

                If caparmazon.Trim <> "LENTES" Then
                    estaodt = "NO SOLICITAR"
                End If

                cmdordent = Nothing 'ESTE COMANDO SE USARA CONTINUAMENTE
                cmdordent = New SqlCommand("sp_ordentrabajo", mainframe)
                cmdordent.CommandType = CommandType.StoredProcedure
                With cmdordent.Parameters
                    .AddWithValue("@ordnum", TxtOrden.Text.Trim) '1
                    .AddWithValue("@ordtip", ordtipo.Trim())
                    .AddWithValue("@ordusr", TxtUsuario.Text.Trim())
                    .AddWithValue("@ordfec", Now) '5
                    .AddWithValue("@ordhora", Now.ToShortTimeString)
                    .AddWithValue("@ordhistory", TxtHistoria.Text.Trim)
                    .AddWithValue("@ordcodcli", codipacy.Trim) '11
                    .AddWithValue("@ordcedcli", TxtCedula.Text.Trim)
                    .AddWithValue("@ordvin", vinculo.Trim)
                    .AddWithValue("@ordprise", nomeprise.Trim)
                    .AddWithValue("@ordcedvin", opcionru.Trim)
                    .AddWithValue("@ordopt", TxtOptica.Text.Trim) '16
                    .AddWithValue("@ordfecex", DtpOptica.Value)
                    ' A certificate always stores "-" as its work status, overriding any value set
                    ' above, because the parameter is added only after this assignment.
                    If OptCertificado.Checked = True Then
                        estaodt = "-"
                    End If
                    .AddWithValue("@ordestado", estaodt.Trim)
                    .AddWithValue("@ordautoriza", autoriza.Trim)
                    .AddWithValue("@ordcondi", condiodt.Trim)
                    .AddWithValue("@ordtrabajo", "POR ENTREGAR")
                    .AddWithValue("@ordsnarma", snarma.Trim)
                    ' The barcode takes five characters from position 5, just after "ODT:". For
                    ' example, "ODT:125" gives "125", which is stored as "*125*".
                    .AddWithValue("@ordbarra", "*" & Mid(TxtOrden.Text.Trim(), 5, 5) & "*") '26
                    .AddWithValue("@ordnodt", "-") '27
                    .AddWithValue("@ordnusr", "-") '28
                    .AddWithValue("@ordnfec", "-") '29
                    .AddWithValue("@ordnhor", "-") '30        
                    .AddWithValue("@ordfecent", validardia) '32
                    ' The totals go in the text form produced by Puntos during the parse stage,
                    ' not as the decimals themselves.
                    .AddWithValue("@ordsubto", valorsubto) '33
                    .AddWithValue("@orddesc", valordestos) '34
                    .AddWithValue("@ordbase", valorbases)
                    .AddWithValue("@ordiva", valorivas)
                    .AddWithValue("@ordtotal", valortotales)
                    .AddWithValue("@ordabono", valorabono)
                    .AddWithValue("@ordsaldo", saldo)
                    '//SE AGREGA NUEVO CAMPO------------------------------------------________________________________________________------------------------___________________________
                    If ChkTraspaso.Checked = True Then
                        .AddWithValue("@ordobser", "TRASPASO DE ORDEN Nº " & TxtTraspaso.Text.Trim)
                    ElseIf ChkTraspaso.Checked = False Then
                        .AddWithValue("@ordobser", "-")
                    End If
                    'FORMA DE PAGOS 

                    If TxtDiferencia.Text.Trim = "0,00" Then
                        If TxtEfectivo.Text.Trim <> "0,00" Then
                            fpagos = "01"
                        ElseIf TxtCheque.Text.Trim <> "0,00" Or TxtTransfer.Text.Trim <> "0,00" Then
                            fpagos = "20"
                        ElseIf TxtTarCred.Text.Trim <> "0,00" Then
                            fpagos = "19"
                        ElseIf TxtTarDeb.Text.Trim <> "0,00" Then
                            fpagos = "16"
                        Else
                            fpagos = "01"
                        End If
                    Else
                        fpagos = "01"
                    End If

                    .AddWithValue("@ordfpago", fpagos.Trim)
                    .AddWithValue("@ordlocal", optlocal.Trim)

                End With
                cmdordent.ExecuteNonQuery()

                'AQUI CONDICIONAREMOS EL ENVIO DE DE ORDENES DE TRABAJO Y CERTIFICADOS MEDICOS
                If OptOrden.Checked = True Or OptCredito.Checked = True Or OptVenta.Checked = True And TxtOptica.Text.Trim() <> "-" Then
                    ' Empty lens stock references are sent as "-".
                    If lenbodeA.Trim = String.Empty Then lenbodeA = "-" 'PENDIENTE LOS COLOCAREMOS HASTA HACER EL CERTIFICADO 
                    If lenbodeB.Trim = String.Empty Then lenbodeB = "-" 'PENDIENTE LOS COLOCAREMOS HASTA HACER EL CERTIFICADO

                    'AQUI SE GUARDA EL CERTIFICADO SE GUARDA CUANDO TENGA OPTICA
                    cmdordent = Nothing 'ESTE COMANDO SE USARA CONTINUAMENTE
                    cmdordent = New SqlCommand("sp_certificadomed", mainframe)
                    cmdordent.CommandType = CommandType.StoredProcedure

                    With cmdordent.Parameters
                        .AddWithValue("@odtmednum", TxtOrden.Text.Trim) '1
                        .AddWithValue("@odtmedtipo", tipmedi.Trim)
                        ' tipmedi decides which parameter set gets the prescription. Distance uses
                        ' the names without the trailing "c", near uses the "c" names, and "Lejana
                        ' y Cercana" fills both with the same mp values. If tipmedi matches none
                        ' of the three tests, none of these ten parameters are added at all.
                        If tipmedi.Trim = "Visión Lejana" Or tipmedi.Trim = "Multifocal" Then
                            .AddWithValue("@odtmedrxfodesf", mpodesf.Trim) '4
                            .AddWithValue("@odtmedrxfodcyl", mpodcyl.Trim)
                            .AddWithValue("@odtmedrxfodesfc", "-")
                            .AddWithValue("@odtmedrxfodcylc", "-")
                            .AddWithValue("@odtmedrxfodinv", lenbodeA.Trim)
                            .AddWithValue("@odtmedrxfoiesf", mpoiesf.Trim) '9
                            .AddWithValue("@odtmedrxfoicyl", mpoicyl.Trim)
                            .AddWithValue("@odtmedrxfoiesfc", "-")
                            .AddWithValue("@odtmedrxfoicylc", "-")
                            .AddWithValue("@odtmedrxfoiinv", lenbodeB.Trim) '13
                        ElseIf tipmedi.Trim = "Visión Cercana" Then
                            .AddWithValue("@odtmedrxfodesfc", mpodesf.Trim) '4
                            .AddWithValue("@odtmedrxfodcylc", mpodcyl.Trim)
                            .AddWithValue("@odtmedrxfodesf", "-")
                            .AddWithValue("@odtmedrxfodcyl", "-")
                            .AddWithValue("@odtmedrxfodinv", lenbodeA.Trim)
                            .AddWithValue("@odtmedrxfoiesfc", mpoiesf.Trim) '9
                            .AddWithValue("@odtmedrxfoicylc", mpoicyl.Trim)
                            .AddWithValue("@odtmedrxfoiesf", "-")
                            .AddWithValue("@odtmedrxfoicyl", "-")
                            .AddWithValue("@odtmedrxfoiinv", lenbodeB.Trim) '13
                        ElseIf tipmedi.Trim = "Lejana y Cercana" Then
                            .AddWithValue("@odtmedrxfodesf", mpodesf.Trim) '4
                            .AddWithValue("@odtmedrxfodcyl", mpodcyl.Trim)
                            .AddWithValue("@odtmedrxfodesfc", mpodesf.Trim)
                            .AddWithValue("@odtmedrxfodcylc", mpodcyl.Trim)
                            .AddWithValue("@odtmedrxfodinv", lenbodeA.Trim)
                            .AddWithValue("@odtmedrxfoiesf", mpoiesf.Trim) '9
                            .AddWithValue("@odtmedrxfoicyl", mpoicyl.Trim)
                            .AddWithValue("@odtmedrxfoiesfc", mpoiesf.Trim)
                            .AddWithValue("@odtmedrxfoicylc", mpoicyl.Trim)
                            .AddWithValue("@odtmedrxfoiinv", lenbodeB.Trim) '13
                        End If
                        ' Axis and addition come from the mp fields. Acuity, prism, DP, height and
                        ' fitting values come straight from the boxes filled with placeholders
                        ' earlier.
                        .AddWithValue("@odtmedrxfodeje", mpodeje.Trim)
                        .AddWithValue("@odtmedrxfodav", RxfodAv.Text.Trim) '15
                        .AddWithValue("@odtmedrxfodavc", RxfodAvc.Text.Trim)
                        .AddWithValue("@odtmedrxfodvalp", RxfodValp.Text.Trim)
                        .AddWithValue("@odtmedrxfodejep", RxfodEjep.Text.Trim)
                        .AddWithValue("@odtmedrxfodbasep", RxfodBasep.Text.Trim)
                        .AddWithValue("@odtmedrxfoieje", mpoieje.Trim) '20
                        .AddWithValue("@odtmedrxfoiav", RxfoiAv.Text.Trim) '15
                        .AddWithValue("@odtmedrxfoiavc", RxfoiAvc.Text.Trim)
                        .AddWithValue("@odtmedrxfoivalp", RxfoiValp.Text.Trim)
                        .AddWithValue("@odtmedrxfoiejep", RxfoiEjep.Text.Trim)
                        .AddWithValue("@odtmedrxfoibasep", RxfoiBasep.Text.Trim)
                        .AddWithValue("@odtmedrxfdp", RxfDp.Text.Trim) '26
                        .AddWithValue("@odtmedrxfalt", RxfAlt.Text.Trim)
                        .AddWithValue("@odtmedrxfadd", mpadd.Trim)
                        .AddWithValue("@odtmednasleder", TxtNasleder.Text.Trim) '29
                        .AddWithValue("@odtmednasceder", TxtNasceder.Text.Trim) '30
                        .AddWithValue("@odtmedaltmder", TxtAltmder.Text.Trim)
                        .AddWithValue("@odtmedaltcder", TxtAltcder.Text.Trim)
                        .AddWithValue("@odtmednasleizq", TxtNasleizq.Text.Trim) '35
                        .AddWithValue("@odtmednasceizq", TxtNasceizq.Text.Trim)
                        .AddWithValue("@odtmedaltmizq", TxtAltmizq.Text.Trim)
                        .AddWithValue("@odtmedaltcizq", TxtAltcizq.Text.Trim)
                        .AddWithValue("@odtmedinterle", TxtInterle.Text.Trim)
                        .AddWithValue("@odtmedinterce", TxtInterce.Text.Trim) '39
                        .AddWithValue("@odtmedpuente", TxtPuente.Text.Trim)
                        .AddWithValue("@odtmedhbox", TxtHbox.Text.Trim)
                        .AddWithValue("@odtmedvbox", TxtVbox.Text.Trim)
                        .AddWithValue("@odtmeddiam", TxtDiam.Text.Trim) '43
                        .AddWithValue("@odtmedpano", TxtPano.Text.Trim) '44
                        .AddWithValue("@odtmedpanto", TxtPanto.Text.Trim)
                        .AddWithValue("@odtmedvertice", TxtVertice.Text.Trim)
                        .AddWithValue("@odtmedespejo", TxtEspejo.Text.Trim)
                        '----AQUI ES DONDE QEUDA EL ORDEN DE LOS LENTES
                        .AddWithValue("@odtmedlcodma2", TxtLCodma2.Text.Trim) '47'48-49-50
                        .AddWithValue("@odtmedlcodmb2", TxtLCodmb2.Text.Trim) '51-52-53-54
                        .AddWithValue("@odtmedlcodmc2", TxtLCodmc2.Text.Trim) '55-56-57-58
                        .AddWithValue("@odtmedlcodmd2", TxtLCodmd2.Text.Trim) '59-60-61-62
                        .AddWithValue("@odtmedlcodme2", TxtLCodme2.Text.Trim) '63-64-65-66
                        .AddWithValue("@odtmedlcodmf2", TxtLCodmf2.Text.Trim) '67-68-69-70
                        .AddWithValue("@odtmedlcodmg2", TxtLCodmg2.Text.Trim) '71-72-73-74
                        .AddWithValue("@odtmedlcodmh2", TxtLCodmh2.Text.Trim) '75-76-77-78
                        .AddWithValue("@odtmedlcoima2", TxtLCoima2.Text.Trim) '79-80-81-82
                        .AddWithValue("@odtmedlcoimb2", TxtLCoimb2.Text.Trim) '83-84-85-86
                        .AddWithValue("@odtmedlcoimc2", TxtLCoimc2.Text.Trim) '87-88-89-90
                        .AddWithValue("@odtmedlcoimd2", TxtLCoimd2.Text.Trim) '91-92-93-94
                        .AddWithValue("@odtmedlcoime2", TxtLCoime2.Text.Trim) '95-96-97-98
                        .AddWithValue("@odtmedlcoimf2", TxtLCoimf2.Text.Trim) '99-100-101-102
                        .AddWithValue("@odtmedlcoimg2", TxtLCoimg2.Text.Trim) '103-104-105-106
                        .AddWithValue("@odtmedlcoimh2", TxtLCoimh2.Text.Trim) '107-108-109-110
                        '------AQUI TERMINA--------------------------------------
                        .AddWithValue("@odtmedrxfestado", "-") '50    
                    End With
                    ' The parameters are always built, but the certificate is executed only when
                    ' ventarmazon is 0. A frame row found during validation sets it to 1.
                    If ventarmazon = 0 Then
                        cmdordent.ExecuteNonQuery()
                    End If
                End If


                'AQUI TERMINA LA ORDEN DE TRABAJO O CERTIFICADO DIFERENTE A LA OPTICA

            End If

            ' An exam record is written only for a real optical name: not empty and not "-". Its
            ' history number is fixed at "HS:0001" and its prism fields at "-", whatever the form
            ' holds.
            If TxtOptica.Text.Trim() <> String.Empty Then
                If TxtOptica.Text.Trim() <> "-" Then

                    If RxfDp.Text.Trim = String.Empty Then RxfDp.Text = "-"

                    cmdexamen = Nothing 'ESTE COMANDO SE USARA CONTINUAMENTE
                    cmdexamen = New SqlCommand("sp_exarxan", mainframe)
                    cmdexamen.CommandType = CommandType.StoredProcedure

                    With cmdexamen.Parameters
                        .AddWithValue("@rxacodpaci", codipacy.Trim)
                        .AddWithValue("@rxanumisto", "HS:0001")
                        .AddWithValue("@rxaodesf", RxfodEsf.Text.Trim)
                        .AddWithValue("@rxaodcyl", RxfodCyl.Text.Trim)
                        .AddWithValue("@rxaodeje", RxfodEje.Text.Trim)
                        .AddWithValue("@rxaodav", RxfodAv.Text.Trim)
                        .AddWithValue("@rxaodavc", RxfodAvc.Text.Trim)
                        .AddWithValue("@rxaoiesf", RxfoiEsf.Text.Trim)
                        .AddWithValue("@rxaoicyl", RxfoiCyl.Text.Trim)
                        .AddWithValue("@rxaoieje", RxfoiEje.Text.Trim)
                        .AddWithValue("@rxaoiav", RxfoiAv.Text.Trim)
                        .AddWithValue("@rxaoiavc", RxfoiAvc.Text.Trim)
                        .AddWithValue("@rxaaoav", "-")
                        .AddWithValue("@rxaaoavc", "-")
                        .AddWithValue("@rxadp", RxfDp.Text.Trim)
                        .AddWithValue("@rxaalt", RxfAlt.Text.Trim)
                        .AddWithValue("@rxaadd", RxfAdd.Text.Trim)
                        .AddWithValue("@rxaobs", TxtOptica.Text.Trim)
                        .AddWithValue("@rxaodvalp", "-")
                        .AddWithValue("@rxaodejep", "-")
                        .AddWithValue("@rxaodbasep", "-")
                        .AddWithValue("@rxaoivalp", "-")
                        .AddWithValue("@rxaoiejep", "-")
                        .AddWithValue("@rxaoibasep", "-")
                    End With
                    cmdexamen.ExecuteNonQuery()
                End If
            End If

            ' One Genpaymentinc call is made for each payment box whose text is not exactly
            ' "0,00". The amount is passed as the box text, together with the prefix, user,
            ' document number and method label.
            If TxtEfectivo.Text.Trim <> "0,00" Then 'SI EL EFECTIVO ES CERO ENTONCESS NO ACTUALIZAMOS EL MAIN CAJA
                Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtOrden.Text.Trim, "EFECTIVO", TxtEfectivo.Text.Trim)
            End If
            If TxtCheque.Text.Trim <> "0,00" Then 'SI EL CHEQUE ES CERO ENTONCESS NO ACTUALIZAMOS EL MAIN CAJA
                Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtOrden.Text.Trim, "CHEQUES", TxtCheque.Text.Trim)
            End If
            If TxtTarCred.Text.Trim <> "0,00" Then
                Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtOrden.Text.Trim, "TAR. CREDITO", TxtTarCred.Text.Trim)
            End If
            If TxtTarDeb.Text.Trim <> "0,00" Then
                Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtOrden.Text.Trim, "TAR. DEBITO", TxtTarDeb.Text.Trim)
            End If
            If TxtTransfer.Text.Trim <> "0,00" Then
                Genpaymentinc(acrom.Trim, TxtUsuario.Text.Trim, TxtOrden.Text.Trim, "TRANSFERENCIA", TxtTransfer.Text.Trim)
            End If

            ' The payment-detail step is given the document, patient, user and today's date as a
            ' year-month-day string, and it runs whether or not any payment call was made.
            cmdordenpgd = Nothing
            cmdordenpgd = New SqlCommand("sp_updpaydetodt", mainframe)
            cmdordenpgd.CommandType = CommandType.StoredProcedure
            With cmdordenpgd.Parameters
                .AddWithValue("@tdetpgdoc", acrom.Trim)
                .AddWithValue("@tdetpgdocu", TxtOrden.Text.Trim)
                .AddWithValue("@tdetpgpacy", codipacy.Trim)
                .AddWithValue("@tdetpgusr", TxtUsuario.Text.Trim)
                .AddWithValue("@tdetpgfecha", Format(Now, "yyyy-MM-dd"))
            End With
            cmdordenpgd.ExecuteNonQuery()

            'AQUI VAMOS A GARANTIZAR UN VALOR TOTAL DE BASE EN LA TABLA TEMPORAL
            veritemsdet = New Decimal
            vertotalbase = New Decimal
            For Each plusitemsdet As DataGridViewRow In DtgvProductos.Rows
                veritemsdet += Decimal.Parse(plusitemsdet.Cells(13).Value)
            Next
            vertotalbase = Decimal.Parse(TxtSubto.Text.Trim())
            '---ESTAS LINEAS DE CODIGO GARANTIZAN EL VALOR TOTAL ORIGINAL
            If veritemsdet < vertotalbase Then
                veritemsdet = Decimal.Parse(DtgvProductos.Rows(0).Cells(8).Value) + 0.01D
                capcodeprodus = DtgvProductos.Rows(0).Cells(4).Value
                capcodelado = Me.DtgvProductos.Rows(0).Cells(15).Value
                textauxiliar = String.Empty
                ' The temp row is found by product code (column 4) and side (column 15) of the
                ' first grid row.
                textauxiliar = "UPDATE dbo.tbdsVtaTemp SET vtmptotal=@vtmptotal WHERE vtmpcode=@vtmpcode AND vtmplado=@vtmplado"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@vtmptotal", Puntos(veritemsdet))
                cmdauxiliar.Parameters.AddWithValue("@vtmpcode", capcodeprodus.Trim)
                cmdauxiliar.Parameters.AddWithValue("@vtmplado", capcodelado.Trim)
                cmdauxiliar.ExecuteNonQuery()

            ElseIf veritemsdet > vertotalbase Then
                veritemsdet = Decimal.Parse(DtgvProductos.Rows(0).Cells(8).Value) - 0.01D
                capcodeprodus = DtgvProductos.Rows(0).Cells(4).Value
                capcodelado = Me.DtgvProductos.Rows(0).Cells(15).Value
                textauxiliar = String.Empty
                textauxiliar = "UPDATE dbo.tbdsVtaTemp SET vtmptotal=@vtmptotal WHERE vtmpcode=@vtmpcode AND vtmplado=@vtmplado"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@vtmptotal", Puntos(veritemsdet))
                cmdauxiliar.Parameters.AddWithValue("@vtmpcode", capcodeprodus.Trim)
                cmdauxiliar.Parameters.AddWithValue("@vtmplado", capcodelado.Trim)
                cmdauxiliar.ExecuteNonQuery()
            End If

            capfila = 0
            ' A blank observation is stored as "-".
            If TxtObserva.Text.Trim = String.Empty Then
                TxtObserva.Text = "-"
            End If

            ' The detail procedure is keyed by user and order number, so it runs only after the
            ' order row written above.
            cmddetalle = Nothing
            cmddetalle = New SqlCommand("sp_orddetalle", mainframe)
            cmddetalle.CommandType = CommandType.StoredProcedure
            With cmddetalle.Parameters
                .AddWithValue("@nomchief", TxtUsuario.Text.Trim())
                .AddWithValue("@numorde", TxtOrden.Text.Trim())
                .AddWithValue("@observa", TxtObserva.Text.Trim())
            End With
            cmddetalle.ExecuteNonQuery()

            ' Stock deduction for this user's items at the current location, before the frame
            ' kardex entries are written.
            cmdstockdown = Nothing
            cmdstockdown = New SqlCommand("sp_downstock", mainframe)
            cmdstockdown.CommandType = CommandType.StoredProcedure
            With cmdstockdown.Parameters
                .AddWithValue("@codechief", TxtUsuario.Text.Trim())
                .AddWithValue("@local", optlocal.Trim)
            End With
            cmdstockdown.ExecuteNonQuery()

            textproducto = String.Empty
            capstock = 0
            numfila = 0

            ' Only rows whose column 2 is exactly "ARMAZONES" count here; the dotted variant
            ' accepted during validation is skipped. Stock is read by code, brand (column 17) and
            ' location after sp_downstock has run. If no stock row exists, Read returns False and
            ' the field access throws into the Catch.
            For Each filplus As DataGridViewRow In DtgvProductos.Rows
                If Trim(DtgvProductos.Rows(numfila).Cells(2).Value) = "ARMAZONES" Then
                    capcodeprodus = DtgvProductos.Rows(numfila).Cells(4).Value
                    capmarka = DtgvProductos.Rows(numfila).Cells(17).Value
                    textauxiliar = String.Empty
                    textauxiliar = "SELECT prdscanti FROM dbo.tbdsProdStock WHERE prdscode=@prdscode AND prdsmarca=@prdsmarca AND prdslocal=@prdslocal"
                    cmdauxiliar = Nothing
                    cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                    cmdauxiliar.Parameters.AddWithValue("@prdscode", capcodeprodus.Trim)
                    cmdauxiliar.Parameters.AddWithValue("@prdsmarca", capmarka.Trim)
                    cmdauxiliar.Parameters.AddWithValue("@prdslocal", optlocal.Trim)
                    lectorauxiliar = cmdauxiliar.ExecuteReader
                    lectorauxiliar.Read()
                    capstock = lectorauxiliar("prdscanti")
                    ' The reader is closed before the kardex command runs, because the connection
                    ' cannot run another command while a reader is open on it.
                    lectorauxiliar.Close()

                    cmdkardex = Nothing
                    cmdkardex = New SqlCommand("sp_kardexin", mainframe)
                    cmdkardex.CommandType = CommandType.StoredProcedure
                    With cmdkardex.Parameters
                        .AddWithValue("@krdfec", Now)
                        .AddWithValue("@krdlocal", optlocal.Trim)
                        .AddWithValue("@krddocu", TxtOrden.Text.Trim())
                        .AddWithValue("@krdmarca", capmarka.Trim())
                        ' A frame leaves stock as one unit out and none in. The group is the first
                        ' character of the code: "A123" gives "A".
                        .AddWithValue("@krdgrupo", Mid(capcodeprodus.Trim, 1, 1))
                        .AddWithValue("@krdcode", capcodeprodus.Trim())
                        .AddWithValue("@krding", "0")
                        .AddWithValue("@krdegr", "1")
                        .AddWithValue("@krdtotal", capstock)
                    End With
                    cmdkardex.ExecuteNonQuery()
                End If
                numfila = numfila + 1
            Next

            numfila = 0
            ' Treated-lens rows reduce the matching warehouse stock. Column 16 "SI." means
            ' ANTIREFLEJO and "SI*" means SMART BLUE. Column 15 picks the right or left eye sphere
            ' and cylinder. Rows with any other value in either column are passed over.
            For Each filaprod As DataGridViewRow In DtgvProductos.Rows
                If Trim(DtgvProductos.Rows(numfila).Cells(16).Value) = "SI." Then 'ES ANTIREFLEJOS
                    If Trim(DtgvProductos.Rows(numfila).Cells(15).Value) = "DERECHO" Then 'PARA EL LADO DERECHO
                        cmdstockdown = Nothing
                        cmdstockdown = New SqlCommand("sp_downbodega", mainframe)
                        cmdstockdown.CommandType = CommandType.StoredProcedure
                        With cmdstockdown.Parameters
                            .AddWithValue("@bdgprotb", "ANTIREFLEJO")
                            .AddWithValue("@bdgesfb", RxfodEsf.Text.Trim())
                            .AddWithValue("@bdgcylb", RxfodCyl.Text.Trim())
                        End With
                        cmdstockdown.ExecuteNonQuery()
                    ElseIf Trim(DtgvProductos.Rows(numfila).Cells(15).Value) = "IZQUIERDO" Then 'PARA EL LADO IZQUIERDO
                        cmdstockdown = Nothing
                        cmdstockdown = New SqlCommand("sp_downbodega", mainframe)
                        cmdstockdown.CommandType = CommandType.StoredProcedure
                        With cmdstockdown.Parameters
                            .AddWithValue("@bdgprotb", "ANTIREFLEJO")
                            .AddWithValue("@bdgesfb", RxfoiEsf.Text.Trim())
                            .AddWithValue("@bdgcylb", RxfoiCyl.Text.Trim())
                        End With
                        cmdstockdown.ExecuteNonQuery()
                    End If
                ElseIf Trim(DtgvProductos.Rows(numfila).Cells(16).Value) = "SI*" Then 'ES SMART BLUE
                    If Trim(DtgvProductos.Rows(numfila).Cells(15).Value) = "DERECHO" Then 'PARA EL LADO DERECHO
                        cmdstockdown = Nothing
                        cmdstockdown = New SqlCommand("sp_downbodega", mainframe)
                        cmdstockdown.CommandType = CommandType.StoredProcedure
                        With cmdstockdown.Parameters
                            .AddWithValue("@bdgprotb", "SMART BLUE")
                            .AddWithValue("@bdgesfb", RxfodEsf.Text.Trim())
                            .AddWithValue("@bdgcylb", RxfodCyl.Text.Trim())
                        End With
                        cmdstockdown.ExecuteNonQuery()
                    ElseIf Trim(DtgvProductos.Rows(numfila).Cells(15).Value) = "IZQUIERDO" Then 'PARA EL LADO IZQUIERDO
                        cmdstockdown = Nothing
                        cmdstockdown = New SqlCommand("sp_downbodega", mainframe)
                        cmdstockdown.CommandType = CommandType.StoredProcedure
                        With cmdstockdown.Parameters
                            .AddWithValue("@bdgprotb", "SMART BLUE")
                            .AddWithValue("@bdgesfb", RxfoiEsf.Text.Trim())
                            .AddWithValue("@bdgcylb", RxfoiCyl.Text.Trim())
                        End With
                        cmdstockdown.ExecuteNonQuery()
                    End If
                End If
                numfila = numfila + 1
            Next

            ' Runs for every document type. The refill below is skipped for certificates.
            cmdordenti = Nothing 'Este procedimiento limpia la tabla temporal y la deja lista 
            cmdordenti = New SqlCommand("sp_printtempo", mainframe)
            cmdordenti.CommandType = CommandType.StoredProcedure
            cmdordenti.Parameters.AddWithValue("@odtdetord", TxtOrden.Text.Trim())
            cmdordenti.ExecuteNonQuery()

            If OptCertificado.Checked = False Then

                cmdordenti = Nothing 'PONEMOS LOS PRODUCTOS EN LA TABLA TEMPORAL PARA EL PRINT
                cmdordenti = New SqlCommand("sp_llenarprint", mainframe)
                cmdordenti.CommandType = CommandType.StoredProcedure
                With cmdordenti.Parameters
                    .AddWithValue("@numorden", TxtOrden.Text.Trim())
                    .AddWithValue("@codechief", TxtUsuario.Text.Trim())
                End With
                cmdordenti.ExecuteNonQuery()

            End If

            ' Reached only when every write above succeeded. Printing is enabled and exit is
            ' disabled so the new document is printed before the form is left.
            Ingresos()
            BtnPrinter.Enabled = True
            BtnSalir.Enabled = False
        Catch ex As Exception
            ' Any database failure lands here with the groups still locked. BtnPrinter stays as it
            ' was and the session is closed.
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try

    End Sub
End Class
