' Runs the opening stage of an exam form. Loading resets the shared fields and sets up the patient
' search box, and a key typed into TxtPass must match an employee before either search button can
' work. BtnBuscli takes the last eight characters of the search text as the patient code, copies
' it to TxtPaciente and codepacyglobal, and opens FrmExapactua modally. BtnBuscar runs
' Busquedapaciente, which reads the patient, the history number and the past exams over mainframe
' between Wikonex and Wikclose.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports RestSharp
Imports LibreriaFacturacionElectronica
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

#Region "Cargar"

    Private Sub FrmExamen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
        PictureBox22.BackgroundImage = Image.FromFile(Logotipo())
        PictureBox13.BackgroundImage = Image.FromFile(Logotipo())
        ' These fields are reset on every load, so a new exam starts without values left from the
        ' previous one.
        longinum = 0
        capcode = String.Empty
        opcionimg = "NO SOLICITA"
        opcitime = "-"
        numhistory = String.Empty
        tipmedi = String.Empty
        tablero.SelectTab(0)
        DtpFecha.Value = Now
        alerta = String.Empty

        TxtLenOdx.Visible = True
        TxtLenOix.Visible = True
        TxtAnterior.Visible = False

        With TxtBuscapaci
            ' Suggest mode shows matching entries from Autocompletar in a drop-down without
            ' inserting text into the box.
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With
    End Sub


#End Region

#Region "Acceso"

    Private Sub TxtPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPass.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            ' The user lookup is made with the encrypted text while the box keeps the typed one,
            ' so pressing Enter again looks up the same key.
            capcode = String.Empty
            ' Clearing capcode first means an empty result from Keyuser leaves no earlier user
            ' behind.
            capcode = Keyuser(Encriptar(TxtPass.Text.Trim))
            If capcode.Trim <> String.Empty Then
                LblUsuario.Text = capcode.Trim
                ' BtnBuscli is enabled here directly because TxtBuscapaci_TextChanged only
                ' re-checks when the search text changes.
                BtnBuscli.Enabled = True
                If TxtBuscapaci.Text.Trim <> String.Empty Then
                    BtnBuscli.Focus()
                Else
                    TxtBuscapaci.Focus()
                End If
            ElseIf capcode.Trim Is String.Empty Then
                ' On a failed key, both search buttons are disabled and the box is emptied, so the
                ' user must enter the key again.
                Noempleado()
                BtnBuscar.Enabled = False
                BtnBuscli.Enabled = False
                TxtPass.Clear()
                TxtPass.Focus()
            End If
        End If
    End Sub

#End Region

#Region "Buscador"

    Private Sub TxtBuscapaci_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBuscapaci.KeyPress
        ' Only typed characters pass through KeyPress, so pasted text keeps its case.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtBuscapaci_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscapaci.TextChanged
        ' This checks that the password box holds text and that a user was matched.
        If TxtBuscapaci.Text.Trim <> String.Empty And TxtPass.Text.Trim <> String.Empty And LblUsuario.Text.Trim <> String.Empty Then
            BtnBuscli.Enabled = True
        Else
            BtnBuscli.Enabled = False
        End If
    End Sub

    Private Sub BtnBuscli_Click(sender As Object, e As EventArgs) Handles BtnBuscli.Click
        ' The button stays disabled until the search text changes or the key is accepted again,
        ' which blocks a second click while the dialog is open.
        BtnBuscli.Enabled = False
        codipacy = String.Empty
        codipacy = TxtBuscapaci.Text.Trim
        ' Right returns the last 8 characters, so "PEREZ JUAN 12345678" gives "12345678". A string
        ' shorter than 8 characters is returned whole.
        codipacy = Microsoft.VisualBasic.Right(codipacy, 8)
        TxtPaciente.Clear()
        ' Setting the text raises TxtPaciente_TextChanged, which enables BtnBuscar if the password
        ' box is not empty and a user was matched.
        TxtPaciente.Text = codipacy.Trim
        codepacyglobal = String.Empty
        codepacyglobal = codipacy.Trim
        ' ShowDialog blocks until FrmExapactua closes, and codepacyglobal is set before it opens.
        FrmExapactua.ShowDialog()
    End Sub

#End Region

#Region "Paciente"

    Private Sub TxtPaciente_GotFocus(sender As Object, e As EventArgs) Handles TxtPaciente.GotFocus, TxtPaciente.Click
        ' Selecting the whole code on focus or click lets the next keystrokes replace it.
        TxtPaciente.SelectionStart = 0
        TxtPaciente.SelectionLength = TxtPaciente.TextLength
    End Sub

    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            ' Enter only moves focus to BtnBuscar. The search runs when that button is clicked.
            BtnBuscar.Focus()
        End If
    End Sub

    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        If TxtPaciente.Text.Trim <> String.Empty And TxtPass.Text.Trim <> String.Empty And LblUsuario.Text.Trim <> String.Empty Then
            BtnBuscar.Enabled = True
        Else
            BtnBuscar.Enabled = False
        End If
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        ' The button is re-enabled by TxtPaciente_TextChanged once the code changes.
        BtnBuscar.Enabled = False
        Busquedapaciente()
    End Sub

    ''' <summary>
    ''' Loads the patient in TxtPaciente: names, birth date (TxtFecnac gives the age), profession,
    ''' the history number the exam will be saved under (tbdsHistonum; a missing row is created
    ''' with '1', as FrmPacientes does) and the past exams into DtgvHistoria, in the cell order its
    ''' CellClick reads.
    ''' </summary>
    Public Sub Busquedapaciente()
        Try
            Wikonex()
            textpaciente = "SELECT pctapel, pctnom, pctfena, pctprf FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdpaciente = Nothing
            cmdpaciente = New SqlCommand(textpaciente, mainframe)
            cmdpaciente.Parameters.AddWithValue("@pctcod", TxtPaciente.Text.Trim)
            lectorpaciente = cmdpaciente.ExecuteReader
            ' When no patient matches, the reader is closed before leaving. Exit Sub inside the
            ' Try still runs Finally.
            If lectorpaciente.Read = False Then
                lectorpaciente.Close()
                Nopaciente()
                TxtPaciente.Focus()
                Exit Sub
            End If
            ' A NULL column cannot be assigned to Text, and the resulting exception is shown by
            ' the Catch.
            TxtApelcli.Text = lectorpaciente("pctapel")
            TxtNomcli.Text = lectorpaciente("pctnom")
            ' A birth date of 5 March 1990 is written as "05/03/1990".
            TxtFecnac.Text = Format(lectorpaciente("pctfena"), "dd/MM/yyyy")
            TxtProfe.Text = lectorpaciente("pctprf")
            lectorpaciente.Close()

            capnumhistogen = String.Empty
            texthistory = "SELECT numhistoria FROM dbo.tbdsHistonum WHERE codpaciente=@codpaciente"
            cmdhistory = Nothing
            cmdhistory = New SqlCommand(texthistory, mainframe)
            cmdhistory.Parameters.AddWithValue("@codpaciente", TxtPaciente.Text.Trim)
            lectorhistory = cmdhistory.ExecuteReader
            ' If several rows exist, the last one read wins.
            While lectorhistory.Read
                capnumhistogen = lectorhistory("numhistoria")
            End While
            lectorhistory.Close()
            If capnumhistogen.Trim = String.Empty Then
                capnumhistogen = "1"
                texthistory = "INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES (@codpaciente,'1')"
                cmdhistory = Nothing
                cmdhistory = New SqlCommand(texthistory, mainframe)
                cmdhistory.Parameters.AddWithValue("@codpaciente", TxtPaciente.Text.Trim)
                cmdhistory.ExecuteNonQuery()
            End If
            ' Same format as FrmExaUnificar: HS:0007, HS:0042, HS:1234.
            TxtHistoria.Text = "HS:" & Format(CInt(capnumhistogen), "0000")

            ' The inner join drops any exam without a matching tbdsExaRxFi row, and the newest
            ' exam comes first.
            texthistorial = "SELECT e.exacodpaci, e.exanumisto, e.exafechisto, e.exaedad, e.exadiagod, e.exadiagoi, e.exacieod, e.exacieoi,
                                    e.exatrata, e.exaexam, e.exaviscro, e.examoti, e.exatest, e.exappc, e.exaoftal, e.exaobs, e.exatpvis,
                                    e.exampc, e.exaante, e.exasinto, e.exasignos, e.exafeant,
                                    r.rxfodesf, r.rxfodcyl, r.rxfodeje, r.rxfodav, r.rxfodavc, r.rxfoiesf, r.rxfoicyl, r.rxfoieje, r.rxfoiav, r.rxfoiavc,
                                    r.rxfaoav, r.rxfaoavc, r.rxfdp, r.rxfadd, r.rxfodvalp, r.rxfodejep, r.rxfodbasep, r.rxfoivalp, r.rxfoiejep, r.rxfoibasep,
                                    e.exausr
                             FROM dbo.tbdsExaGeneral e INNER JOIN dbo.tbdsExaRxFi r ON r.rxfcodpaci=e.exacodpaci AND r.rxfnumisto=e.exanumisto
                             WHERE e.exacodpaci=@codpaci ORDER BY e.exafechisto DESC"
            histoadp = Nothing
            ' Clearing both the rows and the tables makes Tables(0) the result of this query
            ' rather than a previous patient's.
            histoset.Clear()
            histoset.Tables.Clear()
            histoadp = New SqlDataAdapter(texthistorial, mainframe)
            histoadp.SelectCommand.Parameters.AddWithValue("@codpaci", TxtPaciente.Text.Trim)
            histoadp.Fill(histoset)
            histotable.Table = histoset.Tables(0)
            DtgvHistoria.DataSource = histotable
            ' The exam data group becomes usable only after every read above has succeeded.
            grpdats.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' Finally runs after the normal path, the early Exit Sub and the Catch, so Wikclose is
            ' reached on each of them.
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

#End Region

End Class
