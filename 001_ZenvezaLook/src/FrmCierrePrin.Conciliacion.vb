' Counts coins by denomination and combines them with bill totals into one cash figure. That
' figure is then compared with the expected amount of one of up to four users, and the difference
' is flagged with a colour and an icon. A change in a count box writes a valued subtotal into its
' paired Tm box; the Tm box stores that as a decimal in a shared field (m1 through m01) and calls
' Conciliacion. Conciliacion adds those fields to the bill fields b100 through b1 and sends the
' total into one user's TxtEUsr box, whose TextChanged computes the difference against
' TxtTotalusr. A ChkUsr click comes first: it sets usuario, enables the counting group and zeroes
' every count through Inicializa, while the TxtCUsr boxes separately compare a typed amount with
' the matching TxtChqusr box.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class FrmCierrePrin
    Inherits Form

    ''' <summary>
    ''' Only digits, Backspace (Chr 8) and Enter (Chr 13) pass; InStr returns 0 for any other key.
    ''' Enter walks the count boxes in the order M1, M50, M25, M10, M5, M01.
    ''' </summary>
    Private Sub TxtM1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtM1.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            ' A rejected key calls Numeros, is swallowed by turning it into Chr(0), and also
            ' resets the whole count to "0", discarding the digits already typed.
            Numeros()
            e.KeyChar = Chr(0)
            TxtM1.Text = "0"
        ElseIf e.KeyChar = Chr(13) Then

            ' Marking Enter as handled keeps it out of the box, so it only moves focus.
            e.Handled = True
            TxtM50.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Keeps the count box from staying empty and turns the number of one-unit coins into a value
    ''' in TxtTm1.
    ''' </summary>
    Private Sub TxtM1_TextChanged(sender As Object, e As EventArgs) Handles TxtM1.TextChanged
        ' Writing "0" into a cleared box raises this event again; that second pass takes the parse
        ' branch, so TxtTm1 ends at a zero value. Selecting all lets the next digit replace the
        ' placeholder.
        If TxtM1.Text.Trim Is String.Empty Then
            TxtM1.Text = "0"
            TxtM1.SelectionStart = 0
            TxtM1.SelectionLength = TxtM1.TextLength
            TxtM1.Focus()
            Exit Sub
        End If
        If TxtM1.Text.Trim <> String.Empty Then
            ' With factor 1 the value equals the count. Decimal.Parse throws on unreadable text,
            ' and the KeyPress filter limits typed keys to digits.
            TxtTm1.Text = Normalizar(Decimal.Parse(TxtM1.Text.Trim()) * 1)
        End If
    End Sub
    ''' <summary>
    ''' The Tm text is parsed back into the shared field, so it must be text Decimal.Parse accepts
    ''' in the current culture. Every change reruns the whole reconciliation.
    ''' </summary>
    Private Sub TxtTm1_TextChanged(sender As Object, e As EventArgs) Handles TxtTm1.TextChanged
        m1 = Decimal.Parse(TxtTm1.Text.Trim)
        Call Conciliacion()
    End Sub
    ''' <summary>
    ''' Focus or click selects the whole count, so typing replaces it instead of appending digits.
    ''' </summary>
    Private Sub TxtM50_GotFocus(sender As Object, e As EventArgs) Handles TxtM50.GotFocus, TxtM50.Click
        TxtM50.SelectionStart = 0
        TxtM50.SelectionLength = TxtM50.TextLength
    End Sub

    ''' <summary>
    ''' Same key filter as TxtM1; Enter passes focus on to TxtM25.
    ''' </summary>
    Private Sub TxtM50_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtM50.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)
            TxtM50.Text = "0"
        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            TxtM25.Focus()

        End If
    End Sub

    Private Sub TxtM50_TextChanged(sender As Object, e As EventArgs) Handles TxtM50.TextChanged
        If TxtM50.Text.Trim Is String.Empty Then
            TxtM50.Text = "0"
            TxtM50.SelectionStart = 0
            TxtM50.SelectionLength = TxtM50.TextLength
            TxtM50.Focus()
            Exit Sub
        End If
        If TxtM50.Text.Trim <> String.Empty Then
            ' Each coin is worth half a unit: 7 coins give 7 × 0.5 = 3.5, which Normalizar formats
            ' into TxtTm50.
            TxtTm50.Text = Normalizar(Decimal.Parse(TxtM50.Text.Trim()) * 0.5)
        End If
    End Sub
    Private Sub TxtTm50_TextChanged(sender As Object, e As EventArgs) Handles TxtTm50.TextChanged
        ' Stores the half-unit subtotal that Conciliacion adds in.
        m50 = Decimal.Parse(TxtTm50.Text.Trim)
        Call Conciliacion()
    End Sub
    Private Sub TxtM25_GotFocus(sender As Object, e As EventArgs) Handles TxtM25.GotFocus, TxtM25.Click
        TxtM25.SelectionStart = 0
        TxtM25.SelectionLength = TxtM25.TextLength
    End Sub

    ''' <summary>
    ''' Same filter; Enter moves on to TxtM10.
    ''' </summary>
    Private Sub TxtM25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtM25.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)
            TxtM25.Text = "0"
        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            TxtM10.Focus()

        End If
    End Sub

    Private Sub TxtM25_TextChanged(sender As Object, e As EventArgs) Handles TxtM25.TextChanged
        If TxtM25.Text.Trim Is String.Empty Then
            TxtM25.Text = "0"
            TxtM25.SelectionStart = 0
            TxtM25.SelectionLength = TxtM25.TextLength
            TxtM25.Focus()
            Exit Sub
        End If
        If TxtM25.Text.Trim <> String.Empty Then
            ' Quarter-unit coins: 8 coins give 8 × 0.25 = 2.
            TxtTm25.Text = Normalizar(Decimal.Parse(TxtM25.Text.Trim()) * 0.25)
        End If
    End Sub
    Private Sub TxtTm25_TextChanged(sender As Object, e As EventArgs) Handles TxtTm25.TextChanged
        m25 = Decimal.Parse(TxtTm25.Text.Trim)
        Call Conciliacion()
    End Sub
    Private Sub TxtM10_GotFocus(sender As Object, e As EventArgs) Handles TxtM10.GotFocus, TxtM10.Click
        TxtM10.SelectionStart = 0
        TxtM10.SelectionLength = TxtM10.TextLength
    End Sub

    ''' <summary>
    ''' Same filter; Enter moves on to TxtM5.
    ''' </summary>
    Private Sub TxtM10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtM10.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)
            TxtM10.Text = "0"
        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            TxtM5.Focus()

        End If
    End Sub

    Private Sub TxtM10_TextChanged(sender As Object, e As EventArgs) Handles TxtM10.TextChanged
        If TxtM10.Text.Trim Is String.Empty Then
            TxtM10.Text = "0"
            TxtM10.SelectionStart = 0
            TxtM10.SelectionLength = TxtM10.TextLength
            TxtM10.Focus()
            Exit Sub
        End If
        If TxtM10.Text.Trim <> String.Empty Then
            ' Tenth-unit coins: 15 coins give 15 × 0.1 = 1.5.
            TxtTm10.Text = Normalizar(Decimal.Parse(TxtM10.Text.Trim()) * 0.1)
        End If
    End Sub
    Private Sub TxtTm10_TextChanged(sender As Object, e As EventArgs) Handles TxtTm10.TextChanged
        m10 = Decimal.Parse(TxtTm10.Text.Trim)
        Call Conciliacion()
    End Sub
    Private Sub TxtM5_GotFocus(sender As Object, e As EventArgs) Handles TxtM5.GotFocus, TxtM5.Click
        TxtM5.SelectionStart = 0
        TxtM5.SelectionLength = TxtM5.TextLength
    End Sub

    ''' <summary>
    ''' Same filter; Enter moves on to TxtM01.
    ''' </summary>
    Private Sub TxtM5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtM5.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)
            TxtM5.Text = "0"
        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            TxtM01.Focus()

        End If
    End Sub

    Private Sub TxtM5_TextChanged(sender As Object, e As EventArgs) Handles TxtM5.TextChanged
        If TxtM5.Text.Trim Is String.Empty Then
            TxtM5.Text = "0"
            TxtM5.SelectionStart = 0
            TxtM5.SelectionLength = TxtM5.TextLength
            TxtM5.Focus()
            Exit Sub
        End If
        If TxtM5.Text.Trim <> String.Empty Then
            ' Twentieth-unit coins: 20 coins give 20 × 0.05 = 1.
            TxtTm5.Text = Normalizar(Decimal.Parse(TxtM5.Text.Trim()) * 0.05)
        End If
    End Sub
    Private Sub TxtTm5_TextChanged(sender As Object, e As EventArgs) Handles TxtTm5.TextChanged
        m5 = Decimal.Parse(TxtTm5.Text.Trim)
        Call Conciliacion()
    End Sub
    Private Sub TxtM01_GotFocus(sender As Object, e As EventArgs) Handles TxtM01.GotFocus, TxtM01.Click
        TxtM01.SelectionStart = 0
        TxtM01.SelectionLength = TxtM01.TextLength
    End Sub

    ''' <summary>
    ''' Last box of the chain: Enter keeps focus on TxtM01 itself.
    ''' </summary>
    Private Sub TxtM01_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtM01.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)
            TxtM01.Text = "0"
        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            TxtM01.Focus()

        End If
    End Sub

    Private Sub TxtM01_TextChanged(sender As Object, e As EventArgs) Handles TxtM01.TextChanged
        If TxtM01.Text.Trim Is String.Empty Then
            TxtM01.Text = "0"
            TxtM01.SelectionStart = 0
            TxtM01.SelectionLength = TxtM01.TextLength
            TxtM01.Focus()
            Exit Sub
        End If
        If TxtM01.Text.Trim <> String.Empty Then
            ' Hundredth-unit coins: 250 coins give 250 × 0.01 = 2.5.
            TxtTm01.Text = Normalizar(Decimal.Parse(TxtM01.Text.Trim()) * 0.01)
        End If
    End Sub
    Private Sub TxtTm01_TextChanged(sender As Object, e As EventArgs) Handles TxtTm01.TextChanged
        m01 = Decimal.Parse(TxtTm01.Text.Trim)
        Call Conciliacion()
    End Sub
    ''' <summary>
    ''' Sums the bill fields and the coin fields separately. It then adds the two label texts after
    ''' parsing them back, so the grand total is built from the formatted values: bills 120 and
    ''' coins 3.5 give 123.5.
    ''' </summary>
    Private Sub Conciliacion()
        LblTotB.Text = Normalizar(b100 + b50 + b20 + b10 + b5 + b2 + b1)
        LblTotM.Text = Normalizar(m1 + m50 + m25 + m10 + m5 + m01)

        LblTotD.Text = Normalizar(Decimal.Parse(LblTotB.Text.Trim) + Decimal.Parse(LblTotM.Text.Trim))

        ' When exactly one user checkbox is ticked, it picks the TxtEUsr box that receives the
        ' total. With none or several ticked, usuario decides instead: with ChkUsr1 and ChkUsr3
        ' ticked and usuario 3, TxtEUsr3 is filled. If usuario is not 1 to 4, nothing is written.
        If ChkUsr1.Checked = True And ChkUsr2.Checked = False And ChkUsr3.Checked = False And ChkUsr4.Checked = False Then
            TxtEUsr1.Text = LblTotD.Text.Trim

        ElseIf ChkUsr2.Checked = True And ChkUsr1.Checked = False And ChkUsr3.Checked = False And ChkUsr4.Checked = False Then
            TxtEUsr2.Text = LblTotD.Text.Trim

        ElseIf ChkUsr3.Checked = True And ChkUsr2.Checked = False And ChkUsr1.Checked = False And ChkUsr4.Checked = False Then
            TxtEUsr3.Text = LblTotD.Text.Trim

        ElseIf ChkUsr4.Checked = True And ChkUsr2.Checked = False And ChkUsr1.Checked = False And ChkUsr3.Checked = False Then
            TxtEUsr4.Text = LblTotD.Text.Trim

        ElseIf usuario = 1 Then
            TxtEUsr1.Text = LblTotD.Text.Trim

        ElseIf usuario = 2 Then
            TxtEUsr2.Text = LblTotD.Text.Trim

        ElseIf usuario = 3 Then
            TxtEUsr3.Text = LblTotD.Text.Trim

        ElseIf usuario = 4 Then
            TxtEUsr4.Text = LblTotD.Text.Trim
        End If

    End Sub

    ''' <summary>
    ''' Subtracts tgasto from tefectivo: 500 and 120 give 380.
    ''' </summary>
    Public Function Totalusuario(tefectivo As Decimal, tgasto As Decimal) As Decimal
        Return (tefectivo - tgasto)
    End Function
    ''' <summary>
    ''' Adds the four users' amounts; a user with nothing to report must be passed 0.
    ''' </summary>
    Public Function Totalcierre(tusua1 As Decimal, tusua2 As Decimal, tusua3 As Decimal, tusua4 As Decimal) As Decimal
        Return (tusua1 + tusua2 + tusua3 + tusua4)
    End Function
    ''' <summary>
    ''' Ticking a user opens the counting group, makes that user the target and zeroes every count
    ''' before focus goes to the first bill box. Unticking does nothing here, so the group stays
    ''' enabled and usuario keeps its value.
    ''' </summary>
    Private Sub ChkUsr1_Click(sender As Object, e As EventArgs) Handles ChkUsr1.Click
        If ChkUsr1.Checked = True Then
            GroupBox5.Enabled = True
            usuario = 1
            ' usuario is set before Inicializa, so the recalculations fired by zeroing reach this
            ' user. LblFinUsr1 is reset afterwards, so it overrides whatever those recalculations
            ' displayed.
            Call Inicializa()
            LblFinUsr1.Text = "0,00"
            TxtB100.Focus()
        End If
    End Sub
    Private Sub ChkUsr2_Click(sender As Object, e As EventArgs) Handles ChkUsr2.Click
        If ChkUsr2.Checked = True Then
            GroupBox5.Enabled = True
            usuario = 2
            ' Clears user 2's stored difference before the counts restart.
            dife2 = Nothing
            Call Inicializa()
            LblFinUsr2.Text = "0,00"
            TxtB100.Focus()
        End If
    End Sub
    Private Sub ChkUsr4_Click(sender As Object, e As EventArgs) Handles ChkUsr4.Click
        If ChkUsr4.Checked = True Then
            GroupBox5.Enabled = True
            usuario = 4
            ' Clears user 4's stored difference before the counts restart.
            dife4 = Nothing
            Call Inicializa()
            LblFinUsr4.Text = "0,00"
            TxtB100.Focus()
        End If
    End Sub
    Private Sub ChkUsr3_Click(sender As Object, e As EventArgs) Handles ChkUsr3.Click
        If ChkUsr3.Checked = True Then
            GroupBox5.Enabled = True
            usuario = 3
            ' Clears user 3's stored difference before the counts restart.
            dife3 = Nothing
            Call Inicializa()
            LblFinUsr3.Text = "0,00"
            TxtB100.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Zeroes the bill and coin boxes; the integer 0 becomes the text "0". Each assignment that
    ''' changes a coin box raises its TextChanged, so subtotals and Conciliacion are recomputed once
    ''' per changed box, not once overall.
    ''' </summary>
    Private Sub Inicializa()
        TxtB100.Text = 0
        TxtB50.Text = 0
        TxtB20.Text = 0
        TxtB10.Text = 0
        TxtB5.Text = 0
        TxtB2.Text = 0
        TxtB1.Text = 0

        TxtM1.Text = 0
        TxtM50.Text = 0
        TxtM25.Text = 0
        TxtM10.Text = 0
        TxtM5.Text = 0
        TxtM01.Text = 0
    End Sub
    ''' <summary>
    ''' Subtracts user 1's expected total from the counted total and signals the result. A negative
    ''' difference shows red with decline.png, a positive one blue with caution.png, and zero green
    ''' with accept.png. For example, 123.5 counted against 125 expected gives −1.5, shown red. The
    ''' literal "0,00" is skipped, leaving the previous result on screen.
    ''' </summary>
    Private Sub TxtEUsr1_TextChanged(sender As Object, e As EventArgs) Handles TxtEUsr1.TextChanged
        If TxtEUsr1.Text.Trim <> "0,00" Then

            dife1 = Nothing
            ' TxtTotalusr1 must also hold parseable text, or Decimal.Parse throws here.
            dife1 = Decimal.Parse(TxtEUsr1.Text.Trim()) - Decimal.Parse(TxtTotalusr1.Text.Trim())
            LblFinUsr1.Text = Normalizar(dife1)
            ' The old image is kept so it can be disposed after replacement. Image.FromFile
            ' creates a new image on each call and holds its file open until disposed, so repeated
            ' edits would otherwise pile up images. The identity check avoids disposing the image
            ' currently shown.
            Dim imagenAnterior As Image = PctTotalusr1.BackgroundImage
            If dife1 < 0 Then
                LblFinUsr1.ForeColor = Color.Red
                PctTotalusr1.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            ElseIf dife1 > 0 Then
                LblFinUsr1.ForeColor = Color.Blue
                PctTotalusr1.BackgroundImage = Image.FromFile(Raiz() & "caution.png")
            ElseIf dife1 = 0 Then
                LblFinUsr1.ForeColor = Color.Green
                PctTotalusr1.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            End If
            If imagenAnterior IsNot Nothing AndAlso imagenAnterior IsNot PctTotalusr1.BackgroundImage Then imagenAnterior.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Same comparison for user 2, against TxtTotalusr2 and with PctTotalusr2 as the icon.
    ''' </summary>
    Private Sub TxtEUsr2_TextChanged(sender As Object, e As EventArgs) Handles TxtEUsr2.TextChanged
        If TxtEUsr2.Text.Trim <> "0,00" Then

            dife2 = Nothing
            dife2 = Decimal.Parse(TxtEUsr2.Text.Trim()) - Decimal.Parse(TxtTotalusr2.Text.Trim())
            LblFinUsr2.Text = Normalizar(dife2)

            Dim imagenAnterior As Image = PctTotalusr2.BackgroundImage
            If dife2 < 0 Then
                LblFinUsr2.ForeColor = Color.Red
                PctTotalusr2.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            ElseIf dife2 > 0 Then
                LblFinUsr2.ForeColor = Color.Blue
                PctTotalusr2.BackgroundImage = Image.FromFile(Raiz() & "caution.png")
            ElseIf dife2 = 0 Then
                LblFinUsr2.ForeColor = Color.Green
                PctTotalusr2.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            End If
            If imagenAnterior IsNot Nothing AndAlso imagenAnterior IsNot PctTotalusr2.BackgroundImage Then imagenAnterior.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Same comparison for user 3, against TxtTotalusr3 and with PctTotalusr3 as the icon.
    ''' </summary>
    Private Sub TxtEUsr3_TextChanged(sender As Object, e As EventArgs) Handles TxtEUsr3.TextChanged
        If TxtEUsr3.Text.Trim <> "0,00" Then

            dife3 = Nothing
            dife3 = Decimal.Parse(TxtEUsr3.Text.Trim()) - Decimal.Parse(TxtTotalusr3.Text.Trim())
            LblFinUsr3.Text = Normalizar(dife3)

            Dim imagenAnterior As Image = PctTotalusr3.BackgroundImage
            If dife3 < 0 Then
                LblFinUsr3.ForeColor = Color.Red
                PctTotalusr3.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            ElseIf dife3 > 0 Then
                LblFinUsr3.ForeColor = Color.Blue
                PctTotalusr3.BackgroundImage = Image.FromFile(Raiz() & "caution.png")
            ElseIf dife3 = 0 Then
                LblFinUsr3.ForeColor = Color.Green
                PctTotalusr3.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            End If
            If imagenAnterior IsNot Nothing AndAlso imagenAnterior IsNot PctTotalusr3.BackgroundImage Then imagenAnterior.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Same comparison for user 4, against TxtTotalusr4 and with PctTotalusr4 as the icon.
    ''' </summary>
    Private Sub TxtEUsr4_TextChanged(sender As Object, e As EventArgs) Handles TxtEUsr4.TextChanged
        If TxtEUsr4.Text.Trim <> "0,00" Then

            dife4 = Nothing
            dife4 = Decimal.Parse(TxtEUsr4.Text.Trim()) - Decimal.Parse(TxtTotalusr4.Text.Trim())
            LblFinUsr4.Text = Normalizar(dife4)

            Dim imagenAnterior As Image = PctTotalusr4.BackgroundImage
            If dife4 < 0 Then
                LblFinUsr4.ForeColor = Color.Red
                PctTotalusr4.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            ElseIf dife4 > 0 Then
                LblFinUsr4.ForeColor = Color.Blue
                PctTotalusr4.BackgroundImage = Image.FromFile(Raiz() & "caution.png")
            ElseIf dife4 = 0 Then
                LblFinUsr4.ForeColor = Color.Green
                PctTotalusr4.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            End If
            If imagenAnterior IsNot Nothing AndAlso imagenAnterior IsNot PctTotalusr4.BackgroundImage Then imagenAnterior.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Focus or click selects the whole amount, so typing replaces it.
    ''' </summary>
    Private Sub TxtCUsr1_GotFocus(sender As Object, e As EventArgs) Handles TxtCUsr1.GotFocus, TxtCUsr1.Click
        TxtCUsr1.SelectionStart = 0
        TxtCUsr1.SelectionLength = TxtCUsr1.TextLength
    End Sub

    ''' <summary>
    ''' Allows digits, '.', ',', Backspace and Enter. Unlike the coin boxes, a rejected key is only
    ''' swallowed and the existing text is kept.
    ''' </summary>
    Private Sub TxtCUsr1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCUsr1.KeyPress

        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)

        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            ' Enter formats the typed text with Normalizar and compares it with TxtChqusr1 as a
            ' string. Both must therefore be in the same format: identical text shows accept.png,
            ' anything else decline.png.
            TxtCUsr1.Text = Normalizar(TxtCUsr1.Text.Trim)

            Dim imagenAnterior As Image = PctChqusr1.BackgroundImage
            If TxtChqusr1.Text.Trim = TxtCUsr1.Text.Trim Then
                PctChqusr1.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctChqusr1.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If imagenAnterior IsNot Nothing AndAlso imagenAnterior IsNot PctChqusr1.BackgroundImage Then imagenAnterior.Dispose()
        End If
        ' Either separator key, '.' (46) or ',' (44), rewrites the text as its current content
        ' plus a comma; Mid from 1 over the full length returns the whole string. It then queues
        ' Backspace and End with SendKeys, which run after this handler returns. capnumer and
        ' longinum are shared scratch fields, cleared afterwards.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then

            capnumer = TxtCUsr1.Text.Trim
            longinum = Len(capnumer)
            TxtCUsr1.Clear()
            TxtCUsr1.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")

            longinum = Nothing
            capnumer = ""
        End If
    End Sub

    ''' <summary>
    ''' An emptied box gets the "0,00" placeholder, selected so the next keystroke replaces it.
    ''' </summary>
    Private Sub TxtCUsr1_TextChanged(sender As Object, e As EventArgs) Handles TxtCUsr1.TextChanged
        If TxtCUsr1.Text.Trim Is String.Empty Then
            TxtCUsr1.Text = "0,00"
            TxtCUsr1.SelectionStart = 0
            TxtCUsr1.SelectionLength = TxtCUsr1.TextLength
            TxtCUsr1.Focus()
            Exit Sub
        End If

    End Sub
    Private Sub TxtCUsr2_GotFocus(sender As Object, e As EventArgs) Handles TxtCUsr2.GotFocus, TxtCUsr2.Click
        TxtCUsr2.SelectionStart = 0
        TxtCUsr2.SelectionLength = TxtCUsr2.TextLength
    End Sub
    ''' <summary>
    ''' Same handling as TxtCUsr1 for user 2, with the result compared to TxtChqusr2 and shown in
    ''' PctChqusr2.
    ''' </summary>
    Private Sub TxtCUsr2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCUsr2.KeyPress

        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)

        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            TxtCUsr2.Text = Normalizar(TxtCUsr2.Text.Trim)
            Dim imagenAnterior As Image = PctChqusr2.BackgroundImage
            If TxtChqusr2.Text.Trim = TxtCUsr2.Text.Trim Then
                PctChqusr2.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctChqusr2.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If imagenAnterior IsNot Nothing AndAlso imagenAnterior IsNot PctChqusr2.BackgroundImage Then imagenAnterior.Dispose()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then

            capnumer = TxtCUsr2.Text.Trim
            longinum = Len(capnumer)
            TxtCUsr2.Clear()
            TxtCUsr2.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")

            longinum = Nothing
            capnumer = ""
        End If
    End Sub

    Private Sub TxtCUsr2_TextChanged(sender As Object, e As EventArgs) Handles TxtCUsr2.TextChanged
        If TxtCUsr2.Text.Trim Is String.Empty Then
            TxtCUsr2.Text = "0,00"
            TxtCUsr2.SelectionStart = 0
            TxtCUsr2.SelectionLength = TxtCUsr2.TextLength
            TxtCUsr2.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub TxtCUsr3_GotFocus(sender As Object, e As EventArgs) Handles TxtCUsr3.GotFocus, TxtCUsr3.Click
        TxtCUsr3.SelectionStart = 0
        TxtCUsr3.SelectionLength = TxtCUsr3.TextLength
    End Sub

    ''' <summary>
    ''' Same handling as TxtCUsr1 for user 3, with the result compared to TxtChqusr3 and shown in
    ''' PctChqusr3.
    ''' </summary>
    Private Sub TxtCUsr3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCUsr3.KeyPress

        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then

            Numeros()
            e.KeyChar = Chr(0)

        ElseIf e.KeyChar = Chr(13) Then

            e.Handled = True
            TxtCUsr3.Text = Normalizar(TxtCUsr3.Text.Trim)

            Dim imagenAnterior As Image = PctChqusr3.BackgroundImage
            If TxtChqusr3.Text.Trim = TxtCUsr3.Text.Trim Then
                PctChqusr3.BackgroundImage = Image.FromFile(Raiz() & "accept.png")
            Else
                PctChqusr3.BackgroundImage = Image.FromFile(Raiz() & "decline.png")
            End If
            If imagenAnterior IsNot Nothing AndAlso imagenAnterior IsNot PctChqusr3.BackgroundImage Then imagenAnterior.Dispose()
        End If
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then

            capnumer = TxtCUsr3.Text.Trim
            longinum = Len(capnumer)
            TxtCUsr3.Clear()
            TxtCUsr3.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")

            longinum = Nothing
            capnumer = ""
        End If
    End Sub

    Private Sub TxtCUsr3_TextChanged(sender As Object, e As EventArgs) Handles TxtCUsr3.TextChanged
        If TxtCUsr3.Text.Trim Is String.Empty Then
            TxtCUsr3.Text = "0,00"
            TxtCUsr3.SelectionStart = 0
            TxtCUsr3.SelectionLength = TxtCUsr3.TextLength
            TxtCUsr3.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Focus or click selects user 4's whole amount so typing replaces it.
    ''' </summary>
    Private Sub TxtCUsr4_GotFocus(sender As Object, e As EventArgs) Handles TxtCUsr4.GotFocus, TxtCUsr4.Click
        TxtCUsr4.SelectionStart = 0
        TxtCUsr4.SelectionLength = TxtCUsr4.TextLength
    End Sub
End Class
