' Maintains supplier records in dbo.tbdsProvee through a form. A grid lists supplier aliases
' (prvali) and narrows them by prefix as the user types, and clicking a row loads that supplier's
' full record into the text boxes. Editing takes two steps: BtnCambiar unlocks the fields and
' swaps the city display box for an editable one, then BtnModifica validates the fields, fills
' placeholders and writes an UPDATE keyed on prvcod. Deletion is refused while the supplier code
' appears in tbdsCmpFac. Every database step opens the shared mainframe connection with Wikonex
' and ends with Wikclose. Supplier queries reuse the shared textprovee text, so it must hold the
' alias SELECT before each call to Buscar.
Imports System.Data.SqlClient

Public Class SrptProveedor
    ''' <summary>
    ''' Holds the alias taken from the clicked grid row, and in BtnEliminar_Click holds any invoice
    ''' code found for the supplier.
    ''' </summary>
    Private buscando As String
    ''' <summary>
    ''' Single phone number stored as prvfonop, picked by BtnModifica_Click from the three phone
    ''' boxes.
    ''' </summary>
    Private telep As String
    Private proadp As New SqlDataAdapter
    ''' <summary>
    ''' Receives the alias list; Buscar clears it before each refill so reloads do not pile up rows.
    ''' </summary>
    Private ReadOnly proset As New DataSet
    Private ReadOnly protable As New DataView
    ''' <summary>
    ''' View over the alias table that the grid is bound to; its RowFilter drives the prefix search.
    ''' </summary>
    Private ReadOnly filtros2 As New DataView

    ''' <summary>
    ''' Centers the form over MdiPrincipal and lifts it 50 pixels, e.g. parent 1200x900 and form
    ''' 800x600 give Left 200 and Top 150-50=100, then loads the alias list.
    ''' </summary>
    Private Sub SrptProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        Left = (MdiPrincipal.Width - Width) / 2
        Top = ((MdiPrincipal.Height - Height) / 2) - 50
        BackgroundImage = Image.FromFile(Base)
        Icon = My.Resources.logo
        LblFecha.Text = Localcity() & ", " & Fechactual()
        ' Buscar runs whatever textprovee holds, so the alias query is set just before it.
        textprovee = "SELECT prvali FROM dbo.tbdsProvee ORDER BY prvali"
        Buscar()
    End Sub
    ''' <summary>
    ''' Only empties and unlocks the search box; filtering happens in TxtBuscar_TextChanged as the
    ''' text changes.
    ''' </summary>
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        TxtBuscar.Text = ""
        TxtBuscar.ReadOnly = False
        TxtBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Enters edit mode: hides BtnCambiar behind BtnModifica and unlocks the editable fields.
    ''' </summary>
    Private Sub BtnCambiar_Click(sender As Object, e As EventArgs) Handles BtnCambiar.Click
        BtnModifica.Enabled = True
        BtnCambiar.Enabled = False
        BtnModifica.Visible = True
        BtnCambiar.Visible = False
        TxtEmpresa.ReadOnly = False
        TxtRepre.ReadOnly = False
        TxtPais.ReadOnly = False
        TxtDiremp.ReadOnly = False
        TxtMail.ReadOnly = False
        ' Assigning the current city to TxtCiudaded fires TxtCiudaded_TextChanged, which reloads
        ' region and province for that city.
        TxtCiudaded.Text = TxtCiudad.Text.Trim
        TxtCiudaded.Visible = True
        TxtCiudad.Visible = False

        TxtTelef.ReadOnly = False
        TxtTelefb.ReadOnly = False
        TxtCelu.ReadOnly = False
        TxtCiudad.Visible = False
        TxtCiudaded.Visible = False


        ' Buscacity gets TxtCiudaded while the box is hidden, and the box is shown again
        ' afterwards.
        Buscacity(TxtCiudaded)
        TxtCiudaded.Visible = True
    End Sub
    Private Sub TxtBuscar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBuscar.KeyPress
        ' Typed characters are upper-cased so the prefix filter is fed upper-case text.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
        ' Prefix match on the alias after EscapaLike processes the text, e.g. "AB" gives prvali
        ' Like 'AB%'. An empty box gives Like '%', which shows every row.
        filtros2.RowFilter = $"prvali Like '{EscapaLike(TxtBuscar.Text.Trim())}%'"

    End Sub
    ''' <summary>
    ''' Fills proset from the current textprovee text and binds the grid to filtros2. The query's
    ''' first column must be prvali, because the grid header and the RowFilter both rely on it.
    ''' </summary>
    Private Sub Buscar()
        Try
            Wikonex()
            proadp = Nothing
            ' DataSet.Clear empties the existing rows so that Fill reloads table 0 from scratch.
            proset.Clear()
            proadp = New SqlDataAdapter(textprovee, mainframe)
            proadp.Fill(proset)
            filtros2.Table = proset.Tables(0)
            DtgvProvee.DataSource = filtros2
            With DtgvProvee.Columns(0)
                .Width = 360
                .HeaderText = "Proveedores"
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the clicked alias and copies every column of the matching row into the boxes. A
    ''' header click (RowIndex -1) is ignored.
    ''' </summary>
    Private Sub DtgvProvee_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvProvee.CellClick
        If e.RowIndex > -1 Then
            buscando = ""
            ' VB Trim on the cell value, so the lookup uses the alias without surrounding spaces.
            buscando = Trim(DtgvProvee.Rows(e.RowIndex).Cells(0).Value)
            Try
                Wikonex()
                textprovee = "SELECT * FROM dbo.tbdsProvee WHERE prvali=@prvali ORDER BY prvali"
                cmdprovee = Nothing
                cmdprovee = New SqlCommand(textprovee, mainframe)
                cmdprovee.Parameters.AddWithValue("@prvali", buscando)
                lectorprovee = cmdprovee.ExecuteReader
                ' If several rows share the alias, the last one read wins. If none match, the
                ' boxes keep the previous supplier's values.
                While lectorprovee.Read
                    TxtEmpresa.Text = lectorprovee("prvemp")
                    TxtRepre.Text = lectorprovee("prvrep")
                    TxtRuc.Text = lectorprovee("prvruc")
                    TxtPais.Text = lectorprovee("prvpais")
                    TxtCodprov.Text = lectorprovee("prvcod")
                    TxtDiremp.Text = lectorprovee("prvdir")
                    TxtCasilla.Text = lectorprovee("prvcasi")
                    TxtMail.Text = lectorprovee("prvmail")
                    TxtCiudad.Text = lectorprovee("prvciu")
                    TxtProvis.Text = lectorprovee("prvprov")
                    TxtRegion.Text = lectorprovee("prvrgs")
                    TxtTelef.Text = lectorprovee("prvfonoa")
                    TxtTelefb.Text = lectorprovee("prvfonob")
                    TxtCelu.Text = lectorprovee("prvfonoc")
                End While
                lectorprovee.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' InStr returns 0 for a character outside digits, backspace (Chr 8) and Enter (Chr 13).
    ''' Setting KeyChar to Chr(0) suppresses that character.
    ''' </summary>
    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            ' Enter is consumed and focus moves on. Across the handlers the Enter chain runs
            ' Empresa, Repre, Ruc, Pais, Ciudaded, Telef, Telefb, Celu.
            e.Handled = True
            TxtPais.Focus()
        End If
    End Sub
    ''' <summary>
    ''' A non-empty RUC marks a loaded supplier. Clearing it, as BtnEliminar_Click does after a
    ''' delete, disables delete and change again.
    ''' </summary>
    Private Sub TxtRuc_TextChanged(sender As Object, e As EventArgs) Handles TxtRuc.TextChanged
        If TxtRuc.Text.Trim <> String.Empty Then
            BtnEliminar.Enabled = True
            BtnCambiar.Enabled = True
        Else
            BtnEliminar.Enabled = False
            BtnCambiar.Enabled = False
        End If
    End Sub
    Private Sub TxtEmpresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEmpresa.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Company names allow A-Z, Ñ, space and the symbols . - & #. Other keys are swallowed by
        ' Handled.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & ".-&# " & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtRepre.Focus()
        End If
    End Sub
    Private Sub TxtRepre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRepre.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtRuc.Focus()
        End If
    End Sub
    Private Sub TxtPais_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPais.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCiudaded.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Editable city box; its allowed characters match those of the country box.
    ''' </summary>
    Private Sub TxtCiudaded_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCiudaded.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTelef.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Each change of the city text queries tbdsPais for an exact city match. With no match, region
    ''' and province keep their earlier values; with several, the last row wins.
    ''' </summary>
    Private Sub TxtCiudaded_TextChanged(sender As Object, e As EventArgs) Handles TxtCiudaded.TextChanged
        If TxtCiudaded.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                textcity = "SELECT ecureg,ecupro,ecuciu FROM dbo.tbdsPais WHERE ecuciu=@ecuciu"
                cmdcity = Nothing
                cmdcity = New SqlCommand(textcity, mainframe)
                cmdcity.Parameters.AddWithValue("@ecuciu", TxtCiudaded.Text.Trim)
                lectorcity = cmdcity.ExecuteReader
                While lectorcity.Read
                    TxtRegion.Text = lectorcity("ecureg")
                    TxtProvis.Text = lectorcity("ecupro")
                End While
                lectorcity.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub
    Private Sub TxtCasilla_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCasilla.KeyPress
        ' Besides digits, the casilla box also accepts a hyphen.
        If InStr(1, "0123456789" & "-" & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDiremp.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The address is upper-cased but not otherwise filtered.
    ''' </summary>
    Private Sub TxtDiremp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDiremp.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTelef.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Returns every field and button to view mode before closing, so the form shows a clean state
    ''' if it is shown again.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        TxtRuc.Clear()
        TxtCodprov.Clear()
        TxtEmpresa.Clear()
        TxtRepre.Clear()
        TxtDiremp.Clear()
        TxtMail.Clear()
        TxtCasilla.Clear()
        TxtCiudad.Clear()
        TxtProvis.Clear()
        TxtRegion.Clear()
        TxtTelef.Clear()
        TxtTelefb.Clear()
        TxtCelu.Clear()
        TxtBuscar.Clear()
        TxtBuscar.ReadOnly = True
        BtnEliminar.Enabled = False
        BtnCambiar.Enabled = False
        BtnModifica.Enabled = False
        BtnModifica.Visible = False
        BtnCambiar.Visible = True
        Close()
    End Sub
    Private Sub TxtMail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMail.KeyPress
        ' Mail text is forced to lower case instead of upper case.
        e.KeyChar = LCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDiremp.Focus()
        End If
    End Sub
    Private Sub TxtTelef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelef.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' On Enter a filled number is rewritten by Telefono, which also gets the city text
            ' from TxtCiudad.
            If TxtTelef.Text <> String.Empty Then
                TxtTelef.Text = Telefono(TxtTelef.Text, TxtCiudad.Text)
            End If
            TxtTelefb.Focus()
        End If
    End Sub
    Private Sub TxtTelefb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelefb.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            If TxtTelefb.Text <> String.Empty Then
                TxtTelefb.Text = Telefono(TxtTelefb.Text, TxtCiudad.Text)
            End If
            TxtCelu.Focus()
        End If
    End Sub
    Private Sub TxtCelu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCelu.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            If TxtCelu.Text <> "" Then
                TxtCelu.Text = Telefono(TxtCelu.Text, TxtCiudad.Text)
            End If
            ' Enter in the mobile box sends focus back to TxtTelefb.
            TxtTelefb.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Quita el proveedor mostrado; uno con facturas registradas (tbdsCmpFac) no se quita.
    ''' </summary>
    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        ' The button stays disabled until TxtRuc_TextChanged enables it again, including when
        ' deletion is refused.
        BtnEliminar.Enabled = False
        Try
            Wikonex()
            textprovee = "SELECT cmpcod FROM dbo.tbdsCmpFac WHERE cmpcod=@prvcod"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            cmdprovee.Parameters.AddWithValue("@prvcod", TxtCodprov.Text.Trim)
            lectorprovee = cmdprovee.ExecuteReader
            buscando = String.Empty
            ' Any matching invoice row leaves buscando non-empty; cmpcod is compared against the
            ' supplier's prvcod.
            While lectorprovee.Read
                buscando = lectorprovee("cmpcod")
            End While
            lectorprovee.Close()
            If buscando <> String.Empty Then
                Valoresexis()
                ' Exit Sub inside Try still runs Finally and closes the connection, but it skips
                ' the clearing and grid reload below.
                Exit Sub
            End If
            textprovee = "DELETE FROM dbo.tbdsProvee WHERE prvcod=@prvcod"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            cmdprovee.Parameters.AddWithValue("@prvcod", TxtCodprov.Text.Trim)
            cmdprovee.ExecuteNonQuery()
            Modificado()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
        ' Clearing TxtRuc fires TxtRuc_TextChanged, which disables delete and change until another
        ' supplier is loaded.
        TxtRuc.Clear()
        TxtCodprov.Clear()
        TxtEmpresa.Clear()
        TxtRepre.Clear()
        textprovee = "SELECT prvali FROM dbo.tbdsProvee ORDER BY prvali"
        Buscar()
    End Sub
    ''' <summary>
    ''' Puts the buttons back into view mode first, then validates. A required field left empty
    ''' calls Blanco and exits before any database call.
    ''' </summary>
    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        BtnModifica.Enabled = False
        BtnModifica.Visible = False
        BtnCambiar.Enabled = True
        BtnCambiar.Visible = True
        ' Optional fields get a "-" placeholder so that stored columns are never empty.
        If (TxtEmpresa.Text.Trim() Is String.Empty) Then TxtEmpresa.Text = "-"
        If (TxtRepre.Text.Trim() Is String.Empty) Then Blanco() : Exit Sub
        If (TxtPais.Text Is String.Empty) Then Blanco() : Exit Sub
        ' A RUC needs at least 10 characters, which also guarantees the third character read below
        ' exists.
        If (TxtRuc.Text.Trim() Is String.Empty Or Len(TxtRuc.Text.Trim()) < 10) Then Blanco() : Exit Sub
        If (TxtRegion.Text.Trim() Is String.Empty) Then Blanco() : Exit Sub
        If (TxtMail.Text.Trim() Is String.Empty) Then TxtMail.Text = "-"
        If (TxtDiremp.Text.Trim() Is String.Empty) Then Blanco() : Exit Sub
        If (TxtCasilla.Text.Trim() Is String.Empty) Then TxtCasilla.Text = "-"
        If (TxtTelef.Text.Trim() Is String.Empty) Then TxtTelef.Text = "-"
        If (TxtTelefb.Text.Trim() Is String.Empty) Then TxtTelefb.Text = "-"
        If (TxtCelu.Text.Trim() Is String.Empty) Then TxtCelu.Text = "-"
        ' Phone priority is mobile, then first phone, then second. For example, mobile "-" and
        ' first phone "022345678" give telep "022345678".
        If TxtCelu.Text.Trim <> "-" Then
            telep = TxtCelu.Text.Trim
        ElseIf TxtTelef.Text.Trim <> "-" Then
            telep = TxtTelef.Text.Trim
        ElseIf TxtTelefb.Text.Trim <> "-" Then
            telep = TxtTelefb.Text.Trim
        Else
            telep = "-"
        End If
        ' A RUC whose third digit is 6 or 9 uses the company name alone as alias. Otherwise the
        ' alias is company plus "// " plus representative, e.g. "ACME// JUAN PEREZ".
        If (CDbl(Mid(TxtRuc.Text.Trim(), 3, 1)) = 6 Or CDbl(Mid(TxtRuc.Text.Trim(), 3, 1)) = 9) Then
            aliascli = TxtEmpresa.Text.Trim()
        Else
            aliascli = TxtEmpresa.Text.Trim() & "// " & TxtRepre.Text.Trim()
        End If
        Try
            Wikonex()
            textprovee = "UPDATE dbo.tbdsProvee Set prvruc=@prvruc, prvrep=@prvrep, prvcasi=@prvcasi,  
                                                prvemp=@prvemp, prvali=@prvali, prvdir=@prvdir,
                                                prvmail=@prvmail, prvrgs=@prvrgs, prvprov=@prvprov,
                                                prvciu=@prvciu, prvpais=@prvpais, prvfonoa=@prvfonoa,prvfonob=@prvfonob,
                                                prvfonoc=@prvfonoc, prvfonop=@prvfonop Where prvcod=@prvcod"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            With cmdprovee.Parameters
                .AddWithValue("@prvruc", TxtRuc.Text.Trim)
                .AddWithValue("@prvrep", TxtRepre.Text.Trim)
                .AddWithValue("@prvcasi", TxtCasilla.Text.Trim)
                .AddWithValue("@prvemp", TxtEmpresa.Text.Trim)
                .AddWithValue("@prvali", aliascli)
                .AddWithValue("@prvdir", TxtDiremp.Text.Trim)
                .AddWithValue("@prvmail", TxtMail.Text.Trim)
                .AddWithValue("@prvrgs", TxtRegion.Text.Trim)
                .AddWithValue("@prvprov", TxtProvis.Text.Trim)
                ' The city saved is the edited TxtCiudaded, not the hidden display box.
                .AddWithValue("@prvciu", TxtCiudaded.Text.Trim)
                .AddWithValue("@prvpais", TxtPais.Text.Trim)
                .AddWithValue("@prvfonoa", TxtTelef.Text.Trim)
                .AddWithValue("@prvfonob", TxtTelefb.Text.Trim)
                .AddWithValue("@prvfonoc", TxtCelu.Text.Trim)
                .AddWithValue("@prvfonop", telep)
                .AddWithValue("@prvcod", TxtCodprov.Text.Trim)
            End With
            cmdprovee.ExecuteNonQuery()
            TxtEmpresa.ReadOnly = True
            TxtRepre.ReadOnly = True
            TxtPais.ReadOnly = True
            TxtDiremp.ReadOnly = True
            TxtMail.ReadOnly = True
            ' After a successful update the edited city goes back into the read-only display box,
            ' and the editable box is emptied and hidden.
            TxtCiudad.Text = TxtCiudaded.Text.Trim
            TxtCiudad.Visible = True
            TxtCiudad.ReadOnly = True
            TxtCiudaded.Text = String.Empty
            TxtCiudaded.Visible = False
            TxtCasilla.ReadOnly = True
            TxtTelef.ReadOnly = True
            TxtTelefb.ReadOnly = True
            TxtCelu.ReadOnly = True
            Modificado()
            ' textprovee now holds the UPDATE above. It must be reset to the alias list here,
            ' because Buscar runs whatever textprovee holds.
            textprovee = "SELECT prvali FROM dbo.tbdsProvee ORDER BY prvali"
            Buscar()
            BtnSalir.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
End Class
