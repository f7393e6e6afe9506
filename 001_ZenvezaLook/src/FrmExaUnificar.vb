' Merges two patient records into one. The user looks up a main patient and a repeated patient;
' after confirmation, every exam history of both is renumbered under the main patient's code and
' the repeated patient is deleted. BtnPrin_Click and BtnSecu_Click each fill code, surname and
' name boxes from tbdsPacientes. A found main patient enables the second group, and a found
' repeated patient enables the merge button. BtnUnificar_Click stages both patients' histories in
' tbdsExaUnificar, numbers them in date order, stores the next number in tbdsHistonum, then
' rewrites each exam and billing table from the old patient and history to the new pair. The
' form-level command, reader, SQL text and dataset are reused by each lookup and by the merge,
' each of which opens its connection through Wikonex and closes it through Wikclose.
Imports System.Data.SqlClient
Public Class FrmExaUnificar
    ''' <summary>
    ''' Shared by all handlers. textunificar holds whichever SQL statement is about to run. In the
    ''' first loop caphisto is the old history; in the second loop caphistoan is the old history and
    ''' caphisto the new one.
    ''' </summary>
    Dim codeprin, codesecu, newhistory, cappacy, caphisto, caphistoan, textunificar As String
    Dim cmdunificar As New SqlCommand
    Dim lectorunificar As SqlDataReader
    Dim unificar As MsgBoxResult
    Dim adpunificar As New SqlDataAdapter
    ''' <summary>
    ''' ReadOnly fixes only the reference. The dataset is cleared of rows and tables before each
    ''' refill, so Tables(0) is always the latest query.
    ''' </summary>
    ReadOnly setunificar As New DataSet
    Dim tableunificar As New DataTable
    ''' <summary>
    ''' Next sequential history number, starting at 1 for the oldest staged history.
    ''' </summary>
    Dim numsecu As Integer
    Private Sub FrmExaUnificar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mdlFormularios.Titulos() & mdlFormularios.Titulodos()
        Me.BackgroundImage = Image.FromFile(mdlFormularios.Base())
        Me.Icon = My.Resources.logo
        ' Both boxes get the same suggestion list from mdlBuscador. Picking a suggestion is how a
        ' code containing digits reaches the box, because KeyPress below lets through only
        ' letters, space, backspace and Enter.
        TxtPaciprin.AutoCompleteCustomSource = mdlBuscador.Autocompletar()
        TxtPaciprin.AutoCompleteMode = AutoCompleteMode.Suggest
        TxtPaciprin.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtPaciprin.Visible = True
        TxtPacisecu.AutoCompleteCustomSource = mdlBuscador.Autocompletar()
        TxtPacisecu.AutoCompleteMode = AutoCompleteMode.Suggest
        TxtPacisecu.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtPacisecu.Visible = True
    End Sub
    Private Sub TxtPaciprin_GotFocus(sender As Object, e As EventArgs) Handles TxtPaciprin.GotFocus, TxtPaciprin.Click
        ' Selecting all the text on focus or click lets a new search overwrite the previous one
        ' with the first keystroke.
        TxtPaciprin.SelectionStart = 0
        TxtPaciprin.SelectionLength = TxtPaciprin.TextLength
    End Sub
    Private Sub TxtPaciprin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciprin.KeyPress
        ' The key is upper-cased before the check, so lowercase letters pass as capitals. Any
        ' other character, digits included, is swallowed by setting Handled.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ " + vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub TxtPaciprin_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciprin.TextChanged
        ' Whitespace-only text counts as empty, so the lookup button stays off until something
        ' other than spaces is present.
        If TxtPaciprin.Text.Trim <> String.Empty Then
            BtnPrin.Enabled = True
        Else
            BtnPrin.Enabled = False
        End If
    End Sub
    Private Sub BtnPrin_Click(sender As Object, e As EventArgs) Handles BtnPrin.Click
        ' The button stays off until the text changes again, so the same entry is not looked up
        ' twice.
        BtnPrin.Enabled = False

        codeprin = String.Empty
        textunificar = String.Empty

        ' The patient code is the last eight characters of the trimmed text, so the chosen entry
        ' must end with the code. Text shorter than eight characters is used whole.
        codeprin = Microsoft.VisualBasic.Right(TxtPaciprin.Text.Trim(), 8)

        Try
            Wikonex()
            textunificar = "SELECT pctcod, pctapel, pctnom FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdunificar = Nothing
            cmdunificar = New SqlCommand(textunificar, mainframe)
            cmdunificar.Parameters.AddWithValue("@pctcod", codeprin.Trim)
            lectorunificar = cmdunificar.ExecuteReader
            ' The result of Read is not checked. When no patient has this code, fetching the first
            ' column throws, the catch shows the message, and GroupBox2 stays disabled.
            lectorunificar.Read()
            TxtCodeprin.Text = lectorunificar("pctcod")
            TxtApelprin.Text = lectorunificar("pctapel")
            TxtNomprin.Text = lectorunificar("pctnom")
            ' lblPrin keeps the code for the confirmation text shown in BtnUnificar_Click.
            lblPrin.Text = lectorunificar("pctcod")
            lectorunificar.Close()
            GroupBox2.Enabled = True
            TxtPacisecu.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then Wikclose()
        End Try
    End Sub
    Private Sub TxtPacisecu_GotFocus(sender As Object, e As EventArgs) Handles TxtPacisecu.GotFocus, TxtPacisecu.Click
        TxtPacisecu.SelectionStart = 0
        TxtPacisecu.SelectionLength = TxtPacisecu.TextLength
    End Sub
    Private Sub TxtPacisecu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPacisecu.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ " + vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtPacisecu_TextChanged(sender As Object, e As EventArgs) Handles TxtPacisecu.TextChanged
        If TxtPacisecu.Text.Trim <> String.Empty Then
            BtnSecu.Enabled = True
        Else
            BtnSecu.Enabled = False
        End If
    End Sub

    Private Sub BtnSecu_Click(sender As Object, e As EventArgs) Handles BtnSecu.Click
        codesecu = String.Empty
        textunificar = String.Empty

        ' The code is taken from the last eight characters, by the same rule as for the main
        ' patient.
        codesecu = Microsoft.VisualBasic.Right(TxtPacisecu.Text.Trim(), 8)

        Try
            Wikonex()
            textunificar = "SELECT pctcod, pctapel, pctnom FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdunificar = Nothing
            cmdunificar = New SqlCommand(textunificar, mainframe)
            cmdunificar.Parameters.AddWithValue("@pctcod", codesecu.Trim)
            lectorunificar = cmdunificar.ExecuteReader
            ' As with the main lookup, an unknown code makes the column fetch throw, so
            ' BtnUnificar stays disabled.
            lectorunificar.Read()
            TxtCodesecu.Text = lectorunificar("pctcod")
            TxtApelsecu.Text = lectorunificar("pctapel")
            TxtNomsecu.Text = lectorunificar("pctnom")
            lblSecu.Text = lectorunificar("pctcod")
            lectorunificar.Close()
            ' The merge becomes available only after both lookups have succeeded.
            BtnUnificar.Enabled = True
            BtnUnificar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = 0 Then Wikclose()
        End Try
    End Sub

    Private Sub BtnUnificar_Click(sender As Object, e As EventArgs) Handles BtnUnificar.Click
        ' The button is disabled at once, so a second click cannot start another merge while this
        ' one runs.
        BtnUnificar.Enabled = False
        Dim filasecu As DataGridViewRow
        ' The same patient as main and repeated would be merged into itself and then deleted.
        If TxtCodesecu.Text.Trim() = TxtCodeprin.Text.Trim() Then
            Valormal()
            Exit Sub
        End If

        unificar = MsgBox("! ADVERTENCIA ¡" & vbCrLf & vbCrLf &
                          "El proceso de unificación de la información de pacientes ES IRREVERSIBLE, una vez realizada la unificación, NO se podrá cambiar a su estado anterior." & vbCrLf & vbCrLf &
                          "Los datos del paciente " & lblSecu.Text.Trim() & " se unificarán al código del paciente " & lblPrin.Text.Trim() & vbCrLf & vbCrLf &
                          "¿ ESTA SEGURO DE REALIZAR LOS CAMBIOS ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, mdlFormularios.Titulos() & " - Informa")
        If unificar = MsgBoxResult.Yes Then
            ' Both groups are locked so the looked-up codes cannot change while the merge reads
            ' them from the text boxes.
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            'INICIO DEL PROCESO DE UNIFICACION
            Try
                Wikonex()

                'IMPORTAR LOS HISTORIALES DEL PACIENTE PRINCIPAL
                textunificar = String.Empty
                ' Staging must start empty so the numbering loop sees only the two patients being
                ' merged. Rows left by a run that stopped on an error would otherwise be numbered
                ' too.
                textunificar = "TRUNCATE TABLE dbo.tbdsExaUnificar" 'VACIAR TABLA UNIFICAR
                cmdunificar = Nothing
                cmdunificar = New SqlCommand(textunificar, mainframe)
                cmdunificar.ExecuteNonQuery()

                ' Copies each general-exam history of the main patient as date, patient, history
                ' and a placeholder 1. The loop below overwrites the placeholder with the new
                ' history number. The positional SELECT depends on tbdsExaUnificar's columns being
                ' in that order.
                textunificar = "INSERT INTO dbo.tbdsExaUnificar " &
                               "SELECT exafechisto, exacodpaci, exanumisto, 1 FROM dbo.tbdsExaGeneral " &
                               "WHERE exacodpaci=@codpaci"
                cmdunificar = Nothing
                cmdunificar = New SqlCommand(textunificar, mainframe)
                cmdunificar.Parameters.AddWithValue("@codpaci", TxtCodeprin.Text.Trim())
                cmdunificar.ExecuteNonQuery()

                textunificar = String.Empty
                ' Same copy for the repeated patient, so both sets sit together and can be
                ' numbered as one sequence.
                textunificar = "INSERT INTO dbo.tbdsExaUnificar " &
                               "SELECT exafechisto, exacodpaci, exanumisto, 1 FROM dbo.tbdsExaGeneral " &
                               "WHERE exacodpaci=@codpaci"
                cmdunificar = Nothing
                cmdunificar = New SqlCommand(textunificar, mainframe)
                cmdunificar.Parameters.AddWithValue("@codpaci", TxtCodesecu.Text.Trim())
                cmdunificar.ExecuteNonQuery()

                dtgvDatos.DataSource = Nothing
                adpunificar = Nothing
                setunificar.Clear()
                setunificar.Tables.Clear()
                textunificar = String.Empty
                ' Date order decides the new numbering: the oldest history of either patient
                ' becomes HS:0001.
                textunificar = "SELECT * FROM dbo.tbdsExaUnificar ORDER BY unffecha"
                adpunificar = New SqlDataAdapter(textunificar, mainframe)
                adpunificar.Fill(setunificar)
                tableunificar = setunificar.Tables(0)
                ' The grid carries the rows; the loops below read values from its cells rather
                ' than from the table.
                dtgvDatos.DataSource = tableunificar

                ' numfila is the row index passed to Rows(...). The For Each variable itself is
                ' never read, so numfila must be reset before each loop.
                numfila = 0

                numsecu = 1
                newhistory = String.Empty
                cappacy = String.Empty
                caphisto = String.Empty
                For Each filasecu In dtgvDatos.Rows
                    ' Cell 1 is the patient code and cell 2 the old history number, following the
                    ' column order of the INSERT.
                    cappacy = Trim(dtgvDatos.Rows(numfila).Cells(1).Value)
                    caphisto = Trim(dtgvDatos.Rows(numfila).Cells(2).Value)
                    ' Pads to four digits. For example, 7 gives HS:0007, 42 gives HS:0042 and 356
                    ' gives HS:0356, while 1234 and 12345 get no padding. The padding keeps text
                    ' order equal to numeric order up to 9999, which the descending sort below
                    ' relies on.
                    If numsecu >= 1 And numsecu <= 9 Then
                        newhistory = "HS:000" & numsecu
                    ElseIf numsecu >= 10 And numsecu <= 99 Then
                        newhistory = "HS:00" & numsecu
                    ElseIf numsecu >= 100 And numsecu <= 999 Then
                        newhistory = "HS:0" & numsecu
                    Else
                        newhistory = "HS:" & numsecu
                    End If
                    textunificar = String.Empty
                    ' Rows are keyed by patient plus old history. Both patients may have the same
                    ' old number, so the patient code tells them apart.
                    textunificar = "UPDATE dbo.tbdsExaUnificar SET unfnhis=@nhis WHERE unfpacy=@pacy AND unfhisto=@histo"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@nhis", newhistory.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim)
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.ExecuteNonQuery()
                    numfila += 1
                    numsecu += 1
                Next
                'ACTUALIZA EL SECUENCIAL DE LOS DATOS DEL PACIENTE PRINCIPAL
                ' After the loop numsecu is one past the last history, the number the next exam takes.
                textunificar = String.Empty
                ' For example, two main histories and one repeated history get HS:0001 to HS:0003,
                ' and 4 is stored here.
                textunificar = "UPDATE dbo.tbdsHistonum SET numhistoria='" & numsecu & "' WHERE codpaciente=@codpaci"
                cmdunificar = Nothing
                cmdunificar = New SqlCommand(textunificar, mainframe)
                cmdunificar.Parameters.AddWithValue("@codpaci", TxtCodeprin.Text.Trim())
                cmdunificar.ExecuteNonQuery()
                'ELIMINA EL SECUENCIAL DEL PACIENTE A UNIFICAR
                textunificar = String.Empty
                ' The repeated patient's counter row is removed because its histories now belong
                ' to the main code.
                textunificar = "DELETE FROM dbo.tbdsHistonum WHERE codpaciente=@codpaci"
                cmdunificar = Nothing
                cmdunificar = New SqlCommand(textunificar, mainframe)
                cmdunificar.Parameters.AddWithValue("@codpaci", TxtCodesecu.Text.Trim)
                cmdunificar.ExecuteNonQuery()

                dtgvDatos.DataSource = Nothing
                adpunificar = Nothing
                setunificar.Clear()
                setunificar.Tables.Clear()
                textunificar = String.Empty
                ' Descending by new number, so each row moves only after the row holding its
                ' target number has moved away. Example: main has HS:0001 and HS:0002, and
                ' repeated has an older HS:0001. Main HS:0002 becomes HS:0003 first, then main
                ' HS:0001 takes the freed HS:0002, then repeated HS:0001 takes the freed main
                ' HS:0001. Ascending order would move the repeated row onto main HS:0001 first,
                ' and the next update would renumber both rows to HS:0002.
                textunificar = "SELECT * FROM dbo.tbdsExaUnificar ORDER BY unfnhis DESC"
                adpunificar = New SqlDataAdapter(textunificar, mainframe)
                adpunificar.Fill(setunificar)
                tableunificar = setunificar.Tables(0)
                dtgvDatos.DataSource = tableunificar
                cappacy = String.Empty
                caphisto = String.Empty
                caphistoan = String.Empty
                numfila = 0
                For Each filasecu In dtgvDatos.Rows
                    ' Cell 1 is the patient, cell 2 the old history, and cell 3 the new history
                    ' set by the first loop.
                    cappacy = Trim(dtgvDatos.Rows(numfila).Cells(1).Value)
                    caphistoan = Trim(dtgvDatos.Rows(numfila).Cells(2).Value)
                    caphisto = Trim(dtgvDatos.Rows(numfila).Cells(3).Value)

                    'CAMBIAR EL HISTORIAL DEL PACIENTE QUE SERA UNIFICADO
                    textunificar = String.Empty
                    ' Each exam table moves the rows of one history. Rows are matched on the
                    ' staged patient and old history and rewritten to the main code and new
                    ' history. For the main patient's own rows, only the history number changes.
                    textunificar = "UPDATE dbo.tbdsExaAgv SET agvcodpaci=@prin, agvnumisto=@histo WHERE agvcodpaci=@pacy AND agvnumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaAutoref SET atrcodpaci=@prin, atrnumisto=@histo WHERE atrcodpaci=@pacy AND atrnumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaGeneral SET exacodpaci=@prin, exanumisto=@histo WHERE exacodpaci=@pacy AND exanumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaKerat SET kercodpaci=@prin, kernumisto=@histo WHERE kercodpaci=@pacy AND kernumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaLentecon SET ktmcodpaci=@prin, ktmnumisto=@histo WHERE ktmcodpaci=@pacy AND ktmnumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaRxAn SET rxacodpaci=@prin, rxanumisto=@histo WHERE rxacodpaci=@pacy AND rxanumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaRxfi SET rxfcodpaci=@prin, rxfnumisto=@histo WHERE rxfcodpaci=@pacy AND rxfnumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaRxPa SET rxpcodpaci=@prin, rxpnumisto=@histo WHERE rxpcodpaci=@pacy AND rxpnumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsExaRxTo SET rxtcodpaci=@prin, rxtnumisto=@histo WHERE rxtcodpaci=@pacy AND rxtnumisto=@histoan"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@histo", caphisto.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.Parameters.AddWithValue("@histoan", caphistoan.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    ' These three tables match on the patient code alone. The first pass over a
                    ' repeated-patient row moves all of that patient's rows, and later passes find
                    ' none left. For main-patient rows, the update sets the code to itself.
                    textunificar = "UPDATE dbo.tbdsOrdTrabajo SET ordcodcli=@prin WHERE ordcodcli=@pacy"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    textunificar = "UPDATE dbo.tbdsCmpCaja SET cmpcodcli=@prin WHERE cmpcodcli=@pacy"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.ExecuteNonQuery()

                    textunificar = String.Empty
                    ' tdetpgtipo is matched against patient codes in the same way as the two
                    ' tables above.
                    textunificar = "UPDATE dbo.tbdsOrdDetPag SET tdetpgtipo=@prin WHERE tdetpgtipo=@pacy"
                    cmdunificar = Nothing
                    cmdunificar = New SqlCommand(textunificar, mainframe)
                    cmdunificar.Parameters.AddWithValue("@prin", TxtCodeprin.Text.Trim())
                    cmdunificar.Parameters.AddWithValue("@pacy", cappacy.Trim())
                    cmdunificar.ExecuteNonQuery()

                    numfila += 1
                Next

                textunificar = String.Empty
                ' The repeated patient is deleted only after every row that referenced it has been
                ' moved to the main code.
                textunificar = "DELETE FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdunificar = Nothing
                cmdunificar = New SqlCommand(textunificar, mainframe)
                cmdunificar.Parameters.AddWithValue("@pctcod", TxtCodesecu.Text.Trim())
                cmdunificar.ExecuteNonQuery()

                textunificar = String.Empty
                ' Emptied again on success. If any statement throws, control jumps to the catch
                ' and the staged rows remain until the next merge truncates them at the start.
                textunificar = "TRUNCATE TABLE dbo.tbdsExaUnificar" 'VACIAR TABLA UNIFICAR
                cmdunificar = Nothing
                cmdunificar = New SqlCommand(textunificar, mainframe)
                cmdunificar.ExecuteNonQuery()
            Catch ex As Exception
                ' Each statement runs on its own, so statements completed before the failing one
                ' keep their effect; the message box is the only report.
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = 0 Then Wikclose()
            End Try

            ' Modificado and the close run after the Try, whether the merge finished or stopped on
            ' an error.
            Modificado()
            Me.Close()
            'FIN DEL PROCESO DE UNIFICACION
        ElseIf unificar = MsgBoxResult.No Then
            ' Declining closes the form without any database change.
            Me.Close()
        End If
    End Sub
End Class
