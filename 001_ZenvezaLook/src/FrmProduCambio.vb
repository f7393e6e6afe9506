' Reassigns the group of a brand's products (prdmar) and rewrites their codes by replacing the
' first character with the group text, keeping tbdsProductos, tbdsProdStock and tbdsProdCostos in
' step. Activating the form fills the brand list, and BtnBuscar shows the chosen brand and a
' group. OptIndi or OptGrupo then picks one code or the whole brand, and choosing a group in
' CmbGrupo loads its two prices from tbdsProArmCos. BtnCambiado writes every change in one
' transaction, and BtnNuevo resets the controls. The handlers share the connection mainframe,
' calling Wikonex before each query and Wikclose after it, and share the form fields below.
Imports System.Data.SqlClient

Public Class FrmProduCambio
    ''' <summary>
    ''' Each handler reuses textprodus, cmdprodus and lectorprodus and overwrites them for its own
    ''' query, so none of them carries a value from one handler to another.
    ''' </summary>
    Dim textprodus As String
    Dim cmdprodus As New SqlCommand
    Dim lectorprodus As SqlDataReader
    ''' <summary>
    ''' Built in BtnCambiado in individual mode from the new group and the old code typed in
    ''' TxtCodigo.
    ''' </summary>
    Dim capcodigo As String
    Dim capgrupo As String
    ''' <summary>
    ''' CmbGrupo_SelectedIndexChanged empties these two prices and then sets them. BtnCambiado reads
    ''' them and passes them through Puntos, so they stay empty until a group's price row has been
    ''' read.
    ''' </summary>
    Dim capcosmay As String
    Dim capcosmin As String
    ''' <summary>
    ''' Activated fires each time the form regains focus, so the list is cleared first and then
    ''' reloaded. Without the clear, every reactivation would add the brands again.
    ''' </summary>
    Private Sub FrmProduCambio_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CmbProductos.Items.Clear()
        Try
            Wikonex()
            textprodus = String.Empty
            textprodus = "SELECT DISTINCT prdmar FROM dbo.tbdsProductos ORDER BY prdmar"
            cmdprodus = Nothing
            cmdprodus = New SqlCommand(textprodus, mainframe)
            lectorprodus = cmdprodus.ExecuteReader
            ' DISTINCT with ORDER BY adds each brand once, in sorted order.
            Do While lectorprodus.Read()
                CmbProductos.Items.Add(lectorprodus("prdmar"))
            Loop
            lectorprodus.Close()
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
    ''' Sets the title from Titulos and Titulodos, the background image from the file path returned
    ''' by Base, and the icon from the resources.
    ''' </summary>
    Private Sub FrmProduCambio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub CmbProductos_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbProductos.SelectedValueChanged
        ' Text that is only spaces counts as empty, so BtnBuscar stays disabled until a real brand
        ' is selected or typed.
        If CmbProductos.Text.Trim <> String.Empty Then
            BtnBuscar.Enabled = True
        Else
            BtnBuscar.Enabled = False
        End If
    End Sub

    Private Sub CmbProductos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbProductos.KeyPress
        ' Typed letters become upper case before they reach the box, so the brand used in later
        ' queries is upper case.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Unlocks the mode and group sections and shows the brand with the group of one of its
    ''' products.
    ''' </summary>
    Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click
        GroupBox1.Enabled = True
        GroupBox3.Enabled = True

        LblProducto.Text = CmbProductos.Text.Trim
        Try
            Wikonex()
            textprodus = String.Empty
            textprodus = "SELECT prdgrupo FROM dbo.tbdsProductos WHERE prdmar=@marca"
            cmdprodus = Nothing
            cmdprodus = New SqlCommand(textprodus, mainframe)
            cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
            lectorprodus = cmdprodus.ExecuteReader
            ' Read is not checked. When the brand has no rows, reading prdgrupo throws and the
            ' Catch shows the message. With no ORDER BY, the query does not decide which product's
            ' group appears.
            lectorprodus.Read()
            Lblgrupo.Text = lectorprodus("prdgrupo")
            lectorprodus.Close()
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
    ''' Individual mode: the code box becomes editable, and CmbGrupo stays disabled until an Enter
    ''' in TxtCodigo finds the code.
    ''' </summary>
    Private Sub OptIndi_Click(sender As Object, e As EventArgs) Handles OptIndi.Click
        If OptIndi.Checked = True Then
            GroupBox4.Enabled = True

            TxtCodigo.Clear()
            TxtCodigo.ReadOnly = False
            LblGrupoa.Text = "-"
            ' Clearing the group selection raises SelectedIndexChanged when an item was selected.
            ' With the text then empty, that handler disables BtnCambiado.
            CmbGrupo.SelectedIndex = -1
            CmbGrupo.Enabled = False
            TxtCodigo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Group mode changes the whole brand, so the code box is emptied and made read-only, and
    ''' CmbGrupo can be used at once.
    ''' </summary>
    Private Sub OptGrupo_Click(sender As Object, e As EventArgs) Handles OptGrupo.Click
        If OptGrupo.Checked = True Then
            GroupBox4.Enabled = True

            TxtCodigo.Clear()
            TxtCodigo.ReadOnly = True
            LblGrupoa.Text = "-"
            CmbGrupo.SelectedIndex = -1
            CmbGrupo.Enabled = True
            CmbGrupo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Also handles Click, so any focus or click on the box selects the whole code and typing
    ''' replaces it.
    ''' </summary>
    Private Sub TxtCodigo_GotFocus(sender As Object, e As EventArgs) Handles TxtCodigo.GotFocus, TxtCodigo.Click
        TxtCodigo.SelectionStart = 0
        TxtCodigo.SelectionLength = TxtCodigo.TextLength
    End Sub

    Private Sub TxtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCodigo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Enter starts the lookup. Handled keeps the Enter key out of the text box.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Try
                Wikonex()
                textprodus = String.Empty
                ' Only ARMAZONES rows of the selected brand match. The loop leaves the group of
                ' the last row read.
                textprodus = "SELECT prdgrupo FROM dbo.tbdsProductos WHERE prdcode=@codigo AND prdmar=@marca AND prdcate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe)
                cmdprodus.Parameters.AddWithValue("@codigo", TxtCodigo.Text.Trim)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                lectorprodus = cmdprodus.ExecuteReader
                ' "-" marks "not found", so it is reset before reading and any row overwrites it.
                LblGrupoa.Text = "-"
                Do While lectorprodus.Read()
                    LblGrupoa.Text = lectorprodus("prdgrupo")
                Loop
                lectorprodus.Close()
                ' For example, a code not in this brand leaves "-". CmbGrupo is then cleared and
                ' disabled, so no group or price can be picked for it.
                If LblGrupoa.Text.Trim <> "-" Then
                    CmbGrupo.Enabled = True
                Else
                    CmbGrupo.SelectedIndex = -1
                    CmbGrupo.Enabled = False
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the updates for the chosen mode and, only if every statement succeeds, commits them.
    ''' </summary>
    Private Sub BtnCambiado_Click(sender As Object, e As EventArgs) Handles BtnCambiado.Click
        ' The three buttons are disabled during the run. After success only New and Exit come
        ' back, so another change needs a new group selection.
        BtnCambiado.Enabled = False
        capgrupo = CmbGrupo.Text.Trim
        BtnNuevo.Enabled = False
        BtnSalir.Enabled = False
        ' The statements run in one transaction, so an exception part way rolls back the earlier
        ' updates.
        Dim tran As SqlTransaction = Nothing
        Try
            Wikonex()
            tran = mainframe.BeginTransaction()
            If OptIndi.Checked = True Then
                ' For example, group "K" and old code "A00123" give "K00123". Mid takes at most 13
                ' characters from the second one, so characters after the fourteenth are dropped.
                capcodigo = capgrupo.Trim & Mid(TxtCodigo.Text.Trim, 2, 13)
                textprodus = String.Empty
                ' Each statement in this mode finds its rows by the old code from TxtCodigo, which
                ' none of them changes, so the order of the tables does not matter. ARMAZONES rows
                ' get the new code and group, and ARMESTUCHE rows with the same code get only the
                ' new code.
                textprodus = "UPDATE dbo.tbdsProductos SET prdcode=@codigo, prdgrupo=@grupo WHERE prdcode=@codant AND prdcate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@codigo", capcodigo.Trim)
                cmdprodus.Parameters.AddWithValue("@grupo", capgrupo.Trim)
                cmdprodus.Parameters.AddWithValue("@codant", TxtCodigo.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                textprodus = "UPDATE dbo.tbdsProductos SET prdcode=@codigo WHERE prdcode=@codant AND prdcate='ARMESTUCHE'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@codigo", capcodigo.Trim)
                cmdprodus.Parameters.AddWithValue("@codant", TxtCodigo.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                textprodus = "UPDATE dbo.tbdsProdStock SET prdscode=@codigo, prdsgrupo=@grupo WHERE prdscode=@codant AND prdscate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@codigo", capcodigo.Trim)
                cmdprodus.Parameters.AddWithValue("@grupo", capgrupo.Trim)
                cmdprodus.Parameters.AddWithValue("@codant", TxtCodigo.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                textprodus = "UPDATE dbo.tbdsProdStock SET prdscode=@codigo WHERE prdscode=@codant AND prdscate='ARMESTUCHE'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@codigo", capcodigo.Trim)
                cmdprodus.Parameters.AddWithValue("@codant", TxtCodigo.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                ' The new prices are written only to the ARMAZONES cost row. The ARMESTUCHE update
                ' below changes just the code.
                textprodus = "UPDATE dbo.tbdsProdCostos SET prdvcode=@codigo, prdvgrupo=@grupo, prdvpreven=@preven, prdvpremin=@premin WHERE prdvcode=@codant AND prdvcate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@codigo", capcodigo.Trim)
                cmdprodus.Parameters.AddWithValue("@grupo", capgrupo.Trim)
                ' capcosmay and capcosmin come from CmbGrupo_SelectedIndexChanged, which runs on a
                ' list selection or on Enter in the group box.
                cmdprodus.Parameters.AddWithValue("@preven", Puntos(capcosmay))
                cmdprodus.Parameters.AddWithValue("@premin", Puntos(capcosmin))
                cmdprodus.Parameters.AddWithValue("@codant", TxtCodigo.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                textprodus = "UPDATE dbo.tbdsProdCostos SET prdvcode=@codigo WHERE prdvcode=@codant AND prdvcate='ARMESTUCHE'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@codigo", capcodigo.Trim)
                cmdprodus.Parameters.AddWithValue("@codant", TxtCodigo.Text.Trim)
                cmdprodus.ExecuteNonQuery()
            End If
            ' Order matters in group mode. The stock and cost joins match rows on the product's
            ' old prdcode, so tbdsProductos codes are rewritten last. The group is set first, so
            ' later joins read the new p.prdgrupo.
            If OptGrupo.Checked = True Then
                textprodus = String.Empty
                textprodus = "UPDATE dbo.tbdsProductos SET prdgrupo=@grupo WHERE prdmar=@marca AND prdcate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@grupo", capgrupo.Trim)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                textprodus = "UPDATE s SET s.prdsgrupo=@grupo FROM dbo.tbdsProdStock s INNER JOIN dbo.tbdsProductos p ON s.prdscode=p.prdcode WHERE p.prdmar=@marca AND s.prdscate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@grupo", capgrupo.Trim)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                ' ARMESTUCHE stock rows are found through an ARMAZONES product with the same code,
                ' and they take that product's new group as their prefix.
                textprodus = "UPDATE s SET s.prdscode=CONCAT(p.prdgrupo, (SUBSTRING(s.prdscode,2,13))) FROM dbo.tbdsProdStock s INNER JOIN dbo.tbdsProductos p ON s.prdscode=p.prdcode WHERE p.prdmar=@marca AND p.prdcate='ARMAZONES' AND s.prdscate='ARMESTUCHE'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                ' Uses prdsgrupo, which the previous stock update has already set to the new
                ' group.
                textprodus = "UPDATE s SET s.prdscode=CONCAT(prdsgrupo, (SUBSTRING(prdscode,2,13))) FROM dbo.tbdsProdStock s INNER JOIN dbo.tbdsProductos p ON s.prdscode=p.prdcode WHERE p.prdmar=@marca AND s.prdscate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                ' Copies the new product group to the ARMAZONES cost rows. The ARMAZONES code
                ' rewrite below depends on this value.
                textprodus = "UPDATE c SET c.prdvgrupo=p.prdgrupo FROM dbo.tbdsProdCostos c INNER JOIN dbo.tbdsProductos p ON c.prdvcode=p.prdcode WHERE p.prdmar=@marca AND p.prdcate='ARMAZONES' and c.prdvcate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                textprodus = "UPDATE c SET c.prdvcode=CONCAT(p.prdgrupo, (SUBSTRING(prdvcode,2,13))) FROM dbo.tbdsProdCostos c INNER JOIN dbo.tbdsProductos p ON c.prdvcode=p.prdcode WHERE p.prdmar=@marca AND p.prdcate='ARMAZONES' AND c.prdvcate='ARMESTUCHE'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                ' The prefix comes from prdvgrupo set just above, and the prices from CmbGrupo
                ' apply to every ARMAZONES cost row of the brand.
                textprodus = "UPDATE c SET c.prdvcode=CONCAT(prdvgrupo, (SUBSTRING(prdvcode,2,13))), c.prdvpreven=@preven, c.prdvpremin=@premin FROM dbo.tbdsProdCostos c INNER JOIN dbo.tbdsProductos p ON c.prdvcode=p.prdcode WHERE p.prdmar=@marca AND c.prdvcate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@preven", Puntos(capcosmay))
                cmdprodus.Parameters.AddWithValue("@premin", Puntos(capcosmin))
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                ' The subquery must yield a single value. After the first update in this mode, all
                ' ARMAZONES rows of the brand share capgrupo, so DISTINCT returns one group.
                textprodus = "UPDATE dbo.tbdsProductos SET prdcode=CONCAT((SELECT DISTINCT s.prdgrupo FROM dbo.tbdsProductos s WHERE s.prdmar=@marca AND prdcate='ARMAZONES'), SUBSTRING(prdcode,2,13)) WHERE prdcate='ARMESTUCHE' AND prdmar=@marca"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()

                textprodus = String.Empty
                ' This runs last because every join above located rows through these codes before
                ' they changed.
                textprodus = "UPDATE dbo.tbdsProductos SET prdcode=CONCAT(prdgrupo, (SUBSTRING(prdcode,2,13))) WHERE prdmar=@marca AND prdcate='ARMAZONES'"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe, tran)
                cmdprodus.Parameters.AddWithValue("@marca", CmbProductos.Text.Trim)
                cmdprodus.ExecuteNonQuery()
            End If
            ' Modificado runs only after the commit succeeds.
            tran.Commit()
            Modificado()
            BtnNuevo.Enabled = True
            BtnSalir.Enabled = True
            BtnSalir.Focus()
        Catch ex As Exception
            ' Once a transaction has completed, tran.Connection is Nothing. The check therefore
            ' skips Rollback when the failure came after Commit, for example in Modificado.
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' An empty group disables BtnCambiado without querying. Otherwise the group's prices are
    ''' loaded, and the button stays enabled only if that works.
    ''' </summary>
    Private Sub CmbGrupo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGrupo.SelectedIndexChanged
        If CmbGrupo.Text.Trim <> String.Empty Then
            BtnCambiado.Enabled = True
            Try
                Wikonex()
                textprodus = String.Empty
                ' Both prices are emptied before the query, so a failed lookup never leaves the
                ' previous group's prices behind.
                capcosmay = String.Empty
                capcosmin = String.Empty
                textprodus = "SELECT pacmay, pacmin FROM dbo.tbdsProArmCos WHERE paccode=@grupo"
                cmdprodus = Nothing
                cmdprodus = New SqlCommand(textprodus, mainframe)
                cmdprodus.Parameters.AddWithValue("@grupo", CmbGrupo.Text.Trim)
                lectorprodus = cmdprodus.ExecuteReader
                ' If the group has no price row, reading the fields raises an exception. The Catch
                ' shows it, both prices stay empty and BtnCambiado is disabled.
                lectorprodus.Read()
                ' Each stored price is divided by 1.12 before Normalizar, for example 224 / 1.12 =
                ' 200.
                capcosmay = Normalizar(lectorprodus("pacmay") / 1.12)
                capcosmin = Normalizar(lectorprodus("pacmin") / 1.12)
                lectorprodus.Close()
            Catch ex As Exception
                ' A failed price lookup blocks the change, so BtnCambiado cannot run with prices
                ' from another group.
                BtnCambiado.Enabled = False
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        Else
            BtnCambiado.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Upper-cases the typed group, and Enter loads it the same way a list selection does.
    ''' </summary>
    Private Sub CmbGrupo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbGrupo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            ' Loads the prices for the typed group, which also enables or disables Cambiar.
            CmbGrupo_SelectedIndexChanged(CmbGrupo, EventArgs.Empty)
            BtnCambiado.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the group first, so its handler disables BtnCambiado. Clearing the brand raises
    ''' SelectedValueChanged, which disables BtnBuscar.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        CmbGrupo.SelectedIndex = -1
        LblGrupoa.Text = "-"
        TxtCodigo.Clear()
        Lblgrupo.Text = "-"
        LblProducto.Text = "-"
        ' Unchecking both options forces a new choice of mode before GroupBox4 is used again.
        OptGrupo.Checked = False
        OptIndi.Checked = False
        CmbProductos.SelectedIndex = -1
        GroupBox1.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        CmbProductos.Focus()
    End Sub

    ''' <summary>
    ''' Only closes the form. Changes are already committed or rolled back by BtnCambiado.
    ''' </summary>
    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
