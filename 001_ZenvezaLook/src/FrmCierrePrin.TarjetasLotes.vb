' Handles the keyboard and focus for a grid of money text boxes and a short chain of batch-number
' and batch-amount boxes on the same form. Each money box accepts only digits, '.', ',', Backspace
' and Enter. Enter runs Normalizar on the text, compares it as a string with a paired box, and
' sets a picture box to accept.png or decline.png from the Raiz() folder. A typed '.' or ','
' rewrites the text to end in a comma, using the shared fields capnumer and longinum and two
' queued SendKeys keystrokes. The batch boxes unlock one another in order on Enter and call
' Sumarlotes after each amount, while the text of TxtTtrj decides which batch boxes and TxtCierre
' can be edited.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmCierrePrin
    Inherits System.Windows.Forms.Form


#Region "Compotamiento-TextBox"

    '----------Validacion De Dineros
    Private Sub TxtCUsr4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCUsr4.KeyPress
        ' The allowed set is the ten digits, both decimal separators, Backspace (Chr(8)) and Enter
        ' (Chr(13)). InStr returns 0 for any other character, such as 'a', '-' or a space, which
        ' sends it into this branch.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            ' Setting KeyChar to Chr(0) replaces the rejected key, so the TextBox inserts nothing
            ' for it.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            ' Marking Enter as handled keeps the TextBox from acting on the key itself, so only
            ' the steps below respond to it.
            e.Handled = True

            ' The trimmed text is replaced by whatever Normalizar returns, so the comparison below
            ' sees the rewritten form and not the raw keystrokes.
            TxtCUsr4.Text = Normalizar(TxtCUsr4.Text.Trim)

            ' The current image is held so it can be disposed only after the new one is assigned.
            ' Disposing it first would leave the picture box briefly holding a disposed image.
            Dim anterior As Image = PctChqusr4.BackgroundImage
            ' This is a plain string comparison with the paired box TxtChqusr4. "1500,00" against
            ' "1500,00" shows accept, but "1500,00" against "1500" shows decline even though the
            ' amounts are equal, so both boxes need the same text format.
            If TxtChqusr4.Text.Trim = TxtCUsr4.Text.Trim Then
                ' Image.FromFile loads from the Raiz() folder on every Enter, so the icon files
                ' must exist there or the call throws.
                PctChqusr4.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctChqusr4.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            ' Disposing the replaced image also releases its lock on the source file. On the first
            ' Enter the picture box may have no image yet, which is why Nothing is checked.
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        ' This runs after the filter above, so it only sees a '.' (46) or ',' (44) that passed
        ' through. Enter and Backspace do not reach it.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            ' capnumer and longinum are form-level fields used by every money box. They are
            ' emptied again at the end of this block so nothing carries over to the next box.
            capnumer = TxtCUsr4.Text.Trim
            longinum = Len(capnumer)
            ' Clear raises TextChanged on an empty box, which briefly refills it with "0,00" and
            ' selects it before the next line overwrites the text.
            Me.TxtCUsr4.Clear()
            ' Mid from position 1 for the full length returns the whole trimmed text, so "150"
            ' becomes "150,". A '.' keystroke therefore always ends up as a comma.
            Me.TxtCUsr4.Text = Mid(capnumer, 1, longinum) & ","
            ' e.Handled stays False, so the typed separator is still handed to the TextBox when
            ' this handler returns. The queued Backspace and End are processed after that:
            ' Backspace acts on the character before the caret, and End moves the caret behind the
            ' comma.
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub

    Private Sub TxtCUsr4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCUsr4.TextChanged
        ' This keeps the box from staying blank. Deleting everything puts "0,00" back and selects
        ' it, so the next digit typed replaces it.
        If TxtCUsr4.Text.Trim Is String.Empty Then
            TxtCUsr4.Text = "0,00"
            TxtCUsr4.SelectionStart = 0
            TxtCUsr4.SelectionLength = TxtCUsr4.TextLength
            TxtCUsr4.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Selecting everything on focus or click lets a new amount overwrite the old one instead of
    ''' being appended to it.
    ''' </summary>
    Private Sub TxtTUsr1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr1.GotFocus, TxtTUsr1.Click
        TxtTUsr1.SelectionStart = 0
        TxtTUsr1.SelectionLength = TxtTUsr1.TextLength
    End Sub
    ''' <summary>
    ''' The keystroke rules are the same as in TxtCUsr4_KeyPress. On Enter the result is checked
    ''' against TxtTrjusr1 and shown in PctTrjusr1.
    ''' </summary>
    Private Sub TxtTUsr1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTUsr1.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtTUsr1.Text = Normalizar(TxtTUsr1.Text.Trim)

            Dim anterior As Image = PctTrjusr1.BackgroundImage
            If TxtTrjusr1.Text.Trim = TxtTUsr1.Text.Trim Then
                PctTrjusr1.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrjusr1.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            ' The old icon is released only after PctTrjusr1 holds the new one, in the same order
            ' as the other money boxes.
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        ' '.' and ',' both produce a trailing comma through the shared capnumer and longinum
        ' fields.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtTUsr1.Text.Trim
            longinum = Len(capnumer)
            Me.TxtTUsr1.Clear()
            Me.TxtTUsr1.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtTUsr1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr1.TextChanged
        ' An emptied box goes back to a selected "0,00", the same fallback every money box uses.
        If TxtTUsr1.Text.Trim Is String.Empty Then
            TxtTUsr1.Text = "0,00"
            TxtTUsr1.SelectionStart = 0
            TxtTUsr1.SelectionLength = TxtTUsr1.TextLength
            TxtTUsr1.Focus()
        End If
    End Sub

    Private Sub TxtTUsr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr2.GotFocus, TxtTUsr2.Click
        TxtTUsr2.SelectionStart = 0
        TxtTUsr2.SelectionLength = TxtTUsr2.TextLength
    End Sub
    ''' <summary>
    ''' This box is paired with TxtTrjusr2 for the comparison, and the match icon goes to
    ''' PctTrjusr2.
    ''' </summary>
    Private Sub TxtTUsr2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTUsr2.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtTUsr2.Text = Normalizar(TxtTUsr2.Text.Trim)

            Dim anterior As Image = PctTrjusr2.BackgroundImage
            If TxtTrjusr2.Text.Trim = TxtTUsr2.Text.Trim Then
                PctTrjusr2.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrjusr2.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtTUsr2.Text.Trim
            longinum = Len(capnumer)
            Me.TxtTUsr2.Clear()
            Me.TxtTUsr2.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtTUsr2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr2.TextChanged
        ' The blank fallback is the same as in TxtTUsr1.
        If TxtTUsr2.Text.Trim Is String.Empty Then
            TxtTUsr2.Text = "0,00"
            TxtTUsr2.SelectionStart = 0
            TxtTUsr2.SelectionLength = TxtTUsr2.TextLength
            TxtTUsr2.Focus()
        End If
    End Sub

    Private Sub TxtTUsr3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr3.GotFocus, TxtTUsr3.Click
        TxtTUsr3.SelectionStart = 0
        TxtTUsr3.SelectionLength = TxtTUsr3.TextLength
    End Sub
    ''' <summary>
    ''' This box is paired with TxtTrjusr3, and the icon goes to PctTrjusr3.
    ''' </summary>
    Private Sub TxtTUsr3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTUsr3.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtTUsr3.Text = Normalizar(TxtTUsr3.Text.Trim)

            Dim anterior As Image = PctTrjusr3.BackgroundImage
            If TxtTrjusr3.Text.Trim = TxtTUsr3.Text.Trim Then
                PctTrjusr3.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrjusr3.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtTUsr3.Text.Trim
            longinum = Len(capnumer)
            Me.TxtTUsr3.Clear()
            Me.TxtTUsr3.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtTUsr3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr3.TextChanged
        If TxtTUsr3.Text.Trim Is String.Empty Then
            TxtTUsr3.Text = "0,00"
            TxtTUsr3.SelectionStart = 0
            TxtTUsr3.SelectionLength = TxtTUsr3.TextLength
            TxtTUsr3.Focus()
        End If
    End Sub

    Private Sub TxtTUsr4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr4.GotFocus, TxtTUsr4.Click
        TxtTUsr4.SelectionStart = 0
        TxtTUsr4.SelectionLength = TxtTUsr4.TextLength
    End Sub
    ''' <summary>
    ''' This box is paired with TxtTrjusr4, and the icon goes to PctTrjusr4.
    ''' </summary>
    Private Sub TxtTUsr4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTUsr4.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtTUsr4.Text = Normalizar(TxtTUsr4.Text.Trim)

            Dim anterior As Image = PctTrjusr4.BackgroundImage
            If TxtTrjusr4.Text.Trim = TxtTUsr4.Text.Trim Then
                PctTrjusr4.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrjusr4.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtTUsr4.Text.Trim
            longinum = Len(capnumer)
            Me.TxtTUsr4.Clear()
            Me.TxtTUsr4.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtTUsr4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTUsr4.TextChanged
        If TxtTUsr4.Text.Trim Is String.Empty Then
            TxtTUsr4.Text = "0,00"
            TxtTUsr4.SelectionStart = 0
            TxtTUsr4.SelectionLength = TxtTUsr4.TextLength
            TxtTUsr4.Focus()
        End If
    End Sub

    Private Sub TxtFUsr1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr1.GotFocus, TxtFUsr1.Click
        TxtFUsr1.SelectionStart = 0
        TxtFUsr1.SelectionLength = TxtFUsr1.TextLength
    End Sub
    ''' <summary>
    ''' This box is paired with TxtTrausr1, and the accept or decline icon is shown in PctTrausr1.
    ''' </summary>
    Private Sub TxtFUsr1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFUsr1.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtFUsr1.Text = Normalizar(TxtFUsr1.Text.Trim)

            Dim anterior As Image = PctTrausr1.BackgroundImage
            ' As with the other pairs, text that differs only in format counts as a mismatch.
            If TxtTrausr1.Text.Trim = TxtFUsr1.Text.Trim Then
                PctTrausr1.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrausr1.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtFUsr1.Text.Trim
            longinum = Len(capnumer)
            Me.TxtFUsr1.Clear()
            Me.TxtFUsr1.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtFUsr1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr1.TextChanged
        If TxtFUsr1.Text.Trim Is String.Empty Then
            TxtFUsr1.Text = "0,00"
            TxtFUsr1.SelectionStart = 0
            TxtFUsr1.SelectionLength = TxtFUsr1.TextLength
            TxtFUsr1.Focus()
        End If
    End Sub

    Private Sub TxtFUsr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr2.GotFocus, TxtFUsr2.Click
        TxtFUsr2.SelectionStart = 0
        TxtFUsr2.SelectionLength = TxtFUsr2.TextLength
    End Sub
    ''' <summary>
    ''' This box is paired with TxtTrausr2, and the icon goes to PctTrausr2.
    ''' </summary>
    Private Sub TxtFUsr2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFUsr2.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtFUsr2.Text = Normalizar(TxtFUsr2.Text.Trim)

            Dim anterior As Image = PctTrausr2.BackgroundImage
            If TxtTrausr2.Text.Trim = TxtFUsr2.Text.Trim Then
                PctTrausr2.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrausr2.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtFUsr2.Text.Trim
            longinum = Len(capnumer)
            Me.TxtFUsr2.Clear()
            Me.TxtFUsr2.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtFUsr2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr2.TextChanged
        If TxtFUsr2.Text.Trim Is String.Empty Then
            TxtFUsr2.Text = "0,00"
            TxtFUsr2.SelectionStart = 0
            TxtFUsr2.SelectionLength = TxtFUsr2.TextLength
            TxtFUsr2.Focus()
        End If
    End Sub

    Private Sub TxtFUsr3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr3.GotFocus, TxtFUsr3.Click
        TxtFUsr3.SelectionStart = 0
        TxtFUsr3.SelectionLength = TxtFUsr3.TextLength
    End Sub
    ''' <summary>
    ''' This box is paired with TxtTrausr3, and the icon goes to PctTrausr3.
    ''' </summary>
    Private Sub TxtFUsr3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFUsr3.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtFUsr3.Text = Normalizar(TxtFUsr3.Text.Trim)

            Dim anterior As Image = PctTrausr3.BackgroundImage
            If TxtTrausr3.Text.Trim = TxtFUsr3.Text.Trim Then
                PctTrausr3.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrausr3.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtFUsr3.Text.Trim
            longinum = Len(capnumer)
            Me.TxtFUsr3.Clear()
            Me.TxtFUsr3.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtFUsr3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr3.TextChanged
        If TxtFUsr3.Text.Trim Is String.Empty Then
            TxtFUsr3.Text = "0,00"
            TxtFUsr3.SelectionStart = 0
            TxtFUsr3.SelectionLength = TxtFUsr3.TextLength
            TxtFUsr3.Focus()
        End If
    End Sub

    Private Sub TxtFUsr4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr4.GotFocus, TxtFUsr4.Click
        TxtFUsr4.SelectionStart = 0
        TxtFUsr4.SelectionLength = TxtFUsr4.TextLength
    End Sub
    ''' <summary>
    ''' This box is paired with TxtTrausr4, and the icon goes to PctTrausr4.
    ''' </summary>
    Private Sub TxtFUsr4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFUsr4.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            TxtFUsr4.Text = Normalizar(TxtFUsr4.Text.Trim)

            Dim anterior As Image = PctTrausr4.BackgroundImage
            If TxtTrausr4.Text.Trim = TxtFUsr4.Text.Trim Then
                PctTrausr4.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctTrausr4.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If anterior IsNot Nothing Then anterior.Dispose()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtFUsr4.Text.Trim
            longinum = Len(capnumer)
            Me.TxtFUsr4.Clear()
            Me.TxtFUsr4.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub
    Private Sub TxtFUsr4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFUsr4.TextChanged
        If TxtFUsr4.Text.Trim Is String.Empty Then
            TxtFUsr4.Text = "0,00"
            TxtFUsr4.SelectionStart = 0
            TxtFUsr4.SelectionLength = TxtFUsr4.TextLength
            TxtFUsr4.Focus()
        End If
    End Sub


    Private Sub TxtTtrj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTtrj.TextChanged
        ' The value is checked on every change of TxtTtrj, using exact trimmed text. "0" or "0.00"
        ' differ from "0,00" and count as non-zero, which opens TxtLote and TxtLotem.
        If TxtTtrj.Text.Trim <> "0,00" Then
            Me.TxtLote.ReadOnly = False
            TxtLotem.ReadOnly = False
        Else
            ' A "0,00" total locks both batch-number boxes and resets the batch amounts to "0,00".
            Me.TxtLote.ReadOnly = True
            TxtLotem.ReadOnly = True
            ' Resetting TxtValote to "0,00" makes it equal to a "0,00" TxtTtrj, so the check below
            ' then leaves TxtCierre editable.
            Me.Txtvlote.Text = "0,00"
            Txtvlotem.Text = "0,00"
            Me.TxtValote.Text = "0,00"
            TxtValote.ReadOnly = True
        End If
        ' TxtCierre opens only when the two texts match exactly. For example, "2350,00" and
        ' "2350,00" unlock it, while "2350,00" against "2000,00" or "2350" keeps it read-only.
        If TxtTtrj.Text.Trim <> TxtValote.Text.Trim Then
            Me.TxtCierre.ReadOnly = True
        Else
            Me.TxtCierre.ReadOnly = False
        End If
    End Sub

    Private Sub TxtLote_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLote.Click, TxtLote.GotFocus
        ' The batch number is selected on entry, so retyping it replaces the old value.
        TxtLote.SelectionStart = 0
        TxtLote.SelectionLength = TxtLote.TextLength
    End Sub
    Private Sub TxtLote_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLote.KeyPress
        ' Batch numbers take digits only. Unlike the amount boxes, '.' and ',' are rejected here.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter unlocks the amount box for this batch and moves the caret there. Emptying this
            ' box locks the amount box again.
            Txtvlote.ReadOnly = False
            Txtvlote.Focus()
        End If
    End Sub
    Private Sub TxtLote_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLote.TextChanged
        If TxtLote.Text.Trim Is String.Empty Then
            ' An emptied batch number becomes "-" rather than "0,00". The amount box is locked
            ' again until a number is confirmed with Enter.
            TxtLote.Text = "-"
            TxtLote.SelectionStart = 0
            TxtLote.SelectionLength = TxtLote.TextLength
            Txtvlote.ReadOnly = True
            TxtLote.Focus()
        End If
    End Sub

    Private Sub Txtvlote_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtvlote.Click, Txtvlote.GotFocus
        Txtvlote.SelectionStart = 0
        Txtvlote.SelectionLength = Txtvlote.TextLength
    End Sub
    ''' <summary>
    ''' The amount rules match the money boxes, but Enter feeds a total instead of comparing with a
    ''' paired box.
    ''' </summary>
    Private Sub Txtvlote_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtvlote.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The text is normalized first, so Sumarlotes works with the rewritten text of this
            ' box.
            Txtvlote.Text = Normalizar(Txtvlote.Text.Trim)
            ' Sumarlotes runs for each confirmed amount. Focus then moves to the second batch
            ' number, continuing the chain TxtLote, Txtvlote, TxtLote2, Txtvlote2, Txtvlotem.
            Sumarlotes()
            TxtLote2.Focus()
        End If
        ' This is the same separator rewrite as in the money boxes. "80" followed by '.' becomes
        ' "80,".
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = Txtvlote.Text.Trim
            longinum = Len(capnumer)
            Me.Txtvlote.Clear()
            Me.Txtvlote.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub
    Private Sub Txtvlote_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtvlote.TextChanged
        ' A blank amount reverts to a selected "0,00". Unlike TxtLote, this relocks nothing.
        If Txtvlote.Text.Trim Is String.Empty Then
            Txtvlote.Text = "0,00"
            Txtvlote.SelectionStart = 0
            Txtvlote.SelectionLength = Txtvlote.TextLength
            Txtvlote.Focus()
        End If
    End Sub

    Private Sub TxtLote2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLote2.Click, TxtLote2.GotFocus
        ' The second batch number also selects everything on entry.
        TxtLote2.SelectionStart = 0
        TxtLote2.SelectionLength = TxtLote2.TextLength
    End Sub
    Private Sub TxtLote2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLote2.KeyPress
        ' The second batch number accepts digits only, the same as TxtLote.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True

            ' Enter unlocks Txtvlote2 only now and moves to it.
            Txtvlote2.ReadOnly = False
            Txtvlote2.Focus()
        End If
    End Sub
    Private Sub TxtLote2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLote2.TextChanged
        If TxtLote2.Text.Trim Is String.Empty Then
            TxtLote2.Text = "-"
            TxtLote2.SelectionStart = 0
            TxtLote2.SelectionLength = TxtLote2.TextLength
            ' Emptying the second batch number relocks Txtvlote2, mirroring TxtLote and Txtvlote.
            Txtvlote2.ReadOnly = True
            TxtLote2.Focus()
        End If
    End Sub

    Private Sub Txtvlote2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtvlote2.Click, Txtvlote2.GotFocus
        Txtvlote2.SelectionStart = 0
        Txtvlote2.SelectionLength = Txtvlote2.TextLength
    End Sub
    ''' <summary>
    ''' For the second batch amount, Enter normalizes the text, totals again, and hands focus to
    ''' Txtvlotem.
    ''' </summary>
    Private Sub Txtvlote2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtvlote2.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            Txtvlote2.Text = Normalizar(Txtvlote2.Text.Trim)
            ' Sumarlotes runs again, so the total reflects both confirmed amounts before focus
            ' leaves.
            Sumarlotes()

            Txtvlotem.Focus()
        End If
        ' The separator handling is identical to Txtvlote, so "75" followed by ',' yields "75,"
        ' with the shared fields cleared afterwards.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = Txtvlote2.Text.Trim
            longinum = Len(capnumer)
            Me.Txtvlote2.Clear()
            Me.Txtvlote2.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

#End Region

End Class
