' Records contact lens products: a code is first checked against dbo.tbdsProductos, brand, color
' and type names come from dbo.tbdsProdDetalle rows with prdcate 'LCT', and the supplier comes
' from dbo.tbdsProvee. Shared variables carry state between handlers: porceiva is read on
' activation, findprove on supplier selection, and both are used at save time. Enter moves focus
' down a fixed chain of boxes that ends at the save button. The save validates the required
' fields, strips VAT from the prices, calls ProductosB and Costosystock, and then runs three
' stored procedures on mainframe.
Imports System.Data.SqlClient
Imports RestSharp
Imports RestSharp.Authenticators
Imports LibreriaFacturacionElectronica
Public Class FrmProdLentecon

    ''' <summary>
    ''' Activated is raised each time the form becomes active again, so each loop adds only the
    ''' names its combo box does not hold yet, and a chosen item stays selected. Each reader must
    ''' be closed before the next ExecuteReader on the same connection.
    ''' </summary>
    Private Sub FrmProdLentecon_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Try
            ' Each query in this handler runs on mainframe between this Wikonex call and the
            ' Wikclose in Finally.
            Wikonex()
            textprovee = "SELECT prvemp FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            lectorprovee = cmdprovee.ExecuteReader
            Do While lectorprovee.Read
                ' Items.Contains compares the field value itself, so a name that appears twice in
                ' the table, or is already in the list from an earlier activation, is added only
                ' once.
                If Not CmbLencprove.Items.Contains(lectorprovee("prvemp")) Then CmbLencprove.Items.Add(lectorprovee("prvemp"))
            Loop
            lectorprovee.Close()
            'BUSCA LAS MARCAS
            textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='MRK' ORDER BY prdnombre"
            cmdfindmark = Nothing
            cmdfindmark = New SqlCommand(textfindmark, mainframe)
            lectorfindmark = cmdfindmark.ExecuteReader
            Do While lectorfindmark.Read
                If Not CmbLencmarca.Items.Contains(lectorfindmark("prdnombre")) Then CmbLencmarca.Items.Add(lectorfindmark("prdnombre"))
            Loop
            lectorfindmark.Close()
            'BUSCA LOS COLORES
            textfindcolor = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='CLR' ORDER BY prdnombre"
            cmdfindcolor = Nothing
            cmdfindcolor = New SqlCommand(textfindcolor, mainframe)
            lectorfindcolor = cmdfindcolor.ExecuteReader
            Do While lectorfindcolor.Read
                If Not CmbLenccolor.Items.Contains(lectorfindcolor("prdnombre")) Then CmbLenccolor.Items.Add(lectorfindcolor("prdnombre"))
            Loop
            lectorfindcolor.Close()
            'BUSCA LOS TIPOS
            textfindcolor = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='TPO' ORDER BY prdnombre"
            cmdfindcolor = Nothing
            cmdfindcolor = New SqlCommand(textfindcolor, mainframe)
            lectorfindcolor = cmdfindcolor.ExecuteReader
            Do While lectorfindcolor.Read
                If Not CmbLentipo.Items.Contains(lectorfindcolor("prdnombre")) Then CmbLentipo.Items.Add(lectorfindcolor("prdnombre"))
            Loop
            lectorfindcolor.Close()
            'BUSCA EL PORCENTAJE DE IVA
            textauxiliar = "SELECT xviva FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            ' The result of Read is not checked and only the first row of dbo.tbdsCadenas is used.
            ' If the table is empty, reading xviva throws and the Catch shows the message.
            lectorauxiliar.Read()
            ' porceiva must be loaded here before any save, because BtnLencaceptar_Click divides
            ' both prices by 1 + porceiva/100.
            porceiva = lectorauxiliar("xviva")
            lectorauxiliar.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' IsDBNull is False for any connection object, so Wikclose runs after success and
            ' again after the Catch has already called it.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmProdLentecon_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Titulos()
        ' Centers the form horizontally inside MdiPrincipal. For example, an MDI width of 1200 and
        ' a form width of 800 give Left = 200. Top is then raised 50 pixels above the vertical
        ' center.
        Me.Left = (MdiPrincipal.Width - Me.Width) / 2
        Me.Top = ((MdiPrincipal.Height - Me.Height) / 2) - 50
        ' Base() must name a readable image file. Image.FromFile throws otherwise, and this
        ' handler has no Try.
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        Buscalcontacto(TxtLencdiseno)
    End Sub
    Private Sub TxtLenccode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenccode.KeyPress
        ' UCase uppercases each typed letter before the box receives it, so codes are stored in
        ' uppercase.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            ' Cleared before each lookup so that a code found on an earlier Enter cannot make a
            ' new, unknown code look existing.
            veriproducto = String.Empty
            Try
                Wikonex()
                textproducto = "SELECT prdcate, prdcode FROM dbo.tbdsProductos WHERE prdcate='L. CONTACTO' AND prdcode=@prdcode"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdcode", TxtLenccode.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader
                ' Any matching row leaves veriproducto non-empty. With several rows, the last
                ' prdcode read is kept.
                Do While lectorproducto.Read
                    veriproducto = lectorproducto("prdcode")
                Loop
                lectorproducto.Close()
                ' An unknown code unlocks the design box for a new product. A known one calls
                ' Existente and clears the code, which through TxtLenccode_TextChanged also clears
                ' and locks the design.
                If veriproducto.Trim = String.Empty Then
                    TxtLencdiseno.Visible = True
                    TxtLencdiseno.ReadOnly = False
                    TxtLencdiseno.Focus()
                Else
                    Existente()
                    TxtLenccode.Clear()
                    TxtLencdiseno.ReadOnly = True
                    TxtLenccode.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    Private Sub TxtLenccode_TextChanged(sender As Object, e As EventArgs) Handles TxtLenccode.TextChanged
        ' Any edit to the code clears and locks the design again until the new code passes the lookup.
        TxtLencdiseno.Clear()
        TxtLencdiseno.ReadOnly = True
        If TxtLenccode.Text.Trim = String.Empty Then
            TxtLencdiseno.ReadOnly = True
        End If
    End Sub

    Private Sub TxtLencdiseno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLencdiseno.KeyPress
        ' Keeps the design name in uppercase as it is typed.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Wired to both GotFocus and Click, so the whole brand text is selected and the next keystroke
    ''' replaces it.
    ''' </summary>
    Private Sub TxtLencmarca_GotFocus(sender As Object, e As EventArgs) Handles TxtLencmarca.GotFocus, TxtLencmarca.Click
        TxtLencmarca.SelectionStart = 0
        TxtLencmarca.SelectionLength = TxtLencmarca.TextLength
    End Sub
    Private Sub TxtLencmarca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLencmarca.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Setting Handled stops Enter from reaching the box, and focus moves to the brand button
        ' so a second Enter clicks it.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            BtnLencmarca.Focus()
        End If
    End Sub
    Private Sub TxtLencmarca_TextChanged(sender As Object, e As EventArgs) Handles TxtLencmarca.TextChanged
        ' The add-brand button is usable only while the box holds non-blank text.
        If TxtLencmarca.Text.Trim <> String.Empty Then
            BtnLencmarca.Enabled = True
        Else
            BtnLencmarca.Enabled = False
        End If
    End Sub
    Private Sub BtnLencmarca_Click(sender As Object, e As EventArgs) Handles BtnLencmarca.Click
        ' The button is disabled before any database work so that a second click cannot start
        ' another insert. Editing the text enables it again through TxtLencmarca_TextChanged.
        BtnLencmarca.Enabled = False
        ' Reset so that a brand found by an earlier click cannot block this insert.
        buscador = String.Empty
        Try
            Wikonex()
            'BUSCA SI YA EXISTE LA MARCA ANTES DE GRABAR
            textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='MRK' AND prdnombre=@prdnombre"
            cmdfindmark = Nothing
            cmdfindmark = New SqlCommand(textfindmark, mainframe)
            cmdfindmark.Parameters.AddWithValue("@prdnombre", TxtLencmarca.Text.Trim)
            lectorfindmark = cmdfindmark.ExecuteReader
            Do While lectorfindmark.Read
                buscador = lectorfindmark("prdnombre")
            Loop
            lectorfindmark.Close()

            ' A non-empty buscador means the name is already stored under 'LCT'/'MRK', so nothing
            ' is inserted and Existente is called instead.
            If buscador.Trim <> String.Empty Then
                Existente()
                TxtLencmarca.Focus()
            Else
                If buscador = String.Empty Then
                    textproducto = "INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('LCT','MRK',@prdnombre)"
                    cmdproducto = Nothing
                    cmdproducto = New SqlCommand(textproducto, mainframe)
                    cmdproducto.Parameters.AddWithValue("@prdnombre", TxtLencmarca.Text.Trim)
                    cmdproducto.ExecuteNonQuery()
                    Ingresos()
                    ' Clearing the text also disables the button again, through
                    ' TxtLencmarca_TextChanged.
                    TxtLencmarca.Clear()
                    ' Unlike the Activated handler, the list is emptied and fully refilled, so the
                    ' new brand appears in prdnombre order.
                    CmbLencmarca.Items.Clear()
                    textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='MRK' ORDER BY prdnombre"
                    cmdfindmark = Nothing
                    cmdfindmark = New SqlCommand(textfindmark, mainframe)
                    lectorfindmark = cmdfindmark.ExecuteReader
                    Do While lectorfindmark.Read
                        CmbLencmarca.Items.Add(lectorfindmark("prdnombre"))
                    Loop
                    lectorfindmark.Close()
                    CmbLencmarca.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Only GotFocus is wired here, unlike the brand box, so a mouse click inside the color box
    ''' keeps the caret where it was clicked.
    ''' </summary>
    Private Sub TxtLenccolor_GotFocus(sender As Object, e As EventArgs) Handles TxtLenccolor.GotFocus
        TxtLenccolor.SelectionStart = 0
        TxtLenccolor.SelectionLength = TxtLenccolor.TextLength
    End Sub
    Private Sub TxtLenccolor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLenccolor.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Enter moves focus to the add-color button instead of reaching the text box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            BtnLenccolor.Focus()
        End If
    End Sub
    Private Sub TxtLenccolor_TextChanged(sender As Object, e As EventArgs) Handles TxtLenccolor.TextChanged
        ' The add-color button is usable only while the color text is non-blank.
        If TxtLenccolor.Text.Trim <> String.Empty Then
            BtnLenccolor.Enabled = True
        Else
            BtnLenccolor.Enabled = False
        End If
    End Sub

    Private Sub BtnLenccolor_Click(sender As Object, e As EventArgs) Handles BtnLenccolor.Click
        ' Follows the same check, insert and reload sequence as BtnLencmarca_Click, with prdcode
        ' 'CLR' and CmbLenccolor.
        BtnLenccolor.Enabled = False
        buscador = String.Empty
        Try
            Wikonex()
            'BUSCA SI YA EXISTE EL COLOR ANTES DE GRABAR
            textfindcolor = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='CLR' AND prdnombre=@prdnombre"
            cmdfindcolor = Nothing
            cmdfindcolor = New SqlCommand(textfindcolor, mainframe)
            cmdfindcolor.Parameters.AddWithValue("@prdnombre", TxtLenccolor.Text.Trim)
            lectorfindcolor = cmdfindcolor.ExecuteReader
            Do While lectorfindcolor.Read
                buscador = lectorfindcolor("prdnombre")
            Loop
            lectorfindcolor.Close()

            ' A stored color with the same name calls Existente and returns focus to the color box
            ' without inserting.
            If buscador.Trim <> String.Empty Then
                Existente()
                TxtLenccolor.Focus()
            Else
                If buscador = String.Empty Then
                    textproducto = "INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('LCT','CLR',@prdnombre)"
                    cmdproducto = Nothing
                    cmdproducto = New SqlCommand(textproducto, mainframe)
                    cmdproducto.Parameters.AddWithValue("@prdnombre", TxtLenccolor.Text.Trim)
                    cmdproducto.ExecuteNonQuery()
                    Ingresos()
                    TxtLenccolor.Clear()
                    ' CmbLenccolor is rebuilt from scratch so the new color takes its sorted
                    ' place.
                    CmbLenccolor.Items.Clear()
                    textfindcolor = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='CLR' ORDER BY prdnombre"
                    cmdfindcolor = Nothing
                    cmdfindcolor = New SqlCommand(textfindcolor, mainframe)
                    lectorfindcolor = cmdfindcolor.ExecuteReader
                    Do While lectorfindcolor.Read
                        CmbLenccolor.Items.Add(lectorfindcolor("prdnombre"))
                    Loop
                    lectorfindcolor.Close()
                    CmbLenccolor.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    '----------------------------------------------------------------------------------------------------------------
    '---------------------------------------------------------------------------------------------------------------- TIPO DE LENTE
    Private Sub TxtLentipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLentipo.KeyPress
        ' Keeps the type name in uppercase as it is typed.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtLentipo_TextChanged(sender As Object, e As EventArgs) Handles TxtLentipo.TextChanged
        ' The add-type button is usable only while the type text is non-blank.
        If TxtLentipo.Text.Trim <> String.Empty Then
            BtnLentipo.Enabled = True
        Else
            BtnLentipo.Enabled = False
        End If
    End Sub
    Private Sub BtnLentipo_Click(sender As Object, e As EventArgs) Handles BtnLentipo.Click
        ' Inserts the type straight away under 'LCT'/'TPO' and then rebuilds CmbLentipo from the
        ' table. The Catch leaves closing to Finally.
        BtnLentipo.Enabled = False
        Try
            Wikonex()
            textproducto = "INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('LCT','TPO',@prdnombre)"
            cmdproducto = Nothing
            cmdproducto = New SqlCommand(textproducto, mainframe)
            cmdproducto.Parameters.AddWithValue("@prdnombre", TxtLentipo.Text.Trim)
            cmdproducto.ExecuteNonQuery()
            Ingresos()
            TxtLentipo.Clear()
            CmbLentipo.Items.Clear()
            ' Reuses the color query variables for the type list, as the Activated handler does.
            textfindcolor = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='LCT' AND prdcode='TPO' ORDER BY prdnombre"
            cmdfindcolor = Nothing
            cmdfindcolor = New SqlCommand(textfindcolor, mainframe)
            lectorfindcolor = cmdfindcolor.ExecuteReader
            Do While lectorfindcolor.Read
                CmbLentipo.Items.Add(lectorfindcolor("prdnombre"))
            Loop
            lectorfindcolor.Close()
            CmbLentipo.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------ PROVEEDOR
    Private Sub CmbLencprove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbLencprove.SelectedIndexChanged
        ' A blank supplier text, such as after Nuevo sets SelectedIndex to -1, skips the lookup.
        If CmbLencprove.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                ' Reset first, so that a supplier name with no matching row leaves findprove empty
                ' instead of holding the previous supplier's code.
                findprove = String.Empty
                textprovee = "SELECT prvemp, prvcod FROM dbo.tbdsProvee WHERE prvemp=@prvemp"
                cmdprovee = Nothing
                cmdprovee = New SqlCommand(textprovee, mainframe)
                cmdprovee.Parameters.AddWithValue("@prvemp", CmbLencprove.Text.Trim)
                lectorprovee = cmdprovee.ExecuteReader
                ' findprove receives prvcod, the supplier code that ProductosB gets at save time.
                ' With several rows of the same name, the last one wins.
                Do While lectorprovee.Read
                    findprove = lectorprovee("prvcod")
                Loop
                lectorprovee.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
            ' Runs after the Try whether or not the lookup failed, so the user always moves on to
            ' the price.
            TxtLencprecio.Focus()
        End If
    End Sub
    Private Sub TxtLencprecio_GotFocus(sender As Object, e As EventArgs) Handles TxtLencprecio.GotFocus, TxtLencprecio.Click
        TxtLencprecio.SelectionStart = 0
        TxtLencprecio.SelectionLength = TxtLencprecio.TextLength
    End Sub
    Private Sub TxtLencprecio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLencprecio.KeyPress
        ' Only digits, '.', ',', Backspace and Enter are accepted. Any other key calls Numeros and
        ' is replaced by an empty character.
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' On Enter the text is passed through Normalizar before focus moves to the minimum
            ' price, so the stored text is the normalized form.
            TxtLencprecio.Text = Normalizar(TxtLencprecio.Text.Trim)
            TxtLencmini.Focus()
        End If
        ' A typed "." or "," both end up as a comma appended at the end of the text, wherever the
        ' caret was. For example, "15" becomes "15,". SendKeys only queues the Backspace and End
        ' keystrokes, and they are processed after this handler returns and after the typed key is
        ' inserted. After e.KeyChar = "" above, Asc gives 0, so rejected keys never reach this
        ' branch, nor does a separator typed when the text already holds the comma.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtLencprecio.Text, ",") > 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtLencprecio.Text
            longinum = Len(capnumer)
            TxtLencprecio.Clear()
            TxtLencprecio.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtLencprecio_TextChanged(sender As Object, e As EventArgs) Handles TxtLencprecio.TextChanged
        ' An emptied price shows "0,00" with all of it selected, so the next digit replaces it.
        ' This is the exact text that the save rejects as no price.
        If TxtLencprecio.Text.Trim = String.Empty Then
            ' Assigning Text here raises TextChanged once more, but with non-blank text, so the
            ' handler does not recurse further.
            TxtLencprecio.Text = "0,00"
            TxtLencprecio.SelectionStart = 0
            TxtLencprecio.SelectionLength = TxtLencprecio.TextLength
            TxtLencprecio.Focus()
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------PRECIO MINIMO
    Private Sub TxtLencmini_GotFocus(sender As Object, e As EventArgs) Handles TxtLencmini.GotFocus, TxtLencmini.Click
        TxtLencmini.SelectionStart = 0
        TxtLencmini.SelectionLength = TxtLencmini.TextLength
    End Sub

    Private Sub TxtLencmini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLencmini.KeyPress
        ' Uses the same key rules as the sale price: digits, '.', ',', Backspace and Enter.
        If InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter normalizes the minimum price and moves on to the units-per-box field.
            TxtLencmini.Text = Normalizar(TxtLencmini.Text.Trim)
            TxtCaja.Focus()
        End If
        ' Like the price box, any '.' or ',' becomes a single comma appended at the end of the
        ' text. A separator typed when a comma is already present is dropped.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtLencmini.Text, ",") > 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtLencmini.Text
            longinum = Len(capnumer)
            TxtLencmini.Clear()
            TxtLencmini.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtLencmini_TextChanged(sender As Object, e As EventArgs) Handles TxtLencmini.TextChanged
        ' An empty minimum price becomes "0,00" with all of it selected. The save treats that
        ' exact text as missing.
        If TxtLencmini.Text.Trim = String.Empty Then
            TxtLencmini.Text = "0,00"
            TxtLencmini.SelectionStart = 0
            TxtLencmini.SelectionLength = TxtLencmini.TextLength
            TxtLencmini.Focus()
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------- CANTIDAD X CAJA
    Private Sub TxtCaja_GotFocus(sender As Object, e As EventArgs) Handles TxtCaja.GotFocus, TxtCaja.Click
        TxtCaja.SelectionStart = 0
        TxtCaja.SelectionLength = TxtCaja.TextLength
    End Sub
    Private Sub TxtCaja_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCaja.KeyPress
        ' The units-per-box field takes whole numbers only, with no '.' or ',', plus Backspace and
        ' Enter.
        If InStr(1, "0123456789" & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Besides the save's Catch and the Yes answer, this Enter is the only place in the
            ' class that enables the save button and the measurement groups.
            BtnLencaceptar.Enabled = True
            GroupBox5.Enabled = True
            GroupBox1.Enabled = True
            GroupBox4.Enabled = True
            TxtEsflma.Focus()
        End If

    End Sub
    Private Sub TxtCaja_TextChanged(sender As Object, e As EventArgs) Handles TxtCaja.TextChanged
        If TxtCaja.Text.Trim = String.Empty Then
            ' An empty quantity becomes "0", so TxtCaja is never blank when it is saved.
            TxtCaja.Text = "0"
            TxtCaja.SelectionStart = 0
            TxtCaja.SelectionLength = TxtCaja.TextLength
            TxtCaja.Focus()
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------- ESFERA
    Private Sub TxtEsflma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEsflma.KeyPress
        ' Sphere limits accept digits, '+', '-' and '.'. Unlike the price boxes, the decimal point
        ' here is '.' and no comma is allowed.
        If InStr(1, "0123456789+-." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtEsflmi.Focus()
        End If
    End Sub
    Private Sub TxtEsflma_TextChanged(sender As Object, e As EventArgs) Handles TxtEsflma.TextChanged
        ' Any text in either sphere box disables GroupBox1. It is enabled again only when both
        ' TxtEsflma and TxtEsflmi are blank.
        If TxtEsflma.Text.Trim <> String.Empty Then
            GroupBox1.Enabled = False
        Else
            If TxtEsflma.Text.Trim = String.Empty And TxtEsflmi.Text.Trim = String.Empty Then
                GroupBox1.Enabled = True
            End If
        End If
    End Sub
    Private Sub TxtEsflmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEsflmi.KeyPress
        ' Enter in the lower sphere limit skips the cylinder fields and goes straight to the
        ' addition range.
        If InStr(1, "0123456789+-." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtAddlma.Focus()
        End If
    End Sub
    Private Sub TxtEsflmi_TextChanged(sender As Object, e As EventArgs) Handles TxtEsflmi.TextChanged
        ' Mirrors TxtEsflma_TextChanged, so the two sphere boxes together decide whether GroupBox1
        ' is enabled.
        If TxtEsflmi.Text.Trim <> String.Empty Then
            GroupBox1.Enabled = False
        Else
            If TxtEsflma.Text.Trim = String.Empty And TxtEsflmi.Text.Trim = String.Empty Then
                GroupBox1.Enabled = True
            End If
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------ ADICION
    Private Sub TxtAddlma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAddlma.KeyPress
        ' Addition limits accept '+' but not '-', so they cannot be entered as negative values.
        If InStr(1, "0123456789+." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtAddlmi.Focus()
        End If
    End Sub
    Private Sub TxtAddlmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAddlmi.KeyPress
        If InStr(1, "0123456789+." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The addition range is the last stop in the Enter chain before the save button.
            BtnLencaceptar.Focus()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------- CILINDRO ESFERA
    Private Sub TxtEscylma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEscylma.KeyPress
        ' Sphere-with-cylinder limits accept digits, '+', '-' and '.'.
        If InStr(1, "0123456789+-." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtEscylmi.Focus()
        End If
    End Sub
    Private Sub TxtEscylma_TextChanged(sender As Object, e As EventArgs) Handles TxtEscylma.TextChanged
        ' Any text in one of the four cylinder boxes disables GroupBox5. It is enabled again only
        ' when all four are blank.
        If TxtEscylma.Text.Trim <> String.Empty Then
            GroupBox5.Enabled = False
        Else
            If TxtEscylma.Text.Trim = String.Empty And TxtEscylmi.Text.Trim = String.Empty And TxtCylma.Text.Trim = String.Empty And TxtCylmi.Text.Trim = String.Empty Then
                GroupBox5.Enabled = True
            End If
        End If
    End Sub
    Private Sub TxtEscylmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEscylmi.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCylma.Focus()
        End If
    End Sub
    Private Sub TxtEscylmi_TextChanged(sender As Object, e As EventArgs) Handles TxtEscylmi.TextChanged
        If TxtEscylmi.Text.Trim <> String.Empty Then
            GroupBox5.Enabled = False
        Else
            If TxtEscylma.Text.Trim = String.Empty And TxtEscylmi.Text.Trim = String.Empty And TxtCylma.Text.Trim = String.Empty And TxtCylmi.Text.Trim = String.Empty Then
                GroupBox5.Enabled = True
            End If
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------------- CILINDRO CILINDRO
    Private Sub TxtCylma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCylma.KeyPress
        ' The upper cylinder limit accepts '-' but not '+', while TxtCylmi below accepts both.
        If InStr(1, "0123456789-." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCylmi.Focus()
        End If
    End Sub
    Private Sub TxtCylma_TextChanged(sender As Object, e As EventArgs) Handles TxtCylma.TextChanged
        If TxtCylma.Text.Trim <> String.Empty Then
            GroupBox5.Enabled = False
        Else
            If TxtEscylma.Text.Trim = String.Empty And TxtEscylmi.Text.Trim = String.Empty And TxtCylma.Text.Trim = String.Empty And TxtCylmi.Text.Trim = String.Empty Then
                GroupBox5.Enabled = True
            End If
        End If
    End Sub
    Private Sub TxtCylmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCylmi.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The cylinder path joins the sphere path at TxtAddlma, so both lead through the
            ' addition range to the save button.
            TxtAddlma.Focus()
        End If
    End Sub
    Private Sub TxtCylmi_TextChanged(sender As Object, e As EventArgs) Handles TxtCylmi.TextChanged
        If TxtCylmi.Text.Trim <> String.Empty Then
            GroupBox5.Enabled = False
        Else
            If TxtEscylma.Text.Trim = String.Empty And TxtEscylmi.Text.Trim = String.Empty And TxtCylma.Text.Trim = String.Empty And TxtCylmi.Text.Trim = String.Empty Then
                GroupBox5.Enabled = True
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------- GUARDADO
    Private Sub BtnLencaceptar_Click(sender As Object, e As EventArgs) Handles BtnLencaceptar.Click
        ' Required fields are checked in this order: code, design, brand, color, type, supplier,
        ' price and minimum price. The first blank one calls Blanco and leaves before anything is
        ' written.
        If TxtLenccode.Text.Trim = String.Empty Then
            Blanco()
            Exit Sub
        Else
            If TxtLencdiseno.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            Else
                If CmbLencmarca.Text.Trim = String.Empty Then
                    Blanco()
                    Exit Sub
                Else
                    If CmbLenccolor.Text.Trim = String.Empty Then
                        Blanco()
                        Exit Sub
                    Else
                        If CmbLentipo.Text.Trim = String.Empty Then
                            Blanco()
                            Exit Sub
                        Else
                            If CmbLencprove.Text.Trim = String.Empty Then
                                Blanco()
                                Exit Sub
                            Else
                                If TxtLencprecio.Text.Trim = String.Empty Then
                                    Blanco()
                                    Exit Sub
                                Else
                                    ' Only the exact text "0,00" counts as an unset price. For
                                    ' example, "0" or "0,0" passes this check.
                                    If TxtLencprecio.Text = "0,00" Then
                                        Blanco()
                                        Exit Sub
                                    End If
                                    If TxtLencmini.Text.Trim = String.Empty Then
                                        Blanco()
                                        Exit Sub
                                    Else
                                        If TxtLencmini.Text = "0,00" Then
                                            Blanco()
                                            Exit Sub
                                        Else
                                            ' Optional measurement boxes left blank are stored as
                                            ' "-". Assigning that text raises their TextChanged
                                            ' handlers, which disable GroupBox1 and GroupBox5.
                                            If TxtEsflma.Text.Trim = String.Empty Then TxtEsflma.Text = "-"
                                            If TxtEsflmi.Text.Trim = String.Empty Then TxtEsflmi.Text = "-"
                                            If TxtAddlma.Text.Trim = String.Empty Then TxtAddlma.Text = "-"
                                            If TxtAddlmi.Text.Trim = String.Empty Then TxtAddlmi.Text = "-"
                                            If TxtEscylma.Text.Trim = String.Empty Then TxtEscylma.Text = "-"
                                            If TxtEscylmi.Text.Trim = String.Empty Then TxtEscylmi.Text = "-"
                                            If TxtCylma.Text.Trim = String.Empty Then TxtCylma.Text = "-"
                                            If TxtCylmi.Text.Trim = String.Empty Then TxtCylmi.Text = "-"
                                            If TxtCaja.Text.Trim = String.Empty Then TxtCaja.Text = "0"
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        BtnLencaceptar.Enabled = False
        ' The save button and the whole details group are disabled once validation passes. In this
        ' method only the Yes branch at the end and a failed save enable GroupBox2 again.
        GroupBox2.Enabled = False

        'GRABACION SIN IVA
        prevensiva = 0.0
        prevminsiva = 0.0
        ' The typed price is turned into its net value before it is stored. For example, with a
        ' comma-decimal culture and porceiva 12, "112,00" / (1 + 12/100) gives 100. Decimal.Parse
        ' follows the current culture.
        prevensiva = Normalizar(Decimal.Parse(TxtLencprecio.Text.Trim) / (1 + (porceiva / 100)))
        prevminsiva = Normalizar(Decimal.Parse(TxtLencmini.Text.Trim) / (1 + (porceiva / 100)))
        preventa = 0
        prevmini = 0
        ' The net values are parsed again and passed through Puntos, and the trimmed results go to
        ' Costosystock as its sale and minimum prices.
        preventa = Puntos(Decimal.Parse(prevensiva))
        prevmini = Puntos(Decimal.Parse(prevminsiva))

        ' The supplier goes in as findprove, the code set by the last CmbLencprove selection, and
        ' not as the name shown in the combo.
        ProductosB("L. CONTACTO", TxtLenccode.Text.Trim, TxtLencdiseno.Text.Trim, CmbLencmarca.Text.Trim, CmbLenccolor.Text.Trim, CmbLentipo.Text.Trim, findprove.Trim, TxtEsflma.Text.Trim, TxtEsflmi.Text.Trim, TxtCylma.Text.Trim, TxtCylmi.Text.Trim, TxtAddlma.Text.Trim, TxtAddlmi.Text.Trim, TxtCaja.Text.Trim)
        Costosystock("L. CONTACTO", "-", CmbLencmarca.Text.Trim, TxtLenccode.Text.Trim, "0", "0", "0", "0", "0", preventa.Trim, prevmini.Trim, 1, "Principal")

        Dim otrolente As Integer
        ' The stored procedures below run on mainframe inside one Try, in the order sp_productosC,
        ' sp_lencostos, sp_lenmed. The first failure stops the rest.
        Try
            Wikonex()
            Dim buscalente As String = String.Empty
            buscalente = "SELECT xprodus FROM dbo.tbdsCadenas"
            Dim cmdlente As New SqlCommand(buscalente, mainframe)
            Dim lectlente As SqlDataReader = cmdlente.ExecuteReader
            lectlente.Read()
            ' The new product id is one more than xprodus in the first row of dbo.tbdsCadenas. For
            ' example, xprodus 57 gives @lenid 58. xprodus is not written back in this method.
            otrolente = lectlente("xprodus") + 1
            lectlente.Close()
            cmdproducto = Nothing
            ' sp_productosC gets the supplier name from CmbLencprove, not findprove. Fields that
            ' this form does not collect are sent as "-" or "0", and the units per box travel in
            ' @lenaltu.
            cmdproducto = New SqlCommand("sp_productosC", mainframe)
            cmdproducto.CommandType = CommandType.StoredProcedure
            With cmdproducto.Parameters
                .AddWithValue("@lenid", otrolente)
                .AddWithValue("@lencate", "LCONTA")
                .AddWithValue("@lencode", TxtLenccode.Text.Trim)
                .AddWithValue("@lenprov", CmbLencprove.Text.Trim)
                .AddWithValue("@lendise", "L. CONTACTO")
                .AddWithValue("@lensubdi", "-")
                .AddWithValue("@lentipo", "-")
                .AddWithValue("@lencondi", "0")
                .AddWithValue("@lenmarkA", CmbLencmarca.Text.Trim)
                .AddWithValue("@lenmarkB", "-")
                .AddWithValue("@lennombre", TxtLencdiseno.Text.Trim)
                .AddWithValue("@lenmater", "-")
                .AddWithValue("@lenclase", "-")
                .AddWithValue("@lencolorA", CmbLenccolor.Text.Trim)
                .AddWithValue("@lencolorB", "-")
                .AddWithValue("@lencolorC", "-")
                .AddWithValue("@lenprotA", "-")
                .AddWithValue("@lenprotB", "-")
                .AddWithValue("@lendias", "0")
                .AddWithValue("@lenestate", "ACTIVO")
                .AddWithValue("@lenvende", "-")
                .AddWithValue("@lenprecio", "0")
                .AddWithValue("@lenindi", "-")
                .AddWithValue("@leninlim", "-")
                .AddWithValue("@lenindice", "- / -")
                .AddWithValue("@lenaltu", TxtCaja.Text.Trim)
                .AddWithValue("@lenaltud", "-")
                .AddWithValue("@lendiame", "-")
                cmdproducto.ExecuteNonQuery()
            End With

            cmdproducto = Nothing
            cmdproducto = New SqlCommand("sp_lencostos", mainframe)
            cmdproducto.CommandType = CommandType.StoredProcedure
            With cmdproducto.Parameters
                .AddWithValue("@valcode", TxtLenccode.Text.Trim)
                .AddWithValue("@valcosto", "0")
                ' sp_lencostos gets the typed prices divided by 1 + porceiva/100 and passed
                ' through Puntos, while @valcosto is sent as "0". For example, with porceiva 12,
                ' 11,20 / 1.12 = 10,00.
                .AddWithValue("@valprecio", Puntos(Decimal.Parse(TxtLencprecio.Text.Trim) / (1 + (porceiva / 100))))
                .AddWithValue("@valmini", Puntos(Decimal.Parse(TxtLencmini.Text.Trim) / (1 + (porceiva / 100))))
                cmdproducto.ExecuteNonQuery()
            End With
            'GRABADO DE LAS MEDIDAS DEL LENTE
            cmdlentes = Nothing
            ' sp_lenmed receives each measurement range twice: as the raw text, and as a value for
            ' a numeric column derived in the blocks below.
            cmdlentes = New SqlCommand("sp_lenmed", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure
            Dim signo As String
            With cmdlentes.Parameters
                .AddWithValue("@medcode", TxtLenccode.Text.Trim)
                .AddWithValue("@meddiame", "-")
                .AddWithValue("@medesflmi", TxtEsflmi.Text.Trim)
                .AddWithValue("@medesflma", TxtEsflma.Text.Trim)

                'MIDDDLE ESFERA FLEXION MENOR
                If TxtEsflmi.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtEsflmi.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medesflmin", Mid(TxtEsflmi.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medesflmin", TxtEsflmi.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medesflmin", "0")
                End If
                'MIDDDLE ESFERA FLEXION MAYOR
                If TxtEsflma.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtEsflma.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medesflman", Mid(TxtEsflma.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medesflman", TxtEsflma.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medesflman", "0")
                End If
                ' The four cylinder-related raw texts go in unchanged, including "-" for boxes
                ' left blank.
                .AddWithValue("@medesfcylmi", TxtEscylmi.Text.Trim)
                .AddWithValue("@medesfcylma", TxtEscylma.Text.Trim)
                .AddWithValue("@medcylmi", TxtCylmi.Text.Trim)
                .AddWithValue("@medcylma", TxtCylma.Text.Trim)

                'MIDDDLE ESFERA CYLINDRO MENOR
                If TxtEscylmi.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtEscylmi.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medesfcylmin", Mid(TxtEscylmi.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medesfcylmin", TxtEscylmi.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medesfcylmin", "0")
                End If
                'MIDDDLE ESFERA CYLINDRO MAYOR
                If TxtEscylma.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtEscylma.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medesfcylman", Mid(TxtEscylma.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medesfcylman", TxtEscylma.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medesfcylman", "0")
                End If
                'MIDDDLE CYLINDRO MENOR
                If TxtCylmi.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtCylmi.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medcylmin", Mid(TxtCylmi.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medcylmin", TxtCylmi.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medcylmin", "0")
                End If
                'MIDDDLE CYLINDRO MAYOR
                If TxtCylma.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtCylma.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medcylman", Mid(TxtCylma.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medcylman", TxtCylma.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medcylman", "0")
                End If
                .AddWithValue("@medaddlmi", TxtAddlmi.Text.Trim)
                .AddWithValue("@medaddlma", TxtAddlma.Text.Trim)

                ' Addition limits follow the same rule. Because those boxes allow '+' but not '-',
                ' their derived values are never negative.
                If TxtAddlmi.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtAddlmi.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medaddlmin", Mid(TxtAddlmi.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medaddlmin", TxtAddlmi.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medaddlmin", "0")
                End If
                If TxtAddlma.Text.Trim <> "-" Then
                    signo = String.Empty
                    signo = Mid(TxtAddlma.Text.Trim, 1, 1)
                    If signo = "+" Then
                        .AddWithValue("@medaddlman", Mid(TxtAddlma.Text.Trim, 2, 6))
                    Else
                        If signo <> "+" Then
                            .AddWithValue("@medaddlman", TxtAddlma.Text.Trim)
                        End If
                    End If
                Else
                    .AddWithValue("@medaddlman", "0")
                End If

                ' Parameters this form does not collect are filled with "-" for the raw text and
                ' "0" for the numeric counterpart.
                .AddWithValue("@medtlmi", "-")
                .AddWithValue("@medtlma", "-")
                .AddWithValue("@medtlmin", "0")
                .AddWithValue("@medtlman", "0")
                .AddWithValue("@medpris", "-")
                .AddWithValue("@medprisn", "0")
            End With
            cmdlentes.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On failure the button and GroupBox2 are enabled again so that the same entry can be
            ' resubmitted. Exit Sub still runs Finally before leaving.
            Wikclose()
            BtnLencaceptar.Enabled = True
            GroupBox2.Enabled = True
            Exit Sub
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

        ' Reached only when the stored procedures succeeded, because the Catch shows the message,
        ' enables saving again and leaves the method.
        Ingresos()
        ' Both answers reset the form through Nuevo. Only Yes enables GroupBox2 again, so after No
        ' the details stay locked and focus goes to the exit button.
        response = MsgBox("¿DESEA INGRESAR OTRO PRODUCTO?", MsgBoxStyle.YesNo, Titulos() & " - " & "PREGUNTA")
        If response = MsgBoxResult.Yes Then
            Nuevo()
            GroupBox2.Enabled = True
            TxtLenccode.Focus()
        Else
            Nuevo()
            BtnLencsalir.Focus()
        End If
    End Sub


    Private Sub BtnLencsalir_Click(sender As Object, e As EventArgs) Handles BtnLencsalir.Click
        ' Nuevo runs before Close, so the fields are reset even if this form instance is shown
        ' again.
        Nuevo()
        Me.Close()
    End Sub

    Private Sub Nuevo()
        ' The prices go back to "0,00", the same text the save treats as no price, so a fresh
        ' entry cannot be saved without new prices.
        TxtLencprecio.Text = "0,00"
        TxtLencmini.Text = "0,00"
        ' Setting SelectedIndex to -1 raises CmbLencprove_SelectedIndexChanged, whose blank-text
        ' check skips the supplier lookup.
        CmbLencprove.SelectedIndex = -1
        CmbLenccolor.SelectedIndex = -1
        CmbLencmarca.SelectedIndex = -1
        ' Clearing all eight measurement boxes runs their TextChanged handlers, and once every box
        ' in a set is blank, GroupBox1 and GroupBox5 are enabled again.
        TxtEsflma.Clear()
        TxtEsflmi.Clear()
        TxtAddlma.Clear()
        TxtAddlmi.Clear()
        TxtEscylma.Clear()
        TxtEscylmi.Clear()
        TxtCylma.Clear()
        TxtCylmi.Clear()
        TxtLencdiseno.Clear()
        TxtLencdiseno.ReadOnly = True
        ' Clearing the code also raises TxtLenccode_TextChanged, which clears and locks the design
        ' box, the same state that the line above sets.
        TxtLenccode.Clear()
        TxtLenccode.Focus()
    End Sub
End Class
