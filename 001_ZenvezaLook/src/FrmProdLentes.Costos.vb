' Drives a five-box entry chain for quantity, days, cost, sale price and minimum price. Each box
' filters keystrokes (digits only, plus '.' and ',' for the three price boxes) and moves focus on
' Enter in the order TxtCanti, TxtDias, TxtCosto, TxtVenta, TxtMini, BtnAceptar. Enter on cost
' derives the sale price as twice the cost and the minimum as the sale price less 5%. Enter on
' sale recomputes only the minimum and is the one place that enables BtnAceptar. A box left empty
' is refilled with a default. The price boxes share the capnumer and longinum fields as scratch
' space while placing the decimal comma.
Partial Public Class FrmProdLentes
    Inherits System.Windows.Forms.Form

#Region "Cantidad Lentes"
    Private Sub TxtCanti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCanti.KeyPress
        ' InStr returns 0 when the key is outside the allowed set, and setting KeyChar to Chr(0)
        ' drops it. vbCr is in the set so that Enter reaches the Else branch.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            ' Handled stops the Enter key from being processed further by the box before focus
            ' moves on to days.
            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True
                TxtDias.Focus()
            End If
        End If
    End Sub

    Private Sub TxtCanti_TextChanged(sender As Object, e As EventArgs) Handles TxtCanti.TextChanged
        ' Refilling with "6" fires TextChanged again, but the text is no longer empty, so it does
        ' not recurse. Selecting all lets the next digit replace the default.
        If TxtCanti.Text.Trim = String.Empty Then
            TxtCanti.Text = "6"
            TxtCanti.SelectionStart = 0
            TxtCanti.SelectionLength = TxtCanti.TextLength
            TxtCanti.Focus()
        End If
    End Sub
#End Region

#Region "Dias"
    ''' <summary>
    ''' Click is also handled, so clicking into a box that already has focus selects all of its text
    ''' as well.
    ''' </summary>
    Private Sub TxtDias_GotFocus(sender As Object, e As EventArgs) Handles TxtDias.GotFocus, TxtDias.Click
        TxtDias.SelectionStart = 0
        TxtDias.SelectionLength = TxtDias.TextLength

    End Sub

    Private Sub TxtDias_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDias.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True
                TxtCosto.Focus()
            End If
        End If
    End Sub

    Private Sub TxtDias_TextChanged(sender As Object, e As EventArgs) Handles TxtDias.TextChanged
        If TxtDias.Text.Trim = String.Empty Then
            ' The integer 1 is implicitly converted to the text "1", which is the default number
            ' of days.
            TxtDias.Text = 1
            TxtDias.SelectionStart = 0
            TxtDias.SelectionLength = TxtDias.TextLength
            TxtDias.Focus()
        End If
    End Sub
#End Region

#Region "Costo"
    Private Sub TxtCosto_GotFocus(sender As Object, e As EventArgs) Handles TxtCosto.GotFocus, TxtCosto.Click
        TxtCosto.SelectionStart = 0
        TxtCosto.SelectionLength = TxtCosto.TextLength
    End Sub


    Private Sub TxtCosto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCosto.KeyPress

        ' The price boxes also accept '.' and ',' so that the decimal handling below can turn
        ' either one into a comma.
        If InStr(1, "0123456789.," & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)

        Else
            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True
                TxtCosto.Text = Normalizar(TxtCosto.Text.Trim)
                ' Decimal.Parse follows the current culture. For example, a cost of 10 gives a
                ' sale price of 20.
                TxtVenta.Text = Normalizar(Decimal.Parse(TxtCosto.Text.Trim) * 2)
                ' The minimum is 95% of the sale price, computed in Double. For example, a sale
                ' price of 20 gives 20 - 1 = 19.
                TxtMini.Text = Normalizar(CDbl(Decimal.Parse(TxtVenta.Text.Trim)) - (CDbl(Decimal.Parse(TxtVenta.Text.Trim)) * 0.05))
                TxtVenta.Focus()
            End If
        End If

        ' This runs after the filter, so a rejected key is already Chr(0) and never matches here.
        ' A '.' or ',' becomes a comma at the end of the text. Setting Text puts the caret at the
        ' start, where the pressed character still lands. The queued Backspace then deletes it,
        ' and End moves the caret back. For example, "12" plus '.' ends as "12,". One typed when the
        ' text already holds a comma is dropped.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtCosto.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            ' longinum is the full length, so Mid returns the whole text unchanged. Both scratch
            ' fields are cleared again afterward.
            capnumer = TxtCosto.Text
            longinum = Len(capnumer)
            TxtCosto.Clear()
            TxtCosto.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{End}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub

    Private Sub TxtCosto_TextChanged(sender As Object, e As EventArgs) Handles TxtCosto.TextChanged
        If TxtCosto.Text.Trim = String.Empty Then
            ' "0,00" uses the comma as the decimal separator, matching the comma that the key
            ' handlers insert.
            TxtCosto.Text = "0,00"
            TxtCosto.SelectionStart = 0
            TxtCosto.SelectionLength = TxtCosto.TextLength
            TxtCosto.Focus()
        End If
    End Sub
#End Region

#Region "Venta"
    Private Sub TxtVenta_GotFocus(sender As Object, e As EventArgs) Handles TxtVenta.GotFocus, TxtVenta.Click
        TxtVenta.SelectionStart = 0
        TxtVenta.SelectionLength = TxtVenta.TextLength
    End Sub

    Private Sub TxtVenta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVenta.KeyPress
        If InStr(1, "0123456789.," & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)

        Else

            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True
                ' This overwrites any minimum derived from the cost. It uses the sale price as
                ' typed, so a sale of 30 gives a minimum of 28.5.
                TxtVenta.Text = Normalizar(TxtVenta.Text.Trim)
                TxtMini.Text = Normalizar(CDbl(Decimal.Parse(TxtVenta.Text.Trim)) - (CDbl(Decimal.Parse(TxtVenta.Text.Trim)) * 0.05))
                ' BtnAceptar is enabled only here, so the form cannot be accepted until Enter has
                ' been pressed in the sale box.
                BtnAceptar.Enabled = True
                TxtMini.Focus()
            End If

        End If

        ' This is the same single-comma rule as in the cost box. A second separator is discarded
        ' before the block below can append one.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtVenta.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtVenta.Text
            longinum = Len(capnumer)
            TxtVenta.Clear()
            TxtVenta.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{End}")
            longinum = 0
            capnumer = String.Empty
        End If

    End Sub

    Private Sub TxtVenta_TextChanged(sender As Object, e As EventArgs) Handles TxtVenta.TextChanged
        If TxtVenta.Text.Trim = String.Empty Then
            TxtVenta.Text = "0,00"
            TxtVenta.SelectionStart = 0
            TxtVenta.SelectionLength = TxtVenta.TextLength
            TxtVenta.Focus()
        End If
    End Sub

#End Region

#Region "Minimo"
    Private Sub TxtMini_GotFocus(sender As Object, e As EventArgs) Handles TxtMini.GotFocus, TxtMini.Click
        TxtMini.SelectionStart = 0
        TxtMini.SelectionLength = TxtMini.TextLength
    End Sub

    Private Sub TxtMini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMini.KeyPress
        If InStr(1, "0123456789.," & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        Else

            If e.KeyChar = Chr(Keys.Enter) Then
                e.Handled = True
                ' Enter here only passes the typed minimum through Normalizar. It recomputes
                ' nothing, so a manual minimum stands.
                TxtMini.Text = Normalizar(TxtMini.Text.Trim)
                BtnAceptar.Focus()
            End If
        End If

        ' A separator is dropped once a comma is present. Otherwise the comma is appended at the
        ' end, as in the other price boxes.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtMini.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtMini.Text
            longinum = Len(capnumer)
            TxtMini.Clear()
            TxtMini.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{End}")
            longinum = 0
            capnumer = String.Empty
        End If


    End Sub
#End Region


End Class
