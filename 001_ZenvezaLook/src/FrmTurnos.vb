' Shows patients whose state is 'EN TURNO' in a grid and lets the operator pick one through the
' grid's first column. Load fills the grid. A click in that column reads the turn number and name
' from the row and runs the stored procedure sp_eliturno with them. Only when that succeeds does
' it open FrmExamen, prefilled with the patient's name and code, and close this form.
Imports System.Data.SqlClient

Public Class FrmTurnos

    Dim textturnos As String
    Dim nompaci As String

    Dim trnadp As New SqlDataAdapter
    Dim ReadOnly trnset As New DataSet
    Dim ReadOnly trntable As New DataView

    Dim numturno As Integer

    Private Sub FrmTurnos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base)

        Icon = My.Resources.logo
        Llenargrilla()

        nompaci = String.Empty

    End Sub

    Private Sub Llenargrilla()

        Try
            Wikonex()
            DtgvPacientes.DataSource = Nothing
            textturnos = "SELECT trnnum, trncode, trnnombre, trnestado FROM dbo.tbdsTurnos " &
                         "WHERE trnestado='EN TURNO' ORDER BY trnestado, trnnum"


            trnadp = Nothing
            ' Clearing the DataSet before Fill keeps a reload from appending the same rows again
            ' to the existing table.
            trnset.Clear()
            trnadp = New SqlDataAdapter(textturnos, mainframe)
            trnadp.Fill(trnset)
            trntable.Table = trnset.Tables(0)
            DtgvPacientes.DataSource = trntable

            With DtgvPacientes
                ' The four query columns take indexes 1 to 4 in SELECT order, after the clickable
                ' column 0.
                .Columns(1).HeaderText = "TURNO Nº"
                .Columns(2).HeaderText = "PACIENTE"
                .Columns(3).HeaderText = "NOMBRE"
                .Columns(4).HeaderText = "ESTADO"

                .Columns(1).Width = 50
                .Columns(2).Width = 70
                .Columns(3).Width = 240
                .Columns(4).Width = 80
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            ' The connection is closed on both the success and failure paths, so each fill opens
            ' its own connection.
            If IsDBNull(mainframe) = False Then Wikclose()
        End Try

    End Sub

    Private Sub DtgvPacientes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvPacientes.CellContentClick

        If e.ColumnIndex = 0 Then

            ' The trimmed cell text is converted implicitly to Integer, so the turn number cell
            ' must hold a number.
            numturno = Trim(DtgvPacientes.Rows(e.RowIndex).Cells(1).Value)
            nompaci = Trim(DtgvPacientes.Rows(e.RowIndex).Cells(3).Value)

            Try
                Wikonex()
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand("sp_eliturno", mainframe)
                cmdpaciente.CommandType = CommandType.StoredProcedure
                'Llamar a pasar parametros enviados al Stored Procedure
                With cmdpaciente.Parameters
                    .AddWithValue("@eliturno", numturno)
                    ' The procedure always receives the fixed user value "OPERADOR01" together
                    ' with the turn number.
                    .AddWithValue("@usuario", "OPERADOR01")
                End With

                cmdpaciente.ExecuteNonQuery()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
                Exit Sub

            Finally
                If IsDBNull(mainframe) = False Then Wikclose()
            End Try

            ' This runs only when the procedure succeeded, because the Catch leaves the sub.
            With FrmExamen
                ' Builds "name / code" from cells 3 and 2, so a row with name ANA and code P01
                ' gives "ANA / P01".
                .TxtBuscapaci.Text = Trim(Trim(DtgvPacientes.Rows(e.RowIndex).Cells(3).Value) & " / " & Trim(DtgvPacientes.Rows(e.RowIndex).Cells(2).Value))
                .MdiParent = MdiPrincipal
                .Show()
                .TxtPass.Focus()
            End With
            ' This closes the form only after a content click on the button.
            Me.Close()
        End If
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    Private Sub DtgvPacientes_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DtgvPacientes.CellPainting

        ' Custom painting applies only to body cells of a column named "Atendido".
        If e.ColumnIndex >= 0 AndAlso DtgvPacientes.Columns(e.ColumnIndex).Name = "Atendido" AndAlso e.RowIndex >= 0 Then

            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim icono As New System.Drawing.Icon(iconosi)
            e.Graphics.DrawIcon(icono, e.CellBounds.Left + 3,
                                e.CellBounds.Top + 3)
            ' Resizes to the icon plus margins, so a 16-pixel icon gives a row of 26 and a column
            ' of 36.
            DtgvPacientes.Rows(e.RowIndex).Height = icono.Height + 10
            DtgvPacientes.Columns(e.ColumnIndex).Width = icono.Width + 20
            icono.Dispose()
            ' Marking the event handled stops the default painting from drawing over the icon.
            e.Handled = True

        End If

    End Sub

End Class
