' Fills the patient form's lists from the database and sets its starting state. Load builds the
' birth-year list, the city and search autocomplete sources and the initial field values, while
' Activated loads the mail domains once. Cargaocupas and Cargaprofes each reload one combo from
' dbo.tbdsAnexos, picking rows by their optsg code. Every loader goes through the shared mainframe
' connection, cmdauxiliar command and lectorauxiliar reader: it calls Wikonex, runs one query,
' reads every row into a combo and calls Wikclose in Finally.
Imports System.Data.SqlClient
Partial Public Class FrmPacientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents OptSidoc As RadioButton
    Friend WithEvents Label18 As Label
    Friend WithEvents OptNodoc As RadioButton
    Friend WithEvents ImgVisto As PictureBox
    Friend WithEvents OptCedul As RadioButton
    Friend WithEvents OptRuc As RadioButton
    Friend WithEvents TxtRuc As TextBox
    Friend WithEvents BtnSalir As Button
    Friend WithEvents BtnAceptar As Button
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents BtnProfe As Button
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtNprofe As TextBox
    Friend WithEvents BtnOcupa As Button
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TxtNocupa As TextBox
    Friend WithEvents CmbMail As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents TxtBuscar As TextBox
    Friend WithEvents PictureBox22 As PictureBox
    Friend WithEvents BtnActualiza As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TxtFecnac As TextBox
    Friend WithEvents LblUlt As Label
    Friend WithEvents PictureBox24 As PictureBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents TxtBuscCI As TextBox
    Friend WithEvents TxtMaild As TextBox

    ''' <summary>
    ''' anios is the countdown value for the year list and topeanio is its lower bound.
    ''' </summary>
    Dim anios, topeanio, espacio As Integer
    Dim mesnumer, textcombos, findcedpacy, capnombres As String
    Private Sub FrmPacientes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires every time the form comes to the front, for instance when a message box
        ' closes, but the domains are loaded on the first activation only, so the chosen one stays.
        If CmbMail.Items.Count > 0 Then Exit Sub
        Try 'METODO DE CONEXION MAESTRA
            Wikonex()

            textauxiliar = "SELECT * FROM dbo.tbdsMails"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            ' The reader stays open on the shared connection until the Close call after the loop,
            ' so the connection is not closed in between.
            lectorauxiliar = cmdauxiliar.ExecuteReader

            ' The list is emptied first, so a load never appends the domains twice.
            CmbMail.Items.Clear()
            While lectorauxiliar.Read
                ' Each item is the raw domi field value from one row of tbdsMails.
                CmbMail.Items.Add(lectorauxiliar.Item("domi"))
            End While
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
    Private Sub FrmPacientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        ' The year list runs from the current year down to 1930 inclusive, newest first, so a
        ' current year of N gives N - 1930 + 1 entries.
        anios = Year(Now)
        topeanio = 1930
        While anios >= topeanio
            CmbAnio.Items.Add(anios)
            anios -= 1
        End While
        TxtCiudad.AutoCompleteCustomSource = Buscacitys()
        ' Selecting index 0 needs CmbDiscapa to already hold at least one item, or the assignment
        ' throws.
        CmbDiscapa.SelectedIndex = 0

        With TxtBuscar
            .AutoCompleteCustomSource = Autocompletar()
            ' Suggest mode shows matching entries from Autocompletar in a drop-down without
            ' filling the text in.
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True
        End With
        ' mesnumer starts at "01", findcedpacy starts empty and capnombres starts as "-".
        mesnumer = "01"
        espacio = 0
        findcedpacy = String.Empty
        capnombres = "-"
    End Sub
    Private Sub Cargaocupas()
        textcombos = String.Empty
        ' The combo is cleared before the connection is opened, so a failed query leaves it empty
        ' rather than showing an old list.
        CmbOcupa.Items.Clear()
        Try 'METODO DE CONEXION MAESTRA
            Wikonex()
            ' optsg 'OCP' picks occupation rows from the shared annex table, and the ORDER BY
            ' sorts the combo alphabetically by optnom.
            textcombos = "SELECT * FROM dbo.tbdsAnexos WHERE optsg='OCP' ORDER BY optnom"

            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textcombos, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            While lectorauxiliar.Read
                CmbOcupa.Items.Add(lectorauxiliar.Item("optnom"))
            End While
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
    ''' <summary>
    ''' Works like Cargaocupas, but reads the 'PRF' rows into CmbProfe.
    ''' </summary>
    Private Sub Cargaprofes()
        textcombos = String.Empty
        CmbProfe.Items.Clear()
        Try 'METODO DE CONEXION MAESTRA
            Wikonex()
            textcombos = String.Empty
            textcombos = "SELECT * FROM dbo.tbdsAnexos WHERE optsg='PRF' ORDER BY optnom"

            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textcombos, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            While lectorauxiliar.Read
                CmbProfe.Items.Add(lectorauxiliar.Item("optnom"))
            End While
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
End Class
