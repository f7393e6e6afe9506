' Registers the header of a supplier invoice. Activation fills CmbProve with each supplier's name
' and code, and picking one loads its RUC and sequence. Enter in the invoice-number or sequence
' box passes date, RUC, invoice number and sequence to Autorizarsri and puts the result in TxtSri,
' which enables BtnRegistra. Registering sends these values to usp_facturaenca with zero amounts
' and state PENDIENTE, then calls Ingresos and closes the form. capcodepro carries the selected
' code from the combo handler to the insert, and each database step calls Wikonex before using
' mainframe and Wikclose after.
Imports System.Data.SqlClient

Public Class FrmFacturaProve
   Dim cmdfactura As New SqlCommand
   ''' <summary>
   ''' Set when loading suppliers fails, so the next Activated, which follows closing the error
   ''' message box, is skipped once instead of repeating the query.
   ''' </summary>
   Private avisoprovee As Boolean

   Private Sub FrmFacturaProve_Activated(sender As Object, e As EventArgs) Handles Me.Activated
      If avisoprovee Then
         avisoprovee = False
         Exit Sub
      End If
      Try
         Call Wikonex()
         ' Cleared first because Activated fires on every return to the form, and the list would
         ' otherwise fill with duplicates.
         CmbProve.Items.Clear()

         textprovee = String.Empty
         textprovee = "SELECT prvemp, prvcod FROM dbo.tbdsProvee"
         cmdprovee = Nothing
         cmdprovee = New SqlCommand(textprovee, mainframe)
         lectorprovee = cmdprovee.ExecuteReader
         Do While lectorprovee.Read = True
            CmbProve.Items.Add(lectorprovee("prvemp") & " - " & lectorprovee("prvcod"))
         Loop
         lectorprovee.Close()

      Catch ex As Exception
         avisoprovee = True
         MessageBox.Show(ex.Message)
         Call Wikclose()
      Finally
         If Not IsDBNull(mainframe) Then
            Call Wikclose()
         End If
      End Try
   End Sub

   Private Sub FrmFacturaProve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      Text = Titulos() & Titulodos()
      BackgroundImage = Image.FromFile(Base)
      Icon = My.Resources.logo
   End Sub

   Private Sub FrmFacturaProve_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
      ' The image was loaded with Image.FromFile, which keeps the file open until it is disposed.
      ' It is detached from the form first so the form never paints a disposed image.
      Dim fondo As Image = BackgroundImage
      BackgroundImage = Nothing
      If fondo IsNot Nothing Then fondo.Dispose()
   End Sub

   Private Sub CmbProve_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProve.SelectedIndexChanged
      If CmbProve.Text.Trim <> String.Empty Then
         capcodepro = String.Empty
         ' Takes the last 8 characters as the code, so a shorter code also picks up part of the
         ' separator. For example, "Acme - 123" yields "me - 123".
         capcodepro = Microsoft.VisualBasic.Right(CmbProve.Text.Trim, 8)
         TxtRuc.Clear()
         TxtSecu.Clear()
         Try
            Call Wikonex()

            textprovee = String.Empty
            textprovee = "SELECT prvruc, prvsecu FROM dbo.tbdsProvee WHERE prvcod=@prvcod"
            cmdprovee = Nothing
            cmdprovee = New SqlCommand(textprovee, mainframe)
            cmdprovee.Parameters.AddWithValue("@prvcod", capcodepro.Trim)
            lectorprovee = cmdprovee.ExecuteReader
            ' If no row matches, reading the columns below raises an error, and the Catch shows
            ' its message.
            lectorprovee.Read()

            TxtRuc.Text = lectorprovee("prvruc")
            TxtSecu.Text = lectorprovee("prvsecu")
            ' FrmProveedor saves an empty sequence as "-": the box stays empty, so Enter in the
            ' invoice number asks for the sequence instead of building the key from "-".
            If TxtSecu.Text.Trim = "-" Then TxtSecu.Clear()

            lectorprovee.Close()
            TxtFactu.Focus()

         Catch ex As Exception
            MessageBox.Show(ex.Message)
            Call Wikclose()
         Finally
            If Not IsDBNull(mainframe) Then
               Call Wikclose()
            End If
         End Try
      End If
   End Sub

   Private Sub TxtFactu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFactu.KeyPress
      ' Accepts only digits, Backspace and Enter. Any other key triggers Numeros, and the key is
      ' replaced with an empty value.
      If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
         Call Numeros()
         e.KeyChar = String.Empty
      Else
         If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            ' For this one RUC, the sequence is the last 8 digits of the invoice number:
            ' "001002000012345" gives "00012345". Because TxtSecu is now filled, the next block
            ' also runs and computes TxtSri a second time.
            If TxtRuc.Text.Trim = "0990000000001" Then
               TxtSecu.Clear()
               TxtSecu.Text = Microsoft.VisualBasic.Right(TxtFactu.Text.Trim, 8)
               TxtSri.Text = Autorizarsri(Format(DtpFechaP.Value, "dd/MM/yyyy"), TxtRuc.Text.Trim, TxtFactu.Text.Trim, TxtSecu.Text.Trim)
               BtnRegistra.Focus()
            End If
            If TxtSecu.Text.Trim <> String.Empty Then
               TxtSri.Text = Autorizarsri(Format(DtpFechaP.Value, "dd/MM/yyyy"), TxtRuc.Text.Trim, TxtFactu.Text.Trim, TxtSecu.Text.Trim)
               BtnRegistra.Focus()
            ElseIf TxtSecu.Text.Trim = String.Empty Then
               ' With no sequence, focus moves to TxtSecu, and pressing Enter there finishes the
               ' authorization.
               TxtSecu.Focus()
            End If
         End If
      End If
   End Sub

   Private Sub TxtSecu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSecu.KeyPress
      If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
         Call Numeros()
         e.KeyChar = String.Empty
      Else
         If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            e.Handled = True
            TxtSri.Text = Autorizarsri(Format(DtpFechaP.Value, "dd/MM/yyyy"), TxtRuc.Text.Trim, TxtFactu.Text.Trim, TxtSecu.Text.Trim)
            BtnRegistra.Focus()
         End If
      End If
   End Sub

   Private Sub BtnRegistra_Click(sender As Object, e As EventArgs) Handles BtnRegistra.Click
      ' Stays disabled until TxtSri's text changes again.
      BtnRegistra.Enabled = False
      Try
         Call Wikonex()
         cmdfactura = Nothing
         cmdfactura = New SqlCommand("usp_facturaenca", mainframe)
         cmdfactura.CommandType = Data.CommandType.StoredProcedure
         With cmdfactura.Parameters
            .AddWithValue("@cmpcod", capcodepro.Trim)
            .AddWithValue("@cmpruc", TxtRuc.Text.Trim)
            ' For "001002000012345", the prefix is "001-002" and the number below is "000012345"
            ' (its last 9 digits).
            .AddWithValue("@cmpcfac", Mid(TxtFactu.Text.Trim, 1, 3) & "-" & Mid(TxtFactu.Text.Trim, 4, 3))
            .AddWithValue("@cmpnfac", Microsoft.VisualBasic.Right(TxtFactu.Text.Trim, 9))
            .AddWithValue("@cmpnum", TxtFactu.Text.Trim)
            .AddWithValue("@cmpsri", TxtSri.Text.Trim)
            .AddWithValue("@cmpfem", DtpFechaP.Value)
            .AddWithValue("@cmphor", DtpFechaP.Value.Hour)
            .AddWithValue("@cmpfev", DtpFechaP.Value)
            .AddWithValue("@cmpest", "PENDIENTE")
            .AddWithValue("@cmppar", "1")
            .AddWithValue("@cmpsub", 0)
            .AddWithValue("@cmpdesc", 0)
            .AddWithValue("@cmpbase", 0)
            .AddWithValue("@cmpiva", 0)
            .AddWithValue("@cmptot", 0)
            .AddWithValue("@cmpret", "0")
            .AddWithValue("@cmpdev", "0")
            .AddWithValue("@cmpabo", "0")
            .AddWithValue("@cmpsld", 0)
         End With
         ' Ingresos runs only after the insert succeeds. Any error skips both the call and the
         ' close.
         cmdfactura.ExecuteNonQuery()
         Call Ingresos()
         Me.Close()
      Catch ex As Exception
         MessageBox.Show(ex.Message)
         Call Wikclose()
      Finally
         If Not IsDBNull(mainframe) Then
            Call Wikclose()
         End If
      End Try
   End Sub

   Private Sub TxtSri_TextChanged(sender As Object, e As EventArgs) Handles TxtSri.TextChanged
      ' Registering is allowed only while an authorization value is present.
      If TxtSri.Text.Trim <> String.Empty Then
         BtnRegistra.Enabled = True
      Else
         BtnRegistra.Enabled = False
      End If
   End Sub

   Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
      Me.Close()
   End Sub

End Class
