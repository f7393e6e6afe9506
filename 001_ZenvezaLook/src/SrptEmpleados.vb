Imports System.Data.SqlClient

''' <summary>
''' Nómina de personal (Reportes > Nomina de Personal): el personal de dbo.tbdsEmpleados con su cargo,
''' contrato y sueldo de dbo.tbdsEmpresa. Buscar filtra la lista por el comienzo de los apellidos.
''' </summary>
Public Class SrptEmpleados
    Private textempleados As String
    Private empadp As New SqlDataAdapter
    Private ReadOnly empset As New DataSet
    ''' <summary>
    ''' The grid is bound to this view instead of the table, so setting RowFilter narrows the rows
    ''' shown without querying the database again.
    ''' </summary>
    Private ReadOnly filtros As New DataView

    Private Sub SrptEmpleados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        BackgroundImage = Image.FromFile(Base)
        Icon = My.Resources.logo
        LblFecha.Text = Localcity() & ", " & Fechactual()
        ' El personal registrado sin datos de empresa (cargo, contrato, sueldo) también se lista.
        textempleados = "SELECT e.trbapel, e.trbnom, e.trbced, e.trbusr, p.empcrg, p.empctt, p.empsue, e.trbciu, e.trbfonoa, e.trbfonob, e.trbmail " &
                        "FROM dbo.tbdsEmpleados e LEFT JOIN dbo.tbdsEmpresa p ON e.trbusr=p.emplog ORDER BY e.trbapel"
        Try
            Wikonex()
            empadp = Nothing
            ' Clearing the DataSet before Fill means the rows are not appended to a previous
            ' load's rows.
            empset.Clear()
            empadp = New SqlDataAdapter(textempleados, mainframe)
            empadp.Fill(empset)
            ' Tables(0) holds the result of the single SELECT that Fill has just run.
            filtros.Table = empset.Tables(0)
            DtgvEmpleados.DataSource = filtros
            With DtgvEmpleados
                ' These indexes follow the column order of the SELECT, so reordering the query
                ' moves these headers onto other columns.
                .Columns(0).HeaderText = "Apellidos"
                .Columns(1).HeaderText = "Nombres"
                .Columns(2).HeaderText = "Cédula"
                .Columns(3).HeaderText = "Usuario"
                .Columns(4).HeaderText = "Cargo"
                .Columns(5).HeaderText = "Contrato"
                .Columns(6).HeaderText = "Sueldo"
                .Columns(7).HeaderText = "Ciudad"
                .Columns(8).HeaderText = "Teléfono"
                .Columns(9).HeaderText = "Celular"
                .Columns(10).HeaderText = "E-mail"
                ' Column 6 is empsue, shown with two decimals and right-aligned; staff with no
                ' matching company row get an empty cell from the LEFT JOIN.
                .Columns(6).DefaultCellStyle.Format = "N2"
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
            ' Before any search, the count is every employee returned by the query.
            LblTotal.Text = filtros.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        ' Emptying a box that had text fires TextChanged, which resets the filter so every row
        ' shows again.
        TxtBuscar.Text = ""
        TxtBuscar.ReadOnly = False
        TxtBuscar.Focus()
    End Sub

    Private Sub TxtBuscar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBuscar.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' The search text is trimmed, and the trailing % makes the filter a prefix match on surnames.
    ''' </summary>
    Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
        ' "TO" lista los apellidos que empiezan con TO; vacío, todo el personal.
        filtros.RowFilter = $"trbapel Like '{EscapaLike(TxtBuscar.Text.Trim())}%'"
        LblTotal.Text = filtros.Count
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        TxtBuscar.Clear()
        ' Making the box read-only again means the next search has to start from the Buscar
        ' button.
        TxtBuscar.ReadOnly = True
        Close()
    End Sub
End Class
