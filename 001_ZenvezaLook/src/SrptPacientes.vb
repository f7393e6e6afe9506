Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Patients report (Reportes > Pacientes): the list of dbo.tbdsPacientes, printed through
''' rptiFichaPacientes, which reads fichapaciente.xml.
''' </summary>
Public Class SrptPacientes
    ''' <summary>
    ''' textpacientes is set in Load and read again by BtnImprimir_Click, which passes it to
    ''' Findfichapaciente, so the printed data comes from the same query as the grid.
    ''' </summary>
    Private textpacientes As String
    Private pacadp As New SqlDataAdapter
    Private ReadOnly pacset As New DataSet

    Private Sub SrptPacientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        BackgroundImage = Image.FromFile(Base)
        Icon = My.Resources.logo
        LblFecha.Text = Localcity() & ", " & Fechactual()
        textpacientes = "SELECT pctcod, pctced, pctalia, pctfena, pctciu, pctdir, pcttela, pcttelc, pctmail FROM dbo.tbdsPacientes ORDER BY pctalia"
        Try
            Wikonex()
            pacadp = Nothing
            ' Clear empties the DataSet's rows first, so Fill does not add to rows left over from
            ' an earlier fill.
            pacset.Clear()
            pacadp = New SqlDataAdapter(textpacientes, mainframe)
            pacadp.Fill(pacset)
            DtgvPacientes.DataSource = pacset.Tables(0)
            With DtgvPacientes
                ' Columns are addressed by position, following the order of the SELECT list;
                ' changing that list shifts or breaks these headers.
                .Columns(0).HeaderText = "Código"
                .Columns(1).HeaderText = "Cédula"
                .Columns(2).HeaderText = "Paciente"
                .Columns(3).HeaderText = "Nacimiento"
                .Columns(4).HeaderText = "Ciudad"
                .Columns(5).HeaderText = "Dirección"
                .Columns(6).HeaderText = "Teléfono"
                .Columns(7).HeaderText = "Celular"
                .Columns(8).HeaderText = "E-mail"
                .Columns(2).Width = 260
            End With
            ' LblTotal shows the number of rows returned by the query.
            LblTotal.Text = pacset.Tables(0).Rows.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles BtnImprimir.Click
        ' Every file in the Filesxml folder is deleted first, so fichapaciente.xml is the only
        ' file there when the report opens.
        For Each archivo As String In Directory.GetFiles(Filesxml())
            File.Delete(archivo)
        Next
        If Findfichapaciente(textpacientes) Then
            ' If the table "dbo.tbdsPrinHisto" in fichapaci has no rows, Nofactura is called and
            ' no XML is written, but the report form below is still shown.
            If fichapaci.Tables("dbo.tbdsPrinHisto").Rows.Count = 0 Then
                Nofactura()
            Else
                fichapaci.WriteXml(Filesxml() & "fichapaciente.xml", XmlWriteMode.WriteSchema)
            End If
        End If
        rptiFichaPacientes.Close()
        rptiFichaPacientes.ShowDialog()
        ' Once the modal report returns, the folder is emptied again.
        For Each archivo As String In Directory.GetFiles(Filesxml())
            File.Delete(archivo)
        Next
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Close()
    End Sub
End Class
