Imports System.Data.SqlClient
''' <summary>
''' Entregar Lentes: el lector de barras escribe el código impreso en la orden (ordbarra, "*10001*")
''' y Enter busca la orden. Una orden sin saldo y no entregada se marca ENTREGADO con Entregar.
''' </summary>
Public Class FrmOrdenBarra
    ''' <summary>
    ''' Buscarorden sets numord and trabajo, and BtnEntregar_Click reads numord. Entregar therefore
    ''' acts on the order found by the most recent search.
    ''' </summary>
    Dim numord As String
    Dim trabajo As String
    Dim textbarra As String
    Dim cmdbarra As New SqlCommand
    Dim lectorbarra As SqlDataReader

    Private Sub FrmOrdenBarra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub TxtBarra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBarra.KeyPress
        ' Enter starts the lookup. It is marked as handled so the key is not passed on to the box.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            Buscarorden()
        End If
    End Sub

    'BUSCAMOS LA ORDEN POR SU CODIGO DE BARRAS
    Private Sub Buscarorden()
        ' The order fields and the Entregar button are reset before the query. An empty or failed
        ' lookup then cannot leave the previous order ready to deliver.
        numord = String.Empty
        trabajo = String.Empty
        TxtPacy.Clear()
        TxtEstado.Clear()
        TxtSaldo.Clear()
        BtnEntregar.Enabled = False
        Try
            Wikonex()
            textbarra = "SELECT o.ordnum, o.ordestado, o.ordtrabajo, o.ordsaldo, p.pctalia, p.pctcod FROM dbo.tbdsOrdTrabajo o INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod WHERE o.ordbarra=@ordbarra"
            cmdbarra = Nothing
            cmdbarra = New SqlCommand(textbarra, mainframe)
            ' El lector puede entregar el código con o sin los asteriscos de inicio y fin.
            cmdbarra.Parameters.AddWithValue("@ordbarra", "*" & TxtBarra.Text.Trim.Replace("*", "") & "*")
            lectorbarra = cmdbarra.ExecuteReader
            ' Only the first row that matches the barcode is read. With no match, numord stays
            ' empty and the not-found branch below runs.
            If lectorbarra.Read() Then
                numord = lectorbarra("ordnum")
                trabajo = lectorbarra("ordtrabajo")
                LblOrden.Text = numord
                TxtPacy.Text = lectorbarra("pctalia") & " / " & lectorbarra("pctcod")
                TxtEstado.Text = lectorbarra("ordestado")
                TxtSaldo.Text = Normalizar(lectorbarra("ordsaldo"))
            End If
            lectorbarra.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try

        ' The checks run in a fixed order: not found, ANULADO, ENTREGADO, then a positive balance.
        ' For example, a balance of 0 that passes the earlier checks enables Entregar. A balance
        ' of 15.50 shows Nocobrado instead.
        If numord.Trim = String.Empty Then
            Ordenodtno()
        ElseIf trabajo.Trim = "ANULADO" Then
            Odtanula()
        ElseIf trabajo.Trim = "ENTREGADO" Then
            Entregado()
        ElseIf Decimal.Parse(TxtSaldo.Text) > 0 Then
            Nocobrado()
        Else
            BtnEntregar.Enabled = True
            BtnEntregar.Focus()
            ' Exit Sub leaves focus on Entregar. The barcode text is not reselected for a
            ' deliverable order.
            Exit Sub
        End If
        ' In each rejected case, the barcode text is selected so that the next scan replaces it.
        TxtBarra.SelectionStart = 0
        TxtBarra.SelectionLength = TxtBarra.TextLength
        TxtBarra.Focus()
    End Sub

    Private Sub BtnEntregar_Click(sender As Object, e As EventArgs) Handles BtnEntregar.Click
        BtnEntregar.Enabled = False
        Try
            Wikonex()
            ' Both columns are set to ENTREGADO. A later scan of the same order then takes the
            ' ENTREGADO branch in Buscarorden.
            textbarra = "UPDATE dbo.tbdsOrdTrabajo SET ordtrabajo='ENTREGADO', ordestado='ENTREGADO' WHERE ordnum=@ordnum"
            cmdbarra = Nothing
            cmdbarra = New SqlCommand(textbarra, mainframe)
            cmdbarra.Parameters.AddWithValue("@ordnum", numord.Trim)
            cmdbarra.ExecuteNonQuery()
            ' The status box changes only once the update has run without an exception.
            TxtEstado.Text = "ENTREGADO"
            Modificado()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' The barcode box is cleared and focused whether or not the update succeeded, so the form
        ' is ready for the next scan.
        TxtBarra.Clear()
        TxtBarra.Focus()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
