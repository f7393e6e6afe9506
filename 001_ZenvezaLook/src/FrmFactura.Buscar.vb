' Loads the company header text, tax rate and credentials each time the form is activated, and
' lets an employee log in with a password before searching by patient, work order or sale number.
' Each search sets capcodepacy and tipobuscar and calls Obtenerdatos, which finds the client code,
' looks up the client's employer company and fills DtgvLista with matching orders. The caller then
' runs Datospacy and makes the other search boxes read-only. BtnFactura passes the typed invoice
' number to a stored procedure and reads the stored xfac value back. All database steps share
' mainframe and the cmdauxiliar/lectorauxiliar fields, with Wikonex called first and Wikclose in
' Finally.
Imports System.Data.SqlClient
Imports RestSharp
Partial Public Class FrmFactura
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set in Activated's Catch. Without it, closing the message box would reactivate the form, run
    ''' the same failing queries and show the box again without end.
    ''' </summary>
    Private errorMostrado As Boolean
    ''' <summary>
    ''' True only once Obtenerdatos reaches its last step. BtnOrden and BtnVenta check it so a
    ''' failed lookup does not lock the other boxes or fill TxtDocum.
    ''' </summary>
    Private datosObtenidos As Boolean

    ''' <summary>
    ''' Activated fires each time the form regains focus, so company, tax and credential settings
    ''' are reloaded every time, except on the activation that follows closing an error message.
    ''' </summary>
    Private Sub FrmFactura_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If errorMostrado Then
            errorMostrado = False
            Exit Sub
        End If
        Try
            Wikonex()
            textauxiliar = String.Empty

            sloganprise = String.Empty
            tituloprise = String.Empty
            telaprise = String.Empty
            telcprise = String.Empty

            ' Only the first row is read. Read's result is not used, so an empty table makes the
            ' first field access throw, which ends in Catch.
            textauxiliar = "SELECT empname, empslogan, emptitulo, emppropi, empdire, empmail, empcity, emptela, emptelc FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            lectorauxiliar.Read()

            nameprise = lectorauxiliar("empname")
            sloganprise = lectorauxiliar("empslogan")
            tituloprise = lectorauxiliar("emptitulo")
            propiprise = lectorauxiliar("emppropi")
            direprise = lectorauxiliar("empdire")
            mailsprise = "Correo Electrónico: " & lectorauxiliar("empmail")
            cityprise = lectorauxiliar("empcity")
            telaprise = lectorauxiliar("emptela")
            telcprise = lectorauxiliar("emptelc")

            lectorauxiliar.Close()

            ' A value of "-" marks an unused field. For example, name "Name " with slogan "Vision"
            ' gives "Name-Vision", while slogan "-" leaves the name as it is. The title works the
            ' same way for propiprise.
            If sloganprise.Trim() <> "-" Then
                nameprise = nameprise.Trim & "-" & sloganprise.Trim
            End If

            If tituloprise.Trim() <> "-" Then
                propiprise = tituloprise.Trim & " " & propiprise.Trim
            End If

            ' Three cases pick the phone text. For example, "2222" with "-" gives "Teléfono:
            ' 2222", and "2222" with "0999" gives "Teléfono: 2222 / 0999". If both are "-",
            ' teleprise is not assigned and keeps whatever value it already had.
            If telaprise.Trim() <> "-" And telcprise.Trim() = "-" Then
                teleprise = "Teléfono: " & telaprise.Trim
            End If

            If telaprise.Trim() = "-" And telcprise.Trim() <> "-" Then
                teleprise = "Teléfono: " & telcprise.Trim
            End If

            If telaprise.Trim() <> "-" And telcprise.Trim() <> "-" Then
                teleprise = "Teléfono: " & telaprise.Trim & " / " & telcprise.Trim
            End If

            textauxiliar = String.Empty
            textauxiliar = "SELECT xnest, xnpem, xviva FROM dbo.tbdsCadenas"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            lectorauxiliar.Read()
            ' The label takes the form xnest-xnpem-, so "001" and "002" give "001-002-".
            LblCabFactura.Text = lectorauxiliar("xnest") & "-" & lectorauxiliar("xnpem") & "-"
            porceiva = lectorauxiliar("xviva")
            lectorauxiliar.Close()

            textauxiliar = Nothing
            ' The login credentials and ruc come from the same company table in a separate query,
            ' again from the first row only.
            textauxiliar = "SELECT empmail, empkey, empruc FROM dbo.tbdsCompany"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader()

            lectorauxiliar.Read()
            credusr = lectorauxiliar("empmail")
            credkey = lectorauxiliar("empkey")
            ruc = lectorauxiliar("empruc")
            lectorauxiliar.Close()
        Catch ex As Exception
            ' Set before the box is shown, because closing the box is what raises the next
            ' Activated.
            errorMostrado = True
            Windows.Forms.MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' Finally runs on both success and failure, so Wikclose is reached on every path out
            ' of the Try.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmFactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        lblFecha.Text = Localcity() & ", " & Fechactual()
        ' This yyyy/MM/dd text is what BtnFactura later sends as @facfecha.
        TxtFecha.Text = Format(Now, "yyyy/MM/dd")
        Calculoiva()

        ' Each box gets its own list from its own Autocompletar call. Suggest mode only shows a
        ' drop-down and never fills the text in by itself.
        With TxtPaciente
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With

        With TxtNombres
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With

        ' An empty tipobuscar means no search has been chosen yet. Obtenerdatos compares this
        ' value against "Paciente", "Orden" and "Venta".
        tipobuscar = String.Empty
        CmbPagos.SelectedIndex = 0
        newruccli = String.Empty
        optpacynew = 0
        filecopypdf = 0
    End Sub

    Private Sub TxtPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPass.KeyPress
        ' Only Enter triggers the login. Other keys reach the box normally.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The box keeps the typed text; only the encrypted copy is looked up.
            Dim claveCifrada As String = Encriptar(TxtPass.Text.Trim)
            capcode = String.Empty

            ' An empty result means no employee matched the encrypted key. In that case the box is
            ' cleared and focused for another try.
            capcode = Keyuser(claveCifrada)

            If capcode <> String.Empty Then
                dataemploy = Dataemployers(capcode)
                ' Item 0 of the employee data is shown in the label and item 5 is kept in
                ' codelectro.
                LblEmployer.Text = dataemploy(0)
                codelectro = dataemploy(5)

                Eliminardatoselectronicos()
                TxtPaciente.Visible = True

                ' If a patient was already entered before login, the search runs at once with the
                ' same steps as BtnPaciente_Click.
                If TxtPaciente.Text.Trim <> String.Empty Then
                    ' The last eight characters are taken as the client code, so "ABC 12345678"
                    ' gives "12345678". Text shorter than eight characters is taken whole.
                    capcodepacy = Strings.Right(TxtPaciente.Text.Trim, 8)
                    tipobuscar = "Paciente"
                    Obtenerdatos()
                    TxtOrden.ReadOnly = True
                    TxtVenta.ReadOnly = True
                    Datospacy()
                End If
            Else
                Noempleado()
                TxtPass.Clear()
                TxtPass.Focus()
            End If
        End If
    End Sub

    Private Sub TxtPaciente_GotFocus(sender As Object, e As EventArgs) Handles TxtPaciente.GotFocus, TxtPaciente.Click
        ' Selecting all the text on focus or click means the next keystroke replaces the old
        ' entry.
        TxtPaciente.SelectionStart = 0
        TxtPaciente.SelectionLength = TxtPaciente.TextLength
    End Sub

    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        ' Each typed letter is changed to upper case before the box receives it.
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
        ' Disabled so the same search cannot run twice. TextChanged enables it again once the text
        ' changes and is not blank.
        BtnPaciente.Enabled = False
        capcodepacy = Strings.Right(TxtPaciente.Text.Trim, 8)
        tipobuscar = "Paciente"

        Obtenerdatos()

        TxtOrden.ReadOnly = True
        TxtVenta.ReadOnly = True

        Datospacy()
    End Sub

    Private Sub TxtOrden_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrden.KeyPress
        ' InStr returns 0 for any key other than a digit, Backspace or Enter. Numeros then runs
        ' and Chr(0) cancels the key. Enter moves focus to BtnOrden, so a second Enter clicks it.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnOrden.Focus()
        End If
    End Sub

    Private Sub TxtOrden_TextChanged(sender As Object, e As EventArgs) Handles TxtOrden.TextChanged
        If TxtOrden.Text.Trim <> String.Empty Then
            BtnOrden.Enabled = True
        Else
            BtnOrden.Enabled = False
        End If
    End Sub

    Private Sub BtnOrden_Click(sender As Object, e As EventArgs) Handles BtnOrden.Click
        BtnOrden.Enabled = False
        ' Only digits are typed here. Obtenerdatos adds the "ODT:" prefix when it looks the number
        ' up.
        capcodepacy = TxtOrden.Text.Trim
        tipobuscar = "Orden"
        Obtenerdatos()
        If Not datosObtenidos Then Exit Sub

        TxtPaciente.ReadOnly = True
        TxtVenta.ReadOnly = True

        TxtDocum.Clear()
        ' Records the source document, so order 150 becomes "ODT:150".
        TxtDocum.Text = "ODT:" & TxtOrden.Text.Trim

        Datospacy()

        If TxtPaciente.Text.Trim Is String.Empty Then
            TxtPaciente.Text = TxtNombres.Text.Trim
            BtnPaciente.Enabled = False
        End If
    End Sub

    Private Sub BtnFactura_Click(sender As Object, e As EventArgs) Handles BtnFactura.Click
        Try
            Wikonex()

            cmdfactura = Nothing
            ' The procedure receives the typed number, the form date and capcode, the employee
            ' code from the password login.
            cmdfactura = New SqlCommand("sp_numerfactu", mainframe)

            With cmdfactura
                .CommandType = CommandType.StoredProcedure
                .Parameters.AddWithValue("@numero", TxtFacturar.Text.Trim)
                .Parameters.AddWithValue("@facfecha", TxtFecha.Text.Trim)
                .Parameters.AddWithValue("@facusr", capcode.Trim)
                .ExecuteNonQuery()
            End With

            textfactura = String.Empty
            ' The box is cleared and then refilled from xfac, so after saving it shows the value
            ' now stored. Its TextChanged handler enables BtnFactura again.
            TxtFacturar.Clear()

            textfactura = "SELECT xfac FROM dbo.tbdsCadenas"
            cmdfactura = Nothing
            cmdfactura = New SqlCommand(textfactura, mainframe)
            lectorfactu = cmdfactura.ExecuteReader

            lectorfactu.Read()
            TxtFacturar.Text = lectorfactu("xfac")
            lectorfactu.Close()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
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

    Private Sub TxtVenta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVenta.KeyPress
        ' Same digit filter as TxtOrden. Enter moves focus to BtnVenta.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnVenta.Focus()
        End If
    End Sub

    Private Sub TxtVenta_TextChanged(sender As Object, e As EventArgs) Handles TxtVenta.TextChanged
        If TxtVenta.Text.Trim <> String.Empty Then
            BtnVenta.Enabled = True
        Else
            BtnVenta.Enabled = False
        End If
    End Sub

    Private Sub BtnVenta_Click(sender As Object, e As EventArgs) Handles BtnVenta.Click
        BtnVenta.Enabled = False
        capcodepacy = TxtVenta.Text.Trim
        tipobuscar = "Venta"
        Obtenerdatos()
        If Not datosObtenidos Then Exit Sub

        TxtPaciente.ReadOnly = True
        TxtOrden.ReadOnly = True
        TxtDocum.Clear()
        ' A sale number is recorded with the "VDT:" prefix, so 150 becomes "VDT:150".
        TxtDocum.Text = "VDT:" & TxtVenta.Text.Trim
        Datospacy()

        If TxtPaciente.Text.Trim Is String.Empty Then
            TxtPaciente.Text = TxtNombres.Text.Trim
            BtnPaciente.Enabled = False
        End If
    End Sub

    Private Sub Obtenerdatos()
        ' Cleared first so that any exception leaves it False for the caller.
        datosObtenidos = False
        Try
            Wikonex()
            textauxiliar = String.Empty
            capcedus = String.Empty
            TxtEmpresa.Clear()

            ' For an order or sale, the number is first turned into the client code, because
            ' ordnum is stored with its prefix. If there is no matching row, the read throws and
            ' the method ends in Catch.
            If tipobuscar.Trim = "Orden" Then
                textauxiliar = "SELECT ordcodcli FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@ordnum", "ODT:" & capcodepacy.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader

                lectorauxiliar.Read()
                capcodepacy = lectorauxiliar("ordcodcli")
                lectorauxiliar.Close()
            ElseIf tipobuscar.Trim = "Venta" Then
                textauxiliar = "SELECT ordcodcli FROM dbo.tbdsOrdTrabajo WHERE ordnum=@ordnum"
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@ordnum", "VDT:" & capcodepacy.Trim)
                lectorauxiliar = cmdauxiliar.ExecuteReader

                lectorauxiliar.Read()
                capcodepacy = lectorauxiliar("ordcodcli")
                lectorauxiliar.Close()
            End If

            ' The client's ID is read from the first order row with that client code. It is needed
            ' to find the client's employer entry.
            textauxiliar = "SELECT ordcedcli FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@ordcodcli"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@ordcodcli", capcodepacy.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            lectorauxiliar.Read()
            capcedus = lectorauxiliar("ordcedcli")
            lectorauxiliar.Close()

            textauxiliar = String.Empty
            textauxiliar = "SELECT nmccod FROM dbo.tbdsEmpConNom WHERE nmcced=@nmcced"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@nmcced", capcedus.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            ' The loop keeps the nmccod of the last row. If there is no row, capcedus keeps the ID
            ' read above and is used as ecvcod.
            While lectorauxiliar.Read()
                capcedus = lectorauxiliar("nmccod")
            End While
            lectorauxiliar.Close()

            textauxiliar = String.Empty
            textauxiliar = "SELECT ecvemp FROM dbo.tbdsEmpCon WHERE ecvcod=@ecvcod"
            cmdauxiliar = Nothing
            cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
            cmdauxiliar.Parameters.AddWithValue("@ecvcod", capcedus.Trim)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            ' The last matching company name wins. If none is found, the box gets "-" below.
            While lectorauxiliar.Read()
                TxtEmpresa.Text = lectorauxiliar("ecvemp")
            End While
            lectorauxiliar.Close()

            If TxtEmpresa.Text.Trim Is String.Empty Then
                TxtEmpresa.Text = "-"
            End If

            textauxiliar = Nothing
            ' A patient search lists all of the client's orders, newest number first. Order and
            ' sale searches rebuild the prefixed number from their text box, because capcodepacy
            ' now holds the client code.
            If tipobuscar.Trim = "Paciente" Then
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordcodcli=@codigo ORDER BY ordnum DESC"
            ElseIf tipobuscar.Trim = "Orden" Then
                capcodepacy = "ODT:" & TxtOrden.Text.Trim
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordnum=@codigo"
            ElseIf tipobuscar.Trim = "Venta" Then
                capcodepacy = "VDT:" & TxtVenta.Text.Trim
                textauxiliar = "SELECT ordnum, ordfec FROM dbo.tbdsOrdTrabajo WHERE ordnum=@codigo"
            End If

            ' The grid is detached before the dataset is cleared, so it is not bound to tables
            ' while they are being removed.
            DtgvLista.DataSource = Nothing
            facadp = Nothing
            facset.Clear()
            facset.Tables.Clear()
            facadp = New SqlDataAdapter(textauxiliar, mainframe)
            facadp.SelectCommand.Parameters.AddWithValue("@codigo", capcodepacy.Trim)
            facadp.Fill(facset)
            ' Only the first result table is bound. Column order follows the SELECT: ordnum first,
            ' ordfec second.
            factable.Table = facset.Tables(0)

            With DtgvLista
                .DataSource = factable
                .Columns(0).HeaderText = "Nº Orden"
                .Columns(1).HeaderText = "Fecha"
                ' The date is still in the data but is not shown in the grid.
                .Columns(1).Visible = False
            End With
            datosObtenidos = True
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
End Class
