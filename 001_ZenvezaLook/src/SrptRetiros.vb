' Looks up a patient from the last eight characters typed into an autocomplete box, fills that
' patient's contact fields and lists their credit work orders. Clicking an order copies its number
' into TxtOrden, whose TextChanged handler loads that order's cash receipts into a second grid and
' formats it through Grilla. Each query opens the shared connection with Wikonex and closes it
' with Wikclose in its Finally block. Group boxes are enabled only after their query returns.
Imports System.Data.SqlClient

Public Class SrptRetiros
    Private codipacyr As String
    Private textretirosd As String
    Private cmdretirosd As New SqlClient.SqlCommand
    Private lectoretirosd As SqlClient.SqlDataReader
    Private ReadOnly setretirosd As New DataSet
    Private ReadOnly setretiroso As New DataSet
    Private tableretirosd As New DataTable
    Private adpretiroso As New SqlClient.SqlDataAdapter
    Private tableretiroso As New DataTable
    Private adpretirosd As New SqlClient.SqlDataAdapter

    Private Sub SrptRetiros_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base)
        Icon = My.Resources.logo
        With TxtPaciente
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With
    End Sub

    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Each typed character is uppercased before it reaches the box; pasted text raises no
        ' KeyPress and keeps its case.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        ' Blank or whitespace-only text keeps the lookup button disabled.
        If TxtPaciente.Text.Trim <> String.Empty Then
            BtnPaciente.Enabled = True
        Else
            BtnPaciente.Enabled = False
        End If
    End Sub

    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        ' The button stays disabled after a lookup until the text changes again and
        ' TxtPaciente_TextChanged re-enables it.
        BtnPaciente.Enabled = False
        codipacyr = String.Empty
        ' The code is the last eight characters of the trimmed text, e.g. "ABC12345678" gives
        ' "12345678"; shorter text is used whole.
        codipacyr = Strings.Right(TxtPaciente.Text.Trim, 8)
        Try
            Wikonex()
            textretirosd = String.Empty
            textretirosd = "SELECT pctalia, pctmail, pctciu, pcttela, pcttelc FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
            cmdretirosd = Nothing
            cmdretirosd = New SqlClient.SqlCommand(textretirosd, mainframe)
            cmdretirosd.Parameters.AddWithValue("@pctcod", codipacyr.Trim)
            lectoretirosd = cmdretirosd.ExecuteReader()
            ' The Read result is not tested, so when no patient matches, reading the columns
            ' throws and the Catch shows the message; a NULL column also fails converting to text.
            lectoretirosd.Read()
            TxtPacientes.Text = lectoretirosd("pctalia")
            TxtMail.Text = lectoretirosd("pctmail")
            TxtCity.Text = lectoretirosd("pctciu")
            TxtTelef.Text = lectoretirosd("pcttela")
            TxtCelu.Text = lectoretirosd("pcttelc")
            lectoretirosd.Close()

            textretirosd = String.Empty
            textretirosd = "SELECT ordnum FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@ordcodcli AND ordtip='Ord. Crédito'"
            adpretiroso = Nothing
            ' Clearing rows and tables makes Fill build a fresh Tables(0) instead of merging into
            ' the previous patient's orders.
            setretiroso.Clear()
            setretiroso.Tables.Clear()
            adpretiroso = New SqlClient.SqlDataAdapter(textretirosd, mainframe)
            adpretiroso.SelectCommand.Parameters.AddWithValue("@ordcodcli", codipacyr.Trim)
            adpretiroso.Fill(setretiroso)
            tableretiroso = setretiroso.Tables(0)
            DtgvOrden.DataSource = tableretiroso
            DtgvOrden.Columns(0).HeaderText = "Nº Orden"
            GroupBox3.Enabled = True
            GroupBox1.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' Wikclose runs here on every path, so after an error it is called both in the Catch
            ' and here.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub DtgvOrden_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvOrden.CellClick
        ' A header click reports RowIndex -1 and is ignored.
        If e.RowIndex > -1 Then
            TxtOrden.Clear()
            ' Clearing first means clicking the same order again still reloads: Clear raises
            ' TextChanged with empty text, which is skipped, then this assignment raises it with
            ' the number.
            TxtOrden.Text = Trim(DtgvOrden.Rows.Item(e.RowIndex).Cells(0).Value)
        End If
    End Sub

    Private Sub TxtOrden_TextChanged(sender As Object, e As EventArgs) Handles TxtOrden.TextChanged
        If TxtOrden.Text.Trim <> String.Empty Then
            ' The old receipts are detached before the reload, so a failed query leaves the grid
            ' empty rather than stale.
            DtgvDetalle.DataSource = Nothing
            Try
                Wikonex()
                textretirosd = String.Empty
                ' Receipts come back sorted by cmpfec, oldest first.
                textretirosd = "SELECT cmpnum, cmpusr, cmpfec, cmphora, cmpsaldo, cmpabo, cmptotal FROM dbo.tbdsCmpCaja WHERE cmpodt=@cmpodt ORDER BY cmpfec"
                adpretirosd = Nothing
                setretirosd.Clear()
                setretirosd.Tables.Clear()
                adpretirosd = New SqlClient.SqlDataAdapter(textretirosd, mainframe)
                adpretirosd.SelectCommand.Parameters.AddWithValue("@cmpodt", TxtOrden.Text.Trim)
                adpretirosd.Fill(setretirosd)
                tableretirosd = setretirosd.Tables(0)
                DtgvDetalle.DataSource = tableretirosd
                ' Grilla addresses columns by position, so it depends on the seven columns in this
                ' SELECT order.
                Grilla()
                GroupBox2.Enabled = True

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub Grilla()
        With DtgvDetalle
            .Columns(0).HeaderText = "Nº de Comprobante"
            .Columns(1).HeaderText = "Ususario"
            .Columns(2).HeaderText = "Fecha"
            .Columns(3).HeaderText = "Hora"
            .Columns(4).HeaderText = "Saldo"
            .Columns(5).HeaderText = "Abono"
            .Columns(6).HeaderText = "Total"
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Numeric cells show grouped with two decimals, e.g. 1234.5 as 1,234.50, with
            ' separators taken from the current culture.
            .Columns(4).DefaultCellStyle.Format = "##,##0.00"
            .Columns(5).DefaultCellStyle.Format = "##,##0.00"
            .Columns(6).DefaultCellStyle.Format = "##,##0.00"
            .Columns(0).Width = 90
            .Columns(1).Width = 90
            .Columns(2).Width = 80
            .Columns(3).Width = 60
            .Columns(4).Width = 60
            .Columns(5).Width = 60
            .Columns(6).Width = 60
        End With
    End Sub

End Class
