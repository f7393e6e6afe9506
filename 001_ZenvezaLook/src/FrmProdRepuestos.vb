''' <summary>
''' This form registers a spare part in three steps. First, pressing Enter in the code box looks the
''' code up among products of category REPUESTOS; a new code unlocks the name box, and a known code
''' calls Existente and clears the entry. Next, Enter moves from the name box to the price box.
''' Finally, Enter on the price normalizes it and enables the accept button. Accept validates the
''' fields, disables further input, passes code, name and price to ProductosA and Costosystock, and
''' then asks whether to enter another part.
''' </summary>
Public Class FrmProdRepuestos
    Private Sub FrmProdRepuestos_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.Text = Titulos()

        ' Centers the form on MdiPrincipal, for example width 1000 and form width 600 give Left
        ' 200. Top is then lifted 50 pixels above center.
        Me.Left = (MdiPrincipal.Width - Me.Width) / 2

        Me.Top = (MdiPrincipal.Height - Me.Height) / 2 - 50

        Me.BackgroundImage = Image.FromFile(Base)

        Me.Icon = My.Resources.logo

    End Sub

    Private Sub TxtRepcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRepcode.KeyPress
        '----- PASAR A MAYUSCULAS

        e.KeyChar = UCase(e.KeyChar)

        ' Only Enter starts the lookup; any other key is just uppercased.
        If e.KeyChar = ChrW(13) Then

            e.Handled = True

            ' Reset before the query so that a code with no matching row leaves it empty; with
            ' several rows the loop keeps the last prdcode read.
            veriproducto = String.Empty

            Try

                Wikonex()

                textproducto = "SELECT prdcate, prdcode " _
                             & "FROM dbo.tbdsProductos " _
                             & "WHERE prdcate='REPUESTOS' AND prdcode=@prdcode"

                cmdproducto = Nothing

                cmdproducto = New SqlClient.SqlCommand(textproducto, MainFrame)

                cmdproducto.Parameters.AddWithValue("@prdcode", Me.TxtRepcode.Text.Trim())

                lectorproducto = cmdproducto.ExecuteReader()

                While lectorproducto.Read()

                    veriproducto = lectorproducto.Item("prdcode")

                End While

                lectorproducto.Close()

                ' Empty means no REPUESTOS product has this code, so the name may be typed for a
                ' new part.
                If veriproducto.Trim = String.Empty Then

                    Me.TxtRepnombre.ReadOnly = False

                    Me.TxtRepnombre.Focus()

                Else

                    Existente()

                    Me.TxtRepcode.Clear()

                    Me.TxtRepnombre.ReadOnly = True

                    Me.TxtRepcode.Focus()

                End If

            Catch ex As Exception

                MessageBox.Show(ex.Message)

            Finally

                ' Placed in Finally so Wikclose runs whether the lookup succeeded or threw;
                ' IsDBNull is False for any object that is not DBNull.
                If Not IsDBNull(MainFrame) Then Wikclose()

            End Try

        End If

    End Sub

    Private Sub TxtRepcode_TextChanged(sender As Object, e As EventArgs) Handles TxtRepcode.TextChanged

        ' Any edit to the code clears and locks the name again, so a name can only be typed
        ' after a fresh lookup.
        Me.TxtRepnombre.Clear()

        Me.TxtRepnombre.ReadOnly = True

        If Me.TxtRepcode.Text.Trim = String.Empty Then

            Me.TxtRepnombre.ReadOnly = True

        End If

    End Sub

    Private Sub TxtRepnombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRepnombre.KeyPress
        '----- PASAR A MAYUSCULAS

        e.KeyChar = UCase(e.KeyChar)

        If e.KeyChar = ChrW(13) Then

            e.Handled = True

            Me.TxtRepprecio.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus or click makes the first typed digit replace the current
    ''' value, such as the default "0,00".
    ''' </summary>
    Private Sub TxtRepprecio_GotFocus(sender As Object, e As EventArgs) Handles TxtRepprecio.GotFocus, TxtRepprecio.Click

        Me.TxtRepprecio.SelectionStart = 0

        Me.TxtRepprecio.SelectionLength = TxtRepprecio.TextLength

    End Sub

    Private Sub TxtRepprecio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRepprecio.KeyPress

        ' Keys outside digits, '.', ',', backspace and Enter are dropped by turning KeyChar into a
        ' null character after calling Numeros.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), CStr(e.KeyChar)) = 0 Then

            Numeros()

            e.KeyChar = ChrW(0)

        ElseIf e.KeyChar = ChrW(13) Then

            e.Handled = True

            ' This is the only place in the form that enables BtnRepaceptar, so the price must be
            ' confirmed with Enter before saving.
            Me.TxtRepprecio.Text = Normalizar(Me.TxtRepprecio.Text.Trim)

            Me.BtnRepaceptar.Enabled = True

            Me.BtnRepaceptar.Focus()

        End If

        ' A typed '.' or ',' ends up as a comma at the end of the text, and one typed when the text
        ' already holds the comma is dropped. The queued {BKSP} and {END} run only after this
        ' keystroke is processed.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(Me.TxtRepprecio.Text, ",") > 0 Then e.KeyChar = ChrW(0)

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then

            ' longinum is the full length, so Mid copies the whole text, for example "12" becomes
            ' "12,".
            capnumer = Me.TxtRepprecio.Text

            longinum = Len(capnumer)

            Me.TxtRepprecio.Clear()

            Me.TxtRepprecio.Text = Mid(capnumer, 1, longinum) & ","

            SendKeys.Send("{BKSP}")

            SendKeys.Send("{END}")

            longinum = Nothing

            capnumer = String.Empty

        End If

    End Sub

    Private Sub TxtRepprecio_TextChanged(sender As Object, e As EventArgs) Handles TxtRepprecio.TextChanged

        ' An emptied price box falls back to "0,00" selected, so the price never stays blank.
        If Me.TxtRepprecio.Text.Trim = String.Empty Then

            Me.TxtRepprecio.Text = "0,00"

            Me.TxtRepprecio.SelectionStart = 0

            Me.TxtRepprecio.SelectionLength = TxtRepprecio.TextLength

            Me.TxtRepprecio.Focus()

        End If

    End Sub

    Private Sub BtnRepaceptar_Click(sender As Object, e As EventArgs) Handles BtnRepaceptar.Click

        If Me.TxtRepcode.Text.Trim = String.Empty Then

            Blanco()

            Exit Sub

        End If

        If Me.TxtRepnombre.Text.Trim = String.Empty Then

            Blanco()

            Exit Sub

        End If

        If Me.TxtRepprecio.Text.Trim = String.Empty Then

            Blanco()

            Exit Sub

        End If

        ' The default "0,00" counts as a missing price and is rejected like an empty field.
        If Me.TxtRepprecio.Text = "0,00" Then

            Blanco()

            Exit Sub

        End If

        ' Both are disabled after validation so a second click cannot start another insert while
        ' this one runs.
        Me.BtnRepaceptar.Enabled = False

        Me.GroupBox7.Enabled = False

        ' Decimal.Parse reads the text under the current culture, so the comma format built by
        ' this form parses as a decimal fraction only where the comma is the decimal separator.
        preventa = Puntos(Decimal.Parse(Me.TxtRepprecio.Text.Trim))

        ' The category "REPUESTOS" matches the lookup filter, so a saved code is reported as
        ' existing on its next lookup.
        ProductosA("REPUESTOS", "-"c, Me.TxtRepcode.Text.Trim, Me.TxtRepnombre.Text.Trim, "-", "-", "-", "-", "-", "-", 0)

        Costosystock("REPUESTOS", "-", "-"c, Me.TxtRepcode.Text.Trim, "0", "0", "0", "0", "0", preventa.Trim, "0", 1, "-")

        Ingresos()

        response = MsgBox("¿DESEA INGRESAR OTRO PRODUCTO?", MsgBoxStyle.YesNo, Titulos() & " - PREGUNTA")

        ' Both answers reset the fields, but only Yes re-enables GroupBox7; after No the inputs
        ' stay disabled while the form is open.
        If response = MsgBoxResult.Yes Then

            Me.Nuevo()

            Me.GroupBox7.Enabled = True

            Me.TxtRepcode.Focus()

        Else

            Me.Nuevo()

            Me.BtnRepsalir.Focus()

        End If

    End Sub

    Private Sub BtnRepsalir_Click(sender As Object, e As EventArgs) Handles BtnRepsalir.Click

        Me.Nuevo()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Setting the price and clearing the code also fire their TextChanged handlers, which clear
    ''' and lock the name box again.
    ''' </summary>
    Private Sub Nuevo()

        Me.TxtRepprecio.Text = "0,00"

        Me.TxtRepnombre.Clear()

        Me.TxtRepnombre.ReadOnly = True

        Me.TxtRepcode.Clear()

    End Sub

End Class
