' Lists patients to contact and drafts a greeting message for one of them, using a SQL Server
' connection opened by Wikonex and closed by Wikclose. Each activation reloads the two configured
' message texts. The load button then fills the grid with one of three lists, chosen by the option
' buttons: exam controls one day after the picked date, today's birthdays, or finished work
' orders. Clicking a row joins that patient's name with the stored text for the chosen list.
' Loading disables the button, and only an option click clears the grid and message and enables it
' again.
#Region "Imports"
Imports System.Data.SqlClient
Imports LibreriaFacturacionElectronica

#End Region
Public Class FrmConsultas

#Region "Variables"

    ''' <summary>
    ''' Rebuilt on every load with the query for the selected option.
    ''' </summary>
    Dim adppacy As New SqlClient.SqlDataAdapter

    Dim tablepacy As New DataTable

    Dim textrecordar, textopciones As String

    Dim cmdopciones As New SqlClient.SqlCommand

    Dim lectoropcion As SqlClient.SqlDataReader

    ''' <summary>
    ''' Reused across loads. Its rows and tables are cleared before each fill, so Tables(0) is
    ''' always the newest result.
    ''' </summary>
    ReadOnly setpacy As New DataSet

    Dim fecha As Date

    ''' <summary>
    ''' textControl and textCumple hold the message texts read on activation, and paciente holds the
    ''' name taken from the clicked row.
    ''' </summary>
    Dim paciente, textControl, textCumple As String

#End Region

    ''' <summary>
    ''' Runs on every activation, not just once, so changes to the stored messages appear when the
    ''' form regains focus.
    ''' </summary>
    Private Sub FrmConsultas_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Try
            '
            ' Obtener los mensajes configurados para las respuestas de consultas
            '
            Wikonex()

            textopciones = String.Empty
            
            textControl = String.Empty
            
            textCumple = String.Empty

            textopciones = "SELECT msjcontrol, msjcumples FROM dbo.tbdsMensajesPer"
            cmdopciones = Nothing
            cmdopciones = New SqlCommand(textopciones, mainframe)
            lectoropcion = cmdopciones.ExecuteReader()

            ' Only the first row of the messages table is used.
            lectoropcion.Read()
            
            textControl = lectoropcion.Item("msjcontrol")
            
            textCumple = lectoropcion.Item("msjcumples")
            
            lectoropcion.Close()

        Catch ex As Exception

            MessageBox.Show(ex.Message)

            Wikclose()

        Finally

            ' The connection is closed here whether or not the read succeeded.
            If Not IsDBNull(mainframe) Then

                Wikclose()

            End If

        End Try


    End Sub

    Private Sub FrmConsultas_Load(sender As Object, e As EventArgs) Handles Me.Load

        '
        ' Cargar Base y Títulos
        '

        Me.Text = Titulos()

        ' Base supplies a file path, and Image.FromFile throws if that file is missing.
        Me.BackgroundImage = Image.FromFile(Base())

        Me.Icon = My.Resources.logo

        DtpFecha.Value = Now()

    End Sub

    Private Sub BtnCargar_Click(sender As Object, e As EventArgs) Handles BtnCargar.Click

        '
        ' Inhabilita el boton de carga 
        '
        BtnCargar.Enabled = False
        ' The button stays disabled after this load until an option is clicked again.
        textrecordar = String.Empty

        adppacy = Nothing

        setpacy.Clear()

        ' Clearing only the rows would leave the old table at index 0, so the tables are dropped
        ' too and the next Fill creates a fresh one.
        setpacy.Tables.Clear()

        DtgvPacientes.DataSource = Nothing

        Try

            Wikonex()

            If OptControl.Checked Then

                ' Exams are looked up one day after the picked date, so picking the 10th lists
                ' exams on the 11th.
                fecha = DateAdd(DateInterval.Day, 1, DtpFecha.Value)

                textrecordar = "SELECT e.exacodpaci, p.pctalia, p.pcttela, p.pcttelc, e.exafecha FROM dbo.tbdsExaGeneral e 
                                INNER JOIN dbo.tbdsPacientes p ON p.pctcod = e.exacodpaci WHERE e.exafecha=@fecha ORDER BY p.pctalia "


                adppacy = New SqlClient.SqlDataAdapter(textrecordar, mainframe)

                ' The parameter is typed as Date, so the time part of the picker value plays no
                ' role in the match.
                adppacy.SelectCommand.Parameters.Add("@fecha", SqlDbType.Date).Value = fecha

                adppacy.Fill(setpacy)

                ' Headers below go to indexes 1 through 5 while the query returns five fields,
                ' which assumes the grid holds one column ahead of them.
                tablepacy = setpacy.Tables(0)

                DtgvPacientes.DataSource = tablepacy

                With DtgvPacientes

                    .Columns(1).HeaderText = "Código"
                    .Columns(2).HeaderText = "Paciente"
                    .Columns(3).HeaderText = "Telf. Casa"
                    .Columns(4).HeaderText = "Telf. Celular"
                    .Columns(5).HeaderText = "Fecha de Control"

                End With

            ElseIf OptCumples.Checked Then

                ' Only month and day are compared, so a patient born on 5 March of any year
                ' appears every 5 March. The date picker is ignored in this case.
                fecha = Now()

                textrecordar = "SELECT p.pctcod, p.pctalia, p.pcttela, p.pcttelc, p.pctfena FROM dbo.tbdsPacientes p WHERE MONTH(p.pctfena)=@mes AND DAY(p.pctfena)=@dia ORDER BY p.pctalia "


                adppacy = New SqlClient.SqlDataAdapter(textrecordar, mainframe)

                adppacy.SelectCommand.Parameters.Add("@mes", SqlDbType.Int).Value = fecha.Month

                adppacy.SelectCommand.Parameters.Add("@dia", SqlDbType.Int).Value = fecha.Day

                adppacy.Fill(setpacy)

                tablepacy = setpacy.Tables(0)

                DtgvPacientes.DataSource = tablepacy

                With DtgvPacientes

                    .Columns(1).HeaderText = "Código"
                    .Columns(2).HeaderText = "Paciente"
                    .Columns(3).HeaderText = "Telf. Casa"
                    .Columns(4).HeaderText = "Telf. Celular"
                    .Columns(5).HeaderText = "Fecha de Cumpleaños"

                End With

            ElseIf OptRetiro.Checked Then

                ' Takes no parameters and lists every order in state TERMINADO with its patient,
                ' sorted by order number.
                textrecordar = "SELECT	p.pctcod, p.pctalia, p.pcttela, p.pcttelc, o.ordnum FROM dbo.tbdsPacientes p INNER JOIN dbo.tbdsOrdTrabajo o ON p.pctcod=o.ordcodcli 
                                WHERE o.ordestado='TERMINADO' ORDER BY o.ordnum"
                adppacy = New SqlClient.SqlDataAdapter(textrecordar, mainframe)

                adppacy.Fill(setpacy)

                tablepacy = setpacy.Tables(0)

                DtgvPacientes.DataSource = tablepacy

                With DtgvPacientes

                    .Columns(1).HeaderText = "Código"
                    .Columns(2).HeaderText = "Paciente"
                    .Columns(3).HeaderText = "Telf. Casa"
                    .Columns(4).HeaderText = "Telf. Celular"
                    .Columns(5).HeaderText = "Nº de Orden T."

                End With

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message)

            Wikclose()

        Finally

            If Not IsDBNull(mainframe) Then

                Wikclose()

            End If

        End Try

        ' After a failed load, or without the extra column, the grid has five columns or fewer,
        ' and the read-only marking is skipped.
        If DtgvPacientes.Columns.Count > 5 Then

            With DtgvPacientes

                .Columns(1).ReadOnly = True
                .Columns(2).ReadOnly = True
                .Columns(3).ReadOnly = True
                .Columns(4).ReadOnly = True
                .Columns(5).ReadOnly = True

            End With

        End If


    End Sub

    Private Sub DtgvPacientes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvPacientes.CellClick

        ' Index -1 is the header row, which carries no patient.
        If e.RowIndex > -1 Then

            paciente = String.Empty

            ' Cell 2 holds the patient name shown under the Paciente header.
            paciente = DtgvPacientes.Rows(e.RowIndex).Cells(2).Value

            ' With the Retiro option checked, no message is written.
            If OptControl.Checked Then

                TxtMensajes.Text = "Sr.(a) " & paciente.Trim() & ", " & textControl.Trim()

            ElseIf OptCumples.Checked Then

                TxtMensajes.Text = "Sr.(a) " & paciente.Trim() & ", " & textCumple.Trim()

            End If

        End If


    End Sub

    Private Sub TxtMensajes_GotFocus(sender As Object, e As EventArgs) Handles TxtMensajes.Click, TxtMensajes.GotFocus

        ' Selects all text on click or focus so the whole message can be copied in one step.
        TxtMensajes.SelectionStart = 0

        TxtMensajes.SelectionLength = TxtMensajes.TextLength

    End Sub

    Private Sub OptControl_Click(sender As Object, e As EventArgs) Handles OptControl.Click

        ' Each option handler clears the grid and the message and re-enables loading, since
        ' results from a different list no longer apply.
        If OptControl.Checked Then

            DtgvPacientes.DataSource = Nothing

            TxtMensajes.Clear()

            BtnCargar.Enabled = True

        End If

    End Sub

    Private Sub OptCumples_Click(sender As Object, e As EventArgs) Handles OptCumples.Click

        If OptCumples.Checked Then

            DtgvPacientes.DataSource = Nothing

            TxtMensajes.Clear()

            BtnCargar.Enabled = True

        End If

    End Sub

    Private Sub OptRetiro_Click(sender As Object, e As EventArgs) Handles OptRetiro.Click

        If OptRetiro.Checked Then

            DtgvPacientes.DataSource = Nothing

            TxtMensajes.Clear()

            BtnCargar.Enabled = True

        End If

    End Sub

End Class
