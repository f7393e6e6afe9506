' Filters keystrokes for a set of exam text boxes on FrmExamen. Each box is limited to a fixed set
' of characters, and pressing Enter moves focus to the next control. Every handler runs the same
' two steps. First it looks up the typed character in an allowed list with InStr; a character not
' in the list causes a call to Numeros and is then replaced with NUL. Second, a surviving Enter is
' swallowed and a Tab is sent instead. There are three lists: capitals, digits and signs with
' space (the dis boxes); digits and signs (most boxes); and digits and signs with slash (the av
' boxes).
Imports System.Data.SqlClient
Partial Public Class FrmExamen
    Inherits Form

#Region "Validaciones"

#Region "Restriccion de texto"
#Region "Key Press"

    ''' <summary>
    ''' Text variant. It accepts capital letters including Ñ, digits, plus, minus, point and space,
    ''' after raising lowercase input to capitals. TxtKtmdis1i, TxtKtmdis2d, TxtKtmdis2i,
    ''' TxtKtmdis3d and TxtKtmdis3i use the identical list.
    ''' </summary>
    Private Sub TxtKtmdis1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdis1d.KeyPress
        ' This must come before the lookup because the list holds only capitals. For example, "b"
        ' becomes "B" and is found at position 2. "é" becomes "É", which is not listed, so it is
        ' rejected. Digits and signs pass through UCase unchanged.
        e.KeyChar = UCase(e.KeyChar)
        ' InStr returns the 1-based position of the character or 0 when it is absent. Since A–N
        ' fill 1–14, Ñ is 15 and O–Z fill 16–27, "5" sits at 33 and is kept, while "," gives 0.
        ' Backspace and Enter are appended so that editing and Enter reach the next step.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            ' Numeros is called once for every rejected keystroke, before the character is
            ' discarded.
            Numeros()
            ' Setting the character to NUL keeps it out of the box. Handled stays False here, so
            ' only the Enter branch below sets it.
            e.KeyChar = Chr(0)
        End If

        ' Rejected keys are NUL by now, so this matches only a genuine Enter. If Chr(13) were
        ' dropped from the allowed list above, Enter would be nulled first and would never advance
        ' focus.
        If e.KeyChar = Chr(13) Then
            ' Marking the event handled stops the text box from processing the Enter character
            ' itself.
            e.Handled = True
            ' The queued Tab moves focus to the next control in tab order, as if the user had
            ' pressed Tab.
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same uppercase conversion, list and Enter-to-Tab step as TxtKtmdis1d.
    ''' </summary>
    Private Sub TxtKtmdis1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdis1i.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Numeric variant: digits, plus, minus and point only, with no letters, no space and no case
    ''' conversion. Each key is judged on its own, so the filter limits characters but not their
    ''' order or count.
    ''' </summary>
    Private Sub TxtKtmsob1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmsob1d.KeyPress
        ' Positions run 1–10 for the digits, 11 for "+", 12 for "-" and 13 for ".". So "-" gives
        ' 12 and is kept, while "a" or a space gives 0.
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        ' Enter survives the lookup because Chr(13) is listed, and is then turned into a Tab.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same numeric list and Enter handling as TxtKtmsob1d.
    ''' </summary>
    Private Sub TxtKtmsob1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmsob1i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Numeric list. Typing "0.25" key by key is accepted, because each of "0", ".", "2", "5" is
    ''' found.
    ''' </summary>
    Private Sub TxtKtmee1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmee1d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        ' As in every handler here, the Enter check has to follow the filter so it sees the
        ' character as finally set.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Paired with TxtKtmee1d under the same numeric list.
    ''' </summary>
    Private Sub TxtKtmee1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmee1i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Slash variant. "/" sits at position 11, which shifts "+" to 12, "-" to 13 and "." to 14. No
    ''' letters or space are allowed.
    ''' </summary>
    Private Sub TxtKtmav1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmav1d.KeyPress
        ' "20/40" is accepted one key at a time here. The same "/" returns 0 in the plain numeric
        ' boxes such as TxtKtmsob1d and is rejected there.
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Mirrors TxtKtmav1d, including the slash.
    ''' </summary>
    Private Sub TxtKtmav1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmav1i.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list: a key such as "x" calls Numeros and is dropped.
    ''' </summary>
    Private Sub TxtKtmrcb1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrcb1d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same numeric filter as TxtKtmrcb1d.
    ''' </summary>
    Private Sub TxtKtmrcb1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrcb1i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list. A comma typed as a decimal separator is rejected; only "." is allowed.
    ''' </summary>
    Private Sub TxtKtmrdi1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrdi1d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmrdi1d.
    ''' </summary>
    Private Sub TxtKtmrdi1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrdi1i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list. "+" is at position 11 and is kept.
    ''' </summary>
    Private Sub TxtKtmpd2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpd2d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        ' Backspace (Chr(8)) also passes the filter but does not match here, so it edits normally.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmpd2d.
    ''' </summary>
    Private Sub TxtKtmpd2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpd2i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list; a space gives 0 from InStr and is rejected.
    ''' </summary>
    Private Sub TxtKtmcb2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmcb2d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmcb2d.
    ''' </summary>
    Private Sub TxtKtmcb2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmcb2i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list with Enter advancing focus.
    ''' </summary>
    Private Sub TxtKtmdim2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdim2d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmdim2d.
    ''' </summary>
    Private Sub TxtKtmdim2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdim2i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Text variant, the same as the dis boxes of the first group: lowercase is raised to capitals
    ''' before lookup.
    ''' </summary>
    Private Sub TxtKtmdis2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdis2d.KeyPress
        ' Without this step, "ñ" would give 0 from InStr. After conversion it becomes "Ñ" at
        ' position 15 and is kept.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same text list and conversion as TxtKtmdis2d.
    ''' </summary>
    Private Sub TxtKtmdis2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdis2i.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list; letters are refused here even though the neighbouring dis boxes accept
    ''' them.
    ''' </summary>
    Private Sub TxtKtmsob2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmsob2d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmsob2d.
    ''' </summary>
    Private Sub TxtKtmsob2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmsob2i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list. "." is position 13 and is kept.
    ''' </summary>
    Private Sub TxtKtmee2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmee2d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmee2d.
    ''' </summary>
    Private Sub TxtKtmee2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmee2i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Slash variant, the same as TxtKtmav1d and TxtKtmav1i.
    ''' </summary>
    Private Sub TxtKtmav2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmav2d.KeyPress
        ' "/" at position 11 is kept; "\" is absent and is rejected.
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same slash list as TxtKtmav2d.
    ''' </summary>
    Private Sub TxtKtmav2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmav2i.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list.
    ''' </summary>
    Private Sub TxtKtmrcb2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrcb2d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmrcb2d.
    ''' </summary>
    Private Sub TxtKtmrcb2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrcb2i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list; "-" is position 12 and is kept.
    ''' </summary>
    Private Sub TxtKtmrdi2d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrdi2d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmrdi2d.
    ''' </summary>
    Private Sub TxtKtmrdi2i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrdi2i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list; Enter is converted to Tab.
    ''' </summary>
    Private Sub TxtKtmpd3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpd3d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmpd3d.
    ''' </summary>
    Private Sub TxtKtmpd3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpd3i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list; "/" is not included, unlike the av boxes.
    ''' </summary>
    Private Sub TxtKtmcb3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmcb3d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmcb3d.
    ''' </summary>
    Private Sub TxtKtmcb3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmcb3i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list.
    ''' </summary>
    Private Sub TxtKtmdim3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdim3d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmdim3d.
    ''' </summary>
    Private Sub TxtKtmdim3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdim3i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Text variant with uppercase conversion; space is allowed, and among these lists only the
    ''' text variant accepts it.
    ''' </summary>
    Private Sub TxtKtmdis3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdis3d.KeyPress
        ' Typing "x" stores "X" in the box, because the modified KeyChar is what the text box
        ' receives.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same text list and conversion as TxtKtmdis3d.
    ''' </summary>
    Private Sub TxtKtmdis3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdis3i.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ0123456789+-. " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list.
    ''' </summary>
    Private Sub TxtKtmsob3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmsob3d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmsob3d.
    ''' </summary>
    Private Sub TxtKtmsob3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmsob3i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list; Numeros runs on each refused key.
    ''' </summary>
    Private Sub TxtKtmee3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmee3d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmee3d.
    ''' </summary>
    Private Sub TxtKtmee3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmee3i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Slash variant; "6/6" is accepted key by key.
    ''' </summary>
    Private Sub TxtKtmav3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmav3d.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same slash list as TxtKtmav3d.
    ''' </summary>
    Private Sub TxtKtmav3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmav3i.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list.
    ''' </summary>
    Private Sub TxtKtmrcb3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrcb3d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmrcb3d.
    ''' </summary>
    Private Sub TxtKtmrcb3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrcb3i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list.
    ''' </summary>
    Private Sub TxtKtmrdi3d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrdi3d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmrdi3d.
    ''' </summary>
    Private Sub TxtKtmrdi3i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmrdi3i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list, for the pdl box paired with TxtKtmpdli.
    ''' </summary>
    Private Sub TxtKtmpdld_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpdld.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Same as TxtKtmpdld.
    ''' </summary>
    Private Sub TxtKtmpdli_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpdli.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Plain numeric list. No matching TxtKtmcbli handler is present in this file, so this box has
    ''' no partner here.
    ''' </summary>
    Private Sub TxtKtmcbld_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmcbld.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

#End Region
#End Region

#End Region


End Class
