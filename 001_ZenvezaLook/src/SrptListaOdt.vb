' A Windows form for following up pending work orders. It lists pending orders whose date falls
' exactly 45 day boundaries before today and records a follow-up status for one of them. It also
' shows the saved follow-up list, whose entries can be removed. Each activation reloads both
' grids, and Grilla formats them. A row click in the 45-day grid copies its values into the form
' fields, and the option buttons gate BtnAcepta, which sends those values to sp_listado. A row
' click in the second grid feeds BtnAnula, which sends the order number to sp_listaelim.
Imports System.Data.SqlClient

Public Class SrptListaOdt

    ''' <summary>
    ''' Holds the SQL text for both queries, one after the other.
    ''' </summary>
    Dim textlistado As String
    Dim cmdlistado As New SqlCommand
    Dim adplistado As New SqlDataAdapter
    Dim setlistado As New DataSet
    Dim tablelistado As New DataView

    Dim setlistadod As New DataSet
    Dim tablelistadod As New DataView
    Dim adplistadod As New SqlDataAdapter

    ''' <summary>
    ''' These fields keep the values of the row last clicked in DtgvLista45 until BtnAcepta sends
    ''' them; lstfecx and lstesta are computed at send time.
    ''' </summary>
    Dim lstpacy As String
    Dim lstciu As String
    Dim lsttela As String
    Dim lsttelc As String
    Dim lstfecord As Date
    Dim lstvtot As String
    Dim lstvabo As String
    Dim lstvsal As String
    Dim lstfecx As Date
    Dim lstesta As String


    Private Sub SrptListaOdt_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        Try
            Wikonex()

            ' Activated runs each time the form regains focus, so the previous results are
            ' discarded first. Clearing Tables as well as rows means the next Fill creates a new
            ' table, so Tables(0) is always this query's result with this query's schema.
            adplistado = Nothing
            DtgvLista45.DataSource = Nothing
            setlistado.Clear()
            setlistado.Tables.Clear()

            ' The select order sets the column indexes that Grilla and DtgvLista45_CellClick use
            ' (0 patient name through 8 balance). Changing it shifts every index.
            textlistado = "SELECT p.pctalia, p.pctciu, p.pcttela, p.pcttelc, o.ordnum, o.ordfec, o.ordtotal, o.ordabono, o.ordsaldo 
                           FROM dbo.tbdsOrdTrabajo o 
                           INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod 
                           WHERE (DATEDIFF(DAY,o.ordfec,@fecha)=45) AND ordtip='Ord. Trabajo' AND ordcondi='PENDIENTE'"


            adplistado = New SqlDataAdapter(textlistado, mainframe)
            ' The date alone: orders dated exactly 45 days before today.
            adplistado.SelectCommand.Parameters.AddWithValue("@fecha", Today)
            adplistado.Fill(setlistado)

            tablelistado.Table = setlistado.Tables(0)

            DtgvLista45.DataSource = tablelistado

            adplistadod = Nothing
            DtgvLista60.DataSource = Nothing
            setlistadod.Clear()
            setlistadod.Tables.Clear()

            ' Every column is read in table order, and Grilla assumes at least 11 columns. The
            ' column at index 4 must be the order number for DtgvLista60_CellClick.
            textlistado = "SELECT * FROM dbo.tbdsOrdListado WHERE lstesta<>'ELIMINADO'"

            adplistadod = New SqlDataAdapter(textlistado, mainframe)
            adplistadod.Fill(setlistadod)

            tablelistadod.Table = setlistadod.Tables(0)

            DtgvLista60.DataSource = tablelistadod


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If

        End Try

        ' Grilla indexes columns by position. If a load fails and leaves a grid with no columns,
        ' this check skips the formatting.
        If DtgvLista45.Columns.Count > 0 AndAlso DtgvLista60.Columns.Count > 0 Then
            Grilla()
        End If

    End Sub

    Private Sub SrptListaOdt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The caption joins the two title strings. The background is loaded from the file path
        ' that Base() returns.
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo

    End Sub

    Private Sub Grilla()

        With Me.DtgvLista45
            .Columns(0).HeaderText = "NOMBRE DEL PACIENTE"
            .Columns(1).HeaderText = "CIUDAD"
            .Columns(2).HeaderText = "TEL. CASA"
            .Columns(3).HeaderText = "TEL. CELULAR"
            .Columns(4).HeaderText = "Nº ORD. TRABAJO"
            .Columns(5).HeaderText = "FECHA ODT."
            .Columns(6).HeaderText = "VALOR TOTAL"
            .Columns(7).HeaderText = "ABONO TOTAL"
            .Columns(8).HeaderText = "SALDO PENDIENTE"

            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(0).Width = 210
            .Columns(1).Width = 90
            .Columns(2).Width = 80
            .Columns(3).Width = 80
            .Columns(4).Width = 80
            .Columns(5).Width = 80
            .Columns(6).Width = 80
            .Columns(7).Width = 80
            .Columns(8).Width = 80

            ' Shows the order date as year, abbreviated month name and two-digit day, in the
            ' current culture.
            .Columns(5).DefaultCellStyle.Format = "yyyy-MMM-dd"

        End With

        With Me.DtgvLista60

            .Columns(0).HeaderText = "NOMBRE DEL PACIENTE"
            .Columns(1).HeaderText = "CIUDAD"
            .Columns(2).HeaderText = "TEL. CASA"
            .Columns(3).HeaderText = "TEL. CELULAR"
            .Columns(4).HeaderText = "Nº ORD. TRABAJO"
            .Columns(5).HeaderText = "FECHA ODT."
            .Columns(6).HeaderText = "VALOR TOTAL"
            .Columns(7).HeaderText = "ABONO TOTAL"
            .Columns(8).HeaderText = "SALDO PENDIENTE"
            ' Column 9 is the pickup deadline computed in BtnAcepta_Click, and column 10 is the
            ' status text sent with it.
            .Columns(9).HeaderText = "FECHA A RETIRAR"
            .Columns(10).HeaderText = "ESTADO"


            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(0).Width = 210
            .Columns(1).Width = 90
            .Columns(2).Width = 80
            .Columns(3).Width = 80
            .Columns(4).Width = 80
            .Columns(5).Width = 80
            .Columns(6).Width = 80
            .Columns(7).Width = 80
            .Columns(8).Width = 80
            .Columns(9).Width = 80
            .Columns(10).Width = 150


            .Columns(5).DefaultCellStyle.Format = "yyyy-MMM-dd"
            .Columns(9).DefaultCellStyle.Format = "yyyy-MMM-dd"


        End With

    End Sub

    Private Sub DtgvLista45_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvLista45.CellClick

        ' A click on the header row gives RowIndex -1, which has no data row.
        If e.RowIndex < 0 Then Exit Sub

        ' Assigning the order number raises TxtOrden1_TextChanged, which enables the two status
        ' options.
        TxtOrden1.Text = Trim(DtgvLista45.Rows(e.RowIndex).Cells(4).Value)

        lstpacy = Trim(DtgvLista45.Rows(e.RowIndex).Cells(0).Value)
        lstciu = Trim(DtgvLista45.Rows(e.RowIndex).Cells(1).Value)
        lsttela = Trim(DtgvLista45.Rows(e.RowIndex).Cells(2).Value)
        lsttelc = Trim(DtgvLista45.Rows(e.RowIndex).Cells(3).Value)
        ' Trim turns the cell value into a string, which is converted back to Date implicitly. The
        ' value then passes through the current culture's date text.
        lstfecord = Trim(DtgvLista45.Rows(e.RowIndex).Cells(5).Value)
        lstvtot = Trim(DtgvLista45.Rows(e.RowIndex).Cells(6).Value)
        lstvabo = Trim(DtgvLista45.Rows(e.RowIndex).Cells(7).Value)
        lstvsal = Trim(DtgvLista45.Rows(e.RowIndex).Cells(8).Value)
    End Sub

    Private Sub TxtOrden1_TextChanged(sender As Object, e As EventArgs) Handles TxtOrden1.TextChanged

        ' A blank order number disables both options. BtnAcepta is only enabled once one of them
        ' is checked.
        If TxtOrden1.Text.Trim <> String.Empty Then

            OptRetira.Enabled = True
            OptNoloca.Enabled = True

        Else

            OptRetira.Enabled = False
            OptNoloca.Enabled = False

        End If

    End Sub

    Private Sub OptRetira_Click(sender As Object, e As EventArgs) Handles OptRetira.Click

        If OptRetira.Checked Then

            BtnAcepta.Enabled = True
            BtnAcepta.Focus()

        End If

    End Sub

    Private Sub OptNoloca_Click(sender As Object, e As EventArgs) Handles OptNoloca.Click

        If OptNoloca.Checked Then

            BtnAcepta.Enabled = True
            BtnAcepta.Focus()

        End If

    End Sub

    Private Sub BtnAcepta_Click(sender As Object, e As EventArgs) Handles BtnAcepta.Click

        ' Disabled at once so a second click cannot send the same row again. Clicking an option
        ' button enables it again.
        BtnAcepta.Enabled = False

        If OptRetira.Checked Then
            ' Both outcomes set the deadline 60 days after the order date. An order listed on day
            ' 45 therefore gets a deadline on day 60, which leaves the 15 days named in the status
            ' text.
            lstfecx = DateAdd(DateInterval.Day, 60, lstfecord)
            lstesta = "POR RETIRAR MAXIMO EN 15 DIAS"
        ElseIf OptNoloca.Checked Then
            lstfecx = DateAdd(DateInterval.Day, 60, lstfecord)
            lstesta = "PACIENTE NO LOCALIZADO"
        End If


        Try
            Wikonex()
            cmdlistado = Nothing

            cmdlistado = New SqlCommand("sp_listado", mainframe)
            cmdlistado.CommandType = CommandType.StoredProcedure

            With cmdlistado.Parameters

                ' Each value comes from the row cached by DtgvLista45_CellClick. Without a prior
                ' row click these fields are Nothing and the calls fail inside the Try.
                .AddWithValue("@lstpacy", lstpacy.Trim)
                .AddWithValue("@lstciu", lstciu.Trim)
                .AddWithValue("@lsttela", lsttela.Trim)
                .AddWithValue("@lsttelc", lsttelc.Trim)
                .AddWithValue("@lstord", TxtOrden1.Text.Trim)
                .AddWithValue("@lstfeord", lstfecord)
                ' The amounts were cached as grid text. Double.Parse reads them in the current
                ' culture, and the result goes through Puntos before it is sent.
                .AddWithValue("@lstvtot", Puntos(Double.Parse(lstvtot.Trim)))
                .AddWithValue("@lstvabo", Puntos(Double.Parse(lstvabo.Trim)))
                .AddWithValue("@lstvsal", Puntos(Double.Parse(lstvsal.Trim)))
                .AddWithValue("@lstfecx", lstfecx)
                .AddWithValue("@lstesta", lstesta.Trim)

            End With

            ' Modificado runs only when the procedure completes. An exception skips it and shows
            ' the message instead.
            cmdlistado.ExecuteNonQuery()
            Modificado()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try


    End Sub

    Private Sub DtgvLista60_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvLista60.CellClick

        If e.RowIndex < 0 Then Exit Sub

        ' Only the order number is kept from this grid. Assigning it raises TxtAnular_TextChanged,
        ' which enables the two options.
        TxtAnular.Text = Trim(DtgvLista60.Rows(e.RowIndex).Cells(4).Value)

    End Sub

    Private Sub TxtAnular_TextChanged(sender As Object, e As EventArgs) Handles TxtAnular.TextChanged

        ' Same gating as the first grid: a non-blank order number enables the options, and a
        ' checked option enables BtnAnula.
        If TxtAnular.Text.Trim <> String.Empty Then

            OptRetirado.Enabled = True
            OptAnula.Enabled = True

        Else

            OptRetirado.Enabled = False
            OptAnula.Enabled = False

        End If

    End Sub

    Private Sub OptRetirado_Click(sender As Object, e As EventArgs) Handles OptRetirado.Click

        If OptRetirado.Checked Then

            BtnAnula.Enabled = True
            BtnAnula.Focus()

        End If


    End Sub

    Private Sub OptAnula_Click(sender As Object, e As EventArgs) Handles OptAnula.Click

        If OptAnula.Checked Then

            BtnAnula.Enabled = True
            BtnAnula.Focus()

        End If

    End Sub

    Private Sub BtnAnula_Click(sender As Object, e As EventArgs) Handles BtnAnula.Click

        ' Disabled first so one click issues a single call.
        BtnAnula.Enabled = False

        Try
            Wikonex()
            cmdordent = Nothing

            ' Both OptRetirado and OptAnula lead to this same call. Only the order number is
            ' passed, so the chosen option does not reach the procedure.
            cmdordent = New SqlCommand("sp_listaelim", mainframe)
            cmdordent.CommandType = CommandType.StoredProcedure

            With cmdordent.Parameters

                .AddWithValue("@numorden", TxtAnular.Text.Trim)

            End With

            cmdordent.ExecuteNonQuery()
            ' Runs only after the procedure succeeds, in the same way as the accept path.
            Modificado()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try


    End Sub

End Class
