Imports System.Data.SqlClient
''' <summary>
''' Retirar Orden Crédito: el paciente retira una orden de crédito (ordtip Ord. Crédito) con saldo
''' pendiente. La orden queda ENTREGADO y en la lista de cobros (tbdsOrdRetirosC) con su fecha de pago,
''' que FrmOrdenRetaler avisa y FrmOrdenCcaja mueve con cada abono.
''' </summary>
Public Class FrmOrdenRetCred
    ''' <summary>
    ''' numord, trabajo and fecpago are filled by Buscarorden and read by BtnRetirar_Click, so a
    ''' withdrawal always acts on the order from the last search. BtnRetirar is enabled only after a
    ''' search that passes every check.
    ''' </summary>
    Dim numord As String
    Dim trabajo As String
    Dim fecpago As String
    Dim textretcred As String
    Dim cmdretcred As New SqlCommand
    Dim lectorretcred As SqlDataReader

    Private Sub FrmOrdenRetCred_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        ' Accepts only digits, backspace and Enter. Any other key calls Numeros and is replaced by
        ' Chr(0), and Enter starts the search.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            Buscarorden()
        End If
    End Sub

    'BUSCAMOS LA ORDEN DE CREDITO
    Private Sub Buscarorden()
        ' Everything is reset first, so a failed or empty search leaves no data from the previous
        ' order and keeps the button disabled.
        numord = String.Empty
        trabajo = String.Empty
        fecpago = String.Empty
        TxtPacy.Clear()
        TxtTotal.Clear()
        TxtAbono.Clear()
        TxtSaldo.Clear()
        TxtFecpago.Clear()
        BtnRetirar.Enabled = False
        Try
            Wikonex()
            textretcred = "SELECT o.ordnum, o.ordtrabajo, o.ordtotal, o.ordabono, o.ordsaldo, p.pctalia, p.pctcod FROM dbo.tbdsOrdTrabajo o INNER JOIN dbo.tbdsPacientes p ON o.ordcodcli=p.pctcod WHERE o.ordnum=@ordnum AND o.ordtip='Ord. Crédito'"
            cmdretcred = Nothing
            cmdretcred = New SqlCommand(textretcred, mainframe)
            ' The typed number gets the "ODT:" prefix with no padding, so typing 123 matches only
            ' "ODT:123". Orders of any other ordtip are not found.
            cmdretcred.Parameters.AddWithValue("@ordnum", "ODT:" & TxtOrden.Text.Trim)
            lectorretcred = cmdretcred.ExecuteReader
            If lectorretcred.Read() Then
                numord = lectorretcred("ordnum")
                trabajo = lectorretcred("ordtrabajo")
                TxtPacy.Text = lectorretcred("pctalia") & " / " & lectorretcred("pctcod")
                TxtTotal.Text = Normalizar(lectorretcred("ordtotal"))
                TxtAbono.Text = Normalizar(lectorretcred("ordabono"))
                TxtSaldo.Text = Normalizar(lectorretcred("ordsaldo"))
            End If
            lectorretcred.Close()

            'FECHA DE PAGO YA REGISTRADA
            textretcred = "SELECT retfecp FROM dbo.tbdsOrdRetirosC WHERE retord=@retord"
            cmdretcred = Nothing
            cmdretcred = New SqlCommand(textretcred, mainframe)
            ' This query runs even when no order was found, with an empty numord. If several rows
            ' exist, the loop keeps the date of the last row read.
            cmdretcred.Parameters.AddWithValue("@retord", numord.Trim)
            lectorretcred = cmdretcred.ExecuteReader
            While lectorretcred.Read()
                fecpago = Format(CDate(lectorretcred("retfecp")), "yyyy/MM/dd")
            End While
            lectorretcred.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try

        ' Sin fecha registrada, la primera cuota vence a los 30 días del retiro.
        If fecpago = String.Empty Then fecpago = Format(Now.AddDays(30), "yyyy/MM/dd")
        TxtFecpago.Text = fecpago

        ' An order that was not found, or whose trabajo is ANULADO or ENTREGADO, goes to
        ' Ordenodtno. Otherwise a balance of zero or less, for example "0.00", goes to Nocredito.
        ' Only a positive balance enables BtnRetirar and exits early.
        If numord.Trim = String.Empty Or trabajo.Trim = "ANULADO" Or trabajo.Trim = "ENTREGADO" Then
            Ordenodtno()
        ElseIf Decimal.Parse(TxtSaldo.Text) <= 0 Then
            Nocredito()
        Else
            BtnRetirar.Enabled = True
            BtnRetirar.Focus()
            Exit Sub
        End If
        ' Selecting the whole number lets the next typed order replace it.
        TxtOrden.SelectionStart = 0
        TxtOrden.SelectionLength = TxtOrden.TextLength
        TxtOrden.Focus()
    End Sub

    Private Sub BtnRetirar_Click(sender As Object, e As EventArgs) Handles BtnRetirar.Click
        ' Disabled at once so a second click cannot repeat the withdrawal. Only a later successful
        ' search enables it again.
        BtnRetirar.Enabled = False
        Try
            Wikonex()
            ' After this update, Buscarorden rejects the order because its trabajo is ENTREGADO.
            textretcred = "UPDATE dbo.tbdsOrdTrabajo SET ordtrabajo='ENTREGADO', ordestado='ENTREGADO' WHERE ordnum=@ordnum"
            cmdretcred = Nothing
            cmdretcred = New SqlCommand(textretcred, mainframe)
            cmdretcred.Parameters.AddWithValue("@ordnum", numord.Trim)
            cmdretcred.ExecuteNonQuery()

            ' Update first, then insert: an existing collection row gets the new date and
            ' PENDIENTE, and only when no row was affected is a new one inserted. These statements
            ' run without a shared transaction.
            textretcred = "UPDATE dbo.tbdsOrdRetirosC SET retfecp=@retfecp, retesta='PENDIENTE' WHERE retord=@retord"
            cmdretcred = Nothing
            cmdretcred = New SqlCommand(textretcred, mainframe)
            ' The date goes as the text shown in TxtFecpago, in yyyy/MM/dd form, and SQL Server
            ' converts it to the column type.
            cmdretcred.Parameters.AddWithValue("@retfecp", TxtFecpago.Text.Trim)
            cmdretcred.Parameters.AddWithValue("@retord", numord.Trim)
            If cmdretcred.ExecuteNonQuery() = 0 Then
                textretcred = "INSERT INTO dbo.tbdsOrdRetirosC (retord, retfecp, retesta) VALUES (@retord, @retfecp, 'PENDIENTE')"
                cmdretcred = Nothing
                cmdretcred = New SqlCommand(textretcred, mainframe)
                cmdretcred.Parameters.AddWithValue("@retord", numord.Trim)
                cmdretcred.Parameters.AddWithValue("@retfecp", TxtFecpago.Text.Trim)
                cmdretcred.ExecuteNonQuery()
            End If
            ' Modificado is reached only when every statement succeeded.
            Modificado()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' The order box is cleared whether or not saving succeeded.
        TxtOrden.Clear()
        TxtOrden.Focus()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
