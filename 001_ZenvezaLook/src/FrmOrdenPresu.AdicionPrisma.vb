' Handles the keyboard for a form's addition and prism text boxes. Each KeyPress handler checks
' the typed character against a whitelist, rejects anything else by calling Numeros and blanking
' the key, and on Enter moves focus to the next field in a fixed chain. Focus or a click selects
' the box's whole text, so typing replaces it. The two addition boxes copy each other's value when
' the other is empty, axis boxes pass their text through Ojitos, and base boxes uppercase letters
' first.
Partial Public Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    Private Sub RxfAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfAdd.KeyPress
        ' InStr returns 0 when the key is absent, so only digits, '+', '.', backspace (Chr 8) and
        ' Enter (Chr 13) get through; setting KeyChar to Chr(0) drops the rejected character.
        If InStr(1, "+.0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            ' Marks Enter as consumed so the text box itself does not process it.
            e.Handled = True
            ' Copies this value into RxfAdd1 only when RxfAdd1 is empty, so a value already typed
            ' there is kept.
            If RxfAdd1.Text.Trim Is String.Empty Then
                RxfAdd1.Text = RxfAdd.Text.Trim
            End If
            RxfoiEsf.Focus()
        End If
    End Sub

    Private Sub RxfAdd1_GotFocus(sender As Object, e As EventArgs) Handles RxfAdd1.GotFocus, RxfAdd1.Click
        RxfAdd1.SelectionStart = 0
        RxfAdd1.SelectionLength = RxfAdd1.TextLength
    End Sub

    Private Sub RxfAdd1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfAdd1.KeyPress
        If InStr(1, "+.0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Same mirroring in the other direction, filling RxfAdd when it is empty.
            If RxfAdd.Text.Trim Is String.Empty Then
                RxfAdd.Text = RxfAdd1.Text.Trim
            End If
            BtnLenteDer.Focus()
        End If
    End Sub

    Private Sub RxfodEjep_GotFocus(sender As Object, e As EventArgs) Handles RxfodEjep.GotFocus, RxfodEjep.Click
        RxfodEjep.SelectionStart = 0
        RxfodEjep.SelectionLength = RxfodEjep.TextLength
    End Sub

    Private Sub RxfodEjep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEjep.KeyPress
        ' Axis boxes take only digits, with no sign or decimal point.
        Const WhiteList As String = "0123456789" & Chr(8) & Chr(13)
        If InStr(1, WhiteList, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' When the text is exactly "0°", Enter does nothing and focus stays; any other text,
            ' such as "90", is passed through Ojitos and focus moves to the base box.
            If RxfodEjep.Text.Trim = "0°" Then
            Else
                RxfodEjep.Text = Ojitos(RxfodEjep.Text.Trim)
                RxfodBasep.Focus()
            End If
        End If
    End Sub

    Private Sub RxfoiEjep_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEjep.GotFocus, RxfoiEjep.Click
        RxfoiEjep.SelectionStart = 0
        RxfoiEjep.SelectionLength = RxfoiEjep.TextLength
    End Sub

    Private Sub RxfoiEjep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEjep.KeyPress
        Const WhiteList As String = "0123456789" & Chr(8) & Chr(13)
        If InStr(1, WhiteList, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            If RxfoiEjep.Text.Trim = "0°" Then
            Else
                RxfoiEjep.Text = Ojitos(RxfoiEjep.Text.Trim)
                RxfoiBasep.Focus()
            End If
        End If
    End Sub

    Private Sub RxfodBasep_GotFocus(sender As Object, e As EventArgs) Handles RxfodBasep.GotFocus, RxfodBasep.Click
        RxfodBasep.SelectionStart = 0
        RxfodBasep.SelectionLength = RxfodBasep.TextLength
    End Sub

    Private Sub RxfodBasep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodBasep.KeyPress
        ' Uppercasing before the check lets lowercase letters pass, so "b" becomes "B", while
        ' digits are rejected.
        e.KeyChar = UCase(e.KeyChar)
        Const WhiteList As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ " & Chr(8) & Chr(13)
        If InStr(1, WhiteList, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' From the right base box, focus jumps to RxfoiValp rather than to the left base box.
            RxfoiValp.Focus()
        End If
    End Sub

    Private Sub RxfoiBasep_GotFocus(sender As Object, e As EventArgs) Handles RxfoiBasep.GotFocus, RxfoiBasep.Click
        RxfoiBasep.SelectionStart = 0
        RxfoiBasep.SelectionLength = RxfoiBasep.TextLength
    End Sub

    Private Sub RxfoiBasep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiBasep.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Const WhiteList As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ " & Chr(8) & Chr(13)
        If InStr(1, WhiteList, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnLenteDer.Focus()
        End If
    End Sub

End Class
