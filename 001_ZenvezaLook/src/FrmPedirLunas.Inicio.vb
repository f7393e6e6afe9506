' Lists lens work orders that are waiting to be requested and lets the user pick one to work on.
' Each time the form is activated, it opens the shared connection, reloads the orders and the
' supplier list, and ticks the orders whose right and left lenses are both already in the request
' table. It then closes the connection, tidies the columns and colours each row by supplier. Load
' only sets up the window and resets the shared fields, and a cell click stores the chosen order
' number for Buscando.
Imports System.Data.SqlClient
Imports System.Windows.Forms.ListView
Partial Public Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

    Private Sub FrmPedirLunas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            Wikonex()
            textordent = String.Empty

            DtgvOrden.DataSource = Nothing
            ' Both clears are needed because Fill would otherwise add rows to the table from the
            ' last activation, and Tables(0) might not be the fresh result.
            ordenset.Clear()
            ordenset.Tables.Clear()
            ' A date before 22 May counts toward the previous year: on 10 March 2025 fecanio is
            ' 2024, and on 22 May 2025 it is 2025.
            fecanio = If(Now.Date < New Date(Now.Year, 5, 22), Now.Year - 1, Now.Year)
            ' Gives the last 22 May up to today, e.g. 2024/05/22 from 22 May 2024 to 21 May 2025,
            ' so the BETWEEN range always reaches today.
            fechactual = CStr(fecanio) & "/05/22"
            textordent = String.Empty
            textordent = "SELECT DISTINCT o.ordnum, d.odtprover FROM dbo.tbdsOrdTrabajo o INNER JOIN dbo.tbdsOrdDetalle d ON d.odtdetord = o.ordnum
                          WHERE o.ordfec BETWEEN @fecha AND CONVERT(DATE, GETDATE()) AND o.ordtip='Ord. Trabajo' AND o.ordestado='SOLICITAR' AND o.ordcondi<>'AnulaXCam' 
                          AND o.ordtrabajo='POR ENTREGAR' AND d.odtdetcate='LENTES' AND (d.odtdetlado='DERECHO' OR d.odtdetlado='IZQUIERDO')"
            ordenadp = Nothing
            ordenadp = New SqlDataAdapter(textordent.Trim, mainframe)
            ordenadp.SelectCommand.Parameters.AddWithValue("@fecha", fechactual)
            ordenadp.Fill(ordenset)
            ordentable = ordenset.Tables(0)
            DtgvOrden.DataSource = ordentable
            DtgvOrden.Columns(1).ReadOnly = True
            textordent = Nothing
            textordent = "SELECT prvemp, prvcod FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdordent = Nothing
            cmdordent = New SqlCommand(textordent.Trim, mainframe)
            ' This reader must be closed before the loop below opens another reader on the same
            ' connection.
            lectorordent = cmdordent.ExecuteReader
            CmbProve.Items.Clear()
            Do While lectorordent.Read
                CmbProve.Items.Add(lectorordent("prvemp") & " / " & lectorordent("prvcod"))
            Loop
            lectorordent.Close()
            numfila = 0
            ' numfila starts at 0 and goes up once per row, so it indexes the same row as item.
            For Each item As DataGridViewRow In DtgvOrden.Rows
                DtgvOrden.EndEdit()
                textpedirluna = String.Empty
                verifi = 0
                ' The order number is read from cell 1, which is the same cell that gets the "Nº
                ' ORDEN" header below.
                caporden = Trim(DtgvOrden.Rows(numfila).Cells(1).Value)
                textpedirluna = "SELECT sltesta, sltubica FROM dbo.tbdsSolicitud WHERE sltnumord=@orden"
                lunacmd = Nothing
                lunacmd = New SqlCommand(textpedirluna.Trim, mainframe)
                lunacmd.Parameters.AddWithValue("@orden", caporden.Trim)
                lectorluna = lunacmd.ExecuteReader
                ' A right request sets bit 1 and a left request sets bit 2. Only both bits
                ' together tick the row.
                Do While lectorluna.Read
                    caplado = lectorluna("sltubica")
                    If caplado.Trim = "DERECHO" Then
                        verifi = verifi Or 1
                    End If
                    If caplado.Trim = "IZQUIERDO" Then
                        verifi = verifi Or 2
                    End If
                Loop
                lectorluna.Close()
                ' A value of 1 or 2 means only one side has been requested, so the row stays
                ' unticked.
                If verifi = 3 Then
                    DtgvOrden.Rows(numfila).Cells("Column1").Value = True
                End If
                numfila += 1
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
        ' This runs even after a failure, and the column check skips the renaming and hiding when
        ' the grid was never filled.
        If DtgvOrden.Columns.Count > 2 Then
            DtgvOrden.Columns(1).HeaderText = "Nº ORDEN"
            DtgvOrden.Columns(2).Visible = False
        End If

        Colores()

    End Sub
    Private Sub FrmPedirLunas_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.Width = 1250
        Me.BackgroundImage = Image.FromFile(Base)
        Me.Icon = My.Resources.Resources.logo
        TxtFecha.Text = Format(Now, "Long Date")
        TxtHora.Text = Format(Now, "hh:mm")
        ' These shared fields start empty or zero on every load, and tipoprote starts at "OTROS".
        caporden = String.Empty
        caplado = String.Empty
        usrpedido = String.Empty
        tipoprote = "OTROS"
        cambio = 0
        marcar = 0

    End Sub
    ''' <summary>
    ''' Colours each row by the supplier name in cell 2. For example, "ELENS" turns the row green,
    ''' and any unlisted name, an empty cell included, turns it black.
    ''' </summary>
    Private Sub Colores()
        colorini = String.Empty
        filacolor = 0

        For Each item As DataGridViewRow In DtgvOrden.Rows
            ' Trim here means the comparisons below see the name without spaces.
            colorini = Trim(DtgvOrden.Rows(filacolor).Cells(2).Value)
            If colorini.Trim = "ARDY DISTRIBUCIONES" Then
                DtgvOrden.Rows(filacolor).DefaultCellStyle.ForeColor = Color.Blue
            ElseIf colorini = "ELENS" Then
                DtgvOrden.Rows(filacolor).DefaultCellStyle.ForeColor = Color.Green
            ElseIf colorini = "OPTEC" Then
                DtgvOrden.Rows(filacolor).DefaultCellStyle.ForeColor = Color.Red
            Else
                DtgvOrden.Rows(filacolor).DefaultCellStyle.ForeColor = Color.Black
            End If
            filacolor += 1
        Next
    End Sub
    Private Sub DtgvOrden_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DtgvOrden.CellClick
        ' Clicks on the header row give RowIndex -1 and are ignored.
        If e.RowIndex > -1 Then
            caporden = Trim(DtgvOrden.Rows(e.RowIndex).Cells(1).Value)
            ' Buscando runs only after caporden holds the clicked order number, and the inputs are
            ' cleared after it returns.
            Buscando()
            TxtBesf.Clear()
            TxtBcyl.Clear()
            CmbListado.Items.Clear()
            lblPaciente.Text = String.Empty
            BtnRevisa.Enabled = False
            GroupBox4.Enabled = True
            GroupBox17.Enabled = True
        End If
    End Sub
End Class
