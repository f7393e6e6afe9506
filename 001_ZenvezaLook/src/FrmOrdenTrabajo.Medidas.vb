' Loads a patient's stored optometry data into the work-order form and runs the company-link check
' and the first keystroke rules of the final prescription boxes. Medidas reads the patient's
' history number. When it is neither blank nor "1", it fills the final and previous prescription
' boxes, the exam dates, the last work order's visual measures and the right and left lens lines.
' Every query runs on the shared connection mainframe, which Wikonex opens and Wikclose closes,
' and reuses the shared command, reader and text fields. The company link must run in order:
' ChkVinculo enables the company combo, picking a company stores its code in nomeprise, and
' BtnVinculo compares that code with the one found for the typed ID. The prescription boxes select
' their text on focus, filter keys and move to the next box on Enter.
Imports System.Data.SqlClient

Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    '/////////////////////////// M E D I D A S   V I S U A L E S ////////////////
    Private Sub Medidas()
        ' All queries below share one connection and reuse the same command and reader fields, so
        ' each reader is closed before the next ExecuteReader runs.
        Try
            'Lectura de los exámenes si los hay
            'Cargar la Rxfinal del Paciente Traída del Historial
            'Comprobación si tiene número de historia para buscar exámenes de optómetria

            Wikonex()
            ' The history number is cleared before the lookup, so a patient without a tbdsHistonum
            ' row leaves it blank and takes the not-registered branch.
            textexamen = ""
            numrxfinhistory = ""
            'Leer el número de historia del Paciente
            textexamen = "SELECT codpaciente, numhistoria FROM dbo.tbdsHistonum WHERE codpaciente=@codpaciente"
            cmdexamen = Nothing
            cmdexamen = New SqlCommand(textexamen, mainframe)
            cmdexamen.Parameters.AddWithValue("@codpaciente", codipacy.Trim())
            lectorexamen = cmdexamen.ExecuteReader
            ' If several rows match, the loop keeps the numhistoria of the last row read.
            While lectorexamen.Read
                numrxfinhistory = lectorexamen("numhistoria")
            End While
            lectorexamen.Close()
            ' A history number of "1", or none at all, sends the user to the not-registered
            ' message; any other value loads the stored exams.
            If numrxfinhistory.Trim <> "1" And numrxfinhistory.Trim <> "" Then
                'Cargar Rxf 
                textexamen = ""
                textexamen = "SELECT * FROM dbo.tbdsExaRxFi WHERE rxfcodpaci=@codpaci"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                cmdexamen.Parameters.AddWithValue("@codpaci", codipacy.Trim)
                lectorexamen = cmdexamen.ExecuteReader
                ' Only the first prescription row is used; each column is trimmed before being
                ' shown.
                lectorexamen.Read()
                RxfodEsf.Text = Trim(lectorexamen("rxfodesf"))
                RxfodCyl.Text = Trim(lectorexamen("rxfodcyl"))
                RxfodEje.Text = Trim(lectorexamen("rxfodeje"))
                RxfodAv.Text = Trim(lectorexamen("rxfodav"))
                RxfodAvc.Text = Trim(lectorexamen("rxfodavc"))
                RxfoiEsf.Text = Trim(lectorexamen("rxfoiesf"))
                RxfoiCyl.Text = Trim(lectorexamen("rxfoicyl"))
                RxfoiEje.Text = Trim(lectorexamen("rxfoieje"))
                RxfoiAv.Text = Trim(lectorexamen("rxfoiav"))
                RxfoiAvc.Text = Trim(lectorexamen("rxfoiavc"))
                RxfDp.Text = Trim(lectorexamen("rxfdp"))
                RxfAlt.Text = Trim(lectorexamen("rxfalt"))
                RxfAdd.Text = Trim(lectorexamen("rxfadd"))
                RxfodValp.Text = Trim(lectorexamen("rxfodvalp"))
                RxfodEjep.Text = Trim(lectorexamen("rxfodejep"))
                RxfodBasep.Text = Trim(lectorexamen("rxfodbasep"))
                ' The base-direction combos copy the text boxes just filled, so both controls show
                ' the same base.
                CmbodBasep.Text = RxfodBasep.Text.Trim
                RxfoiValp.Text = Trim(lectorexamen("rxfoivalp"))
                RxfoiEjep.Text = Trim(lectorexamen("rxfoiejep"))
                RxfoiBasep.Text = Trim(lectorexamen("rxfoibasep"))
                CmboiBasep.Text = RxfoiBasep.Text.Trim
                ' numrxfinhistory is overwritten with the history number stored on the
                ' prescription row, and the later exam-date query filters on this value.
                numrxfinhistory = Trim(lectorexamen("rxfnumisto"))
                TxtHistoria.Text = Trim(lectorexamen("rxfnumisto"))
                lectorexamen.Close()
                'Cargar Rxa anterior si la hubiera
                textexamen = ""
                textexamen = "SELECT * FROM dbo.tbdsExaRxAn WHERE rxacodpaci=@codpaci"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                cmdexamen.Parameters.AddWithValue("@codpaci", codipacy.Trim)
                lectorexamen = cmdexamen.ExecuteReader
                ' The previous prescription is optional: with no row, the Rxfa boxes keep whatever
                ' text they already had.
                If lectorexamen.Read() Then
                RxfaodEsf.Text = Trim(lectorexamen("rxaodesf"))
                RxfaodCyl.Text = Trim(lectorexamen("rxaodcyl"))
                RxfaodEje.Text = Trim(lectorexamen("rxaodeje"))
                RxfaodAv.Text = Trim(lectorexamen("rxaodav"))
                RxfaodAvc.Text = Trim(lectorexamen("rxaodavc"))
                RxfaoiEsf.Text = Trim(lectorexamen("rxaoiesf"))
                RxfaoiCyl.Text = Trim(lectorexamen("rxaoicyl"))
                RxfaoiEje.Text = Trim(lectorexamen("rxaoieje"))
                RxfaoiAv.Text = Trim(lectorexamen("rxaoiav"))
                RxfaoiAvc.Text = Trim(lectorexamen("rxaoiavc"))
                RxfaDp.Text = Trim(lectorexamen("rxadp"))
                RxfaAdd.Text = Trim(lectorexamen("rxaadd"))
                End If
                lectorexamen.Close()
                'Fecha de los exámenes del paciente
                textexamen = ""
                ' exaanter limits how many exam rows are copied. Because And evaluates Read before
                ' the counter test, two rows set the date twice, and a third row is read but not
                ' used. With three exam rows, TxtFecExa ends showing the second row's date.
                exaanter = 0
                textexamen = "SELECT exatpvis, exafechisto FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codpaci"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                cmdexamen.Parameters.AddWithValue("@codpaci", codipacy.Trim)
                lectorexamen = cmdexamen.ExecuteReader
                While lectorexamen.Read And exaanter <= 1
                    ' The stored date is trimmed, converted with CDate and shown as a two-digit
                    ' day, the month abbreviation of the current culture and a four-digit year.
                    TxtFecExa.Text = Format(CDate(Trim(lectorexamen("exafechisto"))), "dd MMM yyyy")
                    exaanter += 1
                End While
                lectorexamen.Close()
                'MEDIDAS VISUALES
                'Borra las medidas visuales
                TxtLenOdx.Clear()
                ' The lens lines and work-order measure boxes are cleared first, so a patient with
                ' no order or no lens rows does not show values left from the previous patient.
                TxtLenOix.Clear()
                RxlodEsf.Clear()
                RxlodCyl.Clear()
                RxlodEje.Clear()
                RxlodAv.Clear()
                RxlodAvc.Clear()
                RxloiEsf.Clear()
                RxloiCyl.Clear()
                RxloiEje.Clear()
                RxloiAv.Clear()
                RxloiAvc.Clear()
                RxlDp.Clear()
                RxlAdd.Clear()
                texthistorial = ""
                'Comprueba si el paciente tiene orden de trabajo y los lentes en ella
                texthistorial = "SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@codcli"
                cmdhistorial = Nothing
                cmdhistorial = New SqlCommand(texthistorial, mainframe)
                cmdhistorial.Parameters.AddWithValue("@codcli", codipacy.Trim)
                lectorhistorial = cmdhistorial.ExecuteReader
                ' If the client has several work orders, the last ordnum returned becomes the
                ' order used for the measures and lenses below.
                While lectorhistorial.Read
                    capordentra = lectorhistorial("ordnum")
                End While
                lectorhistorial.Close()
                ' A blank order number is shown as "-" so the label is never empty.
                If capordentra.Trim <> "" Then
                    LbllOdt.Text = capordentra.Trim
                Else
                    LbllOdt.Text = "-"
                End If
                'Si el paciente tiene orden de trabajo se lee y se cargan las medidas visuales
                texthistorial = ""
                texthistorial = "SELECT odtmedtipo, odtmedrxfodesf, odtmedrxfodcyl, odtmedrxfodeje, odtmedrxfodav, odtmedrxfodavc, odtmedrxfoiesf, odtmedrxfoicyl, odtmedrxfoieje, odtmedrxfoiav, odtmedrxfoiavc,  
                                odtmedrxfdp, odtmedrxfadd FROM dbo.tbdsOrdMedidas WHERE odtmednum=@numord"
                cmdhistorial = Nothing
                cmdhistorial = New SqlCommand(texthistorial, mainframe)
                cmdhistorial.Parameters.AddWithValue("@numord", capordentra.Trim)
                lectorhistorial = cmdhistorial.ExecuteReader
                ' Each matching measures row overwrites the boxes, so with several rows the last
                ' one stays on screen, including its vision type in Lbllvista.
                While lectorhistorial.Read
                    Lbllvista.Text = lectorhistorial("odtmedtipo")
                    RxlodEsf.Text = lectorhistorial("odtmedrxfodesf")
                    RxlodCyl.Text = lectorhistorial("odtmedrxfodcyl")
                    RxlodEje.Text = lectorhistorial("odtmedrxfodeje")
                    RxlodAv.Text = lectorhistorial("odtmedrxfodav")
                    RxlodAvc.Text = lectorhistorial("odtmedrxfodavc")
                    RxloiEsf.Text = lectorhistorial("odtmedrxfoiesf")
                    RxloiCyl.Text = lectorhistorial("odtmedrxfoicyl")
                    RxloiEje.Text = lectorhistorial("odtmedrxfoieje")
                    RxloiAv.Text = lectorhistorial("odtmedrxfoiav")
                    RxloiAvc.Text = lectorhistorial("odtmedrxfoiavc")
                    RxlDp.Text = lectorhistorial("odtmedrxfdp")
                    RxlAdd.Text = lectorhistorial("odtmedrxfadd")
                End While
                lectorhistorial.Close()
                'Lentes actuales o últimos
                texthistorial = ""
                ' Right and left lenses are read with separate queries on odtdetlado; each box
                ' shows "name / description" of the last LENTES row for that side.
                texthistorial = "SELECT odtdetnom, odtdetdescrip FROM dbo.tbdsOrdDetalle WHERE odtdetord=@numord AND odtdetcate='LENTES' AND odtdetlado='DERECHO'"
                cmdhistorial = Nothing
                cmdhistorial = New SqlCommand(texthistorial, mainframe)
                cmdhistorial.Parameters.AddWithValue("@numord", capordentra.Trim)
                lectorhistorial = cmdhistorial.ExecuteReader
                While lectorhistorial.Read
                    TxtLenOdx.Text = lectorhistorial("odtdetnom") & " / " & lectorhistorial("odtdetdescrip")
                End While
                lectorhistorial.Close()
                texthistorial = ""
                texthistorial = "SELECT odtdetnom, odtdetdescrip FROM dbo.tbdsOrdDetalle WHERE odtdetord=@numord AND odtdetcate='LENTES' AND odtdetlado='IZQUIERDO'"
                cmdhistorial = Nothing
                cmdhistorial = New SqlCommand(texthistorial, mainframe)
                cmdhistorial.Parameters.AddWithValue("@numord", capordentra.Trim)
                lectorhistorial = cmdhistorial.ExecuteReader
                While lectorhistorial.Read
                    TxtLenOix.Text = lectorhistorial("odtdetnom") & " / " & lectorhistorial("odtdetdescrip")
                End While
                lectorhistorial.Close()
                'Verifica si el Paciente tiene examen o lo trajimos del historial
                If RxfodEsf.Text.Trim Is String.Empty Then
                    opcexout = 1
                ElseIf RxfodEsf.Text.Trim <> String.Empty Then
                    opcexout = 0
                End If

                'Si tiene orden de trabajo pasada y exámen anterior se hace lo siguiente
                'Selecciona el tipo de visión y la fecha y numero de examen visual
                textexamen = ""
                ' Unlike the earlier exam list, this query picks the single exam whose history
                ' number matches the loaded prescription, so TxtFechaexa shows that exam's date.
                textexamen = "SELECT exatpvis, exafechisto FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codpaci AND exanumisto=@numisto"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                cmdexamen.Parameters.AddWithValue("@codpaci", codipacy.Trim)
                cmdexamen.Parameters.AddWithValue("@numisto", numrxfinhistory.Trim)
                lectorexamen = cmdexamen.ExecuteReader
                lectorexamen.Read()
                TxtFechaexa.Text = Format(CDate(Trim(lectorexamen("exafechisto"))), "dd MMM yyyy")
                ' The vision type is filled only when the label is blank, so a value already on
                ' the form is kept; the stored value is prefixed with "Rec.: ".
                If LblTipvis.Text.Trim Is String.Empty Then
                    LblTipvis.Text = "Rec.: " & lectorexamen("exatpvis")
                End If
                lectorexamen.Close()

            Else

                'No está regstrado en la base de datos 
                'Mensaje de usuario: No está registrado en la base de datos OPTOMETRÍA / REGISTRO DE EXAMEN VISUAL
                Nopacientetres()
                TxtPaciente.Focus()
            End If

        Catch ex As Exception
            ' On an error the message is shown and the connection is closed right away; Finally
            ' then calls Wikclose as well.
            MessageBox.Show(ex.Message) : Wikclose()
        Finally
            ' Finally runs on both success and failure, so the connection is closed whichever
            ' branch was taken.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    '/////////////////////////  F I N    M E D I D A S   V I S U A L E S ////////

    Private Sub ChkVinculo_Click(sender As Object, e As EventArgs) Handles ChkVinculo.Click
        ' Checking the box marks the order as company-linked ("SI"), locks GroupBox6, clears the
        ' three option buttons and moves to the company combo. Unchecking sets "NO", reopens
        ' GroupBox6, clears the ID and company and disables the link button, so no earlier company
        ' can be validated.
        If ChkVinculo.Checked = True Then
            GroupBox6.Enabled = False
            vinculo = "SI"
            GroupBox6.Enabled = False
            OptVca.Checked = False
            OptVla.Checked = False
            OptMla.Checked = False
            TxtNomvinc.ReadOnly = True
            CmbEmprevin.Enabled = True
            CmbEmprevin.Focus()
        ElseIf ChkVinculo.Checked = False Then
            GroupBox6.Enabled = True
            vinculo = "NO"
            OptVca.Checked = False
            OptVla.Checked = False
            OptMla.Checked = False
            TxtNomvinc.Clear()
            TxtNomvinc.ReadOnly = True
            CmbEmprevin.SelectedIndex = -1
            CmbEmprevin.Enabled = False
            BtnVinculo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resolves the chosen company name to its code in tbdsEmpCon and stores it in nomeprise, which
    ''' BtnVinculo compares with the company code of the typed ID.
    ''' </summary>
    Private Sub CmbEmprevin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbEmprevin.SelectedIndexChanged
        If CmbEmprevin.Text.Trim <> String.Empty Then
            Try
                'Descarga el código del responsable para hacer el llenado de los campos
                Wikonex()
                textempresa = ""
                textempresa = "SELECT ecvcod, ecvemp FROM dbo.tbdsEmpCon WHERE ecvemp=@empresa"
                cmdempresa = Nothing
                cmdempresa = New SqlCommand(textempresa, mainframe)
                cmdempresa.Parameters.AddWithValue("@empresa", CmbEmprevin.Text.Trim)
                lectorempresa = cmdempresa.ExecuteReader
                ' Only the first matching company row is read; its ecvcod becomes nomeprise.
                lectorempresa.Read()
                nomeprise = lectorempresa("ecvcod")
                lectorempresa.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message) : Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try

            'Se habilita el ingreso de la responsable de la empresa
            BtnVinculo.Enabled = True
            BtnVinculo.Focus()
        ElseIf CmbEmprevin.Text.Trim Is String.Empty Then
            ' A blank selection, such as after unchecking clears the combo, sets nomeprise to "-"
            ' so the later comparison does not use a previous company's code.
            nomeprise = "-"
        End If

    End Sub
    'EMPRESAS DE VINCULACIÓN
    Private Sub TxtNomvinc_GotFocus(sender As Object, e As EventArgs) Handles TxtNomvinc.Click, TxtNomvinc.GotFocus
        ' Click and GotFocus both select the whole text, so typing replaces the value instead of
        ' appending to it.
        TxtNomvinc.SelectionStart = 0
        TxtNomvinc.SelectionLength = TxtNomvinc.TextLength
    End Sub
    Private Sub TxtNomvinc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNomvinc.KeyPress
        ' Each typed character is uppercased before it reaches the box.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtNomvinc_TextChanged(sender As Object, e As EventArgs) Handles TxtNomvinc.TextChanged
        ' The link button is enabled only while the ID text is not blank; BtnVinculo disables it,
        ' so editing the text is what enables it again.
        If TxtNomvinc.Text.Trim <> String.Empty Then
            BtnVinculo.Enabled = True
        Else
            BtnVinculo.Enabled = False
        End If
    End Sub
    Private Sub BtnVinculo_Click(sender As Object, e As EventArgs) Handles BtnVinculo.Click
        BtnVinculo.Enabled = False
        ' opcionru is reset and then set to the last ten characters of the trimmed ID. For
        ' example, "AB 0123456789" becomes "0123456789", and text shorter than ten characters is
        ' used whole.
        opcionru = "-"
        capcodprise = String.Empty
        capestado = String.Empty
        'Rutina de investigación paciente con los últimos diez dígitos de licencia o cedula
        opcionru = Strings.Right(TxtNomvinc.Text.Trim, 10)
        'Buscamos al paciente para obtener su capcod
        Try
            Wikonex()
            textempresa = ""
            textempresa = "SELECT nmccod, nmcced, nmcest FROM dbo.tbdsEmpConNom WHERE nmcced=@cedula"
            cmdempresa = Nothing
            cmdempresa = New SqlCommand(textempresa, mainframe)
            cmdempresa.Parameters.AddWithValue("@cedula", opcionru.Trim)
            lectorempresa = cmdempresa.ExecuteReader
            ' Code and status come from the last matching employee row; with no row both stay
            ' empty from the reset above.
            While lectorempresa.Read
                capcodprise = lectorempresa("nmccod")
                capestado = lectorempresa("nmcest")
            End While
            ' A blank employee company code, or one that differs from nomeprise, rejects the link:
            ' GroupBox6, GroupBox7, GroupBox8 and the company button are locked and the ID is
            ' cleared for another try.
            lectorempresa.Close()

            'Verificación de la privilegios de la empresa para ese paciente
            If capcodprise Is String.Empty Or capcodprise <> nomeprise Then
                'Mensaje de usuario: El Paciente no tiene privilegios en la empresa de prevision ORDEN DE TRABAJO
                Novinculo()
                GroupBox6.Enabled = False
                GroupBox7.Enabled = False
                GroupBox8.Enabled = False
                opcionru = "-"
                BtnDesEmpresa.Enabled = False
                TxtNomvinc.Clear()
                TxtNomvinc.Focus()
            ElseIf capcodprise = nomeprise Then
                ' A matching company is not enough: any status other than "ACTIVO" locks GroupBox5
                ' and the prescription group. Only an active employee reopens GroupBox6 and
                ' freezes the link controls so the validated company cannot change.
                If capestado.Trim <> "ACTIVO" Then
                    novincpacy()
                    GroupBox5.Enabled = False
                    grpRxFi.Enabled = False
                Else
                    ChkVinculo.Enabled = False
                    CmbEmprevin.Enabled = False
                    TxtNomvinc.ReadOnly = True
                    GroupBox7.Enabled = False
                    GroupBox8.Enabled = False
                    GroupBox6.Enabled = True
                    BtnDesEmpresa.Enabled = True
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message) : Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

    End Sub
    '/////////////////////////// DATOS TECNICOS EN LA RXF //////////
    Private Sub TxtOptica_GotFocus(sender As Object, e As EventArgs) Handles TxtOptica.Click, TxtOptica.GotFocus
        TxtOptica.SelectionStart = 0
        TxtOptica.SelectionLength = TxtOptica.TextLength
    End Sub
    Private Sub TxtOptica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOptica.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtOptica_TextChanged(sender As Object, e As EventArgs) Handles TxtOptica.TextChanged
        ' The optical-shop button needs at least three non-blank characters; "AB " trims to two
        ' and keeps the button disabled.
        If Len(TxtOptica.Text.Trim) >= 3 Then
            BtnOptica.Enabled = True
        Else
            BtnOptica.Enabled = False
        End If
    End Sub
    Private Sub BtnOptica_Click(sender As Object, e As EventArgs) Handles BtnOptica.Click
        ' Opens the final prescription group for manual entry and closes GroupBox4 and GroupBox5.
        ' Only the sphere, cylinder, axis, acuity, DP, height and add boxes are made editable; the
        ' corrected-acuity and prism boxes are left as they are.
        grpRxFi.Enabled = True
        GroupBox4.Enabled = False
        GroupBox5.Enabled = False
        RxfodEsf.ReadOnly = False
        RxfodCyl.ReadOnly = False
        RxfodEje.ReadOnly = False
        RxfodAv.ReadOnly = False
        RxfoiEsf.ReadOnly = False
        RxfoiCyl.ReadOnly = False
        RxfoiEje.ReadOnly = False
        RxfoiAv.ReadOnly = False
        RxfDp.ReadOnly = False
        RxfAlt.ReadOnly = False
        RxfAdd.ReadOnly = False
        RxfodEsf.Focus()
    End Sub

    ''' <summary>
    ''' Click and GotFocus select the whole value, so a new number replaces the old one.
    ''' </summary>
    Private Sub RxfodEsf_GotFocus(sender As Object, e As EventArgs) Handles RxfodEsf.Click, RxfodEsf.GotFocus
        RxfodEsf.SelectionStart = 0
        RxfodEsf.SelectionLength = RxfodEsf.TextLength
    End Sub

    Private Sub RxfodEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEsf.KeyPress
        ' InStr returns 0 for any key outside digits, "+", "-", ".", Backspace and Enter; such
        ' keys call Numeros and are replaced. Enter is marked handled and moves focus to the
        ' right-eye cylinder.
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then : e.Handled = True
            RxfodCyl.Focus()
        End If
    End Sub

    Private Sub RxfoiEsf_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEsf.Click, RxfoiEsf.GotFocus
        RxfoiEsf.SelectionStart = 0
        RxfoiEsf.SelectionLength = RxfoiEsf.TextLength
    End Sub

    Private Sub RxfoiEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEsf.KeyPress
        ' Left-eye sphere uses the same key filter as the right eye; Enter moves focus to the
        ' left-eye cylinder.
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then : e.Handled = True
            RxfoiCyl.Focus()
        End If
    End Sub

    Private Sub RxfodCyl_GotFocus(sender As Object, e As EventArgs) Handles RxfodCyl.Click, RxfodCyl.GotFocus
        RxfodCyl.SelectionStart = 0
        RxfodCyl.SelectionLength = RxfodCyl.TextLength
    End Sub

    Private Sub RxfodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodCyl.KeyPress
        ' Cylinder accepts the same characters as sphere; Enter moves focus to the right-eye axis.
        If InStr(1, "0123456789-+." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then : e.Handled = True
            RxfodEje.Focus()
        End If
    End Sub

    Private Sub RxfoiCyl_GotFocus(sender As Object, e As EventArgs) Handles RxfoiCyl.Click, RxfoiCyl.GotFocus
        RxfoiCyl.SelectionStart = 0
        RxfoiCyl.SelectionLength = RxfoiCyl.TextLength
    End Sub

    Private Sub RxfoiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiCyl.KeyPress
        ' Left-eye cylinder uses the same filter; Enter moves focus to the left-eye axis.
        If InStr(1, "0123456789-+." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then : e.Handled = True
            RxfoiEje.Focus()
        End If
    End Sub

    Private Sub RxfodEje_GotFocus(sender As Object, e As EventArgs) Handles RxfodEje.Click, RxfodEje.GotFocus
        RxfodEje.SelectionStart = 0
        RxfodEje.SelectionLength = RxfodEje.TextLength
    End Sub

    Private Sub RxfodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEje.KeyPress
        ' Axis accepts only digits, Backspace and Enter, with no sign or decimal point.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros() : e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then : e.Handled = True
            ' On Enter the typed axis is passed through Ojitos and replaced by its result, unless
            ' the text is already exactly "0°"; focus then moves to the right-eye acuity.
            If RxfodEje.Text.Trim <> "0°" Then
                RxfodEje.Text = Ojitos(RxfodEje.Text.Trim)
            End If
            RxfodAv.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Left-eye axis selects its whole text on click or focus, like the other prescription boxes.
    ''' </summary>
    Private Sub RxfoiEje_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEje.Click, RxfoiEje.GotFocus
        RxfoiEje.SelectionStart = 0
        RxfoiEje.SelectionLength = RxfoiEje.TextLength
    End Sub

    '/////////////////////////// DATOS TECNICOS EN LA RXF //////////

End Class
