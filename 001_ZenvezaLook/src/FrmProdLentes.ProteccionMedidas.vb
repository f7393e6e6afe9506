' Handles part of a lens-product form. Three buttons add colour names through sp_lencol and one
' adds protection categories through sp_lencat, each tagged so that Actualizarcolores or
' Actualizarprotex can reload the matching combo boxes from the colour and category tables. Every
' database step shares the form-level cmdlentes, textlentes, lectorlente and mainframe, calling
' Wikonex first and Wikclose in Finally. The remaining handlers filter keystrokes in the
' measurement boxes, send Enter along a fixed focus chain, and let the sphere-only and
' sphere/cylinder groups lock each other. A Select Case turns a refractive-index choice into a
' name and a default value.
Partial Public Class FrmProdLentes
    Inherits System.Windows.Forms.Form

    Private Sub BtnColorA_Click(sender As Object, e As EventArgs) Handles BtnColorA.Click
        ' Disabling the button before the call keeps a double click from sending the same colour
        ' twice. Nothing in this handler turns it back on, on success or on failure.
        BtnColorA.Enabled = False

        Try
            Wikonex()
            '
            '   variables
            '
            cmdlentes = Nothing
            ' The "prclr" tag sent below is the same value Actualizarcolores filters on to fill
            ' CmbColorA. BtnColorB uses "seclr" for CmbColorB, and BtnColorC uses "trclr" for
            ' CmbColorC, so the tags must stay in step with those queries.
            cmdlentes = New SqlClient.SqlCommand("sp_lencol", mainframe) With {.CommandType = CommandType.StoredProcedure}
            With cmdlentes.Parameters
                ' Only surrounding spaces are trimmed. No check here stops an empty name from
                ' being sent.
                .AddWithValue("@nomcol", TxtColorA.Text.Trim)
                .AddWithValue("@sglcol", "prclr")
            End With
            cmdlentes.ExecuteNonQuery()
            ' The box is cleared only after ExecuteNonQuery returns. If the call throws, the typed
            ' name stays so the user can retry.
            TxtColorA.Clear()
            '   update de los colores
            Actualizarcolores()
        Catch ex As Exception
            ' Wikclose runs here and again in Finally, so on failure it is called twice and must
            ' cope with a repeated call.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' IsDBNull is true only for a DBNull value, and a connection object is never one, so
            ' this test passes and Wikclose runs on every path.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnColorB_Click(sender As Object, e As EventArgs) Handles BtnColorB.Click
        BtnColorB.Enabled = False

        Try
            Wikonex()
            '
            '   variables
            '
            cmdlentes = Nothing
            ' Same flow as BtnColorA, with the "seclr" tag that Actualizarcolores uses to fill
            ' CmbColorB.
            cmdlentes = New SqlClient.SqlCommand("sp_lencol", mainframe) With {.CommandType = CommandType.StoredProcedure}
            With cmdlentes.Parameters
                .AddWithValue("@nomcol", TxtColorB.Text.Trim)
                .AddWithValue("@sglcol", "seclr")
            End With
            cmdlentes.ExecuteNonQuery()
            TxtColorB.Clear()
            '   update de los colores
            Actualizarcolores()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnColorC_Click(sender As Object, e As EventArgs) Handles BtnColorC.Click
        BtnColorC.Enabled = False

        Try
            Wikonex()
            '
            '   variables
            '
            cmdlentes = Nothing
            ' Same flow as BtnColorA, with the "trclr" tag that Actualizarcolores uses to fill
            ' CmbColorC.
            cmdlentes = New SqlClient.SqlCommand("sp_lencol", mainframe) With {.CommandType = CommandType.StoredProcedure}
            With cmdlentes.Parameters
                .AddWithValue("@nomcol", TxtColorC.Text.Trim)
                .AddWithValue("@sglcol", "trclr")
            End With
            cmdlentes.ExecuteNonQuery()
            TxtColorC.Clear()
            '   update de los colores
            Actualizarcolores()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs four queries one after another on the same connection and closes each reader before the
    ''' next ExecuteReader, because SqlClient allows only one open reader per connection by default.
    ''' Because it also refills CmbClase, every colour insert refreshes the class list too. If a
    ''' query throws, the combos filled earlier keep their new items and later ones keep their old
    ''' ones.
    ''' </summary>
    Private Sub Actualizarcolores()
        Try
            Wikonex()
            '
            '   variables
            '
            textlentes = Nothing
            textlentes = "SELECT nomcol, sglcol FROM dbo.tbdsProLenCol WHERE sglcol='prclr' ORDER BY nomcol"
            cmdlentes = Nothing
            cmdlentes = New SqlClient.SqlCommand(textlentes, mainframe)
            lectorlente = cmdlentes.ExecuteReader
            ' Clearing first keeps repeated refreshes from stacking duplicate items. For example,
            ' with rows ('AZUL','prclr') and ('ROJO','seclr'), CmbColorA ends up holding only
            ' AZUL.
            CmbColorA.Items.Clear()

            Do While lectorlente.Read = True
                CmbColorA.Items.Add(lectorlente.Item("nomcol"))
            Loop
            lectorlente.Close()
            '
            '   variables
            '
            textlentes = Nothing
            textlentes = "SELECT nomcol, sglcol FROM dbo.tbdsProLenCol WHERE sglcol='seclr' ORDER BY nomcol"
            cmdlentes = Nothing
            cmdlentes = New SqlClient.SqlCommand(textlentes, mainframe)
            lectorlente = cmdlentes.ExecuteReader

            CmbColorB.Items.Clear()
            Do While lectorlente.Read = True
                CmbColorB.Items.Add(lectorlente.Item("nomcol"))
            Loop
            lectorlente.Close()
            '
            '   variables
            '
            textlentes = Nothing
            textlentes = "SELECT nomcol, sglcol FROM dbo.tbdsProLenCol WHERE sglcol='trclr' ORDER BY nomcol"
            cmdlentes = Nothing
            cmdlentes = New SqlClient.SqlCommand(textlentes, mainframe)
            lectorlente = cmdlentes.ExecuteReader

            CmbColorC.Items.Clear()
            Do While lectorlente.Read = True
                CmbColorC.Items.Add(lectorlente.Item("nomcol"))
            Loop
            lectorlente.Close()
            '
            '   variables
            '
            textlentes = Nothing
            ' The class list comes from the category table, not the colour table, filtered by the
            ' 'clse' tag and sorted by name.
            textlentes = "SELECT lenctg, sglctg FROM dbo.tbdsProLenCat WHERE sglctg='clse' ORDER BY lenctg"
            cmdlentes = Nothing
            cmdlentes = New SqlClient.SqlCommand(textlentes, mainframe)
            lectorlente = cmdlentes.ExecuteReader
            CmbClase.Items.Clear()

            Do While lectorlente.Read = True
                CmbClase.Items.Add(lectorlente.Item("lenctg"))
            Loop
            lectorlente.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub CmbProtexA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexA.SelectedIndexChanged
        ' Only a non-blank choice in CmbProtexA enables CmbProtexB to CmbProtexJ. Nothing in this
        ' file disables them again.
        If CmbProtexA.Text.Trim() <> String.Empty Then
            CmbProtexB.Enabled = True
            CmbProtexC.Enabled = True
            CmbProtexD.Enabled = True
            CmbProtexE.Enabled = True
            CmbProtexF.Enabled = True
            CmbProtexG.Enabled = True
            CmbProtexH.Enabled = True
            CmbProtexI.Enabled = True
            CmbProtexJ.Enabled = True
            TxtEsflmi.Focus()
        End If
    End Sub

    Private Sub CmbProtexB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexB.SelectedIndexChanged
        ' CmbProtexB to CmbProtexJ only move focus to the first sphere box once a value is chosen.
        If CmbProtexB.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexC.SelectedIndexChanged
        If CmbProtexC.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexD.SelectedIndexChanged
        If CmbProtexD.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexE.SelectedIndexChanged
        If CmbProtexE.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexF.SelectedIndexChanged
        If CmbProtexF.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexG.SelectedIndexChanged
        If CmbProtexG.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexH.SelectedIndexChanged
        If CmbProtexH.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexI.SelectedIndexChanged
        If CmbProtexI.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub CmbProtexJ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProtexJ.SelectedIndexChanged
        If CmbProtexJ.Text.Trim() <> String.Empty Then
            TxtEsflmi.Focus()
        End If
    End Sub


    Private Sub TxtProtexA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProtexA.KeyPress
        ' The key is upper-cased before the check, so 'a' becomes 'A' and passes. Allowed keys are
        ' letters including Ñ, digits, hyphen, space, backspace (Chr(8)) and Enter (Chr(13)).
        ' Anything else, such as '/', is dropped through Handled.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ0123456789- " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            ' Enter is swallowed so it adds nothing to the text and instead moves focus to the
            ' save button.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnProtexA.Focus()
            End If
        End If
    End Sub

    Private Sub TxtProtexA_TextChanged(sender As Object, e As EventArgs) Handles TxtProtexA.TextChanged
        ' The button is enabled only while the text is non-blank. After a failed save the click
        ' has disabled it but the text is unchanged, so no TextChanged fires and the button stays
        ' off until the user edits the text.
        If TxtProtexA.Text.Trim <> String.Empty Then
            BtnProtexA.Enabled = True
        Else
            BtnProtexA.Enabled = False
        End If
    End Sub

    Private Sub BtnProtexA_Click(sender As Object, e As EventArgs) Handles BtnProtexA.Click
        BtnProtexA.Enabled = False

        Try
            Wikonex()
            '
            '   variables
            '
            cmdlentes = Nothing
            cmdlentes = New SqlClient.SqlCommand("sp_lencat", mainframe) With {.CommandType = CommandType.StoredProcedure}
            With cmdlentes.Parameters
                .AddWithValue("@lenctg", TxtProtexA.Text.Trim)
                ' The "pptr" tag must match the filter in Actualizarprotex, or the new category
                ' will not show up in the protection combos.
                .AddWithValue("@sglctg", "pptr")
            End With
            cmdlentes.ExecuteNonQuery()
            TxtProtexA.Clear()
            Actualizarprotex()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One reader pass feeds all ten protection combos, so each gets the same sorted list. All ten
    ''' are cleared first so a refresh replaces their items rather than appending.
    ''' </summary>
    Private Sub Actualizarprotex()
        Try
            Wikonex()
            '
            '   variables
            '
            textlentes = Nothing
            textlentes = "SELECT lenctg, sglctg FROM dbo.tbdsProLenCat WHERE sglctg='pptr' ORDER BY lenctg"
            cmdlentes = Nothing
            cmdlentes = New SqlClient.SqlCommand(textlentes, mainframe)
            lectorlente = cmdlentes.ExecuteReader
            CmbProtexA.Items.Clear()
            CmbProtexB.Items.Clear()
            CmbProtexC.Items.Clear()
            CmbProtexD.Items.Clear()
            CmbProtexE.Items.Clear()
            CmbProtexF.Items.Clear()
            CmbProtexG.Items.Clear()
            CmbProtexH.Items.Clear()
            CmbProtexI.Items.Clear()
            CmbProtexJ.Items.Clear()

            Do While lectorlente.Read = True
                CmbProtexA.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexB.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexC.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexD.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexE.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexF.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexG.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexH.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexI.Items.Add(lectorlente.Item("lenctg"))
                CmbProtexJ.Items.Add(lectorlente.Item("lenctg"))
            Loop
            lectorlente.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub TxtEsflmi_GotFocus(sender As Object, e As EventArgs) Handles TxtEsflmi.GotFocus, TxtEsflmi.Click
        ' GotFocus and Click both select the whole content, so typing replaces the old value
        ' instead of adding to it.
        TxtEsflmi.SelectionStart = 0
        TxtEsflmi.SelectionLength = TxtEsflmi.TextLength
    End Sub
    Private Sub TxtEsflmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEsflmi.KeyPress
        ' The filter checks single characters, not format, so text like "1.2.3" or "+-" still gets
        ' through. A rejected key goes to Numeros, and the key character is overwritten rather
        ' than marked Handled.
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtEsflma.Focus()
            End If
        End If
    End Sub
    Private Sub TxtEsflmi_TextChanged(sender As Object, e As EventArgs) Handles TxtEsflmi.TextChanged
        ' Any text in the first sphere box locks grpEsfCyl, and clearing it unlocks the group.
        ' TxtEscylmi does the same to grpEsfera, so whichever group is started first locks the
        ' other.
        If TxtEsflmi.Text.Trim <> String.Empty Then
            grpEsfCyl.Enabled = False
        Else
            grpEsfCyl.Enabled = True
        End If
    End Sub
    Private Sub TxtEsflma_GotFocus(sender As Object, e As EventArgs) Handles TxtEsflma.GotFocus, TxtEsflma.Click
        TxtEsflma.SelectionStart = 0
        TxtEsflma.SelectionLength = TxtEsflma.TextLength
    End Sub
    Private Sub TxtEsflma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEsflma.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Enter branches on that lock. With grpEsfCyl disabled (the sphere-only path),
                ' focus jumps to the addition boxes. Otherwise it moves to the sphere/cylinder box
                ' TxtEscylmi.
                If grpEsfCyl.Enabled = False Then
                    TxtAddlmi.Focus()
                Else
                    TxtEscylmi.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub TxtAddlmi_GotFocus(sender As Object, e As EventArgs) Handles TxtAddlmi.GotFocus, TxtAddlmi.Click
        TxtAddlmi.SelectionStart = 0
        TxtAddlmi.SelectionLength = TxtAddlmi.TextLength
    End Sub
    Private Sub TxtAddlmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAddlmi.KeyPress
        ' The addition boxes accept '+' but not '-'. Enter moves from TxtAddlmi to TxtAddlma and
        ' then on to TxtTlmi.
        If InStr(1, "0123456789+." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtAddlma.Focus()
            End If
        End If
    End Sub
    Private Sub TxtAddlma_GotFocus(sender As Object, e As EventArgs) Handles TxtAddlma.GotFocus, TxtAddlma.Click
        TxtAddlma.SelectionStart = 0
        TxtAddlma.SelectionLength = TxtAddlma.TextLength
    End Sub
    Private Sub TxtAddlma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAddlma.KeyPress
        If InStr(1, "0123456789+." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtTlmi.Focus()
            End If
        End If
    End Sub
    Private Sub TxtEscylmi_GotFocus(sender As Object, e As EventArgs) Handles TxtEscylmi.GotFocus, TxtEscylmi.Click
        TxtEscylmi.SelectionStart = 0
        TxtEscylmi.SelectionLength = TxtEscylmi.TextLength
    End Sub
    Private Sub TxtEscylmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEscylmi.KeyPress
        ' The sphere/cylinder chain runs TxtEscylmi, TxtEscylma, TxtCylmi, TxtCylma, then back to
        ' TxtAddlmi, where it joins the sphere-only path.
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtEscylma.Focus()
            End If
        End If
    End Sub
    Private Sub TxtEscylmi_TextChanged(sender As Object, e As EventArgs) Handles TxtEscylmi.TextChanged
        ' Filling this box disables grpEsfera, the counterpart of the TxtEsflmi rule above.
        If TxtEscylmi.Text.Trim <> String.Empty Then
            grpEsfera.Enabled = False
        Else
            grpEsfera.Enabled = True
        End If
    End Sub
    Private Sub TxtEscylma_GotFocus(sender As Object, e As EventArgs) Handles TxtEscylma.GotFocus, TxtEscylma.Click
        TxtEscylma.SelectionStart = 0
        TxtEscylma.SelectionLength = TxtEscylma.TextLength
    End Sub
    Private Sub TxtEscylma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEscylma.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtCylmi.Focus()
            End If
        End If
    End Sub

    Private Sub TxtCylmi_GotFocus(sender As Object, e As EventArgs) Handles TxtCylmi.GotFocus, TxtCylmi.Click
        TxtCylmi.SelectionStart = 0
        TxtCylmi.SelectionLength = TxtCylmi.TextLength
    End Sub

    Private Sub TxtCylmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCylmi.KeyPress
        ' The cylinder boxes accept '-' and '.' but not '+'.
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtCylma.Focus()
            End If
        End If
    End Sub
    Private Sub TxtCylma_GotFocus(sender As Object, e As EventArgs) Handles TxtCylma.GotFocus, TxtCylma.Click
        TxtCylma.SelectionStart = 0
        TxtCylma.SelectionLength = TxtCylma.TextLength
    End Sub
    Private Sub TxtCylma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCylma.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtAddlmi.Focus()
            End If
        End If
    End Sub

    Private Sub TxtTlmi_GotFocus(sender As Object, e As EventArgs) Handles TxtTlmi.GotFocus, TxtTlmi.Click
        TxtTlmi.SelectionStart = 0
        TxtTlmi.SelectionLength = TxtTlmi.TextLength
    End Sub
    Private Sub TxtTlmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTlmi.KeyPress
        ' The TxtTlmi/TxtTlma pair accepts '+', '-' and '.'. Enter on TxtTlma hands over to the
        ' index combo.
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtTlma.Focus()
            End If
        End If
    End Sub
    Private Sub TxtTlma_GotFocus(sender As Object, e As EventArgs) Handles TxtTlma.GotFocus, TxtTlma.Click
        TxtTlma.SelectionStart = 0
        TxtTlma.SelectionLength = TxtTlma.TextLength
    End Sub
    Private Sub TxtTlma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTlma.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                CmbIndice.Focus()
            End If
        End If
    End Sub

    Private Sub CmbIndice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbIndice.SelectedIndexChanged
        If CmbIndice.Text.Trim <> String.Empty Then
            ' nomindice is reset first, so a text that matches none of the cases leaves it empty
            ' and leaves TxtIndice unchanged.
            nomindice = String.Empty

            ' The case strings must match the combo item text exactly after Trim. For example,
            ' "INDEX / 1.570 - 1.619" gives nomindice "INDEX" and TxtIndice "1.57".
            Select Case CmbIndice.Text.Trim
                Case "-"
                    nomindice = "-"
                    TxtIndice.Text = "-"
                    ' Focus moves to TxtAltu here, but the unconditional TxtIndice.Focus below
                    ' runs afterwards, so focus ends on TxtIndice even for "-".
                    TxtAltu.Focus()
                Case "NORMAL / 1.498 - 1.53"
                    nomindice = "NORMAL"
                    TxtIndice.Text = "1.498"
                Case "SLIM LITE / 1.531 - 1.569"
                    nomindice = "SLIM LITE"
                    TxtIndice.Text = "1.531"
                Case "INDEX / 1.570 - 1.619"
                    nomindice = "INDEX"
                    TxtIndice.Text = "1.57"
                Case "THING & LITE / 1.60 - 1.67"
                    nomindice = "THING & LITE"
                    TxtIndice.Text = "1.60"
                Case "SUPER INDEX / 1.620 - 1.67"
                    nomindice = "SUPER INDEX"
                    TxtIndice.Text = "1.62"
                Case "HI LITE / 1.701"
                    nomindice = "HI LITE"
                    TxtIndice.Text = "1.701"
                Case "ULTRA INDEX / 1.805"
                    nomindice = "ULTRA INDEX"
                    TxtIndice.Text = "1.805"
                Case "MAX INDEX / 1.90"
                    nomindice = "MAX INDEX"
                    TxtIndice.Text = "1.90"
            End Select

            ' The "-" choice makes TxtIndice read-only with "-" in it. Every other choice leaves
            ' the suggested value editable.
            If CmbIndice.Text.Trim = "-" Then
                TxtIndice.ReadOnly = True
            Else
                TxtIndice.ReadOnly = False
            End If

            TxtIndice.Focus()
        End If
    End Sub
    Private Sub TxtIndice_GotFocus(sender As Object, e As EventArgs) Handles TxtIndice.GotFocus, TxtIndice.Click
        TxtIndice.SelectionStart = 0
        TxtIndice.SelectionLength = TxtIndice.TextLength
    End Sub
    Private Sub TxtIndice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtIndice.KeyPress
        ' The index box accepts only digits and '.', with no sign. Enter moves on to TxtAltu.
        If InStr(1, "0123456789." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtAltu.Focus()
            End If
        End If
    End Sub
    Private Sub TxtAltu_GotFocus(sender As Object, e As EventArgs) Handles TxtAltu.GotFocus, TxtAltu.Click
        TxtAltu.SelectionStart = 0
        TxtAltu.SelectionLength = TxtAltu.TextLength
    End Sub
    Private Sub TxtAltu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAltu.KeyPress
        ' TxtAltu accepts digits, hyphen and space. Enter is swallowed, and unlike the other boxes
        ' it moves focus nowhere.
        If InStr(1, "0123456789-" & " " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtPrisma_GotFocus(sender As Object, e As EventArgs) Handles TxtPrisma.GotFocus, TxtPrisma.Click
        TxtPrisma.SelectionStart = 0
        TxtPrisma.SelectionLength = TxtPrisma.TextLength
    End Sub
    Private Sub TxtPrisma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPrisma.KeyPress
        ' The prism box accepts only digits and '.'. Enter moves focus to TxtDias.
        If InStr(1, "0123456789." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtDias.Focus()
            End If
        End If
    End Sub
    Private Sub TxtCanti_GotFocus(sender As Object, e As EventArgs) Handles TxtCanti.GotFocus, TxtCanti.Click
        ' TxtCanti gets only select-all-on-focus here, with no keystroke filter in this file.
        TxtCanti.SelectionStart = 0
        TxtCanti.SelectionLength = TxtCanti.TextLength
    End Sub
End Class
