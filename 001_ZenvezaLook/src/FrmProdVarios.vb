''' <summary>
''' Registers products of the VARIOS category, each with a sale price, a minimum price, a quantity
''' and a deposit. Each time the form is activated it reads the VAT percentage into porceiva.
''' Picking a deposit sets optlocal and enables GroupBox8. The code is then checked against
''' tbdsProductos, and Enter moves the user through name, price and minimum price.
''' BtnVaraceptar_Click removes VAT from both prices and saves them through ProductosA, Costosystock
''' and Ingresos, using the shared connection mainframe opened by Wikonex and closed by Wikclose.
''' </summary>
Public Class FrmProdVarios
    '-----VARIABLE PARA GUARDAR EL DEPOSITO DONDE SE INGRESA EL PRODUCTO---------------------------
    Dim optlocal As String
    '------------------------------------------------------------------------------------------
    Private Sub FrmProdVarios_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' This runs on every activation, not only on load, so porceiva is read again each time the
        ' form regains focus. The result of Read is not checked, so if tbdsCadenas has no row,
        ' Item throws and the message box shows the error.
        Try
            Wikonex()
            textauxiliar = "SELECT xviva FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()
            lectorauxiliar.Read()
            ' BtnVaraceptar_Click reads porceiva, dividing each entered price by 1 + porceiva /
            ' 100.
            porceiva = lectorauxiliar.Item("xviva")
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' Wikclose runs here whenever mainframe is not DBNull, which includes right after the
            ' Catch block has already called it.
            If IsDBNull(mainframe) Then
            Else
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The form is centred on MdiPrincipal and raised 50 pixels. optlocal stays empty until a
    ''' deposit option is chosen.
    ''' </summary>
    Private Sub FrmProdVarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        Left = (MdiPrincipal.Width - Width) / 2
        Top = ((MdiPrincipal.Height - Height) / 2) - 50
        BackgroundImage = Image.FromFile(Base)
        Icon = My.Resources.logo
        '-----VARIABLE PARA GUARDAR EL DEPOSITO DONDE SE INGRESA EL PRODUCTO---------------------------
        optlocal = String.Empty
        '----------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Choosing a deposit is what enables GroupBox8. A CheckedChanged that unchecks an option does
    ''' nothing, because the newly checked option's handler sets its own value.
    ''' </summary>
    Private Sub OptPrin_CheckedChanged(sender As Object, e As EventArgs) Handles OptPrin.CheckedChanged
        If OptPrin.Checked = True Then
            optlocal = "Principal"
            GroupBox8.Enabled = True
        End If
    End Sub

    Private Sub OptSsal_CheckedChanged(sender As Object, e As EventArgs) Handles OptSsal.CheckedChanged
        If OptSsal.Checked = True Then
            optlocal = "Sucursal"
            GroupBox8.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keys are turned to upper case, so codes are typed in capitals. veriproducto is emptied
    ''' before the lookup so a value from an earlier search cannot mark a new code as existing.
    ''' </summary>
    Private Sub TxtVarcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVarcode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            veriproducto = String.Empty
            Try
                Wikonex()
                textproducto = "SELECT prdcate, prdcode FROM dbo.tbdsProductos WHERE prdcate='VARIOS' AND prdcode=@prdcode"
                cmdproducto = Nothing
                cmdproducto = New SqlClient.SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdcode", TxtVarcode.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader()
                ' The loop keeps the last prdcode it reads; when no row matches, veriproducto
                ' stays empty.
                While (lectorproducto.Read)
                    veriproducto = lectorproducto.Item("prdcode")
                End While
                lectorproducto.Close()
                ' An empty result means the code is new, so the name box is shown and unlocked.
                ' Otherwise Existente runs and the code is cleared, and that clear fires
                ' TxtVarcode_TextChanged, which clears and locks the name.
                If veriproducto.Trim = String.Empty Then
                    TxtVarnom.Visible = True
                    TxtVarnom.ReadOnly = False
                    TxtVarnom.Focus()
                Else
                    Existente()
                    TxtVarcode.Clear()
                    TxtVarnom.ReadOnly = True
                    TxtVarcode.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If IsDBNull(mainframe) Then
                Else
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub TxtVarcode_TextChanged(sender As Object, e As EventArgs) Handles TxtVarcode.TextChanged
        ' Any edit to the code clears and locks the name again until the new code passes the lookup.
        TxtVarnom.Clear()
        TxtVarnom.ReadOnly = True
        If TxtVarcode.Text.Trim = String.Empty Then
            TxtVarnom.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Enter jumps straight to the price, so TxtCantidad keeps its current value unless the user
    ''' goes to it.
    ''' </summary>
    Private Sub TxtVarnom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVarnom.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtVarprec.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus or click makes typing replace the "0,00" default.
    ''' </summary>
    Private Sub TxtVarprec_GotFocus(sender As Object, e As EventArgs) Handles TxtVarprec.GotFocus, TxtVarprec.Click
        TxtVarprec.SelectionStart = 0
        TxtVarprec.SelectionLength = TxtVarprec.TextLength
    End Sub

    Private Sub TxtVarprec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVarprec.KeyPress
        ' Only digits, '.', ',', backspace and Enter are allowed. Any other key calls Numeros and
        ' is replaced with Chr(0).
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtVarprec.Text = Normalizar(TxtVarprec.Text.Trim)
            TxtVarmini.Focus()
        End If
        ' Both '.' (46) and ',' (44) end up as a comma, and one typed when the text already holds
        ' the comma is dropped. Decimal text in this form always uses the comma, like its "0,00"
        ' defaults.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtVarprec.Text, ",") > 0 Then e.KeyChar = Chr(0)
        ' Setting Text moves the caret to the start, so the typed key still lands there. The
        ' queued Backspace removes it and End puts the caret after the comma: "12" plus '.' ends
        ' as "12,".
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtVarprec.Text
            longinum = Len(capnumer)
            TxtVarprec.Clear()
            TxtVarprec.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' A cleared box gets "0,00" back, already selected. BtnVaraceptar_Click then sees "0,00"
    ''' instead of a blank and rejects it in the same way.
    ''' </summary>
    Private Sub TxtVarprec_TextChanged(sender As Object, e As EventArgs) Handles TxtVarprec.TextChanged
        If TxtVarprec.Text.Trim = String.Empty Then
            TxtVarprec.Text = "0,00"
            TxtVarprec.SelectionStart = 0
            TxtVarprec.SelectionLength = TxtVarprec.TextLength
            TxtVarprec.Focus()
        End If
    End Sub

    Private Sub TxtVarmini_GotFocus(sender As Object, e As EventArgs) Handles TxtVarmini.GotFocus, TxtVarmini.Click
        TxtVarmini.SelectionStart = 0
        TxtVarmini.SelectionLength = TxtVarmini.TextLength
    End Sub

    ''' <summary>
    ''' This uses the same filter and comma handling as the price box. Enter here is the only step
    ''' in this form that enables BtnVaraceptar.
    ''' </summary>
    Private Sub TxtVarmini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVarmini.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtVarmini.Text = Normalizar(TxtVarmini.Text.Trim)
            BtnVaraceptar.Enabled = True
            BtnVaraceptar.Focus()
        End If
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtVarmini.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtVarmini.Text
            longinum = Len(capnumer)
            TxtVarmini.Clear()
            TxtVarmini.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtVarmini_TextChanged(sender As Object, e As EventArgs) Handles TxtVarmini.TextChanged
        If TxtVarmini.Text.Trim = String.Empty Then
            TxtVarmini.Text = "0,00"
            TxtVarmini.SelectionStart = 0
            TxtVarmini.SelectionLength = TxtVarmini.TextLength
            TxtVarmini.Focus()
        End If
    End Sub

    Private Sub BtnVaraceptar_Click(sender As Object, e As EventArgs) Handles BtnVaraceptar.Click
        ' The button and detail group are disabled before validation, so a second click cannot
        ' register the product twice. A failed check enables the group again so the entry can be
        ' corrected; Registrar comes back with Enter on the minimum price. After a save only Yes
        ' below enables the group again.
        BtnVaraceptar.Enabled = False
        GroupBox8.Enabled = False
        If TxtVarcode.Text.Trim = String.Empty Then
            Blanco()
            GroupBox8.Enabled = True
            Exit Sub
        End If
        If TxtVarnom.Text.Trim = String.Empty Then
            Blanco()
            GroupBox8.Enabled = True
            Exit Sub
        End If
        If TxtVarprec.Text.Trim = String.Empty Then
            Blanco()
            GroupBox8.Enabled = True
            Exit Sub
        ElseIf TxtVarprec.Text = "0,00" Then
            Blanco()
            GroupBox8.Enabled = True
            Exit Sub
        End If
        If TxtVarmini.Text.Trim = String.Empty Then
            Blanco()
            GroupBox8.Enabled = True
            Exit Sub
        ElseIf TxtVarmini.Text = "0,00" Then
            Blanco()
            GroupBox8.Enabled = True
            Exit Sub
        End If

        '-----CALCULO DE LOS PRECIOS SIN IVA--------------------
        prevensiva = 0
        prevminsiva = 0
        ' The gross price is turned into a net price: with porceiva 21, "121,00" gives 121 / 1,21
        ' = 100. Decimal.Parse uses the current culture, so the comma is read as the decimal
        ' separator only under a culture that uses one.
        prevensiva = Normalizar(Decimal.Parse(TxtVarprec.Text.Trim) / (1 + (porceiva / 100)))
        prevminsiva = Normalizar(Decimal.Parse(TxtVarmini.Text.Trim) / (1 + (porceiva / 100)))
        '------------------------------------------------------
        preventa = 0
        prevmini = 0
        ' The Puntos results are trimmed and passed to Costosystock as text.
        preventa = Puntos(Decimal.Parse(prevensiva))
        prevmini = Puntos(Decimal.Parse(prevminsiva))
        ' The product row is written first, with "-" and 0 as fillers. Costosystock then writes
        ' the net prices, the TxtCantidad quantity and the deposit held in optlocal.
        ProductosA("VARIOS", "-", TxtVarcode.Text.Trim, TxtVarnom.Text.Trim, "-", "-", "-", "-", "-", "-", 0)
        Costosystock("VARIOS", "-", "-", TxtVarcode.Text.Trim, "0", "0", "0", "0", "0", preventa.Trim, prevmini.Trim, TxtCantidad.Text.Trim, optlocal.Trim)
        Ingresos()
        response = MsgBox("¿DESEA INGRESAR OTRO PRODUCTO?", MsgBoxStyle.YesNo, Titulos() & " - PREGUNTA")
        If response = MsgBoxResult.Yes Then
            Nuevo()
            GroupBox8.Enabled = True
            TxtVarcode.Focus()
        Else
            ' After No, GroupBox8 stays disabled; it is enabled again only by a CheckedChanged on
            ' a deposit option.
            Nuevo()
            BtnVarsalir.Focus()
        End If
    End Sub

    Private Sub BtnVarsalir_Click(sender As Object, e As EventArgs) Handles BtnVarsalir.Click
        Nuevo()
        Close()
    End Sub

    ''' <summary>
    ''' Price and minimum go back to "0,00", and clearing the code also clears the name through its
    ''' TextChanged handler. TxtCantidad and optlocal are kept, so the next product reuses the same
    ''' quantity and deposit.
    ''' </summary>
    Private Sub Nuevo()
        TxtVarprec.Text = "0,00"
        TxtVarmini.Text = "0,00"
        TxtVarnom.Clear()
        TxtVarnom.ReadOnly = True
        TxtVarcode.Clear()
    End Sub

    Private Sub TxtCantidad_GotFocus(sender As Object, e As EventArgs) Handles TxtCantidad.GotFocus, TxtCantidad.Click
        TxtCantidad.SelectionStart = 0
        TxtCantidad.SelectionLength = TxtCantidad.TextLength
    End Sub

    Private Sub TxtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCantidad.KeyPress
        ' Digits only, with no separator, so quantities are whole numbers.
        If InStr(1, "0123456789" & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtVarprec.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An emptied quantity becomes "1", so Costosystock never receives a blank quantity from this
    ''' box.
    ''' </summary>
    Private Sub TxtCantidad_TextChanged(sender As Object, e As EventArgs) Handles TxtCantidad.TextChanged
        If TxtCantidad.Text.Trim = String.Empty Then
            TxtCantidad.Text = "1"
        End If
    End Sub
End Class
