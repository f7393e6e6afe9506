' Loads a patient into the work-order form when the patient button is clicked. The last eight
' characters of the patient box decide whether this is a registered patient or a free-text client.
' For a registered code it fills the personal fields from Datapatientes and, when a history number
' is present, reads lens values, the examiner and contact-lens data. It then enables panels by
' ordtipo and opcexout, opens FrmObservar when a stored message exists for the code, and flags a
' birthday month through descumple. The form-level command and reader fields are reused, so each
' reader is closed before the next command runs.
Imports System.Data.SqlClient
Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every step reads or writes form-level state, so the order below matters: codipacy is set
    ''' first, and the message query near the end reuses it.
    ''' </summary>
    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        GroupBox2.Enabled = False
        GroupBox18.Enabled = False

        codipacy = String.Empty
        ' Right keeps at most the last 8 characters, so text such as "ANA ROJAS - PC000123" yields
        ' "PC000123"; shorter text is kept whole.
        codipacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
        TxtCedula.TextAlign = HorizontalAlignment.Center
        TxtDire.TextAlign = HorizontalAlignment.Center
        TxtCity.TextAlign = HorizontalAlignment.Center
        Label65.Visible = False
        PictureBox4.Visible = True
        PictureBox5.Visible = True

        GroupBox4.Enabled = False
        Label4.Visible = True
        Label5.Visible = True
        TxtFecnac.Visible = True
        TxtEdad.Visible = True
        TxtCliente.Visible = False
        ' Text whose last eight characters do not begin with "PC" is treated as an unregistered
        ' client in the Else branch below.
        If Mid(codipacy.Trim, 1, 2) = "PC" Then
            ' The only way to fail this length check is a whole trimmed entry shorter than 8
            ' characters that still starts with "PC".
            If Len(codipacy.Trim) = 8 Then
                datapatient = Datapatientes(codipacy.Trim)
                ' Datapatient is read by position; indexes 10 and 11 are not used here.
                TxtCedula.Text = datapatient(0)
                TxtFecnac.Text = datapatient(1)
                TxtDire.Text = datapatient(2)
                TxtCity.Text = datapatient(3)
                TxtProv.Text = datapatient(4)
                TxtTelef.Text = datapatient(5)
                TxtCelu.Text = datapatient(6)
                TxtLutraba.Text = datapatient(7)
                TxtOcupa.Text = datapatient(8)
                TxtProfe.Text = datapatient(9)
                TxtMail.Text = datapatient(12)
                ' Agreement data is loaded only for the credit or certificate order options.
                If OptCredito.Checked = True Or OptCertificado.Checked = True Then
                    Cargarconvenio()
                End If
                exaexterno = 0
                ' Measurements are loaded for every value of opcpresu except 1.
                If opcpresu <> 1 Then
                    Medidas()
                End If
                Try
                    Wikonex()
                    ' All four exam queries are skipped when no history number is entered, leaving
                    ' those fields as they were.
                    If TxtHistoria.Text.Trim <> String.Empty Then
                        textauxiliar = String.Empty
                        textauxiliar = "SELECT exalenod, exalenodl FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codipacy AND exanumisto=@historia"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@codipacy", codipacy.Trim)
                        cmdauxiliar.Parameters.AddWithValue("@historia", TxtHistoria.Text.Trim)
                        lectorauxiliar = cmdauxiliar.ExecuteReader
                        ' Each row overwrites the text, so the last row read wins; with no rows
                        ' the box keeps its previous value.
                        Do While lectorauxiliar.Read = True
                            TxtLender.Text = lectorauxiliar("exalenod") & " // " & lectorauxiliar("exalenodl")
                        Loop
                        lectorauxiliar.Close()
                        textauxiliar = String.Empty
                        textauxiliar = "SELECT exalenoi, exalenoil FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codipacy AND exanumisto=@historia"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@codipacy", codipacy.Trim)
                        cmdauxiliar.Parameters.AddWithValue("@historia", TxtHistoria.Text.Trim)
                        lectorauxiliar = cmdauxiliar.ExecuteReader
                        Do While lectorauxiliar.Read = True
                            TxtLenIzq.Text = lectorauxiliar("exalenoi") & " // " & lectorauxiliar("exalenoil")
                        Loop
                        lectorauxiliar.Close()
                        textauxiliar = String.Empty
                        ' This query filters by patient only, in ascending exanumisto order, so
                        ' after the loop the label holds the examiner of the highest history
                        ' number.
                        textauxiliar = "SELECT exausr FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codipacy ORDER BY exanumisto ASC"
                        cmdauxiliar = Nothing
                        cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
                        cmdauxiliar.Parameters.AddWithValue("@codipacy", codipacy.Trim)
                        lectorauxiliar = cmdauxiliar.ExecuteReader
                        Do While lectorauxiliar.Read = True
                            LblOptometra.Text = lectorauxiliar("exausr")
                        Loop
                        lectorauxiliar.Close()
                        textexamen = String.Empty
                        ' There is no ORDER BY here, so when a patient has several contact-lens
                        ' rows, the row that ends up in the boxes depends on the order in which
                        ' the server returns them.
                        textexamen = "SELECT ktmpdld, ktmcbld, ktmdimld, ktmdisld, ktmeeld, ktmmatd, ktmcold, ktmotrd, ktmpdli, ktmcbli, ktmdimli, ktmdisli, 
                                 ktmeeli, ktmmati, ktmcoli, ktmotri FROM dbo.tbdsExaLentecon WHERE ktmcodpaci=@codipacy"
                        cmdexamen = Nothing
                        cmdexamen = New SqlClient.SqlCommand(textexamen, mainframe)
                        cmdexamen.Parameters.AddWithValue("@codipacy", codipacy.Trim)
                        lectorexamen = cmdexamen.ExecuteReader
                        Do While lectorexamen.Read = True
                            TxtLCodma2.Text = lectorexamen("ktmpdld")
                            TxtLCodmb2.Text = lectorexamen("ktmcbld")
                            TxtLCodmc2.Text = lectorexamen("ktmdimld")
                            TxtLCodmd2.Text = lectorexamen("ktmdisld")
                            ' "ktmEEld" still matches the selected "ktmeeld", because
                            ' SqlDataReader name lookup falls back to a case-insensitive match.
                            TxtLCodme2.Text = lectorexamen("ktmEEld")
                            TxtLCodmf2.Text = lectorexamen("ktmmatd")
                            TxtLCodmg2.Text = lectorexamen("ktmcold")
                            TxtLCodmh2.Text = lectorexamen("ktmotrd")
                            TxtLCoima2.Text = lectorexamen("ktmpdli")
                            TxtLCoimb2.Text = lectorexamen("ktmcbli")
                            TxtLCoimc2.Text = lectorexamen("ktmdimli")
                            TxtLCoimd2.Text = lectorexamen("ktmdisli")
                            TxtLCoime2.Text = lectorexamen("ktmEEli")
                            TxtLCoimf2.Text = lectorexamen("ktmmati")
                            TxtLCoimg2.Text = lectorexamen("ktmcoli")
                            TxtLCoimh2.Text = lectorexamen("ktmotri")
                        Loop
                        lectorexamen.Close()
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If IsDBNull(mainframe) = False Then
                        Wikclose()
                    End If
                End Try
            Else
                ' This branch clears the entry, disables the button and exits, so none of the
                ' panel, message or birthday steps below run.
                Nocliente()
                BtnPaciente.Enabled = False
                TxtPaciente.Clear()
                TxtPaciente.Focus()
                Exit Sub
            End If
        Else
            ' For a free-text client, exaexterno becomes 1 and the typed text is copied to
            ' TxtCliente; codipacy still holds its last eight characters for the message lookup
            ' below.
            Nopacientedos()
            exaexterno = 1
            TxtCliente.Text = TxtPaciente.Text.Trim
            TxtCedula.Focus()
        End If
        ' Any other ordtipo leaves the panels as set above, with GroupBox4 still disabled.
        If ordtipo = "Ord. Trabajo" Or ordtipo = "Ord. Crédito" Then
            GroupBox4.Enabled = True
            GroupBox5.Enabled = True
            GroupBox6.Enabled = True
            grpRxFi.Enabled = True
        ElseIf ordtipo = "Certificado" Then
            GroupBox4.Enabled = True
            GroupBox5.Enabled = True
            GroupBox6.Enabled = False
            GroupBox7.Enabled = True
            Label22.Enabled = False
            OptArmN.Enabled = False
            OptArmS.Enabled = False
            grpRxFi.Enabled = True
        End If

        If opcexout = 0 Then
            If OptOrden.Checked = True Or OptVenta.Checked = True Then
                TxtNomvinc.Clear()
                TxtNomvinc.ReadOnly = True
                TxtNomvinc.Visible = True
                CmbEmprevin.SelectedIndex = -1
                CmbEmprevin.Enabled = False
                BtnVinculo.Enabled = False
            ElseIf OptCredito.Checked = True Or OptCertificado.Checked = True Then
                ChkVinculo.Checked = False
                ChkVinculo.Enabled = True
                TxtNomvinc.Clear()
                TxtNomvinc.ReadOnly = True
                TxtNomvinc.Visible = True
                ' The last 10 characters of the patient text are dropped; for "ANA ROJAS -
                ' PC000123" (20 characters) Mid keeps "ANA ROJAS ", then " / " and the ID are
                ' appended. Math.Max keeps the length from going negative, which Mid would reject.
                TxtNomvinc.Text = Mid(TxtPaciente.Text.Trim, 1, Math.Max(0, Len(TxtPaciente.Text.Trim) - 10)) + " / " + TxtCedula.Text.Trim
                CmbEmprevin.SelectedIndex = -1
                CmbEmprevin.Enabled = False
                BtnVinculo.Enabled = False
            End If
        ElseIf opcexout = 1 Then
            ChkVinculo.Enabled = False
            CmbEmprevin.SelectedIndex = -1
            CmbEmprevin.Enabled = False
            TxtNomvinc.Clear()
            TxtNomvinc.ReadOnly = True
            BtnVinculo.Enabled = False
            GroupBox6.Enabled = False
            GroupBox5.Enabled = True
            BtnOptica.Enabled = False
            TxtOptica.Clear()
            TxtOptica.Focus()
        End If
        Try
            Wikonex()
            textauxiliar = String.Empty
            mensaje = String.Empty
            mesapacy = String.Empty
            ' If several message rows match, the last one read supplies both texts.
            textauxiliar = "SELECT * FROM dbo.tbdsMensajes WHERE msjcode=@codipacy"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@codipacy", codipacy.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            Do While lectorauxiliar.Read = True
                mensaje = lectorauxiliar("msjmesa")
                mesapacy = lectorauxiliar("msjpacy")
            Loop
            lectorauxiliar.Close()
            ' The observation form opens read-only, with its send button disabled, and only when
            ' the patient text of the message is not blank.
            If mesapacy.Trim <> String.Empty Then
                With FrmObservar
                    .LblCode.Text = codipacy.Trim
                    .LblDatos.Text = mesapacy.Trim
                    .lblMensaje.Text = mensaje.Trim
                    .TxtMensaje.Visible = False
                    .lblMensaje.Visible = True
                    .BtnMensaje.Enabled = False
                    .BtnSalir.Enabled = True
                    .Show()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try


        If TxtFecnac.Text.Trim <> String.Empty Then
            ' CDate reads the text using the current culture's date format.
            cumple = CDate(TxtFecnac.Text.Trim)
            diacum = Int32.Parse(cumple.ToString("dd"))
            mescum = Int32.Parse(cumple.ToString("MM"))
            diactu = Int32.Parse(Now.ToString("dd"))
            mesactu = Int32.Parse(Now.ToString("MM"))
            ' The day comparison holds for every day, so the alert fires whenever the current
            ' month equals the birth month.
            If (diactu <= diacum Or diactu >= diacum) And mesactu = mescum Then
                MsgBox("EL PACIENTE " + TxtPaciente.Text.Trim() + vbNewLine +
                       "SE ENCUENTRA EN EL MES DE CUMPLEAÑOS", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Titulos() & " - Informa")
                ' descumple is set only in the birthday month; otherwise it keeps whatever value
                ' it already had.
                descumple = 10
            End If
        End If

    End Sub

End Class
