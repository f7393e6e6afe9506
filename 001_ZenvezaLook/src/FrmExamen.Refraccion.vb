' Handles keyboard entry for the refraction part of the exam form. Each KeyPress handler
' upper-cases the key where letters matter, drops characters outside that field's allowed set, and
' on Enter moves focus to the next box, so a whole prescription can be typed without the mouse.
' The Enter chain runs through the history boxes (TxtMpc, TxtAnte, TxtSinto, TxtSignos) to tab
' page 2, then through the Esf, Cyl and Eje boxes of the Aut, Rxa and Rxf groups, with several
' branches that depend on whether RxaodEsf is blank. Before leaving some Esf and Cyl boxes,
' Medidasrx checks the value's first character and reports through the shared field resrx, which
' the handler reads right after the call. Edits to TxtFecnac update the form-level fechanac field
' and refresh the age in TxtEdad.
Imports LibreriaFacturacionElectronica.Sistema
Imports LibreriaFacturacionElectronica.Controles


Partial Public Class FrmExamen
    Inherits Form

    Private Sub TxtFecnac_TextChanged(sender As Object, e As EventArgs) Handles TxtFecnac.TextChanged
        If IsDate(TxtFecnac.Text.Trim) Then
            ' This runs on every change of the text, so only text that is already a date CDate
            ' can convert in the current culture is used. Blank or partial text is skipped and
            ' leaves TxtEdad as it was.
            fechanac = CDate(TxtFecnac.Text.Trim)

            ' Edades receives day, month and year as separate arguments. Its result replaces
            ' TxtEdad outright, and fechanac keeps the parsed date as a form-level field.
            TxtEdad.Clear()
            TxtEdad.Text = Edades(fechanac.Day, fechanac.Month, fechanac.Year)

        End If
    End Sub

    ''' <summary>
    ''' Free-text box that accepts any key after upper-casing. Enter is marked handled so the
    ''' TextBox does not process it itself, and focus moves to TxtAnte; TxtAnte and TxtSinto follow
    ''' the same pattern.
    ''' </summary>
    Private Sub TxtMpc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMpc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtAnte.Focus()
        End If
    End Sub

    Private Sub TxtAnte_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAnte.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtSinto.Focus()
        End If
    End Sub

    Private Sub TxtSinto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSinto.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtSignos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last of the history boxes; Enter leaves this tab page and starts the measurement entry.
    ''' </summary>
    Private Sub TxtSignos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSignos.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True

            ' SelectTab takes a zero-based index, so 2 is the third page. It has to run before
            ' Focus, because a control on a tab page that is not shown cannot take focus.
            tablero.SelectTab(2)

            ' A blank RxaodEsf sends the user there first; otherwise entry continues at AutodEsf.
            If RxaodEsf.Text.Trim Is String.Empty Then
                RxaodEsf.Focus()
            Else
                AutodEsf.Focus()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Handling both GotFocus and Click selects the whole text however the box is entered, so the
    ''' first key typed replaces the old value instead of being appended to it. AgdOi, AgdOdc and
    ''' AgdOic repeat this.
    ''' </summary>
    Private Sub AgdOd_GotFocus(sender As Object, e As EventArgs) Handles AgdOd.GotFocus, AgdOd.Click
        AgdOd.SelectionStart = 0
        AgdOd.SelectionLength = AgdOd.TextLength
    End Sub

    Private Sub AgdOd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AgdOd.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' After upper-casing, the allowed set is digits, + - / . and the letters C D M P L U Z N
        ' V, plus Backspace and Enter. InStr returns 0 for any other key. For example, 'a' becomes
        ' 'A', which is not in the set, so Numeros is called and the key is replaced by Chr(0) and
        ' adds nothing to the text.
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' The next box depends on RxaodEsf, not on this box. If it is blank, focus goes to
                ' RxfodEsf and skips the Rxa Av boxes; otherwise it goes to RxaodAv.
                If RxaodEsf.Text.Trim Is String.Empty Then
                    RxfodEsf.Focus()
                Else
                    RxaodAv.Focus()
                End If
            End If
        End If
    End Sub
    Private Sub AgdOi_GotFocus(sender As Object, e As EventArgs) Handles AgdOi.GotFocus, AgdOi.Click
        AgdOi.SelectionStart = 0
        AgdOi.SelectionLength = AgdOi.TextLength
    End Sub
    ''' <summary>
    ''' Same allowed set and reject path as AgdOd.
    ''' </summary>
    Private Sub AgdOi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AgdOi.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' This branch also tests RxaodEsf. Non-blank text sends focus to RxaoiAv, and
                ' blank text sends it to RxfoiEsf.
                If RxaodEsf.Text.Trim <> String.Empty Then
                    RxaoiAv.Focus()
                Else
                    RxfoiEsf.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub AgdOdc_GotFocus(sender As Object, e As EventArgs) Handles AgdOdc.GotFocus, AgdOdc.Click
        AgdOdc.SelectionStart = 0
        AgdOdc.SelectionLength = AgdOdc.TextLength
    End Sub
    ''' <summary>
    ''' Same allowed set as the other Agd boxes, but Enter has no branch and goes straight to
    ''' AgdOic.
    ''' </summary>
    Private Sub AgdOdc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AgdOdc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                AgdOic.Focus()
            End If
        End If
    End Sub

    Private Sub AgdOic_GotFocus(sender As Object, e As EventArgs) Handles AgdOic.GotFocus, AgdOic.Click
        AgdOic.SelectionStart = 0
        AgdOic.SelectionLength = AgdOic.TextLength
    End Sub


    Private Sub AgdOic_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AgdOic.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-/CDMPLUZNV." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' If RxaodEsf is non-blank, focus goes to RxaodAvc and the RxaodAvc, RxaoiAvc,
                ' RxaaoAvc, RxaObs chain. If it is blank, focus jumps directly to RxfAdd.
                If RxaodEsf.Text.Trim <> String.Empty Then
                    RxaodAvc.Focus()
                Else
                    RxfAdd.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Letters are accepted here along with digits and + - . . A rejected key is dropped without
    ''' calling Numeros, unlike most handlers in this class.
    ''' </summary>
    Private Sub AutodEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AutodEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If AutodEsf.Text.Trim <> String.Empty Then
                    ' Medidasrx sets resrx to 1 when the text does not start with + or -. For
                    ' example, "1.25" gives 1: the text is selected and focus stays here so it can
                    ' be retyped. "-1.25" gives 0, and focus moves on to AutodCyl.
                    Medidasrx(AutodEsf.Text.Trim)
                    If resrx = 1 Then
                        AutodEsf.SelectionStart = 0
                        AutodEsf.SelectionLength = AutodEsf.TextLength
                        AutodEsf.Focus()
                        Exit Sub
                    End If
                    AutodCyl.Focus()
                Else
                    ' Blank text gets the default "+0.00" instead of being rejected, and that
                    ' default is not passed through Medidasrx.
                    AutodEsf.Text = "+0.00"
                    AutodCyl.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of AutodEsf for the Autoi row, ending at AutoiCyl.
    ''' </summary>
    Private Sub AutoiEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AutoiEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If AutoiEsf.Text.Trim <> String.Empty Then
                    Medidasrx(AutoiEsf.Text.Trim)
                    If resrx = 1 Then
                        AutoiEsf.SelectionStart = 0
                        AutoiEsf.SelectionLength = AutoiEsf.TextLength
                        AutoiEsf.Focus()
                        Exit Sub
                    End If
                    AutoiCyl.Focus()
                Else
                    AutoiEsf.Text = "+0.00"
                    AutoiCyl.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub AutodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AutodCyl.KeyPress
        ' There is no upper-casing because the set has no letters. '+' cannot be typed here, so
        ' non-empty text only passes Medidasrx when it begins with '-'. For example, "0.50" starts
        ' with "0", gives resrx = 1, and keeps focus in this box.
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then                'Solo números y negativo
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If AutodCyl.Text.Trim <> String.Empty Then
                    Medidasrx(AutodCyl.Text.Trim)
                    If resrx = 1 Then
                        AutodCyl.SelectionStart = 0
                        AutodCyl.SelectionLength = AutodCyl.TextLength
                        AutodCyl.Focus()
                        Exit Sub
                    End If

                    AutodEje.Focus()
                Else

                    ' A blank value is left empty, with no default, unlike the Esf boxes.
                    AutodEje.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of AutodCyl for the Autoi row, continuing to AutoiEje.
    ''' </summary>
    Private Sub AutoiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AutoiCyl.KeyPress
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then                'Solo números y negativo
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If AutoiCyl.Text.Trim <> String.Empty Then
                    Medidasrx(AutoiCyl.Text.Trim)
                    If resrx = 1 Then
                        AutoiCyl.SelectionStart = 0
                        AutoiCyl.SelectionLength = AutoiCyl.TextLength
                        AutoiCyl.Focus()
                        Exit Sub
                    End If

                    AutoiEje.Focus()
                Else

                    AutoiEje.Focus()
                End If
            End If
        End If

    End Sub

    Private Sub AutodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AutodEje.KeyPress
        ' Only digits, Backspace and Enter are accepted.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Any text other than the exact string "0°" is replaced by the result of Ojitos,
                ' blank text included. "0°" itself is left untouched.
                If AutodEje.Text.Trim <> "0°" Then
                    AutodEje.Text = Ojitos(AutodEje.Text.Trim)
                End If
                ' After the Autod row, entry continues with the first box of the Autoi row.
                AutoiEsf.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rules as AutodEje. This is the end of the Aut group, so Enter moves on to AgdOd.
    ''' </summary>
    Private Sub AutoiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles AutoiEje.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If AutoiEje.Text.Trim <> "0°" Then
                    AutoiEje.Text = Ojitos(AutoiEje.Text.Trim)
                End If
                AgdOd.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts digits, + - . and letters. Unlike the Rxf and Aut Esf boxes, it never calls
    ''' Medidasrx, so any non-blank text is kept. Blank text becomes "+0.00", and both branches move
    ''' on to RxaodCyl.
    ''' </summary>
    Private Sub RxaodEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaodEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxaodEsf.Text.Trim Is String.Empty Then
                    RxaodEsf.Text = "+0.00"
                    RxaodCyl.Focus()
                Else
                    RxaodCyl.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of RxaodEsf for the Rxaoi row, ending at RxaoiCyl.
    ''' </summary>
    Private Sub RxaoiEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaoiEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxaoiEsf.Text.Trim Is String.Empty Then
                    RxaoiEsf.Text = "+0.00"
                    RxaoiCyl.Focus()
                Else
                    RxaoiCyl.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same character set as the Aut and Rxf Cyl boxes, but there is no sign check on Enter.
    ''' Whatever was typed, blank included, is left as it is.
    ''' </summary>
    Private Sub RxaodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaodCyl.KeyPress
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then                'Solo números y negativo
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaodEje.Focus()
            End If
        End If
    End Sub

    Private Sub RxaoiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaoiCyl.KeyPress
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then                'Solo números y negativo
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaoiEje.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same "0°" and Ojitos rule as the other Eje boxes. The next stop is the Rxaoi row's Esf box.
    ''' </summary>
    Private Sub RxaodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaodEje.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxaodEje.Text.Trim <> "0°" Then
                    RxaodEje.Text = Ojitos(RxaodEje.Text.Trim)
                End If

                RxaoiEsf.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter leads to RxaAdd and then RxaDp, which loops back to AutodEsf.
    ''' </summary>
    Private Sub RxaoiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaoiEje.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxaoiEje.Text.Trim <> "0°" Then
                    RxaoiEje.Text = Ojitos(RxaoiEje.Text.Trim)
                End If

                RxaAdd.Focus()
            End If
        End If
    End Sub

    Private Sub RxaodAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaodAv.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Same allowed set as the Agd boxes; Enter continues to RxfodEsf. RxaodAvc, RxaoiAv,
        ' RxaoiAvc, RxaaoAv and RxaaoAvc share this set and reject path.
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfodEsf.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Start of the Avc chain: RxaodAvc, then RxaoiAvc, RxaaoAvc, RxaObs and finally RxfAdd.
    ''' </summary>
    Private Sub RxaodAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaodAvc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaoiAvc.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Part of the branch that starts at AgdOi: RxaoiAv, then RxaaoAv, then RxfoiEsf.
    ''' </summary>
    Private Sub RxaoiAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaoiAv.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaaoAv.Focus()
            End If
        End If
    End Sub

    Private Sub RxaoiAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaoiAvc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaaoAvc.Focus()
            End If
        End If
    End Sub

    Private Sub RxaaoAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaaoAv.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfoiEsf.Focus()
            End If
        End If
    End Sub

    Private Sub RxaaoAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaaoAvc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaObs.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only digits, + - . are accepted, with no upper-casing. Enter returns to AutodEsf, which
    ''' closes the loop RxaoiEje, RxaAdd, RxaDp, AutodEsf.
    ''' </summary>
    Private Sub RxaDp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaDp.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                AutodEsf.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same character set as RxaDp; Enter moves to RxaAdd.
    ''' </summary>
    Private Sub RxaAlt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaAlt.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaAdd.Focus()
            End If
        End If
    End Sub

    Private Sub RxaAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaAdd.KeyPress
        ' '-' is missing from this set, so only unsigned or '+' values can be typed.
        If InStr(1, "0123456789+." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxaDp.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Free-text box, upper-cased with nothing rejected; Enter moves to RxfAdd.
    ''' </summary>
    Private Sub RxaObs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxaObs.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            RxfAdd.Focus()
        End If
    End Sub

    Private Sub RxfodEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Same Medidasrx check and "+0.00" default as AutodEsf, but a rejected key does call
        ' Numeros here.
        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfodEsf.Text.Trim <> String.Empty Then
                    Medidasrx(RxfodEsf.Text.Trim)
                    If resrx = 1 Then
                        RxfodEsf.SelectionStart = 0
                        RxfodEsf.SelectionLength = RxfodEsf.TextLength
                        RxfodEsf.Focus()
                        Exit Sub
                    End If
                    RxfodCyl.Focus()
                Else
                    RxfodEsf.Text = "+0.00"
                    RxfodCyl.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of RxfodEsf for the Rxfoi row.
    ''' </summary>
    Private Sub RxfoiEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfoiEsf.Text.Trim <> String.Empty Then
                    Medidasrx(RxfoiEsf.Text.Trim)
                    If resrx = 1 Then
                        RxfoiEsf.SelectionStart = 0
                        RxfoiEsf.SelectionLength = RxfoiEsf.TextLength
                        RxfoiEsf.Focus()
                        Exit Sub
                    End If
                    RxfoiCyl.Focus()
                Else
                    RxfoiEsf.Text = "+0.00"
                    RxfoiCyl.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub RxfodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodCyl.KeyPress
        ' Same sign check as AutodCyl. Because '+' cannot be typed, only text beginning with '-'
        ' moves on, while blank text passes with no default.
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then                'Solo números y negativo
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfodCyl.Text.Trim <> String.Empty Then
                    Medidasrx(RxfodCyl.Text.Trim)
                    If resrx = 1 Then
                        RxfodCyl.SelectionStart = 0
                        RxfodCyl.SelectionLength = RxfodCyl.TextLength
                        RxfodCyl.Focus()
                        Exit Sub
                    End If

                    RxfodEje.Focus()
                Else

                    RxfodEje.Focus()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Mirror of RxfodCyl, continuing to RxfoiEje.
    ''' </summary>
    Private Sub RxfoiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiCyl.KeyPress
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then                'Solo números y negativo
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfoiCyl.Text.Trim <> String.Empty Then
                    Medidasrx(RxfoiCyl.Text.Trim)
                    If resrx = 1 Then
                        RxfoiCyl.SelectionStart = 0
                        RxfoiCyl.SelectionLength = RxfoiCyl.TextLength
                        RxfoiCyl.Focus()
                        Exit Sub
                    End If

                    RxfoiEje.Focus()
                Else

                    RxfoiEje.Focus()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Eje rule; Enter moves to RxfodAv and then to AgdOi.
    ''' </summary>
    Private Sub RxfodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEje.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfodEje.Text.Trim <> "0°" Then
                    RxfodEje.Text = Ojitos(RxfodEje.Text.Trim)
                End If

                RxfodAv.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Eje rule; Enter moves to RxfoiAv.
    ''' </summary>
    Private Sub RxfoiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEje.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfoiEje.Text.Trim <> "0°" Then
                    RxfoiEje.Text = Ojitos(RxfoiEje.Text.Trim)
                End If

                RxfoiAv.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reports through the shared field resrx, not a return value: 0 when the first character is a
    ''' sign, 1 otherwise. Callers must read resrx straight after the call.
    ''' </summary>
    Private Sub Medidasrx(medida As String)
        ' Both shared fields are reset first, so a value left over from an earlier call cannot
        ' carry into this result.
        signorx = String.Empty
        resrx = 0

        ' Mid with start 1 and length 1 gives the first character. An empty argument yields an
        ' empty string, which fails both sign tests and sets resrx to 1, although every caller
        ' here passes only non-blank text.
        signorx = Mid(medida.Trim, 1, 1)

        ' And evaluates both comparisons, and the condition holds only when the first character is
        ' neither "+" nor "-". Validmediarx runs before resrx is set to 1.
        If signorx.Trim <> "+" And signorx <> "-" Then
            Validmediarx()
            resrx = 1
        Else
            resrx = 0
        End If
    End Sub

    Private Sub RxfodAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodAv.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Accepts every letter A to Z, which is wider than the Rxa Av set. A rejected key is
        ' dropped without calling Numeros.
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789/+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                AgdOi.Focus()
            End If
        End If
    End Sub

    Private Sub RxfodAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodAvc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Uses the narrower Av set with Numeros on rejection; Enter moves to RxfoiAvc.
        If InStr(1, "0123456789/+-.CDMPLUZNV" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfoiAvc.Focus()
            End If
        End If
    End Sub

    Private Sub RxfoiAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiAv.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Same wide letter set as RxfodAv, but here a rejected key calls Numeros. Enter continues
        ' to RxfaoAv.
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789/+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfaoAv.Focus()
            End If
        End If

    End Sub

End Class
