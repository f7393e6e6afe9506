''' <summary>
''' Lets the user look up a product's prices and replace them, showing prices with tax added and
''' storing them without it. Activation fills the category list and reads the tax rate into
''' valoriva. Picking a category fills the second list with groups (ARMAZONES) or product names.
''' Prices are then loaded by picking a name, choosing the group option, or typing a code and
''' pressing Enter; each path multiplies the stored minimum and sale prices by that factor.
''' BtnCambiar divides the new prices by the same factor and writes them back for one code or a
''' whole group. Each handler opens the shared connection with Wikonex, closes it in its Finally
''' block, and reuses the same command and reader fields.
''' </summary>
Public Class FrmProdPrec
    ''' <summary>
    ''' SQL text for the current step; every handler that queries sets it before building
    ''' cmdprecios, so it carries nothing useful from one event to the next.
    ''' </summary>
    Private textprecios As String
    Private cmdprecios As New SqlClient.SqlCommand
    Private lectorprecios As SqlClient.SqlDataReader
    ''' <summary>
    ''' Net minimum and sale prices for the update, computed in BtnCambiar_Click from the typed
    ''' prices and passed as parameter values.
    ''' </summary>
    Private sqlpremin As String
    Private sqlpremay As String
    Private textiva As String
    Private cmdiva As New SqlClient.SqlCommand
    Private lectoriva As SqlClient.SqlDataReader
    ''' <summary>
    ''' Tax factor as text, set on activation and used by every price multiplication and division in
    ''' this form. The price boxes show prices with tax, while tbdsProdCostos holds them without.
    ''' </summary>
    Private valoriva As String

    Private Sub FrmProdPrec_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so the list is emptied first to avoid
        ' adding the categories again.
        CmbCatega.Items.Clear()
        Try
            'Requiere Mediante la Conexion sacar el valor del IVA
            Wikonex()
            textprecios = String.Empty
            ' ARMESTUCHE is left out of the category list, so its products cannot be picked here.
            textprecios = "SELECT DISTINCT prdcate FROM dbo.tbdsProductos WHERE prdcate<>'ARMESTUCHE' ORDER BY prdcate"
            cmdprecios = Nothing
            cmdprecios = New SqlClient.SqlCommand(textprecios, mainframe)
            lectorprecios = cmdprecios.ExecuteReader
            While lectorprecios.Read
                CmbCatega.Items.Add(lectorprecios("prdcate"))
            End While
            lectorprecios.Close()
            textiva = "SELECT xviva FROM dbo.tbdsCadenas"
            cmdiva = Nothing
            cmdiva = New SqlClient.SqlCommand(textiva, mainframe)
            lectoriva = cmdiva.ExecuteReader
            ' Only the first row of tbdsCadenas is read for the rate.
            lectoriva.Read()
            ' The factor is kept as text in the regional form: xviva 12 gives "1,12", which the
            ' price arithmetic below reads back as 1.12 ("1." & xviva, "1.12", reads as 112 with
            ' the decimal comma).
            valoriva = CStr(1 + lectoriva("xviva") / 100)
            lectoriva.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub

    Private Sub FrmProdPrec_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Titulos()
        Me.BackgroundImage = System.Drawing.Image.FromFile(Base)
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub CmbCatega_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCatega.SelectedIndexChanged
        If CmbCatega.Text.Trim = String.Empty Then
            Exit Sub
        Else
            CmbSubcate.Items.Clear()
            CmbSubcate.Text = String.Empty
            textprecios = String.Empty
            ' Each known category maps to a fixed query: ARMAZONES lists its distinct groups, and
            ' the others list product display names.
            If CmbCatega.Text.Trim = "ARMAZONES" Then
                textprecios = "SELECT DISTINCT prdgrupo FROM dbo.tbdsProductos WHERE prdcate='ARMAZONES' ORDER BY prdgrupo"
            ElseIf CmbCatega.Text.Trim = "CERTIFICADO" Then
                textprecios = "SELECT prdnomdis FROM dbo.tbdsProductos WHERE prdcate='CERTIFICADO' ORDER BY prdnomdis"
            ElseIf CmbCatega.Text.Trim = "L. CONTACTO" Then
                textprecios = "SELECT prdnomdis FROM dbo.tbdsProductos WHERE prdcate='L. CONTACTO' ORDER BY prdnomdis"
            ElseIf CmbCatega.Text.Trim = "L. LECTURA" Then
                textprecios = "SELECT prdnomdis FROM dbo.tbdsProductos WHERE prdcate='L. LECTURA' ORDER BY prdnomdis"
            ElseIf CmbCatega.Text.Trim = "REPUESTOS" Then
                textprecios = "SELECT prdnomdis FROM dbo.tbdsProductos WHERE prdcate='REPUESTOS' ORDER BY prdnomdis"
            ElseIf CmbCatega.Text.Trim = "SERVICIOS" Then
                textprecios = "SELECT prdnomdis FROM dbo.tbdsProductos WHERE prdcate='SERVICIOS' ORDER BY prdnomdis"
            ElseIf CmbCatega.Text.Trim = "VARIOS" Then
                textprecios = "SELECT prdnomdis FROM dbo.tbdsProductos WHERE prdcate='VARIOS' ORDER BY prdnomdis"
            End If
            ' ARMAZONES lets the user choose between one code and a whole group, so both options
            ' are reset and all price boxes zeroed. Any other category forces the individual
            ' option, whose CheckedChanged handler makes the code box read-only.
            If CmbCatega.Text.Trim = "ARMAZONES" Then
                OptIndi.Checked = False : OptGrupo.Checked = False : OptIndi.Enabled = True : OptGrupo.Enabled = True
                GroupBox2.Enabled = False : TxtCodigo.Clear() : TxtPremina.Text = "0,00" : TxtPremaya.Text = "0,00"
                GroupBox3.Enabled = False : TxtPreminn.Text = "0,00" : TxtPremayn.Text = "0,00"
            Else
                OptIndi.Checked = True : OptIndi.Enabled = False : OptGrupo.Enabled = False
            End If
            Try
                Wikonex()
                cmdprecios = Nothing
                cmdprecios = New SqlClient.SqlCommand(textprecios, mainframe)
                lectorprecios = cmdprecios.ExecuteReader
                While lectorprecios.Read
                    If CmbCatega.Text.Trim = "ARMAZONES" Then
                        ' The prefix is seven characters long, and OptGrupo_CheckedChanged relies
                        ' on that length to read the group code back out.
                        CmbSubcate.Items.Add("GRUPO: " & lectorprecios("prdgrupo"))
                    Else
                        CmbSubcate.Items.Add(lectorprecios("prdnomdis"))
                    End If
                End While
                lectorprecios.Close() : CmbSubcate.Enabled = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    Private Sub CmbSubcate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSubcate.SelectedIndexChanged
        If CmbSubcate.Text.Trim = String.Empty Then
            Exit Sub
        Else
            TxtCodigo.Clear()
            ' For ARMAZONES the entry is a group, not a product, so prices are loaded only through
            ' the option buttons or a typed code.
            If CmbCatega.Text.Trim = "ARMAZONES" Then
                Exit Sub
            Else
                Try
                    Wikonex()
                    textprecios = String.Empty
                    TxtCodigo.ReadOnly = True
                    ' Two lookups are made: the display name gives the product code, which then
                    ' keys tbdsProdCostos. Only the first matching row of each query is read.
                    textprecios = "SELECT prdcode FROM dbo.tbdsProductos WHERE prdnomdis=@nomdis"
                    cmdprecios = Nothing
                    cmdprecios = New SqlClient.SqlCommand(textprecios, mainframe)
                    cmdprecios.Parameters.AddWithValue("@nomdis", CmbSubcate.Text.Trim)
                    lectorprecios = cmdprecios.ExecuteReader
                    lectorprecios.Read()
                    TxtCodigo.Text = lectorprecios("prdcode")
                    lectorprecios.Close()
                    textprecios = String.Empty
                    textprecios = "SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode=@codigo"
                    cmdprecios = Nothing
                    cmdprecios = New SqlClient.SqlCommand(textprecios, mainframe)
                    cmdprecios.Parameters.AddWithValue("@codigo", TxtCodigo.Text.Trim)
                    lectorprecios = cmdprecios.ExecuteReader
                    lectorprecios.Read()
                    ' Stored prices are net, and multiplying by valoriva shows them with tax. For
                    ' example, a stored 10 at a rate of 12 becomes 11.2 before Normalizar formats
                    ' it.
                    TxtPremina.Text = Normalizar(lectorprecios("prdvpremin") * valoriva)
                    TxtPremaya.Text = Normalizar(lectorprecios("prdvpreven") * valoriva)
                    lectorprecios.Close()
                    GroupBox3.Enabled = True : TxtPreminn.Focus()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then Wikclose()
                End Try
            End If
        End If
    End Sub

    Private Sub OptIndi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptIndi.CheckedChanged, OptIndi.Click
        ' For ARMAZONES the individual option opens the code box for typing, and prices load when
        ' Enter is pressed there. For other categories the code comes from the product list and
        ' stays read-only.
        If OptIndi.Checked And CmbCatega.Text.Trim = "ARMAZONES" Then
            GroupBox2.Enabled = True : TxtCodigo.Clear() : TxtCodigo.ReadOnly = False
            TxtPremina.Text = "0,00" : TxtPremaya.Text = "0,00" : TxtCodigo.Focus() : Exit Sub
        ElseIf OptIndi.Checked And CmbCatega.Text.Trim <> "ARMAZONES" Then
            GroupBox2.Enabled = True : TxtCodigo.ReadOnly = True
        End If
    End Sub

    Private Sub OptGrupo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptGrupo.CheckedChanged, OptGrupo.Click
        If OptGrupo.Checked = True Then
            GroupBox2.Enabled = True : TxtCodigo.Clear() : TxtCodigo.ReadOnly = True
            GroupBox3.Enabled = True : TxtPreminn.Text = "0,00" : TxtPremayn.Text = "0,00"
            ' Takes the single character at position 8, the first one after the seven-character
            ' "GRUPO: " prefix, so "GRUPO: B" gives "B".
            TxtCodigo.Text = Mid(CmbSubcate.Text.Trim, 8, 1)
            Try
                Wikonex()
                textprecios = String.Empty
                ' The prices of the first row in that group are shown as the group's current
                ' prices.
                textprecios = "SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvgrupo=@codigo"
                cmdprecios = Nothing
                cmdprecios = New SqlClient.SqlCommand(textprecios, mainframe)
                cmdprecios.Parameters.AddWithValue("@codigo", TxtCodigo.Text.Trim)
                lectorprecios = cmdprecios.ExecuteReader
                lectorprecios.Read()
                TxtPremina.Text = Normalizar(lectorprecios("prdvpremin") * valoriva)
                TxtPremaya.Text = Normalizar(lectorprecios("prdvpreven") * valoriva)
                lectorprecios.Close()
                GroupBox3.Enabled = True : TxtPreminn.ReadOnly = False : TxtPremayn.ReadOnly = False : TxtPreminn.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
            TxtPreminn.Focus()
        Else
            ' Unchecking the group option, as happens when the individual option is chosen, locks
            ' and zeroes the new-price boxes.
            GroupBox3.Enabled = False : TxtPreminn.Text = "0,00" : TxtPremayn.Text = "0,00" : Exit Sub
        End If
    End Sub

    Private Sub TxtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.Click, TxtCodigo.GotFocus
        TxtCodigo.SelectionStart = 0 : TxtCodigo.SelectionLength = TxtCodigo.TextLength
    End Sub

    Private Sub TxtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCodigo.KeyPress
        ' Codes are forced to upper case as they are typed.
        e.KeyChar = UCase(e.KeyChar)
        ' Enter is consumed rather than typed, and it triggers the same price lookup as picking a
        ' product from the list.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            If TxtCodigo.Text.Trim = String.Empty Then
                Exit Sub
            Else
                Try
                    Wikonex()
                    textprecios = String.Empty
                    textprecios = "SELECT prdvpreven, prdvpremin FROM dbo.tbdsProdCostos WHERE prdvcode=@codigo"
                    cmdprecios = Nothing
                    cmdprecios = New SqlClient.SqlCommand(textprecios, mainframe)
                    cmdprecios.Parameters.AddWithValue("@codigo", TxtCodigo.Text.Trim)
                    lectorprecios = cmdprecios.ExecuteReader
                    lectorprecios.Read()
                    TxtPremina.Text = Normalizar(lectorprecios("prdvpremin") * valoriva)
                    TxtPremaya.Text = Normalizar(lectorprecios("prdvpreven") * valoriva)
                    lectorprecios.Close()
                    GroupBox3.Enabled = True : TxtPreminn.ReadOnly = False : TxtPremayn.ReadOnly = False : TxtPreminn.Focus()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then Wikclose()
                End Try
            End If
        End If
    End Sub

    Private Sub TxtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodigo.TextChanged
        ' This branch clears both price pairs and locks the new-price box, so the old prices are
        ' not left beside an empty code.
        If TxtCodigo.Text.Trim Is String.Empty Then
            TxtPremina.Text = "0,00" : TxtPremaya.Text = "0,00" : GroupBox3.Enabled = False : TxtPreminn.Text = "0,00" : TxtPremayn.Text = "0,00" : TxtCodigo.Focus()
        End If
    End Sub

    Private Sub TxtPreminn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPreminn.Click, TxtPreminn.GotFocus
        TxtPreminn.SelectionStart = 0 : TxtPreminn.SelectionLength = TxtPreminn.TextLength
    End Sub

    Private Sub TxtPreminn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPreminn.KeyPress
        ' Only digits, '.', ',', Backspace and Enter pass. Any other key shows the numbers-only
        ' message and is replaced with Chr(0) so nothing is typed.
        If (InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0) Then
            MdlMessage.Numeros() : e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter formats the typed value and moves focus on to the sale price box.
            TxtPreminn.Text = Normalizar(TxtPreminn.Text.Trim)
            TxtPremayn.Focus()
        End If
        ' A typed '.' or ',' ends up as a comma at the end of the text, matching the "0,00" format
        ' used on this screen; one typed when the text already holds the comma is dropped.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtPreminn.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            ' Mid over the full length copies the whole text, so "12" becomes "12,". The key being
            ' handled is still typed after this handler returns, so a Backspace is queued to
            ' remove it and End to put the caret after the comma.
            capnumer = TxtPreminn.Text
            longinum = Len(capnumer)
            TxtPreminn.Clear()
            TxtPreminn.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}") : SendKeys.Send("{END}") : longinum = 0 : capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtPreminn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPreminn.TextChanged
        If TxtPreminn.Text.Trim Is String.Empty Then
            ' An emptied box goes back to 0,00 with all of it selected, so the next key typed
            ' replaces it.
            TxtPreminn.Text = "0,00" : TxtPreminn.SelectionStart = 0 : TxtPreminn.SelectionLength = TxtPreminn.TextLength : TxtPreminn.Focus()
        End If
    End Sub

    Private Sub TxtPremayn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPremayn.Click, TxtPremayn.GotFocus
        TxtPremayn.SelectionStart = 0 : TxtPremayn.SelectionLength = TxtPremayn.TextLength
    End Sub

    Private Sub TxtPremayn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPremayn.KeyPress
        If (InStr(1, "0123456789.," & Chr(8) & vbCr, e.KeyChar) = 0) Then
            MdlMessage.Numeros() : e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPremayn.Text = Normalizar(TxtPremayn.Text.Trim)
            ' Saving is enabled only after the sale price has been confirmed with Enter.
            BtnCambiar.Enabled = True : BtnCambiar.Focus()
        End If
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtPremayn.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtPremayn.Text
            longinum = Len(capnumer)
            TxtPremayn.Clear()
            TxtPremayn.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}") : SendKeys.Send("{END}") : longinum = 0 : capnumer = String.Empty
        End If
    End Sub

    Private Sub TxtPremayn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPremayn.TextChanged
        If TxtPremayn.Text.Trim Is String.Empty Then
            TxtPremayn.Text = "0,00" : TxtPremayn.SelectionStart = 0 : TxtPremayn.SelectionLength = TxtPremayn.TextLength : TxtPremayn.Focus()
        End If
    End Sub

    Private Sub BtnCambiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCambiar.Click
        ' All three buttons are locked while the update runs. BtnNuevo and BtnSalir are unlocked
        ' again only after a successful update.
        BtnCambiar.Enabled = False : BtnNuevo.Enabled = False : BtnSalir.Enabled = False
        If TxtPreminn.Text.Trim Is String.Empty Then
            TxtPreminn.Text = "0,00"
        End If
        If TxtPremayn.Text.Trim Is String.Empty Then
            TxtPremayn.Text = "0,00"
        End If
        ' Both prices left at 0,00 means nothing new was entered, so no update is made.
        If TxtPreminn.Text.Trim = "0,00" And TxtPremayn.Text.Trim = "0,00" Then
            Exit Sub
        Else
            sqlpremin = String.Empty
            sqlpremay = String.Empty
            ' The typed prices include tax, and dividing by valoriva gives the net value to store;
            ' for example, 11,20 / 1,12 = 10. Double.Parse reads the comma text by the current
            ' culture, the same convention that turns valoriva back into 1.12. Puntos then
            ' prepares the text passed as the parameter.
            sqlpremin = Puntos(Normalizar(Double.Parse(TxtPreminn.Text.Trim) / valoriva))
            sqlpremay = Puntos(Normalizar(Double.Parse(TxtPremayn.Text.Trim) / valoriva))
            Try
                Wikonex()
                ' A group update only changes ARMAZONES rows with that group code. Grupo is offered
                ' only for ARMAZONES, and the category box is emptied when the screen is activated
                ' again, so only the option is tested. An individual update changes the rows for
                ' one product code.
                If OptGrupo.Checked = True Then
                    textprecios = String.Empty
                    textprecios = "UPDATE dbo.tbdsProdCostos SET prdvpreven=@preven, prdvpremin=@premin WHERE prdvgrupo=@codigo AND prdvcate='ARMAZONES'"
                End If
                If OptIndi.Checked = True Then
                    textprecios = String.Empty
                    textprecios = "UPDATE dbo.tbdsProdCostos SET prdvpreven=@preven, prdvpremin=@premin WHERE prdvcode=@codigo"
                End If
                cmdprecios = Nothing
                cmdprecios = New SqlClient.SqlCommand(textprecios, mainframe)
                cmdprecios.Parameters.AddWithValue("@preven", sqlpremay)
                cmdprecios.Parameters.AddWithValue("@premin", sqlpremin)
                ' TxtCodigo holds either a product code or, after OptGrupo, the single group
                ' character, matching whichever WHERE clause was chosen above.
                cmdprecios.Parameters.AddWithValue("@codigo", TxtCodigo.Text.Trim)
                cmdprecios.ExecuteNonQuery()
                Modificado() : BtnNuevo.Enabled = True : BtnSalir.Enabled = True : BtnNuevo.Focus()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    Private Sub BtnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        ' Returns the form to its starting state. Setting SelectedIndex to -1 raises the category
        ' change handler, which returns early when the category text is empty.
        GroupBox3.Enabled = False : GroupBox2.Enabled = False : TxtPreminn.Text = "0,00" : TxtPremayn.Text = "0,00" : TxtPremina.Text = "0,00" : TxtPremaya.Text = "0,00"
        TxtCodigo.Clear() : OptGrupo.Checked = False : OptIndi.Checked = False : CmbSubcate.Items.Clear() : CmbSubcate.Text = String.Empty : CmbCatega.SelectedIndex = -1 : CmbCatega.Focus()
    End Sub

    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

End Class
