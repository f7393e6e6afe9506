' Registers a service item: on Enter a typed code is looked up among SERVICIOS products, then
' name, days, sale price and minimum price are typed one field at a time, each Enter moving focus
' onward. Each time the form activates, the IVA percentage is read from tbdsCadenas into shared
' porceiva. The accept button later uses it to turn the typed gross prices into net prices before
' passing them to ProductosA and Costosystock. The connection, commands, readers and scratch
' variables are shared members, opened by Wikonex and closed by Wikclose around every query. Entry
' order is kept by ReadOnly, Enabled and focus changes rather than by a single check.
Imports System.Data.SqlClient

Public Class FrmProdServicios

    ''' <summary>
    ''' Runs on every activation, not only the first, so a changed IVA percentage is picked up when
    ''' the user returns to the form. Only the first row's xviva is read; with no row, Read returns
    ''' False and the field access throws, which ends in the message box.
    ''' </summary>
    Private Sub FrmProdServicios_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            Wikonex()
            textauxiliar = "SELECT xviva FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            ' CInt rounds a fractional percentage to an integer, so porceiva always holds a whole
            ' number.
            porceiva = CInt(lectorauxiliar("xviva"))
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    Private Sub FrmProdServicios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Titulos()
        ' Centres the form horizontally in the main MDI window and lifts it 50 pixels above the
        ' vertical centre; the Double from the division is converted back to Integer on
        ' assignment.
        Me.Left = (MdiPrincipal.Width - Me.Width) / 2
        Me.Top = ((MdiPrincipal.Height - Me.Height) / 2) - 50
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub TxtServcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtServcode.KeyPress
        ' Each typed character is upper-cased, so codes are looked up and stored in capitals.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Reset so that a code with no matching row leaves it empty; if several rows match,
            ' the loop keeps the last prdcode.
            veriproducto = String.Empty
            Try
                Wikonex()
                textproducto = "SELECT prdcate, prdcode FROM dbo.tbdsProductos " &
                             "WHERE prdcate='SERVICIOS' AND prdcode=@prdcode"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdcode", TxtServcode.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader
                While lectorproducto.Read
                    veriproducto = CStr(lectorproducto("prdcode"))
                End While
                lectorproducto.Close()
                ' With no match the code is new, so the name field opens for typing. With a match,
                ' Existente is called and the code is cleared, which through TextChanged also
                ' clears and locks the name.
                If veriproducto.Trim Is String.Empty Then
                    TxtServnom.Visible = True
                    TxtServnom.ReadOnly = False
                    TxtServnom.Focus()
                Else
                    Existente()
                    TxtServcode.Clear()
                    TxtServnom.ReadOnly = True
                    TxtServcode.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    Private Sub TxtServcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtServcode.TextChanged
        ' Any edit to the code clears and locks the name again until the new code passes the lookup.
        TxtServnom.Clear()
        TxtServnom.ReadOnly = True
        If TxtServcode.Text.Trim Is String.Empty Then
            TxtServnom.ReadOnly = True
        End If
    End Sub

    Private Sub TxtServnom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtServnom.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDias.Focus()
        End If
    End Sub

    Private Sub TxtDias_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDias.Click, TxtDias.GotFocus
        ' Click and GotFocus both select the whole text, so a typed digit replaces the current
        ' value instead of being added to it.
        TxtDias.SelectionStart = 0
        TxtDias.SelectionLength = TxtDias.TextLength
    End Sub

    Private Sub TxtDias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDias.KeyPress
        ' Only digits, Backspace and Enter pass; any other key calls Numeros and is replaced by
        ' Chr(0), so the box never receives it.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtSerpre.Focus()
            End If
        End If
    End Sub

    Private Sub TxtDias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDias.TextChanged
        ' An emptied box is refilled with 1 and selected, so the day count is never blank when
        ' CSng reads it on accept, and the next digit replaces the default.
        If TxtDias.Text.Trim Is String.Empty Then
            TxtDias.Text = "1"
            TxtDias.SelectionStart = 0
            TxtDias.SelectionLength = TxtDias.TextLength
            TxtDias.Focus()
        End If
    End Sub

    Private Sub TxtSerpre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSerpre.Click, TxtSerpre.GotFocus
        TxtSerpre.SelectionStart = 0
        TxtSerpre.SelectionLength = TxtSerpre.TextLength
    End Sub

    Private Sub TxtSerpre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSerpre.KeyPress
        ' Digits, both decimal separators, Backspace and Enter pass; Enter reformats the text with
        ' Normalizar before focus moves to the minimum price.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtSerpre.Text = Normalizar(TxtSerpre.Text.Trim)
                TxtSermini.Focus()
            End If
        End If
        ' A separator typed when the text already holds the comma is dropped. Otherwise both '.'
        ' and ',' end up as a comma appended to the text. SendKeys only queues its keys, so they
        ' act after this handler returns.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtSerpre.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtSerpre.Text
            longinum = Len(capnumer)
            TxtSerpre.Clear()
            TxtSerpre.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtSerpre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSerpre.TextChanged
        ' The box is refilled with 0,00, the same text the accept handler rejects as a missing
        ' price.
        If TxtSerpre.Text.Trim Is String.Empty Then
            TxtSerpre.Text = "0,00"
            TxtSerpre.SelectionStart = 0
            TxtSerpre.SelectionLength = TxtSerpre.TextLength
            TxtSerpre.Focus()
        End If
    End Sub

    Private Sub TxtSermini_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSermini.Click, TxtSermini.GotFocus
        TxtSermini.SelectionStart = 0
        TxtSermini.SelectionLength = TxtSermini.TextLength
    End Sub

    Private Sub TxtSermini_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSermini.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtSermini.Text = Normalizar(TxtSermini.Text.Trim)
                ' Enter here is the only place that enables the accept button, so the user has to
                ' go through the fields before saving.
                BtnSeraceptar.Enabled = True
                BtnSeraceptar.Focus()
            End If
        End If
        ' Same separator handling as the sale price box, applied to the minimum price.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtSermini.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtSermini.Text
            longinum = Len(capnumer)
            TxtSermini.Clear()
            TxtSermini.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtSermini_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSermini.TextChanged
        If TxtSermini.Text.Trim Is String.Empty Then
            TxtSermini.Text = "0,00"
            TxtSermini.SelectionStart = 0
            TxtSermini.SelectionLength = TxtSermini.TextLength
            TxtSermini.Focus()
        End If
    End Sub


    Private Sub BtnSeraceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSeraceptar.Click
        ' The button and the group are disabled before any check, so a second click cannot save
        ' the same entry twice. A failed check enables the group again so the entry can be
        ' corrected; Registrar comes back with Enter on the minimum price.
        BtnSeraceptar.Enabled = False
        GroupBox6.Enabled = False
        If TxtServcode.Text.Trim Is String.Empty Then
            Blanco()
            GroupBox6.Enabled = True
            Exit Sub
        End If
        If TxtServnom.Text.Trim Is String.Empty Then
            Blanco()
            GroupBox6.Enabled = True
            Exit Sub
        End If
        If TxtSerpre.Text.Trim Is String.Empty Then
            Blanco()
            GroupBox6.Enabled = True
            Exit Sub
        End If
        ' Only the exact text 0,00 counts as zero. That is the value TextChanged and Nuevo write.
        If TxtSerpre.Text = "0,00" Then
            Blanco()
            GroupBox6.Enabled = True
            Exit Sub
        End If
        If TxtSermini.Text.Trim Is String.Empty Then
            Blanco()
            GroupBox6.Enabled = True
            Exit Sub
        End If
        If TxtSermini.Text = "0,00" Then
            Blanco()
            GroupBox6.Enabled = True
            Exit Sub
        End If
        prevensiva = 0
        prevminsiva = 0
        ' Removes IVA from the gross price. The / operator does floating division, so with
        ' porceiva 12 a price of 11,20 becomes 11,20 / 1.12 = 10. Decimal.Parse follows the
        ' current culture, which has to use the comma as decimal separator for text like 11,20.
        prevensiva = Normalizar(Decimal.Parse(TxtSerpre.Text.Trim) / (1 + porceiva / 100))
        prevminsiva = Normalizar(Decimal.Parse(TxtSermini.Text.Trim) / (1 + porceiva / 100))
        preventa = 0
        prevmini = 0
        ' The net values go through Puntos before saving, and only these net prices, not the typed
        ' gross ones, reach Costosystock.
        preventa = Puntos(Decimal.Parse(prevensiva))
        prevmini = Puntos(Decimal.Parse(prevminsiva))
        ' The product row is written before the cost and stock row. Both use the SERVICIOS
        ' category, and dashes or zeros fill the other arguments; the day count is passed as a
        ' Single.
        ProductosA("SERVICIOS", "-"c, TxtServcode.Text.Trim, TxtServnom.Text.Trim, "-", "-", "-", "-", "-", "-", CSng(TxtDias.Text.Trim))
        Costosystock("SERVICIOS", "-", "-"c, TxtServcode.Text.Trim, "0", "0", "0", "0", "0", preventa.Trim, prevmini.Trim, 1, "-")
        Ingresos()
        ' Both answers reset the fields through Nuevo, but only Yes enables the group again. The
        ' accept button stays disabled until Enter is pressed on the minimum price.
        response = MsgBox("¿DESEA INGRESAR OTRO PRODUCTO?", vbYesNo, Titulos() & " - PREGUNTA")
        If response = vbYes Then
            Nuevo()
            GroupBox6.Enabled = True
            TxtServcode.Focus()
        Else
            Nuevo()
            BtnSersalir.Focus()
        End If
    End Sub

    Private Sub BtnSersalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSersalir.Click
        Nuevo()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts every field back to its starting value. Clearing the code last also fires its
    ''' TextChanged handler, which clears and locks the name once more.
    ''' </summary>
    Private Sub Nuevo()
        TxtSerpre.Text = "0,00"
        TxtSermini.Text = "0,00"
        TxtDias.Text = "1"
        TxtServnom.Clear()
        TxtServnom.ReadOnly = True
        TxtServcode.Clear()
    End Sub

End Class
