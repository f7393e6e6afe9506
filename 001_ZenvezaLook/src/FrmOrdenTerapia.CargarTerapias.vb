' Runs a therapy-order form backed by SQL Server queries. Choosing a patient from the autocomplete
' box loads their exam and refraction data, and then Cargardatosterapia fills the next order
' number, the patient's earlier orders and the exercise catalogue. Picking an exercise puts its
' code in TxtCoter, and that change loads the exercise's objectives, time, materials, stage and
' picture. Every query shares the mainframe connection, the command and reader fields and the text
' fields, and each routine calls Wikonex before querying and Wikclose when done.
Imports System.Data.SqlClient
Partial Public Class FrmOrdenTerapia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set when Cargardatosterapia fails, so that the next Activated event skips the reload once
    ''' and does not hit the same error again as soon as the error message box closes.
    ''' </summary>
    Private errorCarga As Boolean

    ' Handles Me.Activated
    Private Sub FrmOrdenTerapia_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The single-line If runs both statements only when the flag is set, clearing it and
        ' leaving. Otherwise every activation reloads the data, including the first one after
        ' Load, when TxtPaciente may still be empty and no earlier orders match.
        If errorCarga Then errorCarga = False : Exit Sub
        Cargardatosterapia()
    End Sub

    ' Handles MyBase.Load
    Private Sub FrmOrdenTerapia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Applies the title, background, icon, size and date caption, then sets up TxtNomcli with
        ' suggest-mode autocomplete from Autocompletar and gives it focus so the user can start by
        ' picking a patient.
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        Width = 1250
        LblFecha.Text = Localcity() & ", " & Fechactual()
        DtpFecha.Value = Now
        With TxtNomcli
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Visible = True : .Focus()
        End With
    End Sub

    ' Muestra en el formulario los datos generales
    Private Sub Cargardatosterapia()
        Try
            Wikonex()
            ' capterap is reset to 0 before the read, so it never keeps an earlier value if the
            ' query fails partway.
            texterapia = String.Empty
            capterap = 0
            texterapia = "SELECT xterap FROM dbo.tbdsCadenas"
            cmdterapia = Nothing
            cmdterapia = New SqlCommand(texterapia, mainframe) : lectorterapia = cmdterapia.ExecuteReader()
            ' Only the first row is read. If the table returns none, Item raises and the Catch
            ' block handles it.
            lectorterapia.Read()
            capterap = lectorterapia.Item("xterap")
            lectorterapia.Close()
            ' Pads the number to four digits: 7 gives "TRP:0007", 42 gives "TRP:0042", 1234 gives
            ' "TRP:1234". Zero and negative values fall into the Else branch without padding.
            If capterap >= 1 And capterap <= 9 Then
                TxtTerapia.Text = "TRP:000" & capterap
            ElseIf capterap >= 10 And capterap <= 99 Then
                TxtTerapia.Text = "TRP:00" & capterap
            ElseIf capterap >= 100 And capterap <= 999 Then
                TxtTerapia.Text = "TRP:0" & capterap
            Else
                TxtTerapia.Text = "TRP:" & capterap
            End If

            texterapia = String.Empty
            texterapia = "SELECT trpcode, trpfec FROM dbo.tbdsOrdTerapia WHERE trppaci=@paci ORDER BY trpcode DESC"
            cmdterapia = Nothing
            ' Lists the current patient's orders, newest code first, filtered by the code in
            ' TxtPaciente.
            cmdterapia = New SqlCommand(texterapia, mainframe) : cmdterapia.Parameters.AddWithValue("@paci", TxtPaciente.Text.Trim) : lectorterapia = cmdterapia.ExecuteReader()
            LstTera.Items.Clear()
            While lectorterapia.Read()
                LstTera.Items.Add(lectorterapia.Item("trpcode") & " // " & Format(lectorterapia.Item("trpfec"), "yyyy-MMM-dd"))
            End While
            lectorterapia.Close()
            ' Opens tab 0 when the patient has at least one order and tab 1 when they have none.
            If LstTera.Items.Count >= 1 Then
                tablero.SelectTab(0)
            Else
                tablero.SelectTab(1)
            End If
            texterapia = String.Empty
            texterapia = "SELECT trpcode, trpterap FROM dbo.tbdsTerapias ORDER BY trpcode"
            cmdterapia = Nothing
            cmdterapia = New SqlCommand(texterapia, mainframe) : lectorterapia = cmdterapia.ExecuteReader()
            LstEjer.Items.Clear()
            While lectorterapia.Read()
                ' Each item is the code, a space and the exercise name. LstEjer_Click relies on
                ' this layout when it splits the text by position.
                LstEjer.Items.Add(lectorterapia.Item("trpcode") & " " & lectorterapia.Item("trpterap"))
            End While
            lectorterapia.Close()

        Catch ex As Exception
            errorCarga = True
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            ' Finally runs on both the success path and the Catch path, which leaves through Exit
            ' Sub.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ' Handles TxtNomcli.TextChanged
    Private Sub TxtNomcli_TextChanged(sender As Object, e As EventArgs) Handles TxtNomcli.TextChanged
        ' Disables the search button once the box is cleared. KeyPress turns it back on when the
        ' user types.
        If TxtNomcli.Text.Trim Is String.Empty Then
            BtnBuscli.Enabled = False : Exit Sub
        End If
    End Sub

    ' Handles TxtNomcli.KeyPress
    Private Sub TxtNomcli_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNomcli.KeyPress
        ' Typed characters are upper-cased as they are entered.
        e.KeyChar = UCase(e.KeyChar)
        BtnBuscli.Enabled = True
    End Sub

    ' Handles BtnBuscli.Click
    Private Sub BtnBuscli_Click(sender As Object, e As EventArgs) Handles BtnBuscli.Click
        ' The button is disabled while the search runs and is re-enabled only by a new keypress.
        BtnBuscli.Enabled = False
        ' The patient code is taken as the last eight characters of the chosen entry, so the
        ' autocomplete text must end with that code.
        TxtPaciente.Text = Microsoft.VisualBasic.Right(TxtNomcli.Text.Trim, 8)
        Try
            'Buscamos ahora todos los datos generales del paciente 
            Wikonex()
            texterapia = String.Empty
            'NUMERO HISTORIA 
            texterapia = "SELECT exanumisto, exafechisto, exadiagod, exadiagoi, exacieod, exacieoi, examoti FROM dbo.tbdsExaGeneral WHERE exacodpaci=@paci"
            cmdterapia = Nothing
            cmdterapia = New SqlCommand(texterapia, mainframe) : cmdterapia.Parameters.AddWithValue("@paci", TxtPaciente.Text.Trim) : lectorterapia = cmdterapia.ExecuteReader()
            ' Reads only the first exam row for the patient. Its history number feeds the
            ' refraction query below, so this query must run first.
            lectorterapia.Read()
            TxtHistoria.Text = lectorterapia.Item("exanumisto")
            LblFecha.Text = Format(lectorterapia.Item("exafechisto"), "Long Date")
            TxtDiagod.Text = lectorterapia.Item("exadiagod")
            TxtDiagoi.Text = lectorterapia.Item("exadiagoi")
            LblCieOd.Text = lectorterapia.Item("exacieod")
            LblCieOi.Text = lectorterapia.Item("exacieoi")
            TxtMotil.Text = lectorterapia.Item("examoti")
            lectorterapia.Close()

            texterapia = String.Empty
            texterapia = "SELECT rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfodavc, rxfoiesf, rxfoicyl, rxfoieje, rxfoiav, rxfoiavc FROM dbo.tbdsExaRxFi WHERE rxfcodpaci=@paci AND rxfnumisto=@histo"
            cmdterapia = Nothing
            ' Looks up the refraction by both patient code and the history number just placed in
            ' TxtHistoria.
            cmdterapia = New SqlCommand(texterapia, mainframe) : cmdterapia.Parameters.AddWithValue("@paci", TxtPaciente.Text.Trim) : cmdterapia.Parameters.AddWithValue("@histo", TxtHistoria.Text.Trim) : lectorterapia = cmdterapia.ExecuteReader()
            lectorterapia.Read()
            RxfodEsf.Text = lectorterapia.Item("rxfodesf")
            RxfodCyl.Text = lectorterapia.Item("rxfodcyl")
            RxfodEje.Text = lectorterapia.Item("rxfodeje")
            RxfodAv.Text = lectorterapia.Item("rxfodav")
            RxfodAvc.Text = lectorterapia.Item("rxfodavc")
            RxfoiEsf.Text = lectorterapia.Item("rxfoiesf")
            RxfoiCyl.Text = lectorterapia.Item("rxfoicyl")
            RxfoiEje.Text = lectorterapia.Item("rxfoieje")
            RxfoiAv.Text = lectorterapia.Item("rxfoiav")
            RxfoiAvc.Text = lectorterapia.Item("rxfoiavc")
            lectorterapia.Close()
            ' Reloads the order number, order list and exercises now that TxtPaciente holds the
            ' new patient.
            Cargardatosterapia()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
            Exit Sub
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ' Handles LstEjer.Click
    Private Sub LstEjer_Click(sender As Object, e As EventArgs) Handles LstEjer.Click
        If LstEjer.SelectedItem Is Nothing Then Exit Sub
        ' Clearing TxtCoter first makes its TextChanged handler fire again when the same exercise
        ' is chosen twice. The empty text makes that handler exit early, and the new code then
        ' triggers the detail load. The first five characters are the code, and text from position
        ' 6 on goes to TxtEjer.
        TxtCoter.Clear() : TxtCoter.Text = Mid(LstEjer.SelectedItem.ToString, 1, 5) : TxtEjer.Text = Mid(LstEjer.SelectedItem.ToString, 6, 50)
        TxtCoter2.Clear() : TxtDetap.Clear() : TxtCoter2.Text = Mid(LstEjer.SelectedItem.ToString, 1, 5)
        ' Resets both range fields to "0" for the new exercise, then enables and focuses
        ' BtnRegistrar.
        DudIni.Text = "0" : DudFin.Text = "0"
        BtnRegistrar.Enabled = True : BtnRegistrar.Focus()
    End Sub

    ' Handles TxtCoter.TextChanged
    Private Sub TxtCoter_TextChanged(sender As Object, e As EventArgs) Handles TxtCoter.TextChanged
        ' Skips the lookups when the code is blank, which also covers the Clear call in
        ' LstEjer_Click.
        If TxtCoter.Text.Trim = String.Empty Then Exit Sub
        Try
            Wikonex()
            textbusima = String.Empty : LstObj.Items.Clear()
            textbusima = "SELECT troobj FROM dbo.tbdsTeraObje WHERE trocode=@code"
            cmdimagen = Nothing : cmdimagen = New SqlCommand(textbusima, mainframe) : cmdimagen.Parameters.AddWithValue("@code", TxtCoter.Text.Trim) : lectorimagen = cmdimagen.ExecuteReader
            While lectorimagen.Read
                LstObj.Items.Add(lectorimagen.Item("troobj"))
            End While : lectorimagen.Close()
            textbusima = String.Empty
            textbusima = "SELECT trptiempo FROM dbo.tbdsTerapias WHERE trpcode=@code"
            cmdimagen = Nothing
            cmdimagen = New SqlCommand(textbusima, mainframe) : cmdimagen.Parameters.AddWithValue("@code", TxtCoter.Text.Trim) : lectorimagen = cmdimagen.ExecuteReader
            ' Expects one row for the code, and its time value goes to LblTime.
            lectorimagen.Read() : LblTime.Text = lectorimagen.Item("trptiempo") : lectorimagen.Close()

            textbusima = String.Empty : LstMater.Items.Clear()
            textbusima = "SELECT trmmater FROM dbo.tbdsTeraMater WHERE trmcode=@code"
            cmdimagen = Nothing : cmdimagen = New SqlCommand(textbusima, mainframe) : cmdimagen.Parameters.AddWithValue("@code", TxtCoter.Text.Trim) : lectorimagen = cmdimagen.ExecuteReader
            While lectorimagen.Read
                LstMater.Items.Add(lectorimagen.Item("trmmater"))
            End While : lectorimagen.Close()
            textbusima = String.Empty : LstEtap.Items.Clear()
            ' Finds the exercise's stage name by joining its stage code to the stage table.
            textbusima = "SELECT e.treeta FROM dbo.tbdsTerapias t INNER JOIN dbo.tbdsTeraEtapa e ON t.trpetapa=e.trecode WHERE t.trpcode=@code"
            cmdimagen = Nothing : cmdimagen = New SqlCommand(textbusima, mainframe) : cmdimagen.Parameters.AddWithValue("@code", TxtCoter.Text.Trim) : lectorimagen = cmdimagen.ExecuteReader
            While lectorimagen.Read
                LstEtap.Items.Add(lectorimagen.Item("treeta"))
            End While : lectorimagen.Close()
            textbusima = String.Empty
            'imag_datos
            textbusima = "SELECT trpima FROM dbo.tbdsTerapias WHERE trpcode=@code"
            cmdimagen = Nothing : cmdimagen = New SqlCommand(textbusima, mainframe) : cmdimagen.Parameters.AddWithValue("@code", TxtCoter.Text.Trim) : lectorimagen = cmdimagen.ExecuteReader() : lectorimagen.Read()
            ' The old image is taken off the PictureBox before it is disposed, so the control
            ' never paints a disposed image. The old stream is disposed only after its image.
            Dim imagenAnterior As Image = PcbIma.Image : PcbIma.Image = Nothing
            If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
            If ms IsNot Nothing Then ms.Dispose()
            imageBuffer = CType(lectorimagen.Item("trpima"), Byte())
            ' ms stays in a field and is not disposed while its image is shown, because GDI+ needs
            ' the source stream open for as long as the image is in use.
            ms = New System.IO.MemoryStream(imageBuffer) : PcbIma.Image = Nothing : PcbIma.Image = Image.FromStream(ms)
            ' Stretches the picture to fill the control, whatever its own size.
            PcbIma.SizeMode = PictureBoxSizeMode.StretchImage
            lectorimagen.Close()
            'Imagen_terminado
        Catch ex As Exception
            ' The Finally block still runs after this Exit Sub.
            MessageBox.Show(ex.Message) : Wikclose() : Exit Sub
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
End Class
