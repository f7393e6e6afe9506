' Filters keystrokes and drives Enter-key navigation for three sets of text boxes on the form,
' prefixed Rxf, Rxt and Rxp. Each KeyPress handler upper-cases the key where letters are allowed
' and checks it against that field's whitelist. A rejected key triggers Numeros and the key is
' blanked; Enter instead moves focus to the next box in a fixed chain. Before moving on, some
' fields pass their text to Medidasrx and stay focused, with the text selected, when resrx reads
' 1; axis fields are reformatted with Ojitos or given a trailing degree sign. TextChanged handlers
' on the Rxf and Rxt boxes call Validar and Valida, which enable or disable the group boxes
' according to which set holds text.
Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper-cases the key before the whitelist test, so a lower-case "z" becomes "Z" and is
    ''' accepted. Besides digits and the sign characters, this whitelist admits the slash and the
    ''' letters C, D, M, P, L, U, Z, N and V. Enter moves focus to RxfaoAvc.
    ''' </summary>
    Private Sub RxfoiAvc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfoiAvc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' InStr returns 0 when the character is absent from the allowed string. Chr(8) (Backspace)
        ' and Chr(13) (Enter) are appended so that editing and navigation keys are not rejected.
        ' Exit Sub after a rejection skips the Enter branch.
        If InStr(1, "0123456789/+-.CDMPLUZNV" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            ' Marking Enter as handled keeps the TextBox from processing the Return key itself
            ' before focus moves.
            e.Handled = True
            RxfaoAvc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same upper-casing and whitelist as RxfoiAvc; Enter moves focus to RxfDp.
    ''' </summary>
    Private Sub RxfaoAv_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfaoAv.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789/+-.CDMPLUZNV" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxfDp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filter again; Enter leaves these boxes and moves to KerodHori.
    ''' </summary>
    Private Sub RxfaoAvc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfaoAvc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789/+-.CDMPLUZNV" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            KerodHori.Focus()
        End If
    End Sub

    ''' <summary>
    ''' No upper-casing and no letters: only digits, plus, minus, point, Backspace and Enter are
    ''' kept. Enter moves to AgdOdc.
    ''' </summary>
    Private Sub RxfDp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfDp.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            AgdOdc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same numeric whitelist as RxfDp; Enter continues to RxfAdd.
    ''' </summary>
    Private Sub RxfAlt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfAlt.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxfAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The whitelist leaves out the minus sign, so "+2.50" can be typed but "-" is rejected. On
    ''' Enter, a non-blank value is handed to Medidasrx before focus leaves.
    ''' </summary>
    Private Sub RxfAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfAdd.KeyPress
        If InStr(1, "0123456789+." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxfAdd.Text.Trim <> String.Empty Then
                Medidasrx(RxfAdd.Text.Trim)
                ' resrx is read right after Medidasrx. A value of 1 keeps focus here with the
                ' whole text selected, so the next typing replaces it, and Exit Sub skips the
                ' move. Any other value lets focus go to RxfodAvc.
                If resrx = 1 Then
                    RxfAdd.SelectionStart = 0
                    RxfAdd.SelectionLength = RxfAdd.TextLength
                    RxfAdd.Focus()
                    Exit Sub
                Else
                    RxfodAvc.Focus()
                End If
            Else
                ' A blank box skips Medidasrx and moves straight on.
                RxfodAvc.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Digits and point only, with no sign; Enter moves to RxfodEjep.
    ''' </summary>
    Private Sub RxfodValp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfodValp.KeyPress
        If InStr(1, "0123456789." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxfodEjep.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same rules as RxfodValp, applied to RxfoiValp and leading to RxfoiEjep.
    ''' </summary>
    Private Sub RxfoiValp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfoiValp.KeyPress
        If InStr(1, "0123456789." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxfoiEjep.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Axis entry accepts digits only. On Enter, the trimmed text is run through Ojitos and written
    ''' back, then focus moves to the combo box CmbodBasep.
    ''' </summary>
    Private Sub RxfodEjep_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfodEjep.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Only the exact text "0°" skips Ojitos; any other text, including a blank box, goes
            ' through it.
            If RxfodEjep.Text.Trim <> "0°" Then
                RxfodEjep.Text = Ojitos(RxfodEjep.Text.Trim)
            End If
            CmbodBasep.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same as RxfodEjep for the oi-prefixed box, ending at CmboiBasep.
    ''' </summary>
    Private Sub RxfoiEjep_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxfoiEjep.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxfoiEjep.Text.Trim <> "0°" Then
                RxfoiEjep.Text = Ojitos(RxfoiEjep.Text.Trim)
            End If
            CmboiBasep.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen combo text into RxfodBasep. A blank selection leaves the box as it was
    ''' rather than clearing it.
    ''' </summary>
    Private Sub CmbodBasep_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbodBasep.SelectedIndexChanged
        If CmbodBasep.Text.Trim <> String.Empty Then
            RxfodBasep.Text = CmbodBasep.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' Same copy from CmboiBasep into RxfoiBasep.
    ''' </summary>
    Private Sub CmboiBasep_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmboiBasep.SelectedIndexChanged
        If CmboiBasep.Text.Trim <> String.Empty Then
            RxfoiBasep.Text = CmboiBasep.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' Each Rxf box checked in Validar has a TextChanged handler that calls it. Group availability
    ''' is therefore re-evaluated on every edit, including assignments made from code.
    ''' </summary>
    Private Sub RxfodEsf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RxfodEsf.TextChanged
        Validar()
    End Sub

    Private Sub RxfoiEsf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfoiEsf.TextChanged
        Validar()
    End Sub

    Private Sub RxfodCyl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfodCyl.TextChanged
        Validar()
    End Sub

    Private Sub RxfoiCyl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfoiCyl.TextChanged
        Validar()
    End Sub

    Private Sub RxfodEje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfodEje.TextChanged
        Validar()
    End Sub
    Private Sub RxfoiEje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfoiEje.TextChanged
        Validar()
    End Sub

    Private Sub RxfodAv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfodAv.TextChanged
        Validar()
    End Sub
    Private Sub RxfoiAv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfoiAv.TextChanged
        Validar()
    End Sub

    Private Sub RxfDp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfDp.TextChanged
        Validar()
    End Sub

    Private Sub RxfAlt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RxfAlt.TextChanged
        Validar()
    End Sub

    Private Sub RxfAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxfAdd.TextChanged
        Validar()
    End Sub

    ''' <summary>
    ''' Sets whether grpRxto and grpRxpa can be used, based on the Rxf and Rxt boxes. It changes
    ''' state only when the Is String.Empty test holds for every Rxt box. If any Rxt box fails that
    ''' test, both groups are left as they are.
    ''' </summary>
    Private Sub Validar()

        ' Or, unlike OrElse, evaluates every operand, so all eleven Trim calls run even after a
        ' match. The branch is taken when at least one Rxf box is non-blank.
        If RxfodEsf.Text.Trim <> String.Empty Or RxfoiEsf.Text.Trim <> String.Empty Or RxfodCyl.Text.Trim <> String.Empty Or RxfoiCyl.Text.Trim <> String.Empty Or RxfodEje.Text.Trim <> String.Empty Or RxfoiEje.Text.Trim <> String.Empty Or RxfodAv.Text.Trim <> String.Empty Or RxfoiAv.Text.Trim <> String.Empty Or RxfDp.Text.Trim <> String.Empty Or RxfAlt.Text.Trim <> String.Empty Or RxfAdd.Text.Trim <> String.Empty Then
            If RxtodEsf.Text.Trim Is String.Empty And RxtoiEsf.Text.Trim Is String.Empty And RxtodCyl.Text.Trim Is String.Empty And RxtoiCyl.Text.Trim Is String.Empty And RxtodEje.Text.Trim Is String.Empty And RxtoiEje.Text.Trim Is String.Empty And RxtodAv.Text.Trim Is String.Empty And RxtoiAv.Text.Trim Is String.Empty And RxtDp.Text.Trim Is String.Empty And RxtAlt.Text.Trim Is String.Empty And RxtAdd.Text.Trim Is String.Empty Then
                ' With Rxf text present and the Rxt boxes untouched, both other groups are
                ' disabled.
                grpRxto.Enabled = False
                grpRxpa.Enabled = False
            End If
        End If

        ' Re-enables the groups only when every Rxf box and every Rxt box passes the Is
        ' String.Empty test. This condition and the one above exclude each other, so each call
        ' changes the groups at most once.
        If RxfodEsf.Text.Trim Is String.Empty And RxfoiEsf.Text.Trim Is String.Empty And RxfodCyl.Text.Trim Is String.Empty And RxfoiCyl.Text.Trim Is String.Empty And RxfodEje.Text.Trim Is String.Empty And RxfoiEje.Text.Trim Is String.Empty And RxfodAv.Text.Trim Is String.Empty And RxfoiAv.Text.Trim Is String.Empty And RxfDp.Text.Trim Is String.Empty And RxfAlt.Text.Trim Is String.Empty And RxfAdd.Text.Trim Is String.Empty Then
            If RxtodEsf.Text.Trim Is String.Empty And RxtoiEsf.Text.Trim Is String.Empty And RxtodCyl.Text.Trim Is String.Empty And RxtoiCyl.Text.Trim Is String.Empty And RxtodEje.Text.Trim Is String.Empty And RxtoiEje.Text.Trim Is String.Empty And RxtodAv.Text.Trim Is String.Empty And RxtoiAv.Text.Trim Is String.Empty And RxtDp.Text.Trim Is String.Empty And RxtAlt.Text.Trim Is String.Empty And RxtAdd.Text.Trim Is String.Empty Then
                grpRxto.Enabled = True
                grpRxpa.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sphere entry for RxtodEsf accepts digits, signs, point and any letter A to Z after
    ''' upper-casing. On Enter, a blank box is filled with "+0.00" before moving on. Non-blank text
    ''' goes through Medidasrx with the same resrx hold as RxfAdd.
    ''' </summary>
    Private Sub RxtodEsf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtodEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)

        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxtodEsf.Text.Trim <> String.Empty Then
                Medidasrx(RxtodEsf.Text.Trim)
                ' When resrx is 1, focus stays here with the text selected for correction, and
                ' RxtodCyl is not reached.
                If resrx = 1 Then
                    RxtodEsf.SelectionStart = 0
                    RxtodEsf.SelectionLength = RxtodEsf.TextLength
                    RxtodEsf.Focus()
                    Exit Sub
                Else
                    RxtodCyl.Focus()
                End If
            Else
                ' Writing "+0.00" raises TextChanged, so Valida runs and may disable grpRxFi.
                RxtodEsf.Text = "+0.00"
                RxtodCyl.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sphere rules for RxtoiEsf, moving on to RxtoiCyl.
    ''' </summary>
    Private Sub RxtoiEsf_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtoiEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxtoiEsf.Text.Trim <> String.Empty Then
                Medidasrx(RxtoiEsf.Text.Trim)
                If resrx = 1 Then
                    RxtoiEsf.SelectionStart = 0
                    RxtoiEsf.SelectionLength = RxtoiEsf.TextLength
                    RxtoiEsf.Focus()
                    Exit Sub
                Else
                    RxtoiCyl.Focus()
                End If
            Else
                RxtoiEsf.Text = "+0.00"
                RxtoiCyl.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cylinder allows the minus sign but not plus, so "-0.75" passes while "+" is rejected. A
    ''' blank box skips Medidasrx and gets no default, unlike the sphere boxes.
    ''' </summary>
    Private Sub RxtodCyl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtodCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxtodCyl.Text.Trim <> String.Empty Then
                Medidasrx(RxtodCyl.Text.Trim)
                If resrx = 1 Then
                    RxtodCyl.SelectionStart = 0
                    RxtodCyl.SelectionLength = RxtodCyl.TextLength
                    RxtodCyl.Focus()
                    Exit Sub
                Else
                    RxtodEje.Focus()
                End If
            Else
                RxtodEje.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same cylinder rules for RxtoiCyl, leading to RxtoiEje.
    ''' </summary>
    Private Sub RxtoiCyl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtoiCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxtoiCyl.Text.Trim <> String.Empty Then
                Medidasrx(RxtoiCyl.Text.Trim)
                If resrx = 1 Then
                    RxtoiCyl.SelectionStart = 0
                    RxtoiCyl.SelectionLength = RxtoiCyl.TextLength
                    RxtoiCyl.Focus()
                    Exit Sub
                Else
                    RxtoiEje.Focus()
                End If
            Else
                RxtoiEje.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Formats the axis through Ojitos in the same way as the Rxf axis handlers, then moves to
    ''' RxtodAv.
    ''' </summary>
    Private Sub RxtodEje_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtodEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxtodEje.Text.Trim <> "0°" Then
                RxtodEje.Text = Ojitos(RxtodEje.Text.Trim)
            End If
            RxtodAv.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike RxtodEje, this handler formats the axis inline. A blank box becomes "0°". Otherwise,
    ''' trailing degree signs are stripped and exactly one is appended, so "90" becomes "90°" and
    ''' "90°" stays "90°".
    ''' </summary>
    Private Sub RxtoiEje_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtoiEje.KeyPress

        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ojito = String.Empty
            ' The trimmed text is held in ojito before the box is cleared, since Clear would
            ' otherwise lose it.
            ojito = RxtoiEje.Text.Trim
            ' Clear raises TextChanged, so Valida runs once with the box blank and again when the
            ' formatted text is assigned.
            RxtoiEje.Clear()
            If ojito.Trim() Is String.Empty Then
                RxtoiEje.Text = "0°"
            Else
                ' TrimEnd removes any number of trailing "°" characters, so pressing Enter
                ' repeatedly does not stack degree signs.
                RxtoiEje.Text = ojito.TrimEnd("°"c) & "°"
            End If
            RxtoiAv.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Acuity boxes accept digits, slash, plus, minus and point, which allows entries such as
    ''' "20/40". Enter moves to RxtodAvc.
    ''' </summary>
    Private Sub RxtodAv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtodAv.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtodAvc.Focus()
        End If
    End Sub

    Private Sub RxtoiAv_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtoiAv.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtoiAvc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter jumps to RxtoiEsf, so the chain continues with the oi-prefixed boxes.
    ''' </summary>
    Private Sub RxtodAvc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtodAvc.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtoiEsf.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the oi-prefixed acuity entry; Enter moves to RxtaoAv.
    ''' </summary>
    Private Sub RxtoiAvc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtoiAvc.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtaoAv.Focus()
        End If
    End Sub

    ''' <summary>
    ''' RxtaoAv and RxtaoAvc use the same acuity whitelist and lead on to RxtDp.
    ''' </summary>
    Private Sub RxtaoAv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtaoAv.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtaoAvc.Focus()
        End If
    End Sub

    Private Sub RxtaoAvc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtaoAvc.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtDp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Digits, both signs and point; Enter moves to RxtAlt, which passes focus on to RxtAdd.
    ''' </summary>
    Private Sub RxtDp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtDp.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtAlt.Focus()
        End If
    End Sub

    Private Sub RxtAlt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtAlt.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxtAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' As with RxfAdd, the minus sign is excluded. A blank value, or one that Medidasrx leaves with
    ''' resrx other than 1, moves focus to RxpodEsf in the Rxp set.
    ''' </summary>
    Private Sub RxtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxtAdd.KeyPress
        If InStr(1, "0123456789+." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxtAdd.Text.Trim <> String.Empty Then
                Medidasrx(RxtAdd.Text.Trim)
                If resrx = 1 Then
                    RxtAdd.SelectionStart = 0
                    RxtAdd.SelectionLength = RxtAdd.TextLength
                    RxtAdd.Focus()
                    Exit Sub
                Else
                    RxpodEsf.Focus()
                End If
            Else
                RxpodEsf.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each Rxt box checked in Valida calls it on TextChanged. This includes text written by the
    ''' Enter handlers, such as the "+0.00" default and the axis formatting.
    ''' </summary>
    Private Sub RxtodEsf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RxtodEsf.TextChanged
        Valida()
    End Sub

    Private Sub RxtoiEsf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtoiEsf.TextChanged
        Valida()
    End Sub

    Private Sub RxtodCyl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtodCyl.TextChanged
        Valida()
    End Sub

    Private Sub RxtoiCyl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtoiCyl.TextChanged
        Valida()
    End Sub

    Private Sub RxtodEje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtodEje.TextChanged
        Valida()
    End Sub

    Private Sub RxtoiEje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtoiEje.TextChanged
        Valida()
    End Sub

    Private Sub RxtodAv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtodAv.TextChanged
        Valida()
    End Sub
    Private Sub RxtoiAv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtoiAv.TextChanged
        Valida()
    End Sub

    Private Sub RxtDp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtDp.TextChanged
        Valida()
    End Sub

    Private Sub RxtAlt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtAlt.TextChanged
        Valida()
    End Sub

    Private Sub RxtAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxtAdd.TextChanged
        Valida()
    End Sub
    ''' <summary>
    ''' Counterpart of Validar for the Rxt boxes, acting on grpRxFi only. Any Rxt text disables
    ''' grpRxFi while every Rxf box passes the Is String.Empty test. grpRxto and grpRxpa are not
    ''' changed here.
    ''' </summary>
    Private Sub Valida()

        ' As in Validar, Or evaluates every operand; the branch is taken when at least one Rxt box
        ' is non-blank.
        If RxtodEsf.Text.Trim <> String.Empty Or RxtoiEsf.Text.Trim <> String.Empty Or RxtodCyl.Text.Trim <> String.Empty Or RxtoiCyl.Text.Trim <> String.Empty Or RxtodEje.Text.Trim <> String.Empty Or RxtoiEje.Text.Trim <> String.Empty Or RxtodAv.Text.Trim <> String.Empty Or RxtoiAv.Text.Trim <> String.Empty Or RxtDp.Text.Trim <> String.Empty Or RxtAlt.Text.Trim <> String.Empty Or RxtAdd.Text.Trim <> String.Empty Then
            If RxfodEsf.Text.Trim Is String.Empty And RxfoiEsf.Text.Trim Is String.Empty And RxfodCyl.Text.Trim Is String.Empty And RxfoiCyl.Text.Trim Is String.Empty And RxfodEje.Text.Trim Is String.Empty And RxfoiEje.Text.Trim Is String.Empty And RxfodAv.Text.Trim Is String.Empty And RxfoiAv.Text.Trim Is String.Empty And RxfDp.Text.Trim Is String.Empty And RxfAlt.Text.Trim Is String.Empty And RxfAdd.Text.Trim Is String.Empty Then
                grpRxFi.Enabled = False
            End If
        End If

        ' grpRxFi is re-enabled only when both sets pass the Is String.Empty test in full. If any
        ' Rxf box holds text, neither branch changes grpRxFi.
        If RxfodEsf.Text.Trim Is String.Empty And RxfoiEsf.Text.Trim Is String.Empty And RxfodCyl.Text.Trim Is String.Empty And RxfoiCyl.Text.Trim Is String.Empty And RxfodEje.Text.Trim Is String.Empty And RxfoiEje.Text.Trim Is String.Empty And RxfodAv.Text.Trim Is String.Empty And RxfoiAv.Text.Trim Is String.Empty And RxfDp.Text.Trim Is String.Empty And RxfAlt.Text.Trim Is String.Empty And RxfAdd.Text.Trim Is String.Empty Then
            If RxtodEsf.Text.Trim Is String.Empty And RxtoiEsf.Text.Trim Is String.Empty And RxtodCyl.Text.Trim Is String.Empty And RxtoiCyl.Text.Trim Is String.Empty And RxtodEje.Text.Trim Is String.Empty And RxtoiEje.Text.Trim Is String.Empty And RxtodAv.Text.Trim Is String.Empty And RxtoiAv.Text.Trim Is String.Empty And RxtDp.Text.Trim Is String.Empty And RxtAlt.Text.Trim Is String.Empty And RxtAdd.Text.Trim Is String.Empty Then
                grpRxFi.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' RxpodEsf follows the RxtodEsf sphere rules: upper-cased letters and signs are allowed,
    ''' Medidasrx with the resrx hold is applied, a blank box defaults to "+0.00", and focus moves
    ''' to RxpodCyl.
    ''' </summary>
    Private Sub RxpodEsf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RxpodEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)

        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxpodEsf.Text.Trim <> String.Empty Then
                Medidasrx(RxpodEsf.Text.Trim)
                ' A resrx of 1 keeps focus on RxpodEsf with the text selected; any other value
                ' continues to RxpodCyl.
                If resrx = 1 Then
                    RxpodEsf.SelectionStart = 0
                    RxpodEsf.SelectionLength = RxpodEsf.TextLength
                    RxpodEsf.Focus()
                    Exit Sub
                Else
                    RxpodCyl.Focus()
                End If
            Else
                RxpodEsf.Text = "+0.00"
                RxpodCyl.Focus()
            End If
        End If
    End Sub

End Class
