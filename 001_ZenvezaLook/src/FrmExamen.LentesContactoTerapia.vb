' Filters keystrokes for the contact-lens and therapy fields of the exam form and passes the exam
' data on to a therapy order. Each KeyPress handler checks the typed character against an allowed
' set and sends rejected keys to Numeros. Pressing Enter moves focus forward, so the fields can be
' filled in tab order. The last field sends the user on to the registration tab. BtnTerapia_Click
' copies the patient, diagnosis, refraction and acuity values into FrmOrdenTerapia and shows it
' inside the main MDI window.
Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Numeric-only filter, also used by the Ktmdimld, Ktmdimli, Ktmotrd and Ktmotri boxes. InStr
    ''' returns 0 when the character is not in the set. Backspace (Chr 8) and Enter (Chr 13) are in
    ''' the set, so editing and field navigation still reach the box.
    ''' </summary>
    Private Sub TxtKtmcbli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmcbli.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            ' Handled stops the Enter character from reaching the box. The TAB sent next moves
            ' focus to the control that follows in tab order.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmdimld_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmdimld.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmdimli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmdimli.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmdisld_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmdisld.KeyPress
        ' The key is upper-cased before the test, so the set only needs capital letters, including
        ' Ñ. For example, typing "a" becomes "A", passes the check and is stored upper-case.
        ' Unlike the numeric filter, this set also accepts letters and a space.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & "0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmdisli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmdisli.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & "0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmmatd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmmatd.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & "0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmmati_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmmati.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & "0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmcold_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmcold.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' The colour fields accept letters, a period and a space, but no digits.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & ". " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmcoli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmcoli.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & ". " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter here tabs forward like the other fields. Only TxtKtmotri, the last field, breaks that
    ''' pattern.
    ''' </summary>
    Private Sub TxtKtmotrd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmotrd.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TxtKtmotri_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKtmotri.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' SelectTab is zero-based, so index 2 opens the third tab page, where BtnRegistrar
            ' gets focus.
            tablero.SelectTab(2)
            BtnRegistrar.Focus()
        End If
    End Sub

    Private Sub BtnTerapia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTerapia.Click
        ' The bare form name is Visual Basic's default instance, so repeated clicks fill and show
        ' the same FrmOrdenTerapia object rather than a new one.
        Dim Ter As FrmOrdenTerapia = FrmOrdenTerapia
        ' The full name is surname first, then a space and the given name. For example, "Perez"
        ' and "Ana" become "Perez Ana".
        Ter.TxtNomcli.Text = TxtApelcli.Text.Trim & " " & TxtNomcli.Text.Trim
        Ter.TxtPaciente.Text = TxtPaciente.Text.Trim
        Ter.TxtHistoria.Text = TxtHistoria.Text.Trim
        Ter.TxtDiagod.Text = TxtDiagod.Text.Trim
        Ter.TxtDiagoi.Text = TxtDiagoi.Text.Trim
        Ter.LblCieOd.Text = LblCieOd.Text.Trim
        Ter.LblCieOi.Text = LblCieOi.Text.Trim
        Ter.TxtMotil.Text = TxtMotil.Text.Trim
        Ter.RxfodEsf.Text = RxfodEsf.Text.Trim
        Ter.RxfodCyl.Text = RxfodCyl.Text.Trim
        Ter.RxfodEje.Text = RxfodEje.Text.Trim
        Ter.RxfodAv.Text = RxfodAv.Text.Trim
        Ter.RxfodAvc.Text = RxfodAvc.Text.Trim
        Ter.RxfoiEsf.Text = RxfoiEsf.Text.Trim
        Ter.RxfoiCyl.Text = RxfoiCyl.Text.Trim
        Ter.RxfoiEje.Text = RxfoiEje.Text.Trim
        Ter.RxfoiAv.Text = RxfoiAv.Text.Trim
        Ter.RxfoiAvc.Text = RxfoiAvc.Text.Trim
        Ter.AgdOd.Text = AgdOd.Text.Trim
        Ter.AgdOdc.Text = AgdOdc.Text.Trim
        Ter.AgdOi.Text = AgdOi.Text.Trim
        Ter.AgdOic.Text = AgdOic.Text.Trim
        ' LblFecha gets the system long-date text. LblFecul gets a four-digit year, the full month
        ' name and a two-digit day, joined by hyphens.
        Ter.LblFecha.Text = Format(Now, "Long Date")
        Ter.LblFecul.Text = Format(Now, "yyyy-MMMM-dd")
        ' Setting MdiParent before Show opens the order as a child window of MdiPrincipal.
        Ter.MdiParent = MdiPrincipal
        Ter.Show()
    End Sub

End Class
