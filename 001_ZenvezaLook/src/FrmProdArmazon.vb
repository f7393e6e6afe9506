' Registers products of category ARMAZONES in SQL Server through SqlClient, along with their stock
' per location ("Principal" or "Sucursal") and a kardex entry for each stock change. The user
' picks a location, a brand and a letter group from tbdsProduMarks, then types a code. Enter in
' the code box looks the product up: a known product gets a stock row at this location, or one
' more unit added, while a new product unlocks model, material, supplier, quantity and prices for
' BtnAceptar to save. Side buttons add new brands (with their letters), models and materials to
' the tbdsProdDetalle lookups. All handlers share module-level commands, readers, the connection
' mainframe and the Wikonex-before and Wikclose-after call order.
Imports System.Data.SqlClient
Public Class FrmProdArmazon
    ''' <summary>
    ''' codiproducto is built on Enter in TxtArmcod as group, dash and code, and read by
    ''' BtnAceptar_Click; Nuevo empties it. newletra holds the prdsgl found by BtnArmmarca_Click's
    ''' pair lookup.
    ''' </summary>
    Dim codiproducto, newletra As String
    ''' <summary>
    ''' Each sp_kardexin call assigns a new SqlCommand here. Reusing one command with AddWithValue
    ''' would add a second set of parameters with the same names.
    ''' </summary>
    Dim cmdkardex As New SqlCommand
    ''' <summary>
    ''' Stock quantity read back from tbdsProdStock after sp_addprodustok; it becomes the kardex
    ''' total for that entry.
    ''' </summary>
    Dim capstock As Integer
    ''' <summary>
    ''' Location text, "Principal" or "Sucursal", written by the radio buttons or by the fallback in
    ''' TxtArmcod_KeyPress. It is passed as the location to the stock queries, the kardex entries
    ''' and Costosystock, and stays empty until a location is chosen.
    ''' </summary>
    Dim optlocal As String

    ''' <summary>
    ''' Runs on every activation of the form, not only the first, so rows added in the meantime show
    ''' up. Each combo is cleared before it is refilled, so repeated activations don't duplicate
    ''' entries. Brands, models and materials share tbdsProdDetalle and are told apart by prdcate
    ''' 'ARM' with prdcode MRK, MDL or MAT.
    ''' </summary>
    Private Sub FrmProdArmazon_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            ' Each handler that wraps its queries in Try follows this order: Wikonex first, then
            ' the commands on mainframe, then Wikclose in Finally.
            Call Wikonex()
            CmbArmProvee.Items.Clear()
            textprovee = "SELECT prvemp FROM dbo.tbdsProvee ORDER BY prvemp"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            ' Each reader is closed before the next ExecuteReader on the same connection.
            ' SqlClient rejects a new command while a reader on that connection is still open.
            lectorprovee = cmdprovee.ExecuteReader
            Do While lectorprovee.Read
                CmbArmProvee.Items.Add(lectorprovee("prvemp"))
            Loop
            lectorprovee.Close()

            CmbArmmarca.Items.Clear()
            textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MRK' ORDER BY prdnombre"
            cmdfindmark = Nothing
            cmdfindmark = New SqlCommand(textfindmark, mainframe)
            lectorfindmark = cmdfindmark.ExecuteReader
            Do While lectorfindmark.Read
                CmbArmmarca.Items.Add(lectorfindmark("prdnombre"))
            Loop
            lectorfindmark.Close()

            CmbArmmodelo.Items.Clear()
            textfindmodelo = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MDL' ORDER BY prdnombre"
            cmdfindmodelo = Nothing
            cmdfindmodelo = New SqlCommand(textfindmodelo, mainframe)
            lectorfindmodelo = cmdfindmodelo.ExecuteReader
            Do While lectorfindmodelo.Read
                CmbArmmodelo.Items.Add(lectorfindmodelo("prdnombre"))
            Loop
            lectorfindmodelo.Close()

            CmbArmMater.Items.Clear()
            ' The material list reuses the model command and reader variables. This works because
            ' the model reader is closed just above.
            textfindmodelo = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MAT' ORDER BY prdnombre"
            cmdfindmodelo = Nothing
            cmdfindmodelo = New SqlCommand(textfindmodelo, mainframe)
            lectorfindmodelo = cmdfindmodelo.ExecuteReader
            Do While lectorfindmodelo.Read
                CmbArmMater.Items.Add(lectorfindmodelo("prdnombre"))
            Loop
            lectorfindmodelo.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
            ' Exit Sub inside Catch still runs the Finally block.
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then Call Wikclose()
        End Try
    End Sub

    Private Sub FrmProdArmazon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        Call Calculoiva()
        ' optlocal and newletra start as empty strings because later code calls Trim on them, and
        ' Trim on Nothing would throw.
        optlocal = String.Empty
        newletra = String.Empty
        CmbArmmarca.Focus()
    End Sub

    ''' <summary>
    ''' A location choice stores its name in optlocal and unlocks GroupBox1. Both option handlers
    ''' write the same field, so whichever button was checked last decides the location.
    ''' </summary>
    Private Sub OptPrin_CheckedChanged(sender As Object, e As EventArgs) Handles OptPrin.CheckedChanged
        If OptPrin.Checked = True Then
            optlocal = "Principal"
            GroupBox1.Enabled = True
            CmbArmmarca.Focus()
        End If
    End Sub

    Private Sub OptSsal_CheckedChanged(sender As Object, e As EventArgs) Handles OptSsal.CheckedChanged
        If OptSsal.Checked = True Then
            optlocal = "Sucursal"
            GroupBox1.Enabled = True
            CmbArmmarca.Focus()
        End If
    End Sub

    Private Sub CmbArmmarca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbArmmarca.KeyPress
        ' UCase runs before the lookup, so a typed "a" becomes "A" and passes. InStr returns 0
        ' when the key is not in the list. Backspace Chr(8) and Enter Chr(13) are in the list so
        ' editing and confirming still work. Unlike TxtArmmarca, space is not accepted here.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ.&-1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Caracternopermitido()
            e.KeyChar = ""
        End If

    End Sub

    ''' <summary>
    ''' Fills CmbGrupo with the prdsgl letters paired with the chosen brand in tbdsProduMarks, then
    ''' moves focus there. When the brand text is empty, such as after a SelectedIndex -1 reset, the
    ''' query is skipped and CmbGrupo keeps its earlier items.
    ''' </summary>
    Private Sub CmbArmmarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbArmmarca.SelectedIndexChanged
        If CmbArmmarca.Text.Trim <> String.Empty Then
            Try
                Call Wikonex()
                CmbGrupo.Items.Clear()
                textfindmark = "SELECT prdsgl FROM dbo.tbdsProduMarks WHERE prdmrk=@prdmrk ORDER BY prdsgl"
                cmdfindmark = Nothing
                cmdfindmark = New SqlCommand(textfindmark, mainframe)
                cmdfindmark.Parameters.AddWithValue("@prdmrk", CmbArmmarca.Text.Trim)
                lectorfindmark = cmdfindmark.ExecuteReader
                Do While lectorfindmark.Read
                    CmbGrupo.Items.Add(lectorfindmark("prdsgl"))
                Loop
                lectorfindmark.Close()
                CmbGrupo.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
                Exit Sub
            Finally
                If IsDBNull(mainframe) = False Then Call Wikclose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Selecting all text on click or focus means the next keystroke replaces the whole value.
    ''' </summary>
    Private Sub TxtArmmarca_GotFocus(sender As Object, e As EventArgs) Handles TxtArmmarca.Click, TxtArmmarca.GotFocus
        TxtArmmarca.SelectionStart = 0
        TxtArmmarca.SelectionLength = TxtArmmarca.TextLength
    End Sub

    Private Sub TxtArmmarca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmmarca.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ.-&1234567890 " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Caracternopermitido()
            e.KeyChar = ""
            Exit Sub
        End If
        ' Setting e.Handled stops the Enter key from being processed by the text box, and focus
        ' moves on to the letter box.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtLetra.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The button follows the brand text here, but TxtLetra_TextChanged enables it whatever this
    ''' box holds.
    ''' </summary>
    Private Sub TxtArmmarca_TextChanged(sender As Object, e As EventArgs) Handles TxtArmmarca.TextChanged
        If TxtArmmarca.Text.Trim <> String.Empty Then
            BtnArmmarca.Enabled = True
        Else
            BtnArmmarca.Enabled = False
        End If
    End Sub

    Private Sub TxtLetra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLetra.KeyPress
        ' The letter is only uppercased; no character filter applies.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnArmmarca.Focus()
        End If
    End Sub

    Private Sub TxtLetra_TextChanged(sender As Object, e As EventArgs) Handles TxtLetra.TextChanged
        ' Any edit to the letter enables BtnArmmarca even while TxtArmmarca is empty. This is how
        ' a letter gets paired with the brand already selected in CmbArmmarca through the second
        ' branch of BtnArmmarca_Click.
        BtnArmmarca.Enabled = True
    End Sub

    ''' <summary>
    ''' Handles two cases. With a new brand typed in TxtArmmarca, a same-named MRK row in
    ''' tbdsProdDetalle calls Existente and stops. Otherwise it inserts the brand and its pairing
    ''' with TxtLetra in tbdsProduMarks, then reloads CmbArmmarca. With only a letter typed, the
    ''' letter is paired with CmbArmmarca's current brand unless that pair already exists.
    ''' </summary>
    Private Sub BtnArmmarca_Click(sender As Object, e As EventArgs) Handles BtnArmmarca.Click
        BtnArmmarca.Enabled = False
        ' Both fields are reset because the read loops below assign only when a row comes back. A
        ' value left over from an earlier click would otherwise look like a match and skip an
        ' insert.
        buscador = String.Empty
        newletra = String.Empty
        Try
            Call Wikonex()
            If TxtArmmarca.Text.Trim <> String.Empty Then
                textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MRK' AND prdnombre=@prdnombre"
                cmdfindmark = Nothing
                cmdfindmark = New SqlCommand(textfindmark, mainframe)
                cmdfindmark.Parameters.AddWithValue("@prdnombre", TxtArmmarca.Text.Trim)
                lectorfindmark = cmdfindmark.ExecuteReader
                ' The loop keeps the last matching name; with no row, buscador stays empty.
                Do While lectorfindmark.Read
                    buscador = lectorfindmark("prdnombre")
                Loop
                lectorfindmark.Close()
                If buscador.Trim <> String.Empty Then
                    Call Existente()
                    TxtArmmarca.Focus()
                    ' Exit Sub inside Try still runs Finally, so Wikclose runs on this early
                    ' return too.
                    Exit Sub
                ElseIf buscador = String.Empty Then
                    textproducto = "INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('ARM','MRK',@prdnombre)"
                    cmdproducto = Nothing
                    cmdproducto = New SqlCommand(textproducto, mainframe)
                    cmdproducto.Parameters.AddWithValue("@prdnombre", TxtArmmarca.Text.Trim)
                    cmdproducto.ExecuteNonQuery()
                    textproducto = String.Empty
                    ' The new brand is paired with TxtLetra's trimmed text. If the letter box is
                    ' empty, an empty prdsgl is stored.
                    textproducto = "INSERT INTO dbo.tbdsProduMarks (prdmrk,prdsgl) VALUES (@prdmrk,@prdsgl)"
                    cmdproducto = Nothing
                    cmdproducto = New SqlCommand(textproducto, mainframe)
                    cmdproducto.Parameters.AddWithValue("@prdmrk", TxtArmmarca.Text.Trim)
                    cmdproducto.Parameters.AddWithValue("@prdsgl", TxtLetra.Text.Trim)
                    cmdproducto.ExecuteNonQuery()
                    ' TxtArmmarca and TxtLetra are cleared below, as the letter is already paired
                    ' with the new brand, so the letter block after this If takes neither branch.
                    Call Ingresos()
                    TxtArmmarca.Clear()
                    TxtLetra.Clear()
                    ' The brand list is reloaded so the new brand can be selected right away.
                    CmbArmmarca.Items.Clear()
                    textfindmark = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MRK' ORDER BY prdnombre"
                    cmdfindmark = Nothing
                    cmdfindmark = New SqlCommand(textfindmark, mainframe)
                    lectorfindmark = cmdfindmark.ExecuteReader
                    Do While lectorfindmark.Read
                        CmbArmmarca.Items.Add(lectorfindmark("prdnombre"))
                    Loop
                    lectorfindmark.Close()
                    CmbArmmarca.Focus()
                End If
            End If
            If TxtArmmarca.Text.Trim <> String.Empty And TxtLetra.Text.Trim <> String.Empty Then
                textproducto = String.Empty
                textproducto = "SELECT prdsgl FROM dbo.tbdsProduMarks WHERE prdmrk=@prdmrk AND prdsgl=@prdsgl"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdmrk", TxtArmmarca.Text.Trim)
                cmdproducto.Parameters.AddWithValue("@prdsgl", TxtLetra.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader
                lectorproducto.Read()
                newletra = lectorproducto("prdsgl")
                lectorproducto.Close()
                If newletra = String.Empty Then
                    textproducto = String.Empty
                    textproducto = "INSERT INTO dbo.tbdsProduMarks (prdmrk,prdsgl) VALUES (@prdmrk,@prdsgl)"
                    cmdproducto = Nothing
                    cmdproducto = New SqlCommand(textproducto, mainframe)
                    cmdproducto.Parameters.AddWithValue("@prdmrk", TxtArmmarca.Text.Trim)
                    cmdproducto.Parameters.AddWithValue("@prdsgl", TxtLetra.Text.Trim)
                    cmdproducto.ExecuteNonQuery()
                End If
            ElseIf TxtArmmarca.Text.Trim = String.Empty And TxtLetra.Text.Trim <> String.Empty Then
                textproducto = String.Empty
                textproducto = "SELECT prdsgl FROM dbo.tbdsProduMarks WHERE prdmrk=@prdmrk AND prdsgl=@prdsgl"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdmrk", CmbArmmarca.Text.Trim)
                cmdproducto.Parameters.AddWithValue("@prdsgl", TxtLetra.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader
                Do While lectorproducto.Read
                    newletra = lectorproducto("prdsgl")
                Loop
                lectorproducto.Close()
                If newletra = String.Empty Then
                    textproducto = String.Empty
                    textproducto = "INSERT INTO dbo.tbdsProduMarks (prdmrk,prdsgl) VALUES (@prdmrk,@prdsgl)"
                    cmdproducto = Nothing
                    cmdproducto = New SqlCommand(textproducto, mainframe)
                    cmdproducto.Parameters.AddWithValue("@prdmrk", CmbArmmarca.Text.Trim)
                    cmdproducto.Parameters.AddWithValue("@prdsgl", TxtLetra.Text.Trim)
                    cmdproducto.ExecuteNonQuery()
                End If
            End If
            ' Both branches end here. Resetting the brand fires CmbArmmarca_SelectedIndexChanged,
            ' which skips its query on empty text.
            CmbArmmarca.SelectedIndex = -1
            TxtLetra.Clear()
            CmbArmmarca.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then Call Wikclose()
        End Try
    End Sub

    Private Sub CmbGrupo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbGrupo.KeyPress
        ' The group box accepts letters plus Backspace and Enter; any other key calls Letras and
        ' is replaced.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Letras()
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Choosing a group unlocks the code box and shows the name box. It then loads the group's
    ''' default prices (pacmay and pacmin from tbdsProArmCos, matched on paccode) through Normalizar
    ''' into the price and minimum boxes. Clearing the group locks the code box again.
    ''' </summary>
    Private Sub CmbGrupo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGrupo.SelectedIndexChanged
        If CmbGrupo.Text.Trim <> String.Empty Then
            TxtArmcod.Clear()
            TxtArmcod.ReadOnly = False
            TxtArmnom.Visible = True
            Try
                Call Wikonex()
                textproducto = String.Empty
                textproducto = "SELECT pacmay, pacmin FROM dbo.tbdsProArmCos WHERE paccode=@paccode"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@paccode", CmbGrupo.Text.Trim)
                lectorproducto = cmdproducto.ExecuteReader
                ' Only the first matching row is used. With no row, reading a column throws: the
                ' Catch shows the message and the price boxes keep their previous text.
                lectorproducto.Read()
                TxtArmprecio.Text = Normalizar(lectorproducto("pacmay"))
                TxtArmmini.Text = Normalizar(lectorproducto("pacmin"))
                lectorproducto.Close()
            Catch ex As Exception
                ' This Catch has no Exit Sub, so focus still moves to TxtArmcod after an error.
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then Call Wikclose()
            End Try
            TxtArmcod.Focus()
        Else
            TxtArmcod.Clear()
            TxtArmcod.ReadOnly = True
        End If
    End Sub


    Private Sub TxtArmcod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmcod.KeyPress
        ' Unlike the brand and name filters, Ñ is not in this list. Enter here runs the lookup
        ' that decides between a new product and stock for a known one.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Caracternopermitido()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' If no location was stored yet, it is taken from whichever option button is checked.
            ' If neither is checked, optlocal stays empty and is sent as the location as it is.
            If optlocal.Trim = String.Empty Then
                If OptPrin.Checked = True Then optlocal = "Principal"
                If OptSsal.Checked = True Then optlocal = "Sucursal"
            End If
            codiproducto = String.Empty
            ' For example, group "B" with code "1020" gives "B-1020". Together with the brand,
            ' this code identifies the product in tbdsProductos and tbdsProdStock. The kardex
            ' @krdcode is rebuilt the same way from the two boxes.
            codiproducto = CmbGrupo.Text.Trim & "-" & TxtArmcod.Text.Trim
            veriproducto = String.Empty
            Try
                Call Wikonex()
                textproducto = String.Empty
                textproducto = "SELECT prdcate, prdcode, prdmar, prdgrupo, prdmode, prdmater, prdprove FROM dbo.tbdsProductos WHERE prdmar=@prdmar AND prdcode=@prdcode"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdmar", CmbArmmarca.Text.Trim)
                cmdproducto.Parameters.AddWithValue("@prdcode", codiproducto.Trim)
                lectorproducto = cmdproducto.ExecuteReader
                ' The loop copies the last matching row into the brand, model and material text
                ' boxes; veriproducto stays empty when nothing matches. Writing TxtArmmarca fires
                ' its TextChanged, which enables BtnArmmarca.
                Do While lectorproducto.Read
                    veriproducto = Trim(lectorproducto("prdcode"))
                    TxtArmmarca.Text = Trim(lectorproducto("prdmar"))
                    TxtArmmodelo.Text = Trim(lectorproducto("prdmode"))
                    TxtArmMater.Text = Trim(lectorproducto("prdmater"))
                Loop
                lectorproducto.Close()
                ' No product with this brand and code: the name, model, material and supplier
                ' fields unlock. Entry then continues through quantity and prices to
                ' BtnAceptar_Click.
                If veriproducto.Trim = String.Empty Then
                    TxtArmnom.ReadOnly = False
                    CmbArmmodelo.Enabled = True
                    CmbArmMater.Enabled = True
                    CmbArmProvee.Enabled = True
                    TxtArmnom.Focus()
                ElseIf veriproducto.Trim <> String.Empty Then
                    textproducto = String.Empty
                    ' veriproducto is reused for the stock lookup and reset first, so only a stock
                    ' row at this location counts.
                    veriproducto = String.Empty
                    textproducto = "SELECT prdsmarca, prdscode, prdslocal FROM dbo.tbdsProdStock WHERE prdsmarca =@prdsmarca AND prdscode=@prdscode AND prdslocal=@prdslocal"
                    cmdproducto = Nothing
                    cmdproducto = New SqlCommand(textproducto, mainframe)
                    cmdproducto.Parameters.AddWithValue("@prdsmarca", CmbArmmarca.Text.Trim)
                    cmdproducto.Parameters.AddWithValue("@prdscode", codiproducto.Trim)
                    cmdproducto.Parameters.AddWithValue("@prdslocal", optlocal.Trim)
                    lectorproducto = cmdproducto.ExecuteReader
                    Do While lectorproducto.Read
                        veriproducto = Trim(lectorproducto("prdslocal"))
                    Loop
                    lectorproducto.Close()
                    ' The product exists but has no stock row at this location. One row is
                    ' inserted with quantity '1', and an INICIAL kardex entry is logged with
                    ' ingress 1, egress 0 and total 1. The INSERT lists no column names, so its
                    ' six values must follow the table's column order.
                    If veriproducto.Trim = String.Empty Then
                        textproducto = String.Empty
                        textproducto = "INSERT INTO dbo.tbdsProdStock VALUES ('ARMAZONES',@prdsmarca,@prdsgrupo,@prdscode,'1',@prdslocal)"
                        cmdproducto = Nothing
                        cmdproducto = New SqlCommand(textproducto, mainframe)
                        cmdproducto.Parameters.AddWithValue("@prdsmarca", CmbArmmarca.Text.Trim)
                        cmdproducto.Parameters.AddWithValue("@prdsgrupo", CmbGrupo.Text.Trim)
                        cmdproducto.Parameters.AddWithValue("@prdscode", codiproducto.Trim)
                        cmdproducto.Parameters.AddWithValue("@prdslocal", optlocal.Trim)
                        cmdproducto.ExecuteNonQuery()
                        ' The command is recreated for every sp_kardexin call; see the note on
                        ' cmdkardex.
                        cmdkardex = Nothing
                        cmdkardex = New SqlCommand("sp_kardexin", mainframe)
                        cmdkardex.CommandType = CommandType.StoredProcedure
                        With cmdkardex.Parameters
                            .AddWithValue("@krdfec", Now())
                            .AddWithValue("@krdlocal", optlocal.Trim)
                            .AddWithValue("@krddocu", "INICIAL")
                            .AddWithValue("@krdmarca", CmbArmmarca.Text.Trim)
                            .AddWithValue("@krdgrupo", CmbGrupo.Text.Trim)
                            .AddWithValue("@krdcode", CmbGrupo.Text.Trim & "-" & TxtArmcod.Text.Trim)
                            .AddWithValue("@krding", "1")
                            .AddWithValue("@krdegr", "0")
                            .AddWithValue("@krdtotal", 1)
                        End With
                        cmdkardex.ExecuteNonQuery()
                        Call Ingresos()
                        Call Nuevo()
                        GroupBox1.Enabled = True
                        CmbArmmarca.Focus()
                    ElseIf veriproducto.Trim <> String.Empty Then
                        ' A stock row already exists here. On Yes, sp_addprodustok is called with
                        ' cantidad 1 for this code, brand and location.
                        response = MsgBox("EL CODIGO INGRESADO, YA SE ENCUENTRA CREADO" & vbNewLine & vbNewLine & "¿DESEA AGREGAR EN UNO AL STOCK?", MsgBoxStyle.YesNo, Titulos() & " - " & "PREGUNTA")
                        If response = MsgBoxResult.Yes Then
                            cmdproducto = Nothing
                            cmdproducto = New SqlCommand("sp_addprodustok", mainframe)
                            cmdproducto.CommandType = CommandType.StoredProcedure
                            With cmdproducto.Parameters
                                .AddWithValue("@capcodigo", codiproducto.Trim)
                                .AddWithValue("@capmarca", CmbArmmarca.Text.Trim)
                                .AddWithValue("@caplocal", optlocal.Trim)
                                .AddWithValue("@cantidad", 1)
                            End With
                            cmdproducto.ExecuteNonQuery()
                            textproducto = String.Empty
                            ' capstock is reset so a missing stock row leaves a kardex total of 0.
                            ' The loop then reads prdscanti after the procedure has run. For
                            ' example, if it reads 6, the entry logs ingress 1 and total 6.
                            capstock = 0
                            textproducto = "SELECT prdscanti, prdslocal FROM dbo.tbdsProdStock WHERE prdsmarca=@prdsmarca AND prdscode=@prdscode AND prdslocal=@prdslocal "
                            cmdproducto = Nothing
                            cmdproducto = New SqlCommand(textproducto, mainframe)
                            cmdproducto.Parameters.AddWithValue("@prdsmarca", CmbArmmarca.Text.Trim)
                            cmdproducto.Parameters.AddWithValue("@prdscode", codiproducto.Trim)
                            cmdproducto.Parameters.AddWithValue("@prdslocal", optlocal.Trim)
                            lectorproducto = cmdproducto.ExecuteReader
                            Do While lectorproducto.Read
                                capstock = lectorproducto("prdscanti")
                            Loop
                            lectorproducto.Close()
                            cmdkardex = Nothing
                            cmdkardex = New SqlCommand("sp_kardexin", mainframe)
                            cmdkardex.CommandType = CommandType.StoredProcedure
                            With cmdkardex.Parameters
                                .AddWithValue("@krdfec", Now())
                                .AddWithValue("@krdlocal", optlocal.Trim)
                                .AddWithValue("@krddocu", "INGRESO")
                                .AddWithValue("@krdmarca", CmbArmmarca.Text.Trim)
                                .AddWithValue("@krdgrupo", CmbGrupo.Text.Trim)
                                .AddWithValue("@krdcode", CmbGrupo.Text.Trim & "-" & TxtArmcod.Text.Trim)
                                .AddWithValue("@krding", "1")
                                .AddWithValue("@krdegr", "0")
                                .AddWithValue("@krdtotal", capstock)
                            End With
                            cmdkardex.ExecuteNonQuery()
                            Call Ingresos()
                            Call Nuevo()
                            GroupBox1.Enabled = True
                            CmbArmmarca.Focus()
                        Else
                            ' On No, the form is reset and focus moves to the exit button without
                            ' writing anything.
                            Call Nuevo()
                            BtnSalir.Focus()
                        End If
                    End If
                End If
            Catch ex As Exception
                ' This Catch doesn't call Wikclose itself; the Finally block does.
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                If IsDBNull(mainframe) = False Then Call Wikclose()
            End Try
        End If
    End Sub

    Private Sub TxtArmcod_TextChanged(sender As Object, e As EventArgs) Handles TxtArmcod.TextChanged
        ' Emptying the code locks the name box again until a new code lookup unlocks it.
        If TxtArmcod.Text.Trim = String.Empty Then
            TxtArmnom.ReadOnly = True
        End If
    End Sub

    Private Sub TxtArmnom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmnom.KeyPress
        ' The name is only uppercased; any character is accepted.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub CmbArmmodelo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbArmmodelo.SelectedIndexChanged
        ' Focus jumps to the quantity only once model, material and supplier are all chosen. The
        ' material and supplier handlers make the same check, so the order of the three choices
        ' doesn't matter.
        If CmbArmmodelo.Text.Trim <> String.Empty And CmbArmMater.Text.Trim <> String.Empty And CmbArmProvee.Text.Trim <> String.Empty Then
            TxtCantidad.Focus()
        End If
    End Sub

    Private Sub TxtArmmodelo_GotFocus(sender As Object, e As EventArgs) Handles TxtArmmodelo.Click, TxtArmmodelo.GotFocus
        TxtArmmodelo.SelectionStart = 0
        TxtArmmodelo.SelectionLength = TxtArmmodelo.TextLength
    End Sub

    Private Sub TxtArmmodelo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmmodelo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Model text accepts letters and space only. Rejected keys call Numeros and are replaced,
        ' and Enter moves to BtnArmmodelo.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnArmmodelo.Focus()
        End If
    End Sub

    Private Sub TxtArmmodelo_TextChanged(sender As Object, e As EventArgs) Handles TxtArmmodelo.TextChanged
        If TxtArmmodelo.Text.Trim <> String.Empty Then
            BtnArmmodelo.Enabled = True
        Else
            BtnArmmodelo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Works like the brand button, without a letter pairing. An existing MDL row with the same
    ''' name calls Existente. Otherwise the model is inserted and CmbArmmodelo reloaded. The button
    ''' is disabled first, and TxtArmmodelo_TextChanged re-enables it on the next non-empty edit.
    ''' </summary>
    Private Sub BtnArmmodelo_Click(sender As Object, e As EventArgs) Handles BtnArmmodelo.Click
        BtnArmmodelo.Enabled = False
        buscador = String.Empty
        Try
            Call Wikonex()
            textfindmodelo = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MDL' AND prdnombre=@prdnombre"
            cmdfindmodelo = Nothing
            cmdfindmodelo = New SqlCommand(textfindmodelo, mainframe)
            cmdfindmodelo.Parameters.AddWithValue("@prdnombre", TxtArmmodelo.Text.Trim)
            lectorfindmodelo = cmdfindmodelo.ExecuteReader
            Do While lectorfindmodelo.Read
                buscador = lectorfindmodelo("prdnombre")
            Loop
            lectorfindmodelo.Close()
            If buscador.Trim <> String.Empty Then
                Call Existente()
                TxtArmmodelo.Focus()
                Exit Sub
            ElseIf buscador = String.Empty Then
                textproducto = "INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('ARM','MDL',@prdnombre)"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdnombre", TxtArmmodelo.Text.Trim)
                cmdproducto.ExecuteNonQuery()
                Call Ingresos()
                ' Clearing the text fires TxtArmmodelo_TextChanged, which keeps the button
                ' disabled while the box is empty.
                TxtArmmodelo.Clear()
                CmbArmmodelo.Items.Clear()
                textfindmodelo = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MDL' ORDER BY prdnombre"
                cmdfindmodelo = Nothing
                cmdfindmodelo = New SqlCommand(textfindmodelo, mainframe)
                lectorfindmodelo = cmdfindmodelo.ExecuteReader
                Do While lectorfindmodelo.Read
                    CmbArmmodelo.Items.Add(lectorfindmodelo("prdnombre"))
                Loop
                lectorfindmodelo.Close()
                CmbArmmodelo.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then Call Wikclose()
        End Try
    End Sub

    Private Sub CmbArmMater_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbArmMater.SelectedIndexChanged
        If CmbArmmodelo.Text.Trim <> String.Empty And CmbArmMater.Text.Trim <> String.Empty And CmbArmProvee.Text.Trim <> String.Empty Then
            TxtCantidad.Focus()
        End If
    End Sub

    Private Sub TxtArmMater_GotFocus(sender As Object, e As EventArgs) Handles TxtArmMater.Click, TxtArmMater.GotFocus
        TxtArmMater.SelectionStart = 0
        TxtArmMater.SelectionLength = TxtArmMater.TextLength
    End Sub

    Private Sub TxtArmMater_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmMater.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Same letters-and-space filter as the model box; Enter moves to BtnArmMater.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnArmMater.Focus()
        End If
    End Sub

    Private Sub TxtArmMater_TextChanged(sender As Object, e As EventArgs) Handles TxtArmMater.TextChanged
        If TxtArmMater.Text.Trim <> String.Empty Then
            BtnArmMater.Enabled = True
        Else
            BtnArmMater.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same flow as BtnArmmodelo_Click but for MAT rows. It reuses the model command and reader
    ''' variables, each reader being closed before the next is opened.
    ''' </summary>
    Private Sub BtnArmMater_Click(sender As Object, e As EventArgs) Handles BtnArmMater.Click
        BtnArmMater.Enabled = False
        buscador = String.Empty
        Try
            Call Wikonex()
            textfindmodelo = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MAT' AND prdnombre=@prdnombre"
            cmdfindmodelo = Nothing
            cmdfindmodelo = New SqlCommand(textfindmodelo, mainframe)
            cmdfindmodelo.Parameters.AddWithValue("@prdnombre", TxtArmMater.Text.Trim)
            lectorfindmodelo = cmdfindmodelo.ExecuteReader
            Do While lectorfindmodelo.Read
                buscador = lectorfindmodelo("prdnombre")
            Loop
            lectorfindmodelo.Close()
            If buscador.Trim <> String.Empty Then
                Call Existente()
                TxtArmMater.Focus()
                Exit Sub
            ElseIf buscador = String.Empty Then
                textproducto = "INSERT INTO dbo.tbdsProdDetalle (prdcate,prdcode,prdnombre) VALUES ('ARM','MAT',@prdnombre)"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdnombre", TxtArmMater.Text.Trim)
                cmdproducto.ExecuteNonQuery()
                Call Ingresos()
                TxtArmMater.Clear()
                CmbArmMater.Items.Clear()
                textfindmodelo = "SELECT * FROM dbo.tbdsProdDetalle WHERE prdcate='ARM' AND prdcode='MAT' ORDER BY prdnombre"
                cmdfindmodelo = Nothing
                cmdfindmodelo = New SqlCommand(textfindmodelo, mainframe)
                lectorfindmodelo = cmdfindmodelo.ExecuteReader
                Do While lectorfindmodelo.Read
                    CmbArmMater.Items.Add(lectorfindmodelo("prdnombre"))
                Loop
                lectorfindmodelo.Close()
                CmbArmMater.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
            Exit Sub
        Finally
            If IsDBNull(mainframe) = False Then Call Wikclose()
        End Try
    End Sub

    ''' <summary>
    ''' findprove is only set here, whenever a supplier is chosen. BtnAceptar_Click passes it to
    ''' ProductosA as it stands. If no supplier row matches, it stays empty.
    ''' </summary>
    Private Sub CmbArmProvee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbArmProvee.SelectedIndexChanged
        If CmbArmProvee.Text.Trim <> String.Empty Then
            Try
                Call Wikonex()
                findprove = String.Empty
                textprovee = "SELECT prvemp, prvcod FROM dbo.tbdsProvee WHERE prvemp=@prvemp"
                cmdprovee = Nothing
                cmdprovee = New SqlCommand(textprovee, mainframe)
                cmdprovee.Parameters.AddWithValue("@prvemp", CmbArmProvee.Text.Trim)
                lectorprovee = cmdprovee.ExecuteReader
                Do While lectorprovee.Read
                    findprove = lectorprovee("prvcod")
                Loop
                lectorprovee.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                If IsDBNull(mainframe) = False Then Call Wikclose()
            End Try
            ' This check sits outside the Try, so focus can still move to the quantity after a
            ' failed supplier lookup.
            If CmbArmmodelo.Text.Trim <> String.Empty And CmbArmMater.Text.Trim <> String.Empty Then TxtCantidad.Focus()
        End If
    End Sub

    Private Sub TxtCantidad_GotFocus(sender As Object, e As EventArgs) Handles TxtCantidad.Click, TxtCantidad.GotFocus
        ' Selecting all text on click or focus means a typed number replaces the whole value.
        TxtCantidad.SelectionStart = 0
        TxtCantidad.SelectionLength = TxtCantidad.TextLength
    End Sub

    Private Sub TxtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCantidad.KeyPress
        ' Digits only, with no UCase since no letters are allowed. On Enter, "0" becomes 1: the
        ' Integer assigned to Text is converted to "1".
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
            Exit Sub
        End If
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If TxtCantidad.Text.Trim = "0" Then TxtCantidad.Text = 1
            ' BtnAceptar is enabled only when model, material, supplier and a non-zero quantity
            ' are all present.
            If CmbArmmodelo.Text.Trim <> String.Empty And CmbArmMater.Text.Trim <> String.Empty And CmbArmProvee.Text.Trim <> String.Empty And TxtCantidad.Text.Trim <> String.Empty And TxtCantidad.Text.Trim <> "0" Then
                BtnAceptar.Enabled = True
                BtnAceptar.Focus()
            Else
                BtnAceptar.Enabled = False
            End If
            ' This Focus call runs after BtnAceptar.Focus, so in both branches focus ends on the
            ' price box.
            TxtArmprecio.Focus()
        End If
    End Sub

    Private Sub TxtCantidad_TextChanged(sender As Object, e As EventArgs) Handles TxtCantidad.TextChanged
        ' The quantity is never left blank. Deleting "5" with Backspace makes the box show "1".
        If TxtCantidad.Text.Trim = String.Empty Then
            TxtCantidad.Text = 1
        End If
    End Sub

    Private Sub TxtArmprecio_GotFocus(sender As Object, e As EventArgs) Handles TxtArmprecio.Click, TxtArmprecio.GotFocus
        TxtArmprecio.SelectionStart = 0
        TxtArmprecio.SelectionLength = TxtArmprecio.TextLength
    End Sub

    Private Sub TxtArmprecio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmprecio.KeyPress
        ' The price accepts digits, dot, comma, Backspace and Enter. Enter passes the text through
        ' Normalizar and moves to the minimum box.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtArmprecio.Text = Normalizar(TxtArmprecio.Text.Trim)
            TxtArmmini.Focus()
        End If
        ' Either separator typed into the price becomes a trailing comma. For example, "12"
        ' followed by "." gives "12,". The queued BKSP and END remove the typed key and put the
        ' caret back at the end. A separator typed when the text already holds the comma is
        ' dropped.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtArmprecio.Text, ",") > 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            ' capnumer and longinum are shared fields used only as scratch space here; they are
            ' reset right after use.
            capnumer = TxtArmprecio.Text
            longinum = Len(capnumer)
            TxtArmprecio.Clear()
            TxtArmprecio.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtArmprecio_TextChanged(sender As Object, e As EventArgs) Handles TxtArmprecio.TextChanged
        ' An empty price resets both price and minimum to "0,00" and reselects the price.
        ' BtnAceptar_Click rejects that exact text, so the reset values can't be saved. Writing
        ' "0,00" fires this handler again, but the text is no longer empty, so the reset runs
        ' once.
        If TxtArmprecio.Text.Trim = String.Empty Then
            TxtArmprecio.Text = "0,00"
            TxtArmmini.Text = "0,00"
            TxtArmprecio.SelectionStart = 0
            TxtArmprecio.SelectionLength = TxtArmprecio.TextLength
            TxtArmprecio.Focus()
        End If
    End Sub

    Private Sub TxtArmmini_GotFocus(sender As Object, e As EventArgs) Handles TxtArmmini.Click, TxtArmmini.GotFocus
        TxtArmmini.SelectionStart = 0
        TxtArmmini.SelectionLength = TxtArmmini.TextLength
    End Sub

    Private Sub TxtArmmini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmmini.KeyPress
        ' Same filter as the price box. On Enter, BtnAceptar is enabled when model, material,
        ' supplier and quantity are filled; the price values are not checked here but later in
        ' BtnAceptar_Click.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtArmmini.Text = Normalizar(TxtArmmini.Text.Trim)
            If CmbArmmodelo.Text.Trim <> String.Empty And CmbArmMater.Text.Trim <> String.Empty And CmbArmProvee.Text.Trim <> String.Empty And TxtCantidad.Text.Trim <> String.Empty Then
                BtnAceptar.Enabled = True
                BtnAceptar.Focus()
            Else
                BtnAceptar.Enabled = False
            End If
        End If
        ' Same separator handling as the price box: a second separator is dropped, and the first
        ' becomes a trailing comma.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtArmmini.Text, ",") > 0 Then e.KeyChar = ""
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtArmmini.Text
            longinum = Len(capnumer)
            TxtArmmini.Clear()
            TxtArmmini.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtArmmini_TextChanged(sender As Object, e As EventArgs) Handles TxtArmmini.TextChanged
        ' An empty minimum becomes "0,00", and BtnAceptar stays disabled until Enter in this box
        ' or the quantity box enables it again.
        If TxtArmmini.Text.Trim = String.Empty Then
            TxtArmmini.Text = "0,00"
            BtnAceptar.Enabled = False
            TxtArmmini.SelectionStart = 0
            TxtArmmini.SelectionLength = TxtArmmini.TextLength
            TxtArmmini.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The button is disabled before validation and the detail group after it, so a double click
    ''' cannot register twice.
    ''' </summary>
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        BtnAceptar.Enabled = False
        ' The check box state becomes "SI" or "NO" in adicional, which is passed to ProductosA.
        If ChkAdicional.Checked = False Then
            adicional = "NO"
        ElseIf ChkAdicional.Checked = True Then
            adicional = "SI"
        End If
        ' Checks run in order and the first empty field stops the save. Each failure calls Blanco
        ' and leaves BtnAceptar disabled until Enter in the quantity or minimum box. codiproducto
        ' is set only by a code lookup and emptied by Nuevo, so every save needs a fresh Enter in
        ' TxtArmcod.
        If codiproducto.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If CmbGrupo.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If TxtArmcod.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If TxtArmnom.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If CmbArmmarca.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If CmbArmmodelo.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If CmbArmMater.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If CmbArmProvee.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        End If
        If TxtArmprecio.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        ElseIf TxtArmprecio.Text = "0,00" Then
            Call Blanco()
            Exit Sub
        End If
        If TxtArmmini.Text.Trim = String.Empty Then
            Call Blanco()
            Exit Sub
        ElseIf TxtArmmini.Text = "0,00" Then
            Call Blanco()
            Exit Sub
        End If
        ' A quantity of "0" is raised to 1, the same rule as Enter in TxtCantidad.
        If TxtCantidad.Text.Trim = "0" Then TxtCantidad.Text = 1
        GroupBox1.Enabled = False
        prevensiva = 0
        prevminsiva = 0
        ' Each typed price is divided by porcevaliva, passed through Normalizar, then through
        ' Puntos into preventa and prevmini for Costosystock. Decimal.Parse uses the current
        ' culture, so the comma form these boxes keep reads as a decimal only where comma is the
        ' decimal separator.
        prevensiva = Normalizar(Decimal.Parse(TxtArmprecio.Text.Trim) / porcevaliva)
        prevminsiva = Normalizar(Decimal.Parse(TxtArmmini.Text.Trim) / porcevaliva)
        preventa = 0
        prevmini = 0
        preventa = Puntos(Decimal.Parse(prevensiva))
        prevmini = Puntos(Decimal.Parse(prevminsiva))
        ' ProductosA receives the category, group, full code, name, brand, model, material, "-",
        ' the supplier code, adicional and 0. Costosystock receives the same keys, five "0"
        ' values, the two computed prices, the quantity and the location. The kardex entry then
        ' logs the typed quantity as both ingress and total under INICIAL.
        ProductosA("ARMAZONES", CmbGrupo.Text.Trim, codiproducto.Trim, TxtArmnom.Text.Trim, CmbArmmarca.Text.Trim, CmbArmmodelo.Text.Trim, CmbArmMater.Text.Trim, "-", findprove.Trim, adicional.Trim, 0)
        Costosystock("ARMAZONES", CmbArmmarca.Text.Trim, CmbGrupo.Text.Trim, codiproducto.Trim, "0", "0", "0", "0", "0", preventa.Trim, prevmini.Trim, TxtCantidad.Text.Trim, optlocal.Trim)
        Call Wikonex()
        cmdkardex = Nothing
        cmdkardex = New SqlCommand("sp_kardexin", mainframe)
        cmdkardex.CommandType = CommandType.StoredProcedure
        With cmdkardex.Parameters
            .AddWithValue("@krdfec", Now())
            .AddWithValue("@krdlocal", optlocal.Trim)
            .AddWithValue("@krddocu", "INICIAL")
            .AddWithValue("@krdmarca", CmbArmmarca.Text.Trim)
            .AddWithValue("@krdgrupo", CmbGrupo.Text.Trim)
            .AddWithValue("@krdcode", CmbGrupo.Text.Trim & "-" & TxtArmcod.Text.Trim)
            .AddWithValue("@krding", TxtCantidad.Text.Trim)
            .AddWithValue("@krdegr", "0")
            .AddWithValue("@krdtotal", TxtCantidad.Text.Trim)
        End With
        cmdkardex.ExecuteNonQuery()
        Call Ingresos()
        ' The name box stays hidden until the next group choice shows it. Both answers reset the
        ' entry through Nuevo, but only Yes unlocks GroupBox1 again.
        TxtArmnom.Visible = False
        response = MsgBox("¿DESEA INGRESAR OTRO PRODUCTO?", MsgBoxStyle.YesNo, Titulos() & " - " & "PREGUNTA")
        If response = MsgBoxResult.Yes Then
            Call Nuevo()
            GroupBox1.Enabled = True
            CmbArmmarca.Focus()
        Else
            Call Nuevo()
            BtnSalir.Focus()
        End If
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Close()
    End Sub

    ''' <summary>
    ''' Returns the entry area to its starting state: prices "0,00", name "-" locked and hidden,
    ''' code cleared and locked, group cleared, quantity 1, model, material and supplier combos
    ''' locked, codiproducto empty. The material and supplier selections, optlocal and findprove are
    ''' left as they are, so the next product keeps the same location and supplier code.
    ''' </summary>
    Private Sub Nuevo()
        TxtArmmini.Text = "0,00"
        TxtArmprecio.Text = "0,00"
        CmbArmmodelo.SelectedIndex = -1
        ' Resetting the brand fires CmbArmmarca_SelectedIndexChanged, which skips its query on
        ' empty text.
        CmbArmmarca.SelectedIndex = -1
        TxtArmnom.Text = "-"
        TxtArmnom.ReadOnly = True
        TxtArmnom.Visible = False
        TxtArmcod.Clear()
        TxtArmcod.ReadOnly = True
        CmbGrupo.SelectedIndex = -1
        TxtArmnom.Visible = False
        TxtArmMater.Clear()
        TxtArmmodelo.Clear()
        TxtCantidad.Text = 1
        CmbArmmodelo.Enabled = False
        CmbArmMater.Enabled = False
        CmbArmProvee.Enabled = False
        codiproducto = String.Empty
    End Sub

    Private Sub ChkAdicional_Click(sender As Object, e As EventArgs) Handles ChkAdicional.Click
        ' Checking the box moves focus to the price, so the prices can be reviewed before saving.
        If ChkAdicional.Checked = True Then
            TxtArmprecio.Focus()
        End If
    End Sub
End Class
