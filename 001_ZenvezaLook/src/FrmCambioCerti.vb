' Lets a user reassign the employee recorded on a patient's general exam. Activation fills CmbUsr
' with aliases of eligible employees; the search button lists the exam dates for the patient code
' taken from TxtBuscar; picking a date loads that exam's history number and current employee;
' BtnCambiar writes the newly chosen employee back to the exam. The field cappacy, set by the
' search, and TxtHistory, set by the date pick, carry state between handlers, so the steps must
' run in that order. Each handler calls Wikonex before querying mainframe and Wikclose afterwards.
Imports System.Data.SqlClient

Public Class FrmCambioCerti

	Dim cappacy As String
	Dim capfecha As Date
	Dim capalias As String

	Dim textexapaci As String
	Dim cmdexapaci As New SqlCommand
	Dim lectorexapaci As SqlDataReader

	Private Sub FrmCambioCerti_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

		Try

			Wikonex()

			' Activated fires every time the form regains focus, so the list is cleared first to
			' avoid repeated entries.
			CmbUsr.Items.Clear()

			textexapaci = String.Empty
			' DISTINCT keeps each alias once even when several company rows join to the same
			' employee.
			textexapaci = "SELECT DISTINCT e.trbalis FROM dbo.tbdsEmpleados e INNER JOIN dbo.tbdsEmpresa p ON e.trbusr=p.emplog WHERE p.empcrg='Administrador' OR p.empcrg='Optómetra'"
			cmdexapaci = Nothing
			cmdexapaci = New SqlCommand(textexapaci, mainframe)
			lectorexapaci = cmdexapaci.ExecuteReader

			Do While lectorexapaci.Read

				CmbUsr.Items.Add(lectorexapaci("trbalis"))

			Loop

			lectorexapaci.Close()

		Catch ex As Exception

			MessageBox.Show(ex.Message)

			Wikclose()

		Finally

			' The Finally block calls Wikclose whether or not the query succeeded, so on error it
			' runs both in Catch and here.
			If IsDBNull(mainframe) = False Then
				Wikclose()
			End If

		End Try

	End Sub

	Private Sub FrmCambioCerti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		Me.Text = Titulos() & Titulodos()
		Me.BackgroundImage = Image.FromFile(Base())
		Me.Icon = My.Resources.logo

		With Me.TxtBuscar
			.AutoCompleteCustomSource = Autocompletar()
			.AutoCompleteMode = AutoCompleteMode.Suggest
			.AutoCompleteSource = AutoCompleteSource.CustomSource
			.Visible = True
		End With

	End Sub

	''' <summary>
	''' Selecting all text on focus or click makes the next keystrokes replace the previous search.
	''' </summary>
	Private Sub TxtBuscar_GotFocus(sender As Object, e As EventArgs) Handles TxtBuscar.GotFocus, TxtBuscar.Click
		TxtBuscar.SelectionStart = 0
		TxtBuscar.SelectionLength = TxtBuscar.TextLength
	End Sub

	Private Sub TxtBuscar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBuscar.KeyPress
		e.KeyChar = UCase(e.KeyChar)
	End Sub

	Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
		If TxtBuscar.Text.Trim Is String.Empty Then
			BtnBuscar.Enabled = False
		Else
			BtnBuscar.Enabled = True
		End If
	End Sub

	Private Sub BtnBuscar_Click(sender As Object, e As EventArgs) Handles BtnBuscar.Click

		BtnBuscar.Enabled = False
		CmbFechas.Items.Clear()

		Try

			Wikonex()

			' The patient code is the last 8 characters of the trimmed search text, so "ANA ROJAS
			' 00001234" gives "00001234"; shorter text is used whole.
			cappacy = Microsoft.VisualBasic.Right(TxtBuscar.Text.Trim, 8)

			textexapaci = String.Empty
			textexapaci = "SELECT exafechisto FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codpaci ORDER BY exafechisto DESC"
			cmdexapaci = Nothing
			cmdexapaci = New SqlCommand(textexapaci, mainframe)
			cmdexapaci.Parameters.AddWithValue("@codpaci", cappacy.Trim)
			lectorexapaci = cmdexapaci.ExecuteReader

			Do While lectorexapaci.Read

				' Dates are shown in Long Date form, which drops any time of day;
				' CmbFechas_SelectedValueChanged parses this text back with CDate under the
				' current culture.
				CmbFechas.Items.Add(Format(CDate(lectorexapaci("exafechisto")), "Long Date"))

			Loop

			lectorexapaci.Close()

			CmbFechas.Enabled = True

		Catch ex As Exception

			MessageBox.Show(ex.Message)

			Wikclose()

		Finally

			If IsDBNull(mainframe) = False Then
				Wikclose()
			End If

		End Try

	End Sub

	Private Sub CmbFechas_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbFechas.SelectedValueChanged

		If CmbFechas.Text.Trim <> String.Empty Then
			' The parsed value is midnight of the chosen day, so the query below matches only rows
			' stored with exactly that value.
			capfecha = CDate(CmbFechas.Text.Trim)
		Else
			Exit Sub
		End If

		Try

			Wikonex()

			textexapaci = String.Empty
			textexapaci = "SELECT exausr, exanumisto FROM dbo.tbdsExaGeneral WHERE exacodpaci=@codpaci AND exafechisto=@fecha"
			cmdexapaci = Nothing
			cmdexapaci = New SqlCommand(textexapaci, mainframe)
			cmdexapaci.Parameters.AddWithValue("@codpaci", cappacy.Trim)
			cmdexapaci.Parameters.AddWithValue("@fecha", capfecha)
			lectorexapaci = cmdexapaci.ExecuteReader
			' Only the first matching exam row is read.
			lectorexapaci.Read()
			' capalias holds the login stored on the exam, which the next query turns into a
			' display alias.
			capalias = lectorexapaci("exausr")
			TxtHistory.Text = lectorexapaci("exanumisto")
			lectorexapaci.Close()

			textexapaci = String.Empty
			textexapaci = "SELECT trbalis FROM dbo.tbdsEmpleados WHERE trbusr=@usr"
			cmdexapaci = Nothing
			cmdexapaci = New SqlCommand(textexapaci, mainframe)
			cmdexapaci.Parameters.AddWithValue("@usr", capalias.Trim)
			lectorexapaci = cmdexapaci.ExecuteReader
			lectorexapaci.Read()
			LblUsr.Text = lectorexapaci("trbalis")
			lectorexapaci.Close()

			' GroupBox1 is enabled only after an exam is loaded.
			GroupBox1.Enabled = True

		Catch ex As Exception

			MessageBox.Show(ex.Message)

			Wikclose()

		Finally

			If IsDBNull(mainframe) = False Then
				Wikclose()
			End If

		End Try

	End Sub

	Private Sub CmbUsr_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbUsr.SelectedValueChanged

		If CmbUsr.Text.Trim = String.Empty Then
			BtnCambiar.Enabled = False
		Else
			BtnCambiar.Enabled = True
		End If

	End Sub

	Private Sub BtnCambiar_Click(sender As Object, e As EventArgs) Handles BtnCambiar.Click

		' Controls are disabled before the update so the same change cannot be submitted twice.
		BtnCambiar.Enabled = False
		GroupBox1.Enabled = False
		GroupBox2.Enabled = False
		CmbFechas.Enabled = False

		Try

			Wikonex()

			textexapaci = String.Empty
			textexapaci = "SELECT trbusr FROM dbo.tbdsEmpleados WHERE trbalis=@alias"
			cmdexapaci = Nothing
			cmdexapaci = New SqlCommand(textexapaci, mainframe)
			cmdexapaci.Parameters.AddWithValue("@alias", CmbUsr.Text.Trim)
			lectorexapaci = cmdexapaci.ExecuteReader
			lectorexapaci.Read()
			' capalias is reused to hold the login of the newly chosen alias.
			capalias = lectorexapaci("trbusr")
			lectorexapaci.Close()

			textexapaci = String.Empty
			' The exam is identified by patient code and history number, not by the date that was
			' picked.
			textexapaci = "UPDATE dbo.tbdsExaGeneral SET exausr=@usr WHERE exacodpaci=@codpaci AND exanumisto=@numisto"
			cmdexapaci = Nothing
			cmdexapaci = New SqlCommand(textexapaci, mainframe)
			cmdexapaci.Parameters.AddWithValue("@usr", capalias.Trim)
			cmdexapaci.Parameters.AddWithValue("@codpaci", cappacy.Trim)
			cmdexapaci.Parameters.AddWithValue("@numisto", TxtHistory.Text.Trim)
			cmdexapaci.ExecuteNonQuery()

			' Modificado is reached only when the update raised no exception.
			Modificado()

		Catch ex As Exception

			MessageBox.Show(ex.Message)

			Wikclose()

		Finally

			If IsDBNull(mainframe) = False Then
				Wikclose()
			End If

		End Try

	End Sub

End Class
