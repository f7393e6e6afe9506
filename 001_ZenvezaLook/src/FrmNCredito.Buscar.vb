' Loads company header details, the invoice number prefix, the VAT rate and the company mail, key
' and ruc each time the form is activated, then lets an employee enter a password before searching
' for a patient. A patient search runs Obtenerdatos, which finds the patient's employer and lists
' their work orders, then Datospacy, which fills the client boxes. Both read the shared variables
' capcodepacy and tipobuscar, so callers must set them first. Each database step calls Wikonex
' before using mainframe and Wikclose afterwards. A separate button overwrites the credit-note
' counter in tbdsCadenas.
Imports System.Data.SqlClient
Partial Public Class FrmNCredito
    Inherits System.Windows.Forms.Form
    Private omitiractivar As Boolean

    ''' <summary>
    ''' Runs on every activation, not only the first, so returning from another window reloads the
    ''' company data.
    ''' </summary>
    Private Sub FrmNCredito_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The activation that follows closing an error message is skipped once.
        If omitiractivar Then
            omitiractivar = False
            Exit Sub
        End If
        Try
            Wikonex()
            textauxiliar = String.Empty
            sloganprise = String.Empty
            tituloprise = String.Empty
            telaprise = String.Empty
            telcprise = String.Empty
            textauxiliar = "SELECT empname, empslogan, emptitulo, emppropi, empdire, empmail, empcity, emptela, emptelc FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            ' The result of Read is not checked, so an empty tbdsCompany makes the Item calls
            ' throw and the Catch handles it.
            lectorauxiliar.Read()
            nameprise = lectorauxiliar.Item("empname")
            sloganprise = lectorauxiliar.Item("empslogan")
            tituloprise = lectorauxiliar.Item("emptitulo")
            propiprise = lectorauxiliar.Item("emppropi")
            direprise = lectorauxiliar.Item("empdire")
            mailsprise = "Correo Electrónico: " & lectorauxiliar.Item("empmail")
            cityprise = lectorauxiliar.Item("empcity")
            telaprise = lectorauxiliar.Item("emptela")
            telcprise = lectorauxiliar.Item("emptelc")
            lectorauxiliar.Close()
            ' A field holding "-" means the value is absent; for example name "OPTICA" and slogan
            ' "VISION" give "OPTICA-VISION", while slogan "-" leaves the name alone.
            If sloganprise.Trim <> "-" Then
                nameprise = nameprise.Trim & "-" & sloganprise.Trim
            End If
            If tituloprise.Trim <> "-" Then
                propiprise = tituloprise.Trim & " " & propiprise.Trim
            End If
            ' Three exclusive cases build the phone line. "-" on both numbers matches none of
            ' them, so teleprise keeps whatever value it held before.
            If telaprise.Trim <> "-" And telcprise.Trim = "-" Then
                teleprise = "Teléfono: " & telaprise.Trim
            End If
            If telaprise.Trim = "-" And telcprise.Trim <> "-" Then
                teleprise = "Teléfono: " & telcprise.Trim
            End If
            If telaprise.Trim <> "-" And telcprise.Trim <> "-" Then
                teleprise = "Teléfono: " & telaprise.Trim & " / " & telcprise.Trim
            End If

            textauxiliar = String.Empty
            textauxiliar = "SELECT xnest, xnpem, xviva FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            ' The header shows the two series parts joined by dashes with a trailing dash; for
            ' example xnest "001" and xnpem "002" give "001-002-".
            LblCabFactura.Text = lectorauxiliar.Item("xnest") & "-" & lectorauxiliar.Item("xnpem") & "-"
            porceiva = lectorauxiliar.Item("xviva")
            lectorauxiliar.Close()

            textauxiliar = Nothing
            ' tbdsCompany is read a second time for the mail, key and ruc columns, kept in
            ' credusr, credkey and ruc.
            textauxiliar = "SELECT empmail, empkey, empruc FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            lectorauxiliar.Read()
            credusr = lectorauxiliar.Item("empmail")
            credkey = lectorauxiliar.Item("empkey")
            ruc = lectorauxiliar.Item("empruc")
            lectorauxiliar.Close()
        Catch ex As Exception
            ' Showing the message box deactivates the form, and closing it activates the form
            ' again. Setting the flag first stops that activation from rerunning the failing
            ' queries and showing the error again without end.
            omitiractivar = True
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmNCredito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        ' Image.FromFile throws if the path returned by Base does not exist, and nothing here
        ' catches it.
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        lblFecha.Text = Localcity() & ", " & Fechactual()
        ' The date is kept as a yyyy/MM/dd string.
        TxtFecha.Text = Format(Now, "yyyy/MM/dd")
        Calculoiva()
        With TxtPaciente
            ' Autocompletar is called once for each box, so each box gets its own suggestion list.
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With
        With TxtNombres
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With
        ' Clearing these stops a search type or ruc from an earlier use of the form carrying over.
        tipobuscar = String.Empty
        newruccli = String.Empty
    End Sub

    Private Sub TxtPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPass.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Keyuser receives the encrypted value, not the typed one, and the box keeps the typed
            ' text.
            Dim clave As String = Encriptar(TxtPass.Text.Trim)
            capcode = String.Empty
            ' An empty result from Keyuser means no employee matched. Any other value is the
            ' employee code used to load that employee's data.
            capcode = Keyuser(clave)
            If capcode <> String.Empty Then
                dataemploy = Dataemployers(capcode)
                ' Item 0 of the employee data is the name shown on the form, and item 5 is kept in
                ' codelectro.
                LblEmployer.Text = dataemploy(0)
                codelectro = dataemploy(5)
                Eliminardatoselectronicos()
                ' The patient box appears only after a valid password. If it already holds text,
                ' the same search as BtnPaciente runs straight away.
                TxtPaciente.Visible = True
                If TxtPaciente.Text.Trim <> String.Empty Then
                    ' The patient code is the last eight characters of the box; for example "PEREZ
                    ' / 00001234" gives "00001234", and text shorter than eight characters is used
                    ' whole.
                    capcodepacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
                    tipobuscar = "Paciente"
                    Obtenerdatos()
                    TxtOrden.ReadOnly = True
                    TxtVenta.ReadOnly = True
                    Datospacy()
                End If

            Else
                Call Noempleado()
                TxtPass.Clear()
                TxtPass.Focus()
            End If
        End If
    End Sub

    Private Sub TxtPaciente_GotFocus(sender As Object, e As EventArgs) Handles TxtPaciente.GotFocus, TxtPaciente.Click
        ' Selecting all the text on focus or click lets a new search replace the previous one in a
        ' single typing.
        TxtPaciente.SelectionStart = 0
        TxtPaciente.SelectionLength = TxtPaciente.TextLength
    End Sub

    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Each typed character is changed to upper case before the box takes it.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        If TxtPaciente.Text.Trim <> String.Empty Then
            BtnPaciente.Enabled = True
        Else
            BtnPaciente.Enabled = False
        End If
    End Sub

    Private Sub BtnPaciente_Click(sender As Object, e As EventArgs) Handles BtnPaciente.Click
        ' The button stays disabled after a search until TxtPaciente_TextChanged sees non-blank
        ' text again, which stops repeated clicks.
        BtnPaciente.Enabled = False
        capcodepacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
        tipobuscar = "Paciente"
        Obtenerdatos()
        TxtOrden.ReadOnly = True
        TxtVenta.ReadOnly = True
        Datospacy()
    End Sub

    Private Sub BtnFactura_Click(sender As Object, e As EventArgs) Handles BtnFactura.Click
        Try
            Wikonex()
            cmdfactura = Nothing
            ' The credit-note counter xncred takes the number typed. It is then read back so the
            ' box shows the number the credit notes go on from.
            cmdfactura = New SqlClient.SqlCommand("UPDATE dbo.tbdsCadenas SET xncred=@xncred", mainframe)
            ' The UPDATE has no WHERE clause, so every row of tbdsCadenas gets the value. Any
            ' conversion error from the server goes to the Catch.
            cmdfactura.Parameters.AddWithValue("@xncred", TxtFacturar.Text.Trim)
            cmdfactura.ExecuteNonQuery()
            textfactura = String.Empty
            ' Clearing the box fires TxtFacturar_TextChanged and disables the button. Writing the
            ' stored value back then enables it again.
            TxtFacturar.Clear()
            textfactura = "SELECT xncred FROM dbo.tbdsCadenas"
            cmdfactura = Nothing
            cmdfactura = New SqlClient.SqlCommand(textfactura, mainframe)
            lectorfactu = cmdfactura.ExecuteReader
            lectorfactu.Read()
            TxtFacturar.Text = lectorfactu.Item("xncred")
            lectorfactu.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub TxtFacturar_TextChanged(sender As Object, e As EventArgs) Handles TxtFacturar.TextChanged
        If TxtFacturar.Text.Trim <> String.Empty Then
            BtnFactura.Enabled = True
        Else
            BtnFactura.Enabled = False
        End If
    End Sub

    Private Sub Obtenerdatos()
        Try
            Wikonex()
            textauxiliar = String.Empty
            capcedus = String.Empty
            TxtEmpresa.Clear()
            ' When the patient has several work orders, only the first row returned is read.
            textauxiliar = "SELECT ordcedcli FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@ordcodcli"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@ordcodcli", capcodepacy.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            ' If the patient has no work order, capcedus stays empty.
            If lectorauxiliar.Read() Then
                capcedus = lectorauxiliar.Item("ordcedcli")
            End If
            lectorauxiliar.Close()

            textauxiliar = String.Empty
            ' If no tbdsEmpConNom row matches, capcedus still holds the cedula and that value is
            ' used as ecvcod in the next query. If several rows match, the last one wins.
            textauxiliar = "SELECT nmccod FROM dbo.tbdsEmpConNom WHERE nmcced=@nmcced"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@nmcced", capcedus.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            While lectorauxiliar.Read
                capcedus = lectorauxiliar.Item("nmccod")
            End While
            lectorauxiliar.Close()

            textauxiliar = String.Empty
            textauxiliar = "SELECT ecvemp FROM dbo.tbdsEmpCon WHERE ecvcod=@ecvcod"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@ecvcod", capcedus.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader
            While lectorauxiliar.Read
                ' With several matching rows the box ends up with the last employer read.
                TxtEmpresa.Text = lectorauxiliar.Item("ecvemp")
            End While
            lectorauxiliar.Close()

            If TxtEmpresa.Text.Trim Is String.Empty Then
                TxtEmpresa.Text = "-"
            End If

            textauxiliar = Nothing
            ' The query depends on tipobuscar. "Paciente" lists all of the patient's orders in
            ' descending ordnum. "Orden" and "Venta" add the ODT: or VDT: prefix to the code, so
            ' "125" becomes "ODT:125" and is matched against ordnum. Any other value leaves the
            ' query text Nothing, and Fill then fails into the Catch.
            If tipobuscar.Trim = "Paciente" Then
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@codigo ORDER BY ordnum DESC"
            ElseIf tipobuscar.Trim = "Orden" Then
                capcodepacy = "ODT:" & capcodepacy.Trim
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordnum=@codigo"
            ElseIf tipobuscar.Trim = "Venta" Then
                capcodepacy = "VDT:" & capcodepacy.Trim
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordnum=@codigo"
            End If
            ' The grid is unbound and the DataSet emptied before filling, so Tables(0) is always
            ' the new result and not one left from an earlier search.
            DtgvLista.DataSource = Nothing
            facadp = Nothing
            facset.Clear()
            facset.Tables.Clear()
            facadp = New SqlDataAdapter(textauxiliar, mainframe)
            facadp.SelectCommand.Parameters.AddWithValue("@codigo", capcodepacy.Trim)
            facadp.Fill(facset)
            factable.Table = facset.Tables(0)
            With DtgvLista
                .DataSource = factable
                ' Column 0 is ordnum and column 1 ordfec. The date is loaded but hidden.
                .Columns(0).HeaderText = "Nº Orden"
                .Columns(1).HeaderText = "Fecha"
                .Columns(1).Visible = False
            End With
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
    ''' Fills the client boxes from one of three sources, tried in order: the patient box, then an
    ''' order number, then a sale number. Only the first non-blank box is used.
    ''' </summary>
    Private Sub Datospacy()
        Try
            Wikonex()
            If TxtPaciente.Text.Trim <> String.Empty Then
                textpaciente = String.Empty
                ' The code is taken again from the box because Obtenerdatos may have added an ODT:
                ' or VDT: prefix to capcodepacy.
                capcodepacy = Microsoft.VisualBasic.Right(TxtPaciente.Text.Trim, 8)
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail, pctcod FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlClient.SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                ' Read is not checked; an unknown code makes Item throw and the message box shows
                ' the error.
                lectorpaciente.Read()
                ' The name box shows the alias and the code, for example "PEREZ / 00001234".
                TxtNombres.Text = lectorpaciente.Item("pctalia") & " / " & capcodepacy.Trim
                TxtRuc.Text = lectorpaciente.Item("pctced")
                TxtDire.Text = lectorpaciente.Item("pctdir")
                TxtTelef.Text = lectorpaciente.Item("pcttelc")
                TxtMail.Text = lectorpaciente.Item("pctmail")
                lectorpaciente.Close()
            ElseIf TxtOrden.Text.Trim <> String.Empty Then
                textpaciente = String.Empty
                textpaciente = "SELECT ordcodcli, ordnum FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdpaciente = Nothing
                cmdpaciente = New SqlClient.SqlCommand(textpaciente, mainframe)
                ' Order numbers are stored with the ODT: prefix, so the typed number is prefixed
                ' before matching. The order's ordcodcli then gives the patient code for the same
                ' lookup as the patient branch.
                cmdpaciente.Parameters.AddWithValue("@ordnum", "ODT:" & TxtOrden.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                capcodepacy = lectorpaciente.Item("ordcodcli")
                lectorpaciente.Close()
                textpaciente = String.Empty
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail, pctcod FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlClient.SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                TxtNombres.Text = lectorpaciente.Item("pctalia") & " / " & capcodepacy.Trim
                TxtRuc.Text = lectorpaciente.Item("pctced")
                TxtDire.Text = lectorpaciente.Item("pctdir")
                TxtTelef.Text = lectorpaciente.Item("pcttelc")
                TxtMail.Text = lectorpaciente.Item("pctmail")
                lectorpaciente.Close()
            ElseIf TxtVenta.Text.Trim <> String.Empty Then
                textpaciente = String.Empty
                textpaciente = "SELECT ordcodcli, ordnum FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdpaciente = Nothing
                cmdpaciente = New SqlClient.SqlCommand(textpaciente, mainframe)
                ' Sale numbers use the VDT: prefix in the same ordnum column. From there the steps
                ' match the order branch.
                cmdpaciente.Parameters.AddWithValue("@ordnum", "VDT:" & TxtVenta.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                capcodepacy = lectorpaciente.Item("ordcodcli")
                lectorpaciente.Close()
                textpaciente = String.Empty
                textpaciente = "SELECT pctalia, pctced, pctdir, pcttelc, pctmail, pctcod FROM dbo.tbdsPacientes WHERE pctcod=@pctcod"
                cmdpaciente = Nothing
                cmdpaciente = New SqlClient.SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctcod", capcodepacy.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                lectorpaciente.Read()
                TxtNombres.Text = lectorpaciente.Item("pctalia") & " / " & capcodepacy.Trim
                TxtRuc.Text = lectorpaciente.Item("pctced")
                TxtDire.Text = lectorpaciente.Item("pctdir")
                TxtTelef.Text = lectorpaciente.Item("pcttelc")
                TxtMail.Text = lectorpaciente.Item("pctmail")
                lectorpaciente.Close()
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

End Class
