' A cashier form for looking up a patient's work orders. Each time the form is activated it reads
' the company header fields into shared variables, lists the banks in CmbTransfer and keeps the
' company mail and key in private fields. The user types a key of at least five characters and
' presses Enter. An employee that matches and is not VENTASUNO or VENTASDOS unlocks two searches:
' by patient text or by order number. Both searches put an 8-character patient code into the
' shared codipacyc, and Loaddatafull uses it to fill the patient boxes, bind the orders grid from
' sp_uploadorders and total the pending balances.
Partial Public Class FrmOrdenCcaja
    Inherits System.Windows.Forms.Form

    Private credusr As String
    Private credkey As String
    Private opcfactu As Integer
    Private cappass As String

    ''' <summary>
    ''' This runs on every activation, not just the first, so all three queries run again each time
    ''' the form gets focus. Each reader is closed before the next ExecuteReader on mainframe,
    ''' because one SqlConnection cannot hold two open readers unless multiple active result sets
    ''' are enabled.
    ''' </summary>
    Private Sub FrmOrdenCcaja_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Try
            Wikonex()
            textauxiliar = String.Empty
            sloganprise = String.Empty
            tituloprise = String.Empty
            telaprise = String.Empty
            telcprise = String.Empty
            textauxiliar = "SELECT empname, empslogan, emptitulo, emppropi, empdire, empmail, empcity, emptela, emptelc FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            ' Only the first row of tbdsCompany is used. If the table is empty, Read returns
            ' False, the column reads below throw, and control goes to the Catch.
            lectorauxiliar.Read()
            nameprise = lectorauxiliar("empname")
            sloganprise = lectorauxiliar("empslogan")
            tituloprise = lectorauxiliar("emptitulo")
            propiprise = lectorauxiliar("emppropi")
            direprise = lectorauxiliar("empdire")
            mailsprise = "Correo Electrónico: " & lectorauxiliar("empmail")
            cityprise = lectorauxiliar("empcity")
            telaprise = lectorauxiliar("emptela")
            telcprise = lectorauxiliar("emptelc")
            lectorauxiliar.Close()
            ' A lone "-" in a column means the value is not set. For example, name "ACME" with
            ' slogan "VISION" gives "ACME-VISION", while slogan "-" leaves the name unchanged.
            If sloganprise.Trim <> "-" Then
                nameprise = nameprise.Trim & "-" & sloganprise.Trim
            End If
            If tituloprise.Trim <> "-" Then
                propiprise = tituloprise.Trim & " " & propiprise.Trim
            End If

            ' The three tests cover only the first phone, only the second, or both joined by " /
            ' ". When both are "-", none of them matches and teleprise keeps the value it had
            ' before.
            If telaprise.Trim <> "-" And telcprise.Trim = "-" Then
                teleprise = "Teléfono: " & telaprise.Trim
            End If

            If telaprise.Trim = "-" And telcprise.Trim <> "-" Then
                teleprise = "Teléfono: " & telcprise.Trim
            End If

            If telaprise.Trim <> "-" And telcprise.Trim <> "-" Then
                teleprise = "Teléfono: " & telaprise.Trim & " / " & telcprise.Trim
            End If

            textauxiliar = "SELECT empbco FROM dbo.tbdsFinanprise"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            ' The combo is cleared before the loop, so repeated activations do not duplicate the
            ' bank names.
            CmbTransfer.Items.Clear()
            Do While lectorauxiliar.Read
                CmbTransfer.Items.Add(lectorauxiliar("empbco"))
            Loop
            lectorauxiliar.Close()
            textauxiliar = Nothing
            ' The same empmail column is read again here without the label prefix that mailsprise
            ' carries, and it is stored in credusr together with empkey.
            textauxiliar = "SELECT empmail, empkey FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            lectorauxiliar.Read()
            credusr = lectorauxiliar("empmail")
            credkey = lectorauxiliar("empkey")
            lectorauxiliar.Close()
        Catch ex As Exception

            ' On an error the message is shown and the remaining queries are skipped. The Finally
            ' block still runs and calls Wikclose as well.
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Load runs once, before the first Activated. It resets the counters and cappass, so no key is
    ''' carried into a new form instance.
    ''' </summary>
    Private Sub FrmOrdenCcaja_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.Width = 1100
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo

        LblFecha.Text = Localcity() & ", " & Fechactual()

        ymailgarantias = 0
        ymailprogresivos = 0
        opcfactu = 0
        cappass = String.Empty

        Buscabanco(TxtBancos)
        DtgvOrdenes.DataSource = Nothing

        acrom = "CMP"

        ' BtnPaciente_Click takes the last 8 characters of this text as the patient code, so a
        ' chosen suggestion is expected to end with that code.
        With TxtFindPatient
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With

    End Sub

    Private Sub TxtPass_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPass.KeyPress
        ' Only Enter starts the lookup, and setting Handled stops the box from processing that key
        ' any further. A trimmed key shorter than five characters is ignored, and the box is left
        ' as it is.
        If e.KeyChar = Chr(13) Then
            e.Handled = True

            If Len(TxtPass.Text.Trim) >= 5 Then

                ' cappass keeps the plain text. Keyuser looks up the user by the encrypted text
                ' while the box keeps the typed key, so Enter again looks up the same key.
                cappass = TxtPass.Text.Trim
                capcode = Keyuser(Encriptar(TxtPass.Text.Trim))
                ' An empty capcode means no employee matched the encrypted key. The Else branch
                ' then resets the form exactly as the rejected-account branch does.
                If capcode <> String.Empty Then
                    dataemploy = Dataemployers(capcode)
                    ' Index 0 of dataemploy fills LblEmployer, and index 1 is the user name that
                    ' the next test checks.
                    LblEmployer.Text = dataemploy(0)

                    TxtUsuario.Text = dataemploy(1)

                    ' VENTASUNO and VENTASDOS are turned away like an unknown key: both search
                    ' boxes are disabled and cleared, and the key box is reopened for a new entry.
                    If TxtUsuario.Text.Trim = "VENTASUNO" Or TxtUsuario.Text.Trim = "VENTASDOS" Then
                        Noempleado()
                        TxtUsuario.Clear()
                        TxtPass.ReadOnly = False
                        TxtPass.Clear()
                        LblEmployer.Text = String.Empty
                        Label3.Enabled = False
                        Label13.Enabled = False
                        TxtFindPatient.Enabled = False
                        TxtFindPatient.Clear()
                        Label11.Enabled = False
                        TxtFindOdt.Enabled = False
                        TxtFindOdt.Clear()
                        TxtPass.Focus()
                    Else
                        lectoremploy.Close()
                        ' After a match the key box is locked, so the accepted key stays fixed
                        ' while the searches are used. The failure branches above are the ones in
                        ' this file that unlock it.
                        TxtPass.ReadOnly = True
                        Label3.Enabled = True
                        Label13.Enabled = True
                        TxtFindPatient.Enabled = True
                        Label11.Enabled = True
                        TxtFindOdt.Enabled = True
                        TxtFindPatient.Focus()
                    End If

                Else
                    Noempleado()
                    TxtUsuario.Clear()
                    TxtPass.ReadOnly = False
                    TxtPass.Clear()
                    LblEmployer.Text = String.Empty
                    Label3.Enabled = False
                    Label13.Enabled = False
                    TxtFindPatient.Enabled = False
                    TxtFindPatient.Clear()
                    Label11.Enabled = False
                    TxtFindOdt.Enabled = False
                    TxtFindOdt.Clear()
                    TxtPass.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub TxtFindPatient_GotFocus(sender As Object, e As System.EventArgs) Handles TxtFindPatient.GotFocus, TxtFindPatient.Click
        TxtFindPatient.SelectionStart = 0
        TxtFindPatient.SelectionLength = TxtFindPatient.TextLength
    End Sub

    Private Sub TxtFindPatient_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFindPatient.KeyPress
        ' Each typed character is changed to upper case before it reaches the box. Pasted text
        ' does not pass through KeyPress and keeps its case.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtFindPatient_TextChanged(sender As Object, e As System.EventArgs) Handles TxtFindPatient.TextChanged
        If TxtFindPatient.Text.Trim <> String.Empty Then
            BtnPaciente.Enabled = True
        Else
            BtnPaciente.Enabled = False
        End If
    End Sub

    Private Sub BtnPaciente_Click(sender As Object, e As System.EventArgs) Handles BtnPaciente.Click

        codipacyc = String.Empty
        ' For example, "PEREZ JUAN 00012345" gives "00012345". A text shorter than 8 characters
        ' comes back whole, and Loaddatafull then rejects it because its length is not 8.
        codipacyc = Microsoft.VisualBasic.Right(TxtFindPatient.Text.Trim, 8)

        Loaddatafull(codipacyc.Trim)
    End Sub

    Private Sub TxtFindOdt_GotFocus(sender As Object, e As System.EventArgs) Handles TxtFindOdt.GotFocus, TxtFindOdt.Click
        TxtFindOdt.SelectionStart = 0
        TxtFindOdt.SelectionLength = TxtFindOdt.TextLength
    End Sub

    Private Sub TxtFindOdt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFindOdt.KeyPress
        ' Only digits, Backspace and Enter pass. Any other key calls Numeros and overwrites the
        ' key character.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnOdt.Focus()
        End If
    End Sub

    Private Sub TxtFindOdt_TextChanged(sender As Object, e As System.EventArgs) Handles TxtFindOdt.TextChanged
        If TxtFindOdt.Text.Trim <> String.Empty Then
            BtnOdt.Enabled = True
        Else
            BtnOdt.Enabled = False
        End If
    End Sub

    Private Sub BtnOdt_Click(sender As Object, e As System.EventArgs) Handles BtnOdt.Click
        codipacyc = String.Empty
        ' Patientcode maps the typed order number to a patient code. An empty result means no
        ' match, so the number is selected again for retyping.
        codipacyc = Patientcode(TxtFindOdt.Text.Trim, "ODT")

        If codipacyc.Trim <> String.Empty Then
            Loaddatafull(codipacyc.Trim)
        Else
            Ordenodtno()
            TxtFindOdt.SelectionStart = 0
            TxtFindOdt.SelectionLength = TxtFindOdt.TextLength
            TxtFindOdt.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Both callers set codipacyc and pass that same value, and the body works from codipacyc
    ''' throughout.
    ''' </summary>
    Private Sub Loaddatafull(ByVal codepati As String)

        ' Only an 8-character code loads data. Any other length goes to the Else branch, which
        ' disables the order area and resets the patient search.
        If Len(codipacyc.Trim) = 8 Then
            ' Datapatientes returns an array that is read at fixed positions: 0, 2, 3, 5, 6, 10,
            ' 11 and 12 go into the matching text boxes.
            datapatient = Datapatientes(codipacyc.Trim)
            TxtPaciente.Text = datapatient(10)
            TxtCedpat.Text = datapatient(0)
            TxtIdpacient.Text = datapatient(11)
            TxtMail.Text = datapatient(12)
            TxtDirpat.Text = datapatient(2)
            TxtCitypat.Text = datapatient(3)
            TxtTelfpat.Text = datapatient(5)
            TxtCelpat.Text = datapatient(6)

            GroupBox3.Enabled = True
            GroupBox2.Enabled = True
            BtnCargadat.Enabled = True

            Try
                Wikonex()

                ' The grid is unbound and odtcmpset is cleared first, because Fill adds rows to an
                ' existing table and orders from the previous patient would otherwise remain.
                DtgvOrdenes.DataSource = Nothing
                cmdordent = Nothing
                odtcmpadp = Nothing
                odtcmpset.Clear()

                cmdordent = New SqlClient.SqlCommand("sp_uploadorders", mainframe)
                cmdordent.CommandType = CommandType.StoredProcedure

                odtcmpadp = New SqlClient.SqlDataAdapter(cmdordent)
                ' With the order box empty, "-" is sent as @codeorder. Otherwise the number gets
                ' an "ODT:" prefix, so 1234 becomes "ODT:1234".
                If TxtFindOdt.Text.Trim Is String.Empty Then
                    With cmdordent.Parameters
                        .AddWithValue("@codeclient", codipacyc.Trim)
                        .AddWithValue("@codeorder", "-")
                    End With
                Else
                    With cmdordent.Parameters
                        .AddWithValue("@codeclient", codipacyc.Trim)
                        .AddWithValue("@codeorder", "ODT:" & TxtFindOdt.Text.Trim)
                    End With
                End If
                odtcmpadp.Fill(odtcmpset)

                ' Only the first result table of the procedure is bound, through odtcmptable.
                odtcmptable.Table = odtcmpset.Tables(0)

                DtgvOrdenes.DataSource = odtcmptable

                ' The columns are addressed by position, so the procedure must return at least 11
                ' columns in this order. Otherwise the index fails and the Catch shows the
                ' message. Column 0 is left as returned, and columns 4, 5 and 10 are hidden.
                DtgvOrdenes.Columns(1).Width = 82
                DtgvOrdenes.Columns(2).Width = 85
                DtgvOrdenes.Columns(3).Width = 60

                DtgvOrdenes.Columns(6).Width = 90
                DtgvOrdenes.Columns(7).Width = 45
                DtgvOrdenes.Columns(8).Width = 50
                DtgvOrdenes.Columns(9).Width = 53

                DtgvOrdenes.Columns(4).Visible = False
                DtgvOrdenes.Columns(5).Visible = False
                DtgvOrdenes.Columns(10).Visible = False

                DtgvOrdenes.Columns(1).HeaderText = "Nº Orden"
                DtgvOrdenes.Columns(2).HeaderText = "Fecha Orden"
                DtgvOrdenes.Columns(3).HeaderText = "Hora"
                DtgvOrdenes.Columns(4).HeaderText = "Código"
                DtgvOrdenes.Columns(5).HeaderText = "Usuario"
                DtgvOrdenes.Columns(6).HeaderText = "Estado"
                DtgvOrdenes.Columns(7).HeaderText = "Total Orden"
                DtgvOrdenes.Columns(8).HeaderText = "Abonos"
                DtgvOrdenes.Columns(9).HeaderText = "Saldo"
                DtgvOrdenes.Columns(10).HeaderText = "Condición"

                DtgvOrdenes.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DtgvOrdenes.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DtgvOrdenes.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DtgvOrdenes.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                DtgvOrdenes.Columns(1).ReadOnly = True
                DtgvOrdenes.Columns(2).ReadOnly = True
                DtgvOrdenes.Columns(3).ReadOnly = True
                DtgvOrdenes.Columns(6).ReadOnly = True
                DtgvOrdenes.Columns(7).ReadOnly = True
                DtgvOrdenes.Columns(8).ReadOnly = True
                DtgvOrdenes.Columns(9).ReadOnly = True

                ' The balance is the sum of ordsaldo over every PENDIENTE order of this client,
                ' whatever order filter the grid used. For example, balances of 20.50 and 4.50
                ' give Normalizar(25.0) in TxtSaldo.
                totales = 0.0

                textauxiliar = "SELECT ordsaldo FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@codcli AND ordcondi='" & "PENDIENTE" & "'"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@codcli", codipacyc.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader()
                Do While lectorauxiliar.Read
                    totales += Normalizar(lectorauxiliar("ordsaldo"))
                Loop
                lectorauxiliar.Close()
                TxtSaldo.Text = Normalizar(totales)

            Catch ex As Exception

                MessageBox.Show(ex.Message)
                Wikclose()

            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If

            End Try
        Else

            ' A code of the wrong length clears the grid, disables the order and data controls,
            ' calls Nocliente, and returns focus to an emptied patient search box.
            GroupBox3.Enabled = False
            GroupBox2.Enabled = False
            BtnCargadat.Enabled = False
            DtgvOrdenes.DataSource = Nothing

            Nocliente()
            TxtFindPatient.Clear()
            BtnPaciente.Enabled = False
            TxtFindPatient.Focus()
        End If

    End Sub

End Class
