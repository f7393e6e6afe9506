' Registers reading-lens products, category "L. LECTURA", for a "Principal" or "Sucursal"
' location. On first activation the form loads the supplier and brand lists and the VAT percentage
' from the database. The user then checks that a product code is new, adds any missing brand, and
' enters a sale price and a minimum price with a comma as decimal separator. On Accept, both
' prices are divided by one plus the VAT percentage and sent with the other fields to ProductosA
' and Costosystock. Each query is bracketed by Wikonex before it and Wikclose in a Finally block,
' and it runs on the shared mainframe connection with shared command and reader variables.
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class FrmProdLentelec
    ''' <summary>
    ''' Location name set by the option buttons, either "Principal" or "Sucursal". Load sets it to
    ''' empty and it stays empty until one of them is checked; Accept passes it trimmed to
    ''' Costosystock.
    ''' </summary>
    Private optlocal As String
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag makes the lists load once;
    ''' without it the combo items would be added again on every activation.
    ''' </summary>
    Private cargado As Boolean
    ''' <summary>
    ''' Fills the supplier combo with prvemp values and the brand combo with tbdsProdDetalle names
    ''' of category LLT and code MRK, both sorted by the query. It then stores the VAT percentage in
    ''' porceiva for the net-price division at Accept.
    ''' </summary>
    Private Sub FrmProdLentelec_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If cargado Then Exit Sub
        cargado = True
        Try
            Wikonex()
            textprovee = "SELECT prvemp FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            lectorprovee = cmdprovee.ExecuteReader
            While lectorprovee.Read
                CmbLenlprove.Items.Add(lectorprovee.Item("prvemp"))
            End While
            lectorprovee.Close()
            textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LLT' AND prdcode='MRK' ORDER BY prdnombre"
            cmdfindmark = Nothing
            cmdfindmark = New SqlCommand(textfindmark, mainframe)
            lectorfindmark = cmdfindmark.ExecuteReader
            While lectorfindmark.Read
                CmbLenlmarca.Items.Add(lectorfindmark.Item("prdnombre"))
            End While
            lectorfindmark.Close()
            textauxiliar = "SELECT xviva FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            ' Only the first row of tbdsCadenas is used; if the table has no rows, Read returns
            ' False, the Item access throws, and the Catch shows the message.
            lectorauxiliar.Read()
            porceiva = lectorauxiliar.Item("xviva")
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub
    Private Sub FrmProdLentelec_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        ' Centres the form inside MdiPrincipal, then raises it 50 pixels above the vertical
        ' centre.
        Left = (MdiPrincipal.Width - Width) / 2
        Top = ((MdiPrincipal.Height - Height) / 2) - 50
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        optlocal = String.Empty

        Buscallectura(TxtLenldise)
    End Sub
    Private Sub TxtLenlcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenlcode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Enter looks up the typed code among reading-lens products. veriproducto is cleared first
        ' so a result from an earlier lookup cannot count.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            veriproducto = String.Empty
            Try
                Wikonex()
                textproducto = "SELECT prdcate, prdcode FROM dbo.tbdsProductos WHERE prdcate='L. LECTURA' AND prdcode=@prdcode"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdcode", TxtLenlcode.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader
                While lectorproducto.Read
                    veriproducto = lectorproducto.Item("prdcode")
                End While
                lectorproducto.Close()
                ' No matching row means the code is new, so the design field is shown and unlocked
                ' for typing. A match calls Existente, clears the code and keeps the design field
                ' locked.
                If veriproducto.Trim = String.Empty Then
                    TxtLenldise.Visible = True
                    TxtLenldise.ReadOnly = False
                    TxtLenldise.Focus()
                Else
                    Existente()
                    TxtLenlcode.Clear()
                    TxtLenldise.ReadOnly = True
                    TxtLenlcode.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try


        End If
    End Sub
    Private Sub TxtLenlcode_TextChanged(sender As Object, e As EventArgs) Handles TxtLenlcode.TextChanged
        ' Any edit to the code clears and locks the design field until the new code passes the lookup.
        TxtLenldise.Clear()
        TxtLenldise.ReadOnly = True
        If TxtLenlcode.Text.Trim = String.Empty Then
            TxtLenldise.ReadOnly = True
        End If
    End Sub
    Private Sub TxtLenldise_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenldise.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    ''' <summary>
    ''' Selecting the whole text on click or focus lets the next keystrokes replace the brand
    ''' instead of appending to it.
    ''' </summary>
    Private Sub TxtLenlmarca_GotFocus(sender As Object, e As EventArgs) Handles TxtLenlmarca.Click, TxtLenlmarca.GotFocus
        TxtLenlmarca.SelectionStart = 0
        TxtLenlmarca.SelectionLength = TxtLenlmarca.TextLength
    End Sub
    Private Sub TxtLenlmarca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenlmarca.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnLenlmarca.Focus()
        End If
    End Sub
    Private Sub TxtLenlmarca_TextChanged(sender As Object, e As EventArgs) Handles TxtLenlmarca.TextChanged
        If TxtLenlmarca.Text.Trim <> String.Empty Then
            BtnLenlmarca.Enabled = True
        Else
            BtnLenlmarca.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Adds a brand only if no LLT/MRK row has that exact name. An existing name calls Existente
    ''' and returns. A new one is inserted, and the combo is refilled so the brand appears in sorted
    ''' position.
    ''' </summary>
    Private Sub BtnLenlmarca_Click(sender As Object, e As EventArgs) Handles BtnLenlmarca.Click
        ' The button stays disabled afterwards; TxtLenlmarca_TextChanged enables it again only
        ' when the brand text is edited to something non-blank.
        BtnLenlmarca.Enabled = False
        buscador = String.Empty
        Try
            Wikonex()
            textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LLT' AND prdcode='MRK' AND prdnombre=@prdnombre"
            cmdfindmark = Nothing
            cmdfindmark = New SqlCommand(textfindmark, mainframe)
            cmdfindmark.Parameters.AddWithValue("@prdnombre", TxtLenlmarca.Text.Trim)
            lectorfindmark = cmdfindmark.ExecuteReader
            While lectorfindmark.Read
                buscador = lectorfindmark.Item("prdnombre")
            End While
            lectorfindmark.Close()
            If buscador.Trim <> String.Empty Then
                Existente()
                TxtLenlmarca.Focus()
                ' Exit Sub inside the Try still runs the Finally, so Wikclose is called on this
                ' path too.
                Exit Sub
            End If
            If buscador.Trim = String.Empty Then
                textproducto = "INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('LLT','MRK',@prdnombre)"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdnombre", TxtLenlmarca.Text.Trim)
                cmdproducto.ExecuteNonQuery()
                Ingresos()
                ' Clearing the text fires TxtLenlmarca_TextChanged with empty text, which keeps
                ' the button disabled.
                TxtLenlmarca.Clear()
                CmbLenlmarca.Items.Clear()
                textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LLT' AND prdcode='MRK' ORDER BY prdnombre"
                cmdfindmark = Nothing
                cmdfindmark = New SqlCommand(textfindmark, mainframe)
                lectorfindmark = cmdfindmark.ExecuteReader
                While lectorfindmark.Read
                    CmbLenlmarca.Items.Add(lectorfindmark.Item("prdnombre"))
                End While
                lectorfindmark.Close()
                CmbLenlmarca.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the chosen supplier name to its prvcod in findprove, which Accept passes to
    ''' ProductosA. findprove is reset first, so a name with no row leaves it empty; if several rows
    ''' share the name, the last one read wins.
    ''' </summary>
    Private Sub CmbLenlprove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbLenlprove.SelectedIndexChanged
        If CmbLenlprove.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                findprove = String.Empty
                textprovee = "SELECT prvemp, prvcod FROM dbo.tbdsProvee WHERE prvemp=@prvemp"
                cmdprovee = Nothing
                cmdprovee = New SqlCommand(textprovee, mainframe)
                cmdprovee.Parameters.AddWithValue("@prvemp", CmbLenlprove.Text.Trim)
                lectorprovee = cmdprovee.ExecuteReader
                While lectorprovee.Read
                    findprove = lectorprovee.Item("prvcod")
                End While
                lectorprovee.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then
                    Wikclose()
                End If
            End Try
            TxtLenlprecio.Focus()
        End If
    End Sub

    Private Sub TxtLenlprecio_GotFocus(sender As Object, e As EventArgs) Handles TxtLenlprecio.Click, TxtLenlprecio.GotFocus
        TxtLenlprecio.SelectionStart = 0
        TxtLenlprecio.SelectionLength = TxtLenlprecio.TextLength
    End Sub
    Private Sub TxtLenlprecio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenlprecio.KeyPress
        ' Only digits, '.', ',', Backspace and Enter pass. Any other key calls Numeros and has its
        ' character blanked.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Enter runs the text through Normalizar before moving on to the minimum price.
                TxtLenlprecio.Text = Normalizar(TxtLenlprecio.Text.Trim)
                TxtLenlmini.Focus()
            End If
        End If
        ' A separator typed when the text already holds the comma is dropped.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtLenlprecio.Text, ",") > 0 Then e.KeyChar = ""
        ' A '.' or ',' becomes a comma appended to the text. Setting Text puts the caret at the
        ' start, so the key is inserted there. The queued Backspace removes it and End moves the
        ' caret back. For example, "12" plus '.' ends as "12,".
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtLenlprecio.Text
            longinum = Len(capnumer)
            ' This Clear passes through TxtLenlprecio_TextChanged with empty text, which also sets
            ' the minimum price to "0,00" before the next line restores the sale price.
            TxtLenlprecio.Clear()
            TxtLenlprecio.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub
    Private Sub TxtLenlprecio_TextChanged(sender As Object, e As EventArgs) Handles TxtLenlprecio.TextChanged
        ' Empty text is replaced by "0,00", the same value Nuevo uses and that Accept rejects. The
        ' minimum price is reset as well, and the text is selected so the next digits overwrite
        ' it.
        If TxtLenlprecio.Text.Trim = String.Empty Then
            TxtLenlprecio.Text = "0,00"
            TxtLenlmini.Text = "0,00"
            TxtLenlprecio.SelectionStart = 0
            TxtLenlprecio.SelectionLength = TxtLenlprecio.TextLength
            TxtLenlprecio.Focus()
        End If
    End Sub
    Private Sub TxtLenlmini_GotFocus(sender As Object, e As EventArgs) Handles TxtLenlmini.Click, TxtLenlmini.GotFocus
        TxtLenlmini.SelectionStart = 0
        TxtLenlmini.SelectionLength = TxtLenlmini.TextLength

    End Sub
    ''' <summary>
    ''' Same filtering and comma handling as the sale price. Here Enter also enables Accept, which
    ''' is the only place in this form that turns it back on after a failed check.
    ''' </summary>
    Private Sub TxtLenlmini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenlmini.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtLenlmini.Text = Normalizar(TxtLenlmini.Text.Trim)
                BtnLenlaceptar.Enabled = True
                BtnLenlaceptar.Focus()
            End If
        End If
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtLenlmini.Text, ",") > 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtLenlmini.Text
            longinum = Len(capnumer)
            TxtLenlmini.Clear()
            TxtLenlmini.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub
    Private Sub TxtLenlmini_TextChanged(sender As Object, e As EventArgs) Handles TxtLenlmini.TextChanged
        ' Unlike the sale-price handler, this only resets its own field.
        If TxtLenlmini.Text.Trim = String.Empty Then
            TxtLenlmini.Text = "0,00"
            TxtLenlmini.SelectionStart = 0
            TxtLenlmini.SelectionLength = TxtLenlmini.TextLength
            TxtLenlmini.Focus()
        End If
    End Sub
    Private Sub BtnLenlaceptar_Click(sender As Object, e As EventArgs) Handles BtnLenlaceptar.Click
        ' A failed check enables the group again so the entry can be corrected; Registrar comes
        ' back with Enter on the minimum price.
        BtnLenlaceptar.Enabled = False
        GroupBox3.Enabled = False
        If TxtLenlcode.Text.Trim = String.Empty Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        If TxtLenldise.Text.Trim = String.Empty Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        If CmbLenlmarca.Text.Trim = String.Empty Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        If CmbLenlprove.Text.Trim = String.Empty Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        If TxtLenlprecio.Text.Trim = String.Empty Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        ' The zero check compares the exact text "0,00", which is what Nuevo and the TextChanged
        ' handlers write.
        If TxtLenlprecio.Text = "0,00" Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        If TxtLenlmini.Text.Trim = String.Empty Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        If TxtLenlmini.Text = "0,00" Then
            Blanco()
            GroupBox3.Enabled = True
            Exit Sub
        End If
        prevensiva = 0
        prevminsiva = 0
        ' The net price is the gross price divided by one plus the VAT rate. For example, porceiva
        ' 12 and "11,20" give 11.20 / 1.12 = 10.00. Decimal.Parse uses the current culture, so
        ' "11,20" reads as eleven point two only where the comma is the decimal separator.
        prevensiva = Normalizar(Decimal.Parse(TxtLenlprecio.Text.Trim) / (1 + (porceiva / 100)))
        prevminsiva = Normalizar(Decimal.Parse(TxtLenlmini.Text.Trim) / (1 + (porceiva / 100)))
        preventa = CStr(0)
        prevmini = CStr(0)
        ' The normalised net prices are converted back to strings and passed through Puntos before
        ' being sent to Costosystock.
        preventa = Puntos(CStr(Decimal.Parse(prevensiva)))
        prevmini = Puntos(CStr(Decimal.Parse(prevminsiva)))
        ' The product row takes the code, design, brand and the supplier code found by
        ' CmbLenlprove_SelectedIndexChanged; "-" and 0 fill the fields this form does not collect.
        ProductosA("L. LECTURA", "-"c, TxtLenlcode.Text.Trim(), TxtLenldise.Text.Trim, CmbLenlmarca.Text.Trim(), "-", "-", "-", findprove.Trim, "-", CSng(0))
        ' The quantity is converted with CInt. TxtCantidad_TextChanged puts "1" in an empty box,
        ' so a blank quantity is recorded as 1.
        Costosystock("L. LECTURA", "-", CmbLenlmarca.Text.Trim, TxtLenlcode.Text.Trim, "0", "0", "0", "0", "0", preventa.Trim(), prevmini.Trim(), CInt(TxtCantidad.Text.Trim), optlocal.Trim)
        Ingresos()
        response = MsgBox("¿DESEA INGRESAR OTRO PRODUCTO?", vbYesNo, Titulos() & _
                                  " - PREGUNTA")
        ' Either answer clears the entry with Nuevo. Yes re-enables the group for another code; No
        ' moves focus to the exit button.
        If response = vbYes Then
            Nuevo()
            GroupBox3.Enabled = True
            TxtLenlcode.Focus()
            Exit Sub
        End If
        Nuevo()
        BtnLenlsalir.Focus()
    End Sub

    Private Sub BtnLenlsalir_Click(sender As Object, e As EventArgs) Handles BtnLenlsalir.Click
        Nuevo()
        Close()
    End Sub
    ''' <summary>
    ''' Clears the product fields back to their starting values. The quantity and the chosen
    ''' location are not reset, so they carry over to the next product. Clearing the code also fires
    ''' TxtLenlcode_TextChanged, which clears and locks the design field again.
    ''' </summary>
    Private Sub Nuevo()
        TxtLenlmini.Text = "0,00"
        TxtLenlprecio.Text = "0,00"
        CmbLenlprove.SelectedIndex = -1
        CmbLenlmarca.SelectedIndex = -1
        TxtLenldise.Clear()
        TxtLenldise.ReadOnly = True
        TxtLenlcode.Clear()
    End Sub


    Private Sub TxtCantidad_GotFocus(sender As Object, e As EventArgs) Handles TxtCantidad.Click, TxtCantidad.GotFocus
        TxtCantidad.SelectionStart = 0
        TxtCantidad.SelectionLength = TxtCantidad.TextLength
    End Sub

    Private Sub TxtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCantidad.KeyPress
        ' Quantity accepts digits only, with no separators. Enter moves on to the sale price.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtLenlprecio.Focus()
        End If
    End Sub
    Private Sub TxtCantidad_TextChanged(sender As Object, e As EventArgs) Handles TxtCantidad.TextChanged
        If TxtCantidad.Text.Trim = String.Empty Then
            TxtCantidad.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Choosing either location records its name in optlocal and enables the entry group.
    ''' </summary>
    Private Sub OptPrin_CheckedChanged(sender As Object, e As EventArgs) Handles OptPrin.CheckedChanged
        If OptPrin.Checked = True Then
            optlocal = "Principal"
            GroupBox3.Enabled = True
        End If
    End Sub

    Private Sub OptSsal_CheckedChanged(sender As Object, e As EventArgs) Handles OptSsal.CheckedChanged
        If OptSsal.Checked = True Then
            optlocal = "Sucursal"
            GroupBox3.Enabled = True
        End If
    End Sub
End Class
