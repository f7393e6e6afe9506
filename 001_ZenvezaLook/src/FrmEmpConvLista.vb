' Lets the user pick a partner company, view and edit its contact data and per-category
' percentages, and manage its employee roster. Activated fills CmbEmpresas. Choosing an entry
' loads the company row from tbdsEmpCon and its category rows from tbdsEmpConProd. When the
' company has a code, it also loads the ACTIVO and BLOQUEADO employees from tbdsEmpConNom into the
' grid through peradp, perset and pertable. BtnModificar switches between an editing state and a
' saving state, keyed by its caption text. TxtFinder narrows the roster by surname prefix through
' Buscar, which runs whatever query is in textemploy, so callers set textemploy before calling it;
' BtnElimina and BtnEstado change the state of ticked rows and then reload the list.
Imports System.Data.SqlClient

Public Class FrmEmpConvLista

    ''' <summary>
    ''' Stays bound to DtgvEmpleados; each reload points its Table at the freshly filled
    ''' perset.Tables(0) instead of making a new view, and its Count is what TxtFinder_TextChanged
    ''' checks for an empty result.
    ''' </summary>
    Private ReadOnly pertable As New DataView
    ''' <summary>
    ''' Cleared before every Fill so the adapter's rows replace the previous roster instead of
    ''' adding to it.
    ''' </summary>
    Private ReadOnly perset As New DataSet
    Private peradp As New SqlDataAdapter
    Private capapel As String
    ''' <summary>
    ''' Surname prefix plus '%' for the LIKE parameter; it is Nothing until the first search, and
    ''' Buscar sends an empty string in that case.
    ''' </summary>
    Private buscando As String
    ''' <summary>
    ''' capcates and capporce hold one category name and percentage while reading tbdsEmpConProd;
    ''' auxbe is the 0 to 7 index of the save loop and captexto the text of the matching category
    ''' box.
    ''' </summary>
    Private capcates As String
    Private capporce As Integer
    Private auxbe As Integer
    Private captexto As String

    ''' <summary>
    ''' Runs on every activation, not just once, so the company list is read again each time the
    ''' form comes forward and picks up changes made to tbdsEmpCon meanwhile.
    ''' </summary>
    Private Sub FrmEmpConvLista_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try

            Wikonex()

            ' Companies whose ecvruc is '-' are left out of the list.
            textempresa = "SELECT ecvemp FROM dbo.tbdsEmpCon WHERE ecvruc<>'-' ORDER BY ecvemp"
            cmdempresa = Nothing
            cmdempresa = New SqlCommand(textempresa, mainframe)
            lectorempresa = cmdempresa.ExecuteReader

            ' Cleared first so repeated activations do not add duplicate entries.
            CmbEmpresas.Items.Clear()
            While lectorempresa.Read
                CmbEmpresas.Items.Add(lectorempresa("ecvemp"))
            End While

            lectorempresa.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try

    End Sub
    ''' <summary>
    ''' The caption joins the two title strings, and the background is read from the file path in
    ''' Base, so a missing file throws here.
    ''' </summary>
    Private Sub FrmEmpConvLista_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base)
        Me.Icon = My.Resources.logo

    End Sub
    ''' <summary>
    ''' Loads everything for the chosen company in three steps: the company row into the text boxes,
    ''' the category ticks and percentages, and then the roster if the company has a code. The outer
    ''' test skips all of it when the combo text is blank.
    ''' </summary>
    Private Sub CmbEmpresas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEmpresas.SelectedIndexChanged

        If CmbEmpresas.Text.Trim <> String.Empty Then

            BtnModificar.Enabled = True

            Try

                Wikonex()
                textempresa = String.Empty
                textempresa = "SELECT * FROM dbo.tbdsEmpCon WHERE ecvemp=@emp"
                cmdempresa = Nothing
                cmdempresa = New SqlCommand(textempresa, mainframe)
                cmdempresa.Parameters.AddWithValue("@emp", CmbEmpresas.Text.Trim)

                lectorempresa = cmdempresa.ExecuteReader
                ' Only the first matching row is read into the text boxes.
                lectorempresa.Read()

                TxtEmpresa.Text = lectorempresa("ecvemp")
                TxtRuc.Text = lectorempresa("ecvruc")
                TxtContacto.Text = lectorempresa("ecvconta")
                TxtCiudad.Text = lectorempresa("ecvciu")
                TxtProvis.Text = lectorempresa("ecvpro")
                TxtRegion.Text = lectorempresa("ecvreg")
                TxtDircli.Text = lectorempresa("ecvdir")
                TxtTelef.Text = lectorempresa("ecvtlfa")
                TxtCel.Text = lectorempresa("ecvtlfc")
                TxtMail.Text = lectorempresa("ecvmail")
                ' TxtCodigo decides further down whether a roster is loaded and the groups are
                ' enabled.
                TxtCodigo.Text = lectorempresa("ecvcod")

                lectorempresa.Close()

                textempresa = String.Empty
                capcates = String.Empty
                capporce = 0
                ' Each row pairs a category name with this company's percentage for it.
                textempresa = "SELECT ecppro, ecpprc FROM dbo.tbdsEmpConProd WHERE ecpemp =@emp"
                cmdempresa = Nothing
                cmdempresa = New SqlCommand(textempresa, mainframe)
                cmdempresa.Parameters.AddWithValue("@emp", CmbEmpresas.Text.Trim)
                lectorempresa = cmdempresa.ExecuteReader

                ' Every category starts unticked at 0, so one without a row for this company does
                ' not keep the previous company's check and percentage.
                ChkArmaLen.Checked = False
                TxtArmaLen.Text = "0"
                ChkArma.Checked = False
                TxtArma.Text = "0"
                ChkExaVal.Checked = False
                TxtExaVal.Text = "0"
                ChkGafa.Checked = False
                TxtGafa.Text = "0"
                ChkLcon.Checked = False
                TxtLCon.Text = "0"
                ChkLen.Checked = False
                TxtLen.Text = "0"
                ChkRepu.Checked = False
                TxtRepu.Text = "0"
                ChkTera.Checked = False
                TxtTera.Text = "0"
                ' Names outside the eight cases fall through the Select with no effect. Example: a
                ' row ('GAFAS', 15) ticks ChkGafa and puts '15' in TxtGafa, while LENTES with no
                ' row stays unticked at '0' from the reset above.
                While lectorempresa.Read
                    capcates = lectorempresa("ecppro")
                    ' Assigning to an Integer converts the column value, so a fractional
                    ' percentage is rounded half to even; for example, 12.5 becomes 12.
                    capporce = lectorempresa("ecpprc")
                    Select Case capcates

                        Case "ARMALEN"

                            ChkArmaLen.Checked = True
                            TxtArmaLen.Text = capporce

                        Case "ARMAZONES"

                            ChkArma.Checked = True
                            TxtArma.Text = capporce

                        Case "EXAMEN"

                            ChkExaVal.Checked = True
                            TxtExaVal.Text = capporce

                        Case "GAFAS"

                            ChkGafa.Checked = True
                            TxtGafa.Text = capporce

                        Case "LCONTA"

                            ChkLcon.Checked = True
                            TxtLCon.Text = capporce

                        Case "LENTES"

                            ChkLen.Checked = True
                            TxtLen.Text = capporce

                        Case "REPUESTOS"

                            ChkRepu.Checked = True
                            TxtRepu.Text = capporce

                        Case "TERAPIAS"

                            ChkTera.Checked = True
                            TxtTera.Text = capporce

                    End Select
                End While

                lectorempresa.Close()

                ' A code of '-' or a blank code marks a company with no roster; it takes the Else
                ' branch and gets an unbound, disabled grid.
                If TxtCodigo.Text.Trim <> "-" And TxtCodigo.Text.Trim <> String.Empty Then

                    ' Lists ACTIVO and BLOQUEADO employees sorted by surname and leaves ELIMINADO
                    ' ones out.
                    textemploy = "SELECT * FROM dbo.tbdsEmpConNom WHERE nmccod=@cod AND (nmcest='ACTIVO' OR nmcest='BLOQUEADO') ORDER BY nmcapel"
                    peradp = Nothing
                    perset.Clear()
                    peradp = New SqlDataAdapter(textemploy, mainframe)
                    peradp.SelectCommand.Parameters.AddWithValue("@cod", TxtCodigo.Text.Trim)
                    peradp.Fill(perset)
                    pertable.Table = perset.Tables(0)
                    DtgvEmpleados.DataSource = pertable

                    ' Indexes 1 to 6 are captioned as company code, identification, surnames,
                    ' names, value and state; the two state buttons read the code and the
                    ' identification from indexes 1 and 2 by these positions.
                    With DtgvEmpleados
                        .Columns(1).HeaderText = "Cod. Empresa"
                        .Columns(2).HeaderText = "Identificación"
                        .Columns(3).HeaderText = "Apellidos"
                        .Columns(4).HeaderText = "Nombres"
                        .Columns(5).HeaderText = "Valor"
                        .Columns(6).HeaderText = "Estado"

                        .Columns(1).ReadOnly = True
                        .Columns(2).ReadOnly = True
                        .Columns(3).ReadOnly = True
                        .Columns(4).ReadOnly = True
                        .Columns(5).ReadOnly = True
                        .Columns(6).ReadOnly = True

                        .Columns(1).Width = 80
                        .Columns(2).Width = 80
                        .Columns(3).Width = 165
                        .Columns(4).Width = 165
                        .Columns(5).Width = 60
                        .Columns(6).Width = 80

                        .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                    End With

                    ' Only this branch enables the groups and BtnRegistrar, so the roster tools
                    ' stay off until a company with a code is chosen.
                    BtnRegistrar.Enabled = True
                    grpEmpresa.Enabled = True
                    grpEmpleados.Enabled = True
                    grpControles.Enabled = True
                    TxtFinder.Focus()

                Else

                    DtgvEmpleados.DataSource = Nothing
                    grpEmpresa.Enabled = False
                    grpEmpleados.Enabled = False
                    grpControles.Enabled = False
                    TxtFinder.Clear()
                    BtnAnexo.Enabled = False
                    BtnElimina.Enabled = False
                    BtnRegistrar.Enabled = False

                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Two-click switch driven by the caption text. The first click unlocks the contact fields and
    ''' the eight category checkbox and text pairs. The second click locks them again and writes
    ''' them to the database. TxtEmpresa, TxtRuc and TxtCodigo are never unlocked, and TxtEmpresa is
    ''' the key of both updates.
    ''' </summary>
    Private Sub BtnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        If BtnModificar.Text = "MODIFICAR DATOS" Then
            BtnModificar.Text = "ACEPTAR CAMBIOS"
            TxtContacto.ReadOnly = False
            TxtCiudad.ReadOnly = False
            TxtProvis.ReadOnly = False
            TxtRegion.ReadOnly = False
            TxtDircli.ReadOnly = False
            TxtTelef.ReadOnly = False
            TxtCel.ReadOnly = False
            TxtMail.ReadOnly = False

            ChkExaVal.Enabled = True
            TxtExaVal.ReadOnly = False
            ChkArmaLen.Enabled = True
            TxtArmaLen.ReadOnly = False
            ChkArma.Enabled = True
            TxtArma.ReadOnly = False
            ChkLen.Enabled = True
            TxtLen.ReadOnly = False
            ChkLcon.Enabled = True
            TxtLCon.ReadOnly = False
            ChkGafa.Enabled = True
            TxtGafa.ReadOnly = False
            ChkTera.Enabled = True
            TxtTera.ReadOnly = False
            ChkRepu.Enabled = True
            TxtRepu.ReadOnly = False

            TxtContacto.Focus()

        ElseIf BtnModificar.Text = "ACEPTAR CAMBIOS" Then
            ' The fields are locked again before the database work, so they end up read-only even
            ' if the save below throws.
            BtnModificar.Text = "MODIFICAR DATOS"
            TxtContacto.ReadOnly = True
            TxtCiudad.ReadOnly = True
            TxtProvis.ReadOnly = True
            TxtRegion.ReadOnly = True
            TxtDircli.ReadOnly = True
            TxtTelef.ReadOnly = True
            TxtCel.ReadOnly = True
            TxtMail.ReadOnly = True

            ChkExaVal.Enabled = False
            TxtExaVal.ReadOnly = True
            ChkArmaLen.Enabled = False
            TxtArmaLen.ReadOnly = True
            ChkArma.Enabled = False
            TxtArma.ReadOnly = True
            ChkLen.Enabled = False
            TxtLen.ReadOnly = True
            ChkLcon.Enabled = False
            TxtLCon.ReadOnly = True
            ChkGafa.Enabled = False
            TxtGafa.ReadOnly = True
            ChkTera.Enabled = False
            TxtTera.ReadOnly = True
            ChkRepu.Enabled = False
            TxtRepu.ReadOnly = True

            Try

                Wikonex()

                textempresa = String.Empty
                ' Keyed by ecvemp taken from TxtEmpresa, which was filled from the selected
                ' company row.
                textempresa = "UPDATE dbo.tbdsEmpCon SET ecvconta=@conta, 
                                                                                          ecvdir=@dir,
                                                                                          ecvtlfa=@tlfa,
                                                                                          ecvtlfc=@tlfc,
                                                                                          ecvciu=@ciu,
                                                                                          ecvpro=@pro,
                                                                                          ecvreg=@reg,
                                                                                          ecvmail=@mail " &
                                                                                          "WHERE ecvemp=@emp"
                cmdempresa = Nothing
                cmdempresa = New SqlCommand(textempresa, mainframe)
                cmdempresa.Parameters.AddWithValue("@conta", TxtContacto.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@dir", TxtDircli.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@tlfa", TxtTelef.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@tlfc", TxtCel.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@ciu", TxtCiudad.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@pro", TxtProvis.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@reg", TxtRegion.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@mail", TxtMail.Text.Trim)
                cmdempresa.Parameters.AddWithValue("@emp", TxtEmpresa.Text.Trim)
                cmdempresa.ExecuteNonQuery()

                ' Each pass writes one category's percentage. An UPDATE changes only rows that
                ' exist, so a category with no tbdsEmpConProd row for this company stays absent,
                ' and the checkbox states are not written.
                auxbe = 0
                capcates = String.Empty
                captexto = String.Empty
                While auxbe < 8
                    Select Case auxbe
                        Case 0
                            capcates = "EXAMEN"
                            captexto = TxtExaVal.Text.Trim
                        Case 1
                            capcates = "ARMALEN"
                            captexto = TxtArmaLen.Text.Trim
                        Case 2
                            capcates = "ARMAZONES"
                            captexto = TxtArma.Text.Trim
                        Case 3
                            capcates = "LENTES"
                            captexto = TxtLen.Text.Trim
                        Case 4
                            capcates = "LCONTA"
                            captexto = TxtLCon.Text.Trim
                        Case 5
                            capcates = "GAFAS"
                            captexto = TxtGafa.Text.Trim
                        Case 6
                            capcates = "TERAPIAS"
                            captexto = TxtTera.Text.Trim
                        Case 7
                            capcates = "REPUESTOS"
                            captexto = TxtRepu.Text.Trim
                    End Select

                    textempresa = String.Empty
                    ' Decimal.Parse expects a digit string, which the KeyPress handlers limit
                    ' typing to. If it throws, the Catch ends the loop and the categories after
                    ' that one keep their old values. Example: '15' parses to 15 and is passed
                    ' through Puntos before being placed in the statement.
                    textempresa = "UPDATE dbo.tbdsEmpConProd SET ecpprc='" & Puntos(Decimal.Parse(captexto.Trim)) & "' WHERE ecppro='" & capcates.Trim & "' AND ecpemp=@emp"
                    cmdempresa = Nothing
                    cmdempresa = New SqlCommand(textempresa, mainframe)
                    cmdempresa.Parameters.AddWithValue("@emp", TxtEmpresa.Text.Trim)
                    cmdempresa.ExecuteNonQuery()

                    auxbe += 1
                End While

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Selecting the whole value on focus or click lets a typed digit replace it; typing 5 over '0'
    ''' gives '5' rather than '05'.
    ''' </summary>
    Private Sub TxtExaVal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtExaVal.GotFocus, TxtExaVal.Click
        TxtExaVal.SelectionStart = 0
        TxtExaVal.SelectionLength = TxtExaVal.TextLength
    End Sub
    ''' <summary>
    ''' InStr returns the key's 1-based position in the allowed set, or 0 when the key is absent. So
    ''' '7' (position 8) passes and 'a' returns 0 and is swallowed, while backspace stays allowed so
    ''' digits can be deleted. Enter is in the set only to be swallowed by the inner test, so it
    ''' never reaches the box.
    ''' </summary>
    Private Sub TxtExaVal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtExaVal.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writing '0' raises TextChanged again, but the text is no longer blank, so the second call
    ''' stops at the test. The selection and focus let the next typed digit replace the zero.
    ''' </summary>
    Private Sub TxtExaVal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtExaVal.TextChanged
        If TxtExaVal.Text.Trim Is String.Empty Then
            TxtExaVal.Text = "0"
            TxtExaVal.SelectionStart = 0
            TxtExaVal.SelectionLength = TxtExaVal.TextLength
            TxtExaVal.Focus()
        End If
    End Sub
    ''' <summary>
    ''' TxtArmaLen, TxtArma, TxtLen, TxtLCon, TxtGafa, TxtTera and TxtRepu each repeat the three
    ''' TxtExaVal handlers above, so a change to one input rule has to be made in all eight sets.
    ''' </summary>
    Private Sub TxtArmaLen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArmaLen.GotFocus, TxtArmaLen.Click
        TxtArmaLen.SelectionStart = 0
        TxtArmaLen.SelectionLength = TxtArmaLen.TextLength
    End Sub

    Private Sub TxtArmaLen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtArmaLen.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtArmaLen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArmaLen.TextChanged
        If TxtArmaLen.Text.Trim Is String.Empty Then
            TxtArmaLen.Text = "0"
            TxtArmaLen.SelectionStart = 0
            TxtArmaLen.SelectionLength = TxtArmaLen.TextLength
            TxtArmaLen.Focus()
        End If
    End Sub

    Private Sub TxtArma_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArma.GotFocus, TxtArma.Click
        TxtArma.SelectionStart = 0
        TxtArma.SelectionLength = TxtArma.TextLength
    End Sub

    Private Sub TxtArma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtArma.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtArma_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArma.TextChanged
        If TxtArma.Text.Trim Is String.Empty Then
            TxtArma.Text = "0"
            TxtArma.SelectionStart = 0
            TxtArma.SelectionLength = TxtArma.TextLength
            TxtArma.Focus()
        End If
    End Sub

    Private Sub TxtLen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLen.GotFocus, TxtLen.Click
        TxtLen.SelectionStart = 0
        TxtLen.SelectionLength = TxtLen.TextLength
    End Sub

    Private Sub TxtLen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLen.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtLen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLen.TextChanged
        If TxtLen.Text.Trim Is String.Empty Then
            TxtLen.Text = "0"
            TxtLen.SelectionStart = 0
            TxtLen.SelectionLength = TxtLen.TextLength
            TxtLen.Focus()
        End If
    End Sub

    Private Sub TxtLCon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLCon.GotFocus, TxtLCon.Click
        TxtLCon.SelectionStart = 0
        TxtLCon.SelectionLength = TxtLCon.TextLength
    End Sub

    Private Sub TxtLCon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLCon.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtLCon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLCon.TextChanged
        If TxtLCon.Text.Trim Is String.Empty Then
            TxtLCon.Text = "0"
            TxtLCon.SelectionStart = 0
            TxtLCon.SelectionLength = TxtLCon.TextLength
            TxtLCon.Focus()
        End If
    End Sub

    Private Sub TxtGafa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGafa.GotFocus, TxtGafa.Click
        TxtGafa.SelectionStart = 0
        TxtGafa.SelectionLength = TxtGafa.TextLength
    End Sub

    Private Sub TxtGafa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtGafa.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtGafa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGafa.TextChanged
        If TxtGafa.Text.Trim Is String.Empty Then
            TxtGafa.Text = "0"
            TxtGafa.SelectionStart = 0
            TxtGafa.SelectionLength = TxtGafa.TextLength
            TxtGafa.Focus()
        End If
    End Sub

    Private Sub TxtTera_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTera.GotFocus, TxtTera.Click
        TxtTera.SelectionStart = 0
        TxtTera.SelectionLength = TxtTera.TextLength
    End Sub

    Private Sub TxtTera_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTera.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtTera_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTera.TextChanged
        If TxtTera.Text.Trim Is String.Empty Then
            TxtTera.Text = "0"
            TxtTera.SelectionStart = 0
            TxtTera.SelectionLength = TxtTera.TextLength
            TxtTera.Focus()
        End If
    End Sub

    Private Sub TxtRepu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRepu.GotFocus, TxtRepu.Click
        TxtRepu.SelectionStart = 0
        TxtRepu.SelectionLength = TxtRepu.TextLength
    End Sub

    Private Sub TxtRepu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRepu.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtRepu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRepu.TextChanged
        If TxtRepu.Text.Trim Is String.Empty Then
            TxtRepu.Text = "0"
            TxtRepu.SelectionStart = 0
            TxtRepu.SelectionLength = TxtRepu.TextLength
            TxtRepu.Focus()
        End If
    End Sub

    Private Sub TxtFinder_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFinder.GotFocus, TxtFinder.Click
        TxtFinder.SelectionStart = 0
        TxtFinder.SelectionLength = TxtFinder.TextLength
    End Sub

    ''' <summary>
    ''' Each key is upper-cased before the test, so 'a' becomes 'A' and passes. Only letters
    ''' including Ñ, space and backspace are allowed, so digits and punctuation never reach the box,
    ''' and Enter is swallowed.
    ''' </summary>
    Private Sub TxtFinder_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFinder.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every edit of the search text runs a new database query through Buscar.
    ''' </summary>
    Private Sub TxtFinder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFinder.TextChanged

        ' The two state buttons are enabled only while there is search text.
        If TxtFinder.Text.Trim <> String.Empty Then
            BtnElimina.Enabled = True
            BtnEstado.Enabled = True
        Else
            BtnElimina.Enabled = False
            BtnEstado.Enabled = False
        End If

        ' With the '%' appended, 'GAR' matches surnames starting with GAR, and a cleared box gives
        ' '%', which matches every surname for the company.
        buscando = TxtFinder.Text.Trim & "%"
        If buscando <> String.Empty Then
            textemploy = "SELECT * FROM dbo.tbdsEmpConNom WHERE nmcapel LIKE @ape AND nmccod=@cod AND 
                                        (nmcest='ACTIVO' OR nmcest='BLOQUEADO') ORDER BY nmcapel"
        Else
            textemploy = "SELECT * FROM dbo.tbdsEmpConNom WHERE nmccod=@cod AND 
                                        (nmcest='ACTIVO' OR nmcest='BLOQUEADO') ORDER BY nmcapel"
        End If

        Buscar()

        ' With no match, Nocliente runs and the box is cleared. Clearing raises this handler again
        ' with '%', which reloads the whole roster; if that is empty too, clearing an already
        ' empty box raises no further event.
        If pertable.Count = 0 Then
            Nocliente()
            TxtFinder.Clear()
        End If

    End Sub
    Private Sub Buscar()

        Try

            Wikonex()
            peradp = Nothing
            perset.Clear()
            peradp = New SqlDataAdapter(textemploy, mainframe)
            peradp.SelectCommand.Parameters.AddWithValue("@cod", TxtCodigo.Text.Trim)
            peradp.SelectCommand.Parameters.AddWithValue("@ape", If(buscando, String.Empty))
            peradp.Fill(perset)
            pertable.Table = perset.Tables(0)
            DtgvEmpleados.DataSource = pertable

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try

    End Sub
    ''' <summary>
    ''' Hands the current company's data to FrmEmpConvenio and opens it as a child of MdiPrincipal,
    ''' with its company group locked and its roster group open, then puts the cursor in TxtCedcli.
    ''' </summary>
    Private Sub BtnRegistrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRegistrar.Click

        With FrmEmpConvenio
            .grpEmpresa.Enabled = False
            .grpNomina.Enabled = True
            .TxtEmpresa.Text = TxtEmpresa.Text.Trim
            .TxtDircli.Text = TxtDircli.Text.Trim
            .TxtCiudad.Text = TxtCiudad.Text.Trim
            .TxtTelef.Text = TxtTelef.Text.Trim
            .TxtMail.Text = TxtMail.Text.Trim
            .TxtCodigo.Text = TxtCodigo.Text.Trim
            .MdiParent = MdiPrincipal
            .Show()
            .TxtCedcli.Focus()
        End With

    End Sub
    ''' <summary>
    ''' Marks each ticked row ELIMINADO, opening one connection per row. It then reloads with the
    ''' ACTIVO-only query, so BLOQUEADO rows also drop out of the grid until the company is picked
    ''' again or the finder is used.
    ''' </summary>
    Private Sub BtnElimina_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnElimina.Click

        ' numfila counts alongside the For Each, so Rows(numfila) is the same row as fila.
        numfila = 0
        For Each fila As DataGridViewRow In DtgvEmpleados.Rows
            capapel = String.Empty
            ' CType turns an untouched checkbox cell (Nothing) into False, so only ticked rows are
            ' updated.
            Dim marcada As Boolean = CType(fila.Cells("Column1").Value, Boolean)
            If marcada Then
                capapel = DtgvEmpleados.Rows(numfila).Cells(2).Value
                Try
                    Wikonex()
                    ' The row is matched by identification and by its company code (Cells(1)), so
                    ' the same identification on another company's roster is left as it is.
                    textemploy = "UPDATE dbo.tbdsEmpConNom SET nmcest='ELIMINADO' WHERE nmcced=@ced AND nmccod=@cod"
                    cmdemploy = Nothing
                    cmdemploy = New SqlCommand(textemploy, mainframe)
                    cmdemploy.Parameters.AddWithValue("@ced", capapel)
                    cmdemploy.Parameters.AddWithValue("@cod", DtgvEmpleados.Rows(numfila).Cells(1).Value)
                    cmdemploy.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then Wikclose()
                End Try
            End If
            numfila += 1
        Next

        textemploy = "SELECT * FROM dbo.tbdsEmpConNom WHERE nmccod=@cod AND nmcest='ACTIVO' ORDER BY nmcapel"
        Buscar()

    End Sub
    ''' <summary>
    ''' Resets the form and puts focus back on the company list for another pick.
    ''' </summary>
    Private Sub BtnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click
        Nuevo()
        CmbEmpresas.Focus()
    End Sub
    ''' <summary>
    ''' Returns the form to its no-company state: groups and action buttons off, grid unbound,
    ''' selection cleared and the company text boxes emptied. BtnNuevo and BtnSalir both call it.
    ''' </summary>
    Private Sub Nuevo()

        grpEmpresa.Enabled = False
        grpEmpleados.Enabled = False
        grpControles.Enabled = False
        BtnAnexo.Enabled = False
        BtnRegistrar.Enabled = False
        BtnElimina.Enabled = False

        TxtFinder.Clear()
        DtgvEmpleados.DataSource = Nothing
        CmbEmpresas.SelectedIndex = -1
        TxtEmpresa.Clear()
        TxtRuc.Clear()
        TxtCiudad.Clear()
        TxtProvis.Clear()
        TxtRegion.Clear()
        TxtDircli.Clear()
        TxtTelef.Clear()
        TxtMail.Clear()
        TxtCodigo.Clear()

    End Sub
    ''' <summary>
    ''' Same loop as BtnElimina_Click, but it sets BLOQUEADO. It also matches by nmcced and the row's
    ''' company code, and it also reloads ACTIVO rows only.
    ''' </summary>
    Private Sub BtnEstado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEstado.Click

        numfila = 0
        For Each fila As DataGridViewRow In DtgvEmpleados.Rows
            capapel = String.Empty
            Dim marcada As Boolean = CType(fila.Cells("Column1").Value, Boolean)
            If marcada Then
                ' As in BtnElimina_Click, Cells(2) gives the identification and Cells(1) the
                ' company code, following the captions set when a company is selected.
                capapel = DtgvEmpleados.Rows(numfila).Cells(2).Value
                Try
                    Wikonex()
                    textemploy = "UPDATE dbo.tbdsEmpConNom SET nmcest='BLOQUEADO' WHERE nmcced=@ced AND nmccod=@cod"
                    cmdemploy = Nothing
                    cmdemploy = New SqlCommand(textemploy, mainframe)
                    cmdemploy.Parameters.AddWithValue("@ced", capapel)
                    cmdemploy.Parameters.AddWithValue("@cod", DtgvEmpleados.Rows(numfila).Cells(1).Value)
                    cmdemploy.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Wikclose()
                Finally
                    If Not IsDBNull(mainframe) Then Wikclose()
                End Try
            End If
            numfila += 1
        Next

        textemploy = "SELECT * FROM dbo.tbdsEmpConNom WHERE nmccod=@cod AND nmcest='ACTIVO' ORDER BY nmcapel"
        Buscar()

    End Sub
    ''' <summary>
    ''' Nuevo runs first, so the grid is unbound and the fields are cleared before the form closes.
    ''' </summary>
    Private Sub BtnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Nuevo()
        Close()
    End Sub

End Class
