''' <summary>
''' Registers a company under an agreement, then its employee roster, in two stages on one form. The
''' company stage takes a name and a RUC checked against tbdsEmpCon for duplicates. It also takes a
''' city that fills region and province from tbdsPais, plus contact data, while eight benefit
''' amounts decide through Validar whether BtnEmpresa can be used. Saving calls sp_empcon and then
''' sp_empconbenef, builds the "EM:" code in TxtCodigo, locks the company group and opens grpNomina.
''' Each employee ID is checked against tbdsEmpConNom, and BtnNomina stores the employee under that
''' company code through sp_empconnom, repeating until the user declines and Nuevo resets the form.
''' </summary>
Public Class FrmEmpConvenio
   Dim capnombres As String
   Dim loginombres As Integer
   Dim vacio As Integer
   Dim espacio As Integer
   Dim apeli As String
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub FrmEmpConvenio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' The title joins the two title functions. The background is read from the file path held in
      ' Base, and Image.FromFile keeps that file open for as long as the image is in use.
      Text = Titulos() & Titulodos()
      BackgroundImage = Image.FromFile(Base)
      Icon = My.Resources.logo
      '-----------------------------------
      Buscacity(TxtCiudad)
      TxtCiudad.Visible = True
      '-----------------------------------
   End Sub
#Region "DATOS DE LA EMPRESA"
#Region "Variables Locales "
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub OptJuridico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptJuridico.Click
      ' Switching the person type restarts RUC entry. The result icon is cleared and the RUC box
      ' is emptied and locked, so a RUC formatted for the other type cannot carry over. It unlocks
      ' again only through Enter on a non-blank company name.
      If OptJuridico.Checked Then
         ImgVisto.BackgroundImage = Nothing
         TxtRuc.Clear()
         TxtRuc.ReadOnly = True
         '--------------
         TxtEmpresa.Clear()
         TxtEmpresa.Focus()
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub OptNatural_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptNatural.Click
      ' Same reset as the juridical option. Both leave TxtRuc read-only until the company name is
      ' confirmed with Enter.
      If OptNatural.Checked Then
         ImgVisto.BackgroundImage = Nothing
         TxtRuc.Clear()
         TxtRuc.ReadOnly = True
         '--------------
         TxtEmpresa.Clear()
         TxtEmpresa.Focus()
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtEmpresa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtEmpresa.KeyPress
      ' Converting the key before it is inserted keeps the company name in upper case as it is
      ' typed.
      e.KeyChar = UCase(e.KeyChar)
      ' Enter (code 13) is swallowed and acts as confirmation. A blank name keeps the RUC box
      ' locked with focus on the name; any other name unlocks an empty RUC box and moves focus
      ' there.
      If Asc(e.KeyChar) = 13 Then
         e.Handled = True
         If TxtEmpresa.Text.Trim = String.Empty Then
            TxtRuc.ReadOnly = True
            TxtRuc.Clear()
            TxtEmpresa.Focus()
         Else
            TxtRuc.ReadOnly = False
            TxtRuc.Clear()
            TxtRuc.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtRuc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRuc.KeyPress
      ' InStr returns 0 when the key is not a digit, Backspace or Enter. Such a key is replaced by
      ' ChrW(0) after Numeros is called, so nothing is inserted.
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         Numeros()
         e.KeyChar = ChrW(0)
      Else
         ' Enter is marked handled so it is not added to the text, and focus moves to the contact
         ' box.
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtContacto.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtRuc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRuc.TextChanged
      ' Only the formatter for the checked person type runs. Assigning Text here raises
      ' TextChanged again, so this handler runs nested on its own output.
      If OptNatural.Checked Then TxtRuc.Text = Ruc(TxtRuc.Text)
      If OptJuridico.Checked Then TxtRuc.Text = Jruc(TxtRuc.Text)
      ' A ten-character number is completed with the "001" suffix, so "1790012345" becomes
      ' "1790012345001", 13 characters. Clear raises a nested call with empty text, and the new
      ' assignment raises another with the 13-character value, which passes the check below.
      If Len(TxtRuc.Text.Trim) = 10 Then
         opcionru = TxtRuc.Text
         TxtRuc.Clear()
         TxtRuc.Text = opcionru & "001"
      End If
      ' And binds tighter than Or, so this reads as (natural and 13 characters) or (juridical and
      ' 13 characters). With neither option checked, no lookup is made.
      If OptNatural.Checked And Len(TxtRuc.Text.Trim) = 13 Or OptJuridico.Checked And Len(TxtRuc.Text.Trim) = 13 Then
         Try
            Wikonex()
            ' vercedruc is cleared before each query, so a value left from an earlier lookup
            ' cannot count as a match. That includes the employee ID check, which uses the same
            ' variable.
            vercedruc = String.Empty
            textempresa = "SELECT ecvruc FROM dbo.tbdsEmpCon WHERE ecvruc=@ecvruc"
            cmdempresa = Nothing
            cmdempresa = New SqlClient.SqlCommand(textempresa, mainframe)
            cmdempresa.Parameters.AddWithValue("@ecvruc", TxtRuc.Text.Trim)
            lectorempresa = cmdempresa.ExecuteReader
            '--------------------------------------------------------------------
            While lectorempresa.Read
               vercedruc = lectorempresa("ecvruc")
            End While
            '--------------------------------------------------------------------
            lectorempresa.Close()
            ' On a duplicate, the bad icon is shown and the box is emptied for a new entry.
            ' Otherwise the ok icon is shown and focus moves on to the contact.
            If vercedruc = TxtRuc.Text.Trim Then
               Duplicado()
               ImgVisto.BackgroundImage = Image.FromFile(Imgbad)
               TxtRuc.Clear()
               TxtRuc.Focus()
            Else
               ImgVisto.BackgroundImage = Image.FromFile(Imgok)
               TxtContacto.Focus()
            End If
         Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
         Finally
            If Not IsDBNull(mainframe) Then Wikclose()
         End Try
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------
   Private Sub TxtContacto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtContacto.KeyPress
      e.KeyChar = UCase(e.KeyChar)
      ' Contact names are upper-cased and limited to letters including Ñ, the period and space.
      ' Other keys are dropped by setting Handled.
      If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         ' Enter moves to the city box instead of being added to the text.
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtCiudad.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------
   Private Sub TxtCiudad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCiudad.KeyPress
      e.KeyChar = UCase(e.KeyChar)
      ' City text allows letters, Ñ and space. Unlike the neighbouring boxes, Enter here does not
      ' move focus.
      If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------
   Private Sub TxtCiudad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCiudad.TextChanged
      ' Runs on every change of the city text, so each typed letter queries tbdsPais for an exact
      ' match on ecuciu. A partially typed name finds a row only if it equals a stored city.
      Try
         Wikonex()
         textcity = "SELECT ecureg,ecupro,ecuciu FROM dbo.tbdsPais WHERE ecuciu=@ecuciu"
         cmdcity = Nothing
         cmdcity = New SqlClient.SqlCommand(textcity, mainframe)
         cmdcity.Parameters.AddWithValue("@ecuciu", TxtCiudad.Text.Trim)
         lectorcity = cmdcity.ExecuteReader
         '=========================================================================================================================================================
         While lectorcity.Read
            TxtRegion.Text = lectorcity("ecureg")
            TxtProvis.Text = lectorcity("ecupro")
         End While
         lectorcity.Close()
      Catch ex As Exception
         MessageBox.Show(ex.Message)
         Wikclose()
      Finally
         If Not IsDBNull(mainframe) Then Wikclose()
      End Try
   End Sub
   '-----------------------------------------------------------------------------------------------------------
   Private Sub TxtDircli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDircli.KeyPress
      e.KeyChar = UCase(e.KeyChar)
      ' The address is upper-cased as typed. Enter enables GroupBox1 and moves to the landline.
      If Asc(e.KeyChar) = 13 Then
         e.Handled = True
         GroupBox1.Enabled = True
         TxtTelef.Focus()
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------
   Private Sub TxtTelef_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTelef.KeyPress
      ' Same digit-only filter as the RUC box: rejected keys become ChrW(0) after Numeros is
      ' called.
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         Numeros()
         e.KeyChar = ChrW(0)
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            ' The empty Then branch means Telefono is applied only to a non-empty number. It
            ' receives the typed digits and the trimmed city.
            If TxtTelef.Text = String.Empty Then Else TxtTelef.Text = Telefono(TxtTelef.Text, TxtCiudad.Text.Trim)
            TxtCel.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------
   Private Sub TxtCel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCel.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         Numeros()
         e.KeyChar = ChrW(0)
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            ' Same as the landline, except the mobile number is trimmed before formatting.
            If TxtCel.Text = String.Empty Then Else TxtCel.Text = Telefono(TxtCel.Text.Trim, TxtCiudad.Text.Trim)
            TxtMail.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------
   Private Sub TxtMail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMail.KeyPress
      ' E-mail keys are lower-cased before the filter, so an upper-case letter is accepted as its
      ' lower-case form. Allowed characters are letters, Ñ, digits and @ . - _.
      e.KeyChar = LCase(e.KeyChar)
      If InStr(1, "abcdefghijklmnñopqrstuvwxyz1234567890@.-_" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         ' Enter jumps to BtnEmpresa. While Validar keeps that button disabled, the focus call
         ' does not move focus.
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            BtnEmpresa.Focus()
         End If
      End If
   End Sub
#End Region
#Region "Descuentos y Beneficios"
#Region "Examen y Valoracion"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkExaVal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkExaVal.CheckedChanged
      ' Checking or unchecking a benefit resets its amount to "0", and only a checked box makes
      ' the amount editable. The reset raises TextChanged, which reruns Validar.
      If ChkExaVal.CheckState = CheckState.Checked Then
         TxtExaVal.Text = "0"
         TxtExaVal.Enabled = True
         TxtExaVal.Focus()
      ElseIf ChkExaVal.CheckState = CheckState.Unchecked Then
         TxtExaVal.Text = "0"
         TxtExaVal.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtExaVal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtExaVal.GotFocus, TxtExaVal.Click
      ' Handles both focus and click so the whole amount is selected. The next digit then replaces
      ' the "0" instead of being appended to it.
      TxtExaVal.SelectionStart = 0
      TxtExaVal.SelectionLength = TxtExaVal.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtExaVal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtExaVal.KeyPress
      ' Amounts take whole digits only. Enter is swallowed without moving focus, so the user
      ' leaves the box by mouse or Tab.
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtExaVal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtExaVal.TextChanged
      ' An emptied box is put back to "0" and fully selected, so the field never stays blank. That
      ' assignment raises a nested TextChanged, which already calls Validar through the other
      ' branch.
      If TxtExaVal.Text.Trim Is String.Empty Then
         TxtExaVal.Text = "0"
         Validar()
         TxtExaVal.SelectionStart = 0
         TxtExaVal.SelectionLength = TxtExaVal.TextLength
         TxtExaVal.Focus()
      Else
         ' Any other edit rechecks whether the company save button may be enabled.
         Validar()
      End If
   End Sub
#End Region
#Region "Armazon + Lentes"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkArmaLen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkArmaLen.CheckedChanged
      ' Frame plus lenses amount. It follows the same check, reset and Validar chain as the exam
      ' amount.
      If ChkArmaLen.CheckState = CheckState.Checked Then
         TxtArmaLen.Text = "0"
         TxtArmaLen.Enabled = True
         TxtArmaLen.Focus()
      ElseIf ChkArmaLen.CheckState = CheckState.Unchecked Then
         TxtArmaLen.Text = "0"
         TxtArmaLen.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtArmaLen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArmaLen.GotFocus, TxtArmaLen.Click
      TxtArmaLen.SelectionStart = 0
      TxtArmaLen.SelectionLength = TxtArmaLen.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtArmaLen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtArmaLen.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtArmaLen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArmaLen.TextChanged
      ' Blank text goes back to "0", with the same nested Validar call as the exam box.
      If TxtArmaLen.Text.Trim Is String.Empty Then
         TxtArmaLen.Text = "0"
         Validar()
         TxtArmaLen.SelectionStart = 0
         TxtArmaLen.SelectionLength = TxtArmaLen.TextLength
         TxtArmaLen.Focus()
      Else
         Validar()
      End If
   End Sub
#End Region
#Region "Armazon"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkArma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkArma.CheckedChanged
      ' Frame-only amount, same pattern: a "0" reset on every toggle and editing only while
      ' checked.
      If ChkArma.CheckState = CheckState.Checked Then
         TxtArma.Text = "0"
         TxtArma.Enabled = True
         TxtArma.Focus()
      ElseIf ChkArma.CheckState = CheckState.Unchecked Then
         TxtArma.Text = "0"
         TxtArma.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtArma_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArma.GotFocus, TxtArma.Click
      TxtArma.SelectionStart = 0
      TxtArma.SelectionLength = TxtArma.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtArma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtArma.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtArma_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtArma.TextChanged
      ' Keeps the frame amount at "0" rather than blank, because Validar compares text.
      If TxtArma.Text.Trim Is String.Empty Then
         TxtArma.Text = "0"
         Validar()
         TxtArma.SelectionStart = 0
         TxtArma.SelectionLength = TxtArma.TextLength
         TxtArma.Focus()
      Else
         Validar()
      End If
   End Sub
#End Region
#Region "Lentes Normales"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkLen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkLen.CheckedChanged
      ' Regular lenses amount, handled like the others.
      If ChkLen.CheckState = CheckState.Checked Then
         TxtLen.Text = "0"
         TxtLen.Enabled = True
         TxtLen.Focus()
      ElseIf ChkLen.CheckState = CheckState.Unchecked Then
         TxtLen.Text = "0"
         TxtLen.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtLen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLen.GotFocus, TxtLen.Click
      TxtLen.SelectionStart = 0
      TxtLen.SelectionLength = TxtLen.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtLen_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLen.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtLen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLen.TextChanged
      If TxtLen.Text.Trim Is String.Empty Then
         TxtLen.Text = "0"
         Validar()
         TxtLen.SelectionStart = 0
         TxtLen.SelectionLength = TxtLen.TextLength
         TxtLen.Focus()
      Else
         Validar()
      End If
   End Sub
#End Region
#Region "Lentes de contacto "
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkLcon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkLcon.CheckedChanged
      ' Contact lenses amount, handled like the others.
      If ChkLcon.CheckState = CheckState.Checked Then
         TxtLCon.Text = "0"
         TxtLCon.Enabled = True
         TxtLCon.Focus()
      ElseIf ChkLcon.CheckState = CheckState.Unchecked Then
         TxtLCon.Text = "0"
         TxtLCon.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtLCon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLCon.GotFocus, TxtLCon.Click
      TxtLCon.SelectionStart = 0
      TxtLCon.SelectionLength = TxtLCon.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtLCon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLCon.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtLCon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLCon.TextChanged
      If TxtLCon.Text.Trim Is String.Empty Then
         TxtLCon.Text = "0"
         Validar()
         TxtLCon.SelectionStart = 0
         TxtLCon.SelectionLength = TxtLCon.TextLength
         TxtLCon.Focus()
      Else
         Validar()
      End If
   End Sub
#End Region
#Region "Gafas Progresivas"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkGafa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkGafa.CheckedChanged
      ' Progressive glasses amount, handled like the others.
      If ChkGafa.CheckState = CheckState.Checked Then
         TxtGafa.Text = "0"
         TxtGafa.Enabled = True
         TxtGafa.Focus()
      ElseIf ChkGafa.CheckState = CheckState.Unchecked Then
         TxtGafa.Text = "0"
         TxtGafa.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtGafa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGafa.GotFocus, TxtGafa.Click
      TxtGafa.SelectionStart = 0
      TxtGafa.SelectionLength = TxtGafa.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtGafa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtGafa.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtGafa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGafa.TextChanged
      If TxtGafa.Text.Trim Is String.Empty Then
         TxtGafa.Text = "0"
         Validar()
         TxtGafa.SelectionStart = 0
         TxtGafa.SelectionLength = TxtGafa.TextLength
         TxtGafa.Focus()
      Else
         Validar()
      End If
   End Sub
#End Region
#Region "Terapias Visuales"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkTera_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTera.CheckedChanged
      ' Visual therapy amount, handled like the others.
      If ChkTera.CheckState = CheckState.Checked Then
         TxtTera.Text = "0"
         TxtTera.Enabled = True
         TxtTera.Focus()
      ElseIf ChkTera.CheckState = CheckState.Unchecked Then
         TxtTera.Text = "0"
         TxtTera.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtTera_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTera.GotFocus, TxtTera.Click
      TxtTera.SelectionStart = 0
      TxtTera.SelectionLength = TxtTera.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtTera_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTera.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtTera_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTera.TextChanged
      If TxtTera.Text.Trim Is String.Empty Then
         TxtTera.Text = "0"
         Validar()
         TxtTera.SelectionStart = 0
         TxtTera.SelectionLength = TxtTera.TextLength
         TxtTera.Focus()
      Else
         Validar()
      End If
   End Sub
#End Region
#Region "Repuestos"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub ChkRepu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkRepu.CheckedChanged
      ' Spare parts amount, the last of the eight that Validar inspects.
      If ChkRepu.CheckState = CheckState.Checked Then
         TxtRepu.Text = "0"
         TxtRepu.Enabled = True
         TxtRepu.Focus()
      ElseIf ChkRepu.CheckState = CheckState.Unchecked Then
         TxtRepu.Text = "0"
         TxtRepu.Enabled = False
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtRepu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRepu.GotFocus, TxtRepu.Click
      TxtRepu.SelectionStart = 0
      TxtRepu.SelectionLength = TxtRepu.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtRepu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRepu.KeyPress
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtRepu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRepu.TextChanged
      If TxtRepu.Text.Trim Is String.Empty Then
         TxtRepu.Text = "0"
         Validar()
         TxtRepu.SelectionStart = 0
         TxtRepu.SelectionLength = TxtRepu.TextLength
         TxtRepu.Focus()
      Else
         Validar()
      End If
   End Sub
#End Region
#End Region
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub Validar()
      ' The save button is enabled when at least one of the eight amounts is anything other than
      ' the exact text "0". For example, ExaVal "15" with the other seven at "0" enables it, and
      ' setting ExaVal back to "0" disables it again. Because the test is on text, each box must
      ' hold "0" rather than blank, which the TextChanged handlers ensure.
      If TxtExaVal.Text.Trim = "0" And TxtArmaLen.Text.Trim = "0" And TxtArma.Text.Trim = "0" And TxtLen.Text.Trim = "0" And TxtLCon.Text.Trim = "0" And TxtGafa.Text.Trim = "0" And TxtTera.Text.Trim = "0" And TxtRepu.Text.Trim = "0" Then
         BtnEmpresa.Enabled = False
      Else
         BtnEmpresa.Enabled = True
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub BtnEmpresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEmpresa.Click
      ' Required fields are checked in this order: company, RUC, city, province, address. The
      ' first blank one stops the save after Blanco. Contact and region are not required.
      If TxtEmpresa.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      ElseIf TxtRuc.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      ElseIf TxtCiudad.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      ElseIf TxtProvis.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      ElseIf TxtDircli.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      End If
      ' A blank field leaves the company entry open to be completed. Once all are filled,
      ' grpEmpresa stays disabled on every path out of this sub. Only Nuevo enables it again.
      BtnEmpresa.Enabled = False
      grpEmpresa.Enabled = False

      ' Landline, mobile and e-mail are optional and stored as "-" when blank; the dash also
      ' appears in the boxes.
      If TxtTelef.Text.Trim Is String.Empty Then
         TxtTelef.Text = "-"
      End If
      If TxtCel.Text.Trim Is String.Empty Then
         TxtCel.Text = "-"
      End If
      If TxtMail.Text.Trim Is String.Empty Then
         TxtMail.Text = "-"
      End If
      ' The company code is "EM:" followed by what Codempresa returns for the box's current text.
      ' The same TxtCodigo value is later sent with every employee saved by BtnNomina.
      TxtCodigo.Text = "EM:" & Codempresa(TxtCodigo.Text.Trim)
      Try
         Wikonex()
         cmdempresa = Nothing
         ' The company row is written first through sp_empcon, with blank phone, mobile and mail
         ' already replaced by "-".
         cmdempresa = New SqlClient.SqlCommand("sp_empcon", mainframe)
         cmdempresa.CommandType = CommandType.StoredProcedure
         With cmdempresa.Parameters
            .AddWithValue("@ecvruc", TxtRuc.Text.Trim)
            .AddWithValue("@ecvcod", TxtCodigo.Text.Trim)
            .AddWithValue("@ecvemp", TxtEmpresa.Text.Trim)
            .AddWithValue("@ecvconta", TxtContacto.Text.Trim)
            .AddWithValue("@ecvdir", TxtDircli.Text.Trim)
            .AddWithValue("@ecvtlfa", TxtTelef.Text.Trim)
            .AddWithValue("@ecvtlfc", TxtCel.Text.Trim)
            .AddWithValue("@ecvciu", TxtCiudad.Text.Trim)
            .AddWithValue("@ecvpro", TxtProvis.Text.Trim)
            .AddWithValue("@ecvreg", TxtRegion.Text.Trim)
            .AddWithValue("@ecvmail", TxtMail.Text.Trim)
         End With
         cmdempresa.ExecuteNonQuery()
         '------------------------------
         cmdempresa = Nothing
         ' Benefits are saved in a second, separate call that links them by company name (@ecbemp)
         ' rather than by code or RUC. Each amount is passed as its text. Nothing here groups the
         ' two calls, so if this one throws, the row from the first call remains.
         cmdempresa = New SqlClient.SqlCommand("sp_empconbenef", mainframe)
         cmdempresa.CommandType = CommandType.StoredProcedure
         With cmdempresa.Parameters
            .AddWithValue("@ecbemp", TxtEmpresa.Text.Trim)
            .AddWithValue("@ecbexv", TxtExaVal.Text.Trim)
            .AddWithValue("@ecbarl", TxtArmaLen.Text.Trim)
            .AddWithValue("@ecbarm", TxtArma.Text.Trim)
            .AddWithValue("@ecblen", TxtLen.Text.Trim)
            .AddWithValue("@ecblcon", TxtLCon.Text.Trim)
            .AddWithValue("@ecbgaf", TxtGafa.Text.Trim)
            .AddWithValue("@ecbtera", TxtTera.Text.Trim)
            .AddWithValue("@ecbrepu", TxtRepu.Text.Trim)
         End With
         cmdempresa.ExecuteNonQuery()
         ' Reached only when both procedures complete. After an exception, neither group is
         ' enabled by this sub.
         Ingresos()
         grpNomina.Enabled = True
         TxtApelcli.Focus()
      Catch ex As Exception
         MessageBox.Show(ex.Message)
         Wikclose()
      Finally
         If Not IsDBNull(mainframe) Then Wikclose()
      End Try
   End Sub
#End Region
#Region "NOMINA DE ENPLEADOS"
#Region "Variables Locales"
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtApelcli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtApelcli.KeyPress
      ' Surnames take upper-case letters, Ñ and spaces. Enter moves to the first names.
      e.KeyChar = UCase(e.KeyChar)
      If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtNomcli.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtNomcli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNomcli.KeyPress
      ' First names use the same filter. Enter moves to the amount box.
      e.KeyChar = UCase(e.KeyChar)
      If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         e.Handled = True
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtValor.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtCedcli_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCedcli.KeyPress
      ' ID digits only. Enter makes the surname, name and amount boxes editable and moves to the
      ' surname; this is the only place that unlocks those boxes.
      If InStr(1, "0123456789" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         Numeros()
         e.KeyChar = ChrW(0)
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtApelcli.ReadOnly = False
            TxtNomcli.ReadOnly = False
            TxtValor.ReadOnly = False
            TxtApelcli.Focus()
         End If
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtCedcli_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCedcli.TextChanged
      ' Ruc formats the ID on every change. Assigning the result raises this handler again on its
      ' own output.
      TxtCedcli.Text = Ruc(TxtCedcli.Text.Trim)
      ' The duplicate check runs once the ID reaches 10 characters. It searches nmcced across all
      ' of tbdsEmpConNom, not only the employees of this company.
      If Len(TxtCedcli.Text.Trim) = 10 Then
         vercedruc = String.Empty
         Try
            Wikonex()
            textidenty = "SELECT nmcced FROM dbo.tbdsEmpConNom WHERE nmcced=@nmcced"
            cmdidenty = Nothing
            cmdidenty = New SqlClient.SqlCommand(textidenty, mainframe)
            cmdidenty.Parameters.AddWithValue("@nmcced", TxtCedcli.Text.Trim)
            lectoridenty = cmdidenty.ExecuteReader
            '========================================================================================================================================================='
            While lectoridenty.Read
               vercedruc = lectoridenty("nmcced")
            End While
            '========================================================================================================================================================
            lectoridenty.Close()
            ' A match clears the ID and returns focus for another. Otherwise only the ok icon is
            ' shown and focus stays, so Enter can confirm the ID.
            If vercedruc = TxtCedcli.Text.Trim Then
               Duplicado()
               PictureBox6.BackgroundImage = Image.FromFile(Imgbad)
               TxtCedcli.Clear()
               TxtCedcli.Focus()
            Else
               PictureBox6.BackgroundImage = Image.FromFile(Imgok)
            End If
         Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
         Finally
            If Not IsDBNull(mainframe) Then Wikclose()
         End Try
      End If
   End Sub
#End Region
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtValor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtValor.GotFocus, TxtValor.Click
      ' Selecting the whole amount on focus or click lets the first key replace "0,00".
      TxtValor.SelectionStart = 0
      TxtValor.SelectionLength = TxtValor.TextLength
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtValor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtValor.KeyPress
      ' Digits, '.' and ',' are accepted, and other keys become ChrW(0) after Numeros. Enter
      ' passes the text through Normalizar, then enables and focuses BtnNomina.
      If InStr(1, "0123456789.," & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
         Numeros()
         e.KeyChar = ChrW(0)
      Else
         If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            TxtValor.Text = Normalizar(TxtValor.Text.Trim)
            BtnNomina.Enabled = True
            BtnNomina.Focus()
         End If
      End If
      ' Either separator key ends up as a comma. Before the typed key is inserted, the box is
      ' rewritten as its current text plus ",", which puts the caret at the start. The queued
      ' Backspace and End keystrokes then remove that typed key and move the caret after the
      ' comma, so "12" followed by '.' leaves "12,".
      If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
         capnumer = TxtValor.Text
         longinum = Len(capnumer)
         TxtValor.Clear()
         TxtValor.Text = Mid(capnumer, 1, longinum) & ","
         SendKeys.Send("{BKSP}")
         SendKeys.Send("{END}")
         longinum = 0
         capnumer = String.Empty
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub TxtValor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtValor.TextChanged
      ' A cleared amount returns to "0,00", disables BtnNomina and is selected again, so the
      ' button waits for Enter on a fresh amount.
      If TxtValor.Text.Trim Is String.Empty Then
         TxtValor.Text = "0,00"
         BtnNomina.Enabled = False
         TxtValor.SelectionStart = 0
         TxtValor.SelectionLength = TxtValor.TextLength
         TxtValor.Focus()
      End If
   End Sub
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub BtnNomina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNomina.Click
      ' The button is disabled before anything else, including when a blank field aborts the save.
      ' Enter in the amount box enables it again.
      BtnNomina.Enabled = False
      ' Surname, name and ID are required, checked in that order. The amount is not required,
      ' since it falls back to "0,00".
      If TxtApelcli.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      ElseIf TxtNomcli.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      ElseIf TxtCedcli.Text.Trim Is String.Empty Then
         Blanco()
         Exit Sub
      End If
      '------------------------------------------------------------------
      If TxtValor.Text.Trim Is String.Empty Then TxtValor.Text = "0,00"
      '------------------------------------------------------------------
      grpNomina.Enabled = False
      Try
         ' Decimal.Parse follows the current culture, so "12,50" reads as 12.50 only where the
         ' comma is the decimal separator. Text it cannot parse goes to the Catch like a failed
         ' save, and nothing is stored.
         sqlvalorbuy = Puntos(Decimal.Parse(TxtValor.Text.Trim))
         Wikonex()
         cmdemploy = Nothing
         ' Each employee is linked to the company by the TxtCodigo value built in BtnEmpresa_Click
         ' and stored with the state "ACTIVO". The amount goes in as whatever Puntos returned for
         ' the parsed decimal.
         cmdemploy = New SqlClient.SqlCommand("sp_empconnom", mainframe)
         cmdemploy.CommandType = CommandType.StoredProcedure
         With cmdemploy.Parameters
            .AddWithValue("@nmccod", TxtCodigo.Text.Trim)
            .AddWithValue("@nmcced", TxtCedcli.Text.Trim)
            .AddWithValue("@nmcapel", TxtApelcli.Text.Trim)
            .AddWithValue("@nmcnom", TxtNomcli.Text.Trim)
            .AddWithValue("@nmcval", sqlvalorbuy)
            .AddWithValue("@nmcest", "ACTIVO")
         End With
         cmdemploy.ExecuteNonQuery()
         Ingresos()
      Catch ex As Exception
         MessageBox.Show(ex.Message)
         Wikclose()
      Finally
         If Not IsDBNull(mainframe) Then Wikclose()
      End Try
      '-------------------------------
      response = MsgBox("¿DESEA REGISTRAR OTRO EMPLEADO?", MsgBoxStyle.YesNo, Titulos() & " - PREGUNTA")
      If response = vbYes Then
         TxtApelcli.Clear()
         TxtNomcli.Clear()
         TxtCedcli.Clear()
         TxtResCed.Clear()
         TxtValor.Text = "0,00"
         grpNomina.Enabled = True
         TxtCedcli.Focus()
      Else
         Nuevo()
         Close()
      End If
   End Sub
#End Region
#Region "SUBRUTINAS"
   '--------------------------------------------------------------------------------------------------------------------------------------------------------------------
   Private Sub Nuevo()
      ' Returns the form to its starting layout: employee and company fields emptied, RUC locked,
      ' juridical option selected, company group reopened and both save buttons disabled. The
      ' contact, mobile, code and eight benefit boxes are left as they are.
      TxtValor.Text = "0,00"
      TxtCedcli.Clear()
      TxtApelcli.Clear()
      TxtNomcli.Clear()
      grpNomina.Enabled = False
      TxtMail.Clear()
      TxtTelef.Clear()
      TxtDircli.Clear()
      TxtCiudad.Clear()
      TxtProvis.Clear()
      TxtRegion.Clear()
      TxtRuc.Clear()
      TxtRuc.ReadOnly = True
      TxtEmpresa.Clear()
      OptJuridico.Checked = True
      grpEmpresa.Enabled = True
      BtnEmpresa.Enabled = False
      BtnNomina.Enabled = False
   End Sub
#End Region
   '-----------------------------------------------------------------------------------------------------------------
   Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
      ' Leaving resets the fields through Nuevo before closing the form.
      Nuevo()
      Close()
   End Sub
End Class
