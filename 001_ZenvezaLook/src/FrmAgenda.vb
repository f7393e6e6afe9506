' Shows the contact entries stored in tbdsAgenda in a grid and lets the user add new ones. Listado
' reloads the whole table into one shared DataSet when the form is activated and again after each
' insert, then labels and hides grid columns by position. KeyPress handlers filter characters in
' each entry box, and Enter moves focus along a chain from the company box to the add button.
' BtnAgrega_Click inserts the entered values, clears the inputs and shows the list again, while
' clicking a row copies its hidden columns into the detail boxes.
Imports System.Data.SqlClient
Public Class FrmAgenda
    Dim textagenda As String
    Dim cmdagenda As New SqlCommand
    Dim agenadp As New SqlDataAdapter
    ''' <summary>
    ''' This DataSet is kept for the life of the form and is emptied and refilled on each reload.
    ''' </summary>
    ReadOnly agenset As New DataSet
    Dim agentable As DataTable

    ''' <summary>
    ''' Activated fires each time the form regains focus, so returning to it from another window
    ''' also reloads the list.
    ''' </summary>
    Private Sub FrmAgenda_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Listado()
    End Sub
    Private Sub Listado()
        Try
            Wikonex()
            textagenda = String.Empty
            ' The grid is unbound first so it is not showing a table while that table is being
            ' cleared.
            DtgvProductos.DataSource = Nothing
            agenset.Clear()
            ' Removing the tables, and not just their rows, ensures that Fill creates a fresh
            ' table at index 0 with the current schema.
            agenset.Tables.Clear()
            textagenda = "SELECT * FROM dbo.tbdsAgenda ORDER BY agdcate, agdemp"
            agenadp = Nothing
            ' The adapter uses the shared mainframe connection that Wikonex has just prepared.
            agenadp = New SqlDataAdapter(textagenda.Trim, mainframe)
            agenadp.Fill(agenset)
            agentable = agenset.Tables(0)
            DtgvProductos.DataSource = agentable
        Catch x As Exception
            MessageBox.Show(x.Message)
            Wikclose()
            ' Exiting here skips the column setup below, because after a failed load the grid may
            ' have no columns and indexing them would throw.
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' Columns are addressed by position, so these headers depend on the column order that
        ' SELECT * returns from the table.
        With DtgvProductos
            .Columns(0).HeaderText = "Categoría"
            .Columns(1).HeaderText = "Empresa"
            .Columns(2).HeaderText = "Representante"
            .Columns(3).HeaderText = "Dirección"
            .Columns(4).HeaderText = "Ciudad"
            .Columns(5).HeaderText = "E-mail"
            .Columns(6).HeaderText = "Teléfono"
            .Columns(7).HeaderText = "Celular"
            .Columns(8).HeaderText = "Descripción"
            .Columns(9).HeaderText = "Web Site"

            .Columns(0).Width = 100
            .Columns(1).Width = 120
            .Columns(2).Width = 120

            ' Columns 5 to 9 are hidden in the grid but are still read by DtgvProductos_CellClick
            ' to fill the detail boxes.
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
        End With
    End Sub

    Private Sub FrmAgenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        ' City names from Buscacitys become autocomplete suggestions, which is why TxtCity has no
        ' character filter.
        TxtCity.AutoCompleteCustomSource = Buscacitys()
    End Sub

    Private Sub CmbAgenda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbAgenda.SelectedIndexChanged
        If CmbAgenda.Text.Trim <> String.Empty Then
            TxtEmpresa.Focus()
        End If
    End Sub

    Private Sub TxtEmpresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEmpresa.KeyPress
        ' The key is uppercased before the check, so lowercase letters pass the uppercase
        ' whitelist. InStr returns 0 for a character that is not listed, and replacing it with
        ' vbNullChar drops the keystroke.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ&-_. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            ' Marking Enter as handled stops it from reaching the box before focus moves on.
            e.Handled = True
            TxtRepre.Focus()
        End If
    End Sub

    Private Sub TxtRepre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRepre.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            TxtDire.Focus()
        End If
    End Sub
    Private Sub TxtDire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDire.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ1234567890-.& " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            TxtCity.Focus()
        End If
    End Sub
    ''' <summary>
    ''' This box only uppercases its input; it has no filter and does not move focus on Enter.
    ''' </summary>
    Private Sub TxtCity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCity.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        e.KeyChar = LCase(e.KeyChar)
        If InStr(1, "abcdefghijklmnñopqrstuvwxyz@-_.1234567890" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            TxtTelea.Focus()
        End If
    End Sub

    Private Sub TxtTelea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelea.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            ' Any non-digit key is rejected here, after Numeros is called.
            Numeros()
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            If TxtTelea.Text.Trim <> String.Empty Then
                ' A 9-digit entry is cut from its third character on. For example, "123456789"
                ' becomes "3456789", which goes to Telefono together with the city. Entries of 6
                ' or 7 digits go to Telefono unchanged, and any other length is left as typed.
                If Len(TxtTelea.Text.Trim) = 9 Then
                    TxtTelea.Text = Telefono(Mid(TxtTelea.Text.Trim, 3, 9), TxtCity.Text.Trim)
                ElseIf Len(TxtTelea.Text.Trim) = 6 Or Len(TxtTelea.Text.Trim) = 7 Then
                    TxtTelea.Text = Telefono(TxtTelea.Text.Trim, TxtCity.Text.Trim)
                End If
            End If
            TxtTelec.Focus()
        End If
    End Sub

    Private Sub TxtTelec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelec.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            If TxtTelec.Text.Trim <> String.Empty Then
                ' Only a 10-digit value is passed to Telefono; any other length stays as typed.
                If Len(TxtTelec.Text.Trim) = 10 Then
                    TxtTelec.Text = Telefono(TxtTelec.Text.Trim, TxtCity.Text.Trim)
                End If
            End If
            TxtWebsite.Focus()
        End If
    End Sub

    Private Sub TxtWebsite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtWebsite.KeyPress
        e.KeyChar = LCase(e.KeyChar)
        ' Unlike the e-mail box, this whitelist has no digits and no ñ.
        If InStr(1, "abcdefghijklmnopqrstuvwxyz.-_:/" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            TxtDescri.Focus()
        End If
    End Sub

    Private Sub TxtDescri_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDescri.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ,.- " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = vbNullChar
        ElseIf e.KeyChar = vbCr Then
            e.Handled = True
            BtnAgrega.Focus()
        End If
    End Sub

    Private Sub TxtDescri_TextChanged(sender As Object, e As EventArgs) Handles TxtDescri.TextChanged
        ' Because the add button depends on the description, the description is the only field the
        ' form requires before an insert.
        If TxtDescri.Text.Trim <> String.Empty Then
            BtnAgrega.Enabled = True
        Else
            BtnAgrega.Enabled = False
        End If
    End Sub

    Private Sub BtnAgrega_Click(sender As Object, e As EventArgs) Handles BtnAgrega.Click
        ' The button is disabled first so a second click cannot start another insert while this
        ' one runs.
        BtnAgrega.Enabled = False
        If TxtDire.Text.Trim Is String.Empty Then TxtDire.Text = "-"
        If TxtTelea.Text.Trim Is String.Empty Then TxtTelea.Text = "-"
        If TxtTelec.Text.Trim Is String.Empty Then TxtTelec.Text = "-"
        If TxtMail.Text.Trim Is String.Empty Then TxtMail.Text = "-"

        textagenda = String.Empty
        Try
            Wikonex()
            textagenda = "INSERT INTO dbo.tbdsAgenda (agdcate, agdemp, agdrep, agddir, agdcity, agdmail, agdtelea, agdtelec, agddesc, agdweb)
                     VALUES (@cate, @emp, @rep, @dir, @city, @mail, @telea, @telec, @desc, @web)"
            cmdagenda = Nothing
            cmdagenda = New SqlCommand(textagenda.Trim, mainframe)
            ' Parameters carry the user's text separately from the SQL statement. AddWithValue
            ' infers a string type from each trimmed value.
            cmdagenda.Parameters.AddWithValue("@cate", CmbAgenda.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@emp", TxtEmpresa.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@rep", TxtRepre.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@dir", TxtDire.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@city", TxtCity.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@mail", TxtMail.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@telea", TxtTelea.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@telec", TxtTelec.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@desc", TxtDescri.Text.Trim)
            cmdagenda.Parameters.AddWithValue("@web", TxtWebsite.Text.Trim)
            cmdagenda.ExecuteNonQuery()
            Ingresos()
            ' The inputs are cleared only after ExecuteNonQuery succeeds, so a failed insert
            ' leaves what the user typed in place.
            Nuevo()
            TabControl1.SelectTab(0)
            ' Listado opens and closes the connection itself, and its reload shows the new row in
            ' the grid.
            Listado()
        Catch x As Exception
            MessageBox.Show(x.Message)
            ' After a failure the button's state is restored from the description, so the user can
            ' correct the entry and try again.
            BtnAgrega.Enabled = TxtDescri.Text.Trim <> String.Empty
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub Nuevo()
        ' Setting the index to -1 empties the combo selection. Clearing TxtDescri below raises
        ' TextChanged, which disables the add button again.
        CmbAgenda.SelectedIndex = -1
        TxtEmpresa.Clear()
        TxtRepre.Clear()
        TxtDire.Clear()
        TxtCity.Clear()
        TxtMail.Clear()
        TxtTelea.Clear()
        TxtTelec.Clear()
        TxtWebsite.Clear()
        TxtDescri.Clear()
    End Sub


    Private Sub DtgvProductos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvProductos.CellClick
        ' A RowIndex of -1 means the header row was clicked, and that click is ignored.
        If e.RowIndex > -1 Then
            Dim fila = DtgvProductos.Rows(e.RowIndex)

            ' The detail boxes are filled from the row by column position: 3 gives the address,
            ' and the hidden columns 5 to 9 give the remaining fields.
            TxtDir.Text = fila.Cells(3).Value
            TxtMail2.Text = fila.Cells(5).Value
            TxtTelea2.Text = fila.Cells(6).Value
            TxtTelec2.Text = fila.Cells(7).Value
            TxtDescri2.Text = fila.Cells(8).Value
            TxtWebsite2.Text = fila.Cells(9).Value
            fila = Nothing
        End If
    End Sub
End Class
