' Sets up the work-order form, signs an employee in and switches the form between order types.
' Loading the form resets the order state fields and fills the autocomplete lists. Pressing Enter
' in the key box finds the employee, marks the account as signed in and unlocks the order
' controls. Choosing an order type then sets ordtipo and the prefix in acrom and shows the
' matching fields. Because sign-in enables GroupBox18 only on success, a user must sign in before
' any of the type options inside it can be used.
Imports System.Data.SqlClient

Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens and clears the order state, so values left from an earlier
    ''' order cannot carry over into a new one.
    ''' </summary>
    Private Sub FrmOrdenTrabajo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Titulos() & Titulodos()
        Label45.Text = Titulodos()

        ' The size is fixed at 1250 by 840 on every load, whatever the designer size is.
        Height = 840
        Width = 1250

        ' Image.FromFile throws if a path does not point to a readable image, so the form fails to
        ' load when any of these three image files is missing.
        BackgroundImage = Image.FromFile(Base())
        Icon = My.Resources.logo
        LblFecha.Text = Localcity() & ", " & Fechactual()
        PictureBox35.BackgroundImage = Image.FromFile(Logotipo())
        PictureBox21.BackgroundImage = Image.FromFile(Logoodt())
        DtpOptica.Value = Now

        ' The text state is set to empty and the counters to 0 so that later code can test for
        ' "not chosen yet".
        nomprinter = String.Empty
        tipmedi = String.Empty
        capcates = String.Empty

        capordentra = String.Empty
        opcexout = 0
        descugrilla = 0
        exaexterno = 0
        descumple = 0
        nopacys = 0
        porceiva = 0
        soloarmazon = 0
        ventarmazon = 0
        numifila = 0
        ' These fields start as "NO" or "-" rather than empty, so checks against them must compare
        ' with those markers.
        vinculo = "NO"
        nomeprise = "-"
        opcionru = "-"
        autoriza = "-"
        estaodt = "-"
        lado = "-"
        optlocal = String.Empty
        codipacy = String.Empty
        lenbodeA = String.Empty
        lenbodeB = String.Empty
        numrxfinhistory = String.Empty
        autorizarkey = String.Empty

        TxtOrden.Text = "-"
        acrom = String.Empty
        capcodepro = String.Empty

        Calculoiva()

        TxtPass.Clear()

        ''Datos de la montura del paciente
        mpodesf = String.Empty
        mpodcyl = String.Empty
        mpodeje = String.Empty
        mpodav = String.Empty

        mpoiesf = String.Empty
        mpoicyl = String.Empty
        mpoieje = String.Empty
        mpoiav = String.Empty

        mpadd = String.Empty

        'Datos del Candado del Paciente
        mpodesfc = String.Empty
        mpodcylc = String.Empty

        mpoiesfc = String.Empty
        mpoicylc = String.Empty

        'Info. bifocales, progresives
        mpodvalp = String.Empty
        mpodejep = String.Empty
        mpodbasep = String.Empty

        mpoivalp = String.Empty
        mpoiejep = String.Empty
        mpoibasep = String.Empty

        'Dato del Alto de Pupilas
        mpodalt = String.Empty
        mpoialt = String.Empty

        'Receta
        reclpacy = String.Empty
        reclhisto = String.Empty

        LblTipvis.Text = String.Empty

        ' The suggestion lists are built once here, so names added while the form is open do not
        ' appear until it is opened again.
        TxtCity.AutoCompleteCustomSource = Buscacitys()
        With TxtPaciente
            .AutoCompleteCustomSource = Autocompletar()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With

        With TxtDescrip
            .AutoCompleteCustomSource = AutocompletarR()
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
        End With
    End Sub

    ''' <summary>
    ''' Signs in on Enter: it finds the employee by key, refuses a second active session and then
    ''' unlocks the form for that employee.
    ''' </summary>
    Private Sub TxtPass_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPass.KeyPress

        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then

            ' Marking the key handled stops the Enter character from reaching the box.
            e.Handled = True

            ' Keyuser looks the key up in its encrypted form while the box keeps the typed key,
            ' so pressing Enter again looks up the same key.
            capcode = String.Empty
            capcode = Keyuser(Encriptar(TxtPass.Text.Trim))

            ' An empty result from Keyuser means the key matched no user and goes to the reset
            ' branch at the end.
            If capcode.Trim <> String.Empty Then

                ' The employee array is read by position: 0 fills the label, 1 is the user name
                ' used in the queries, 2 and 3 are the two name fields and 4 is the photo file
                ' name.
                dataemploy = Dataemployers(capcode.Trim)
                LblEmployer.Text = dataemploy(0)
                TxtUsuario.Text = dataemploy(1)

                Try
                    Wikonex()

                    textusuario = String.Empty
                    capusuario = 0

                    textusuario = "SELECT usremp, usraut FROM dbo.tbdsUsuarios WHERE usremp=@usremp"

                    cmdusuario = Nothing
                    cmdusuario = New SqlCommand(textusuario, mainframe)
                    cmdusuario.Parameters.AddWithValue("@usremp", TxtUsuario.Text.Trim)
                    lectorusuario = cmdusuario.ExecuteReader

                    lectorusuario.Read()
                    ' Read() is called without checking its result, so this assumes the user row
                    ' exists. A value of 1 stops the sign-in below, while any other value is
                    ' overwritten with 1, except for the two shared sales accounts refused below. A
                    ' second sign-in for the same user is therefore refused until usraut is set back.
                    capusuario = lectorusuario("usraut")
                    lectorusuario.Close()

                    ' For example, usraut = 1 means the user already has an open session, so
                    ' Openusr runs, the key is cleared and sign-in stops before any controls are
                    ' enabled.
                    If capusuario = 1 Then
                        Openusr()
                        TxtPass.Clear()
                        TxtPass.Focus()
                        Exit Sub
                    ElseIf TxtUsuario.Text.Trim <> "VENTASUNO" And TxtUsuario.Text.Trim <> "VENTASDOS" Then
                        textusuario = String.Empty
                        textusuario = "UPDATE dbo.tbdsUsuarios SET usraut=1 WHERE usremp=@usremp"
                        cmdusuario = Nothing
                        cmdusuario = New SqlCommand(textusuario, mainframe)
                        cmdusuario.Parameters.AddWithValue("@usremp", TxtUsuario.Text.Trim)
                        cmdusuario.ExecuteNonQuery()

                    End If


                Catch ex As Exception
                    ' Exit Sub inside Catch still runs the Finally block before the method
                    ' returns.
                    MessageBox.Show(ex.Message)
                    Wikclose()
                    TxtPass.Clear()
                    TxtPass.Focus()
                    Exit Sub
                Finally
                    ' IsDBNull is true only for DBNull.Value, so for a connection object this test
                    ' passes and Wikclose runs whenever the Try block ends.
                    If Not IsDBNull(mainframe) Then
                        Wikclose()
                    End If
                End Try

                ' These two user names get the same reset as an unknown key and cannot go on. The
                ' usraut step above skips the update for them.
                If TxtUsuario.Text.Trim = "VENTASUNO" Or TxtUsuario.Text.Trim = "VENTASDOS" Then
                    Noempleado()

                    TxtUsuario.Clear()
                    TxtApelploy.Clear()
                    TxtNomploy.Clear()
                    fotoced = String.Empty
                    Cambiafoto(pathfotosemploy & "blanco.jpg")

                    Label45.Visible = False

                    TxtPass.ReadOnly = False
                    TxtPass.Clear()
                    LblEmployer.Text = String.Empty

                    GroupBox18.Enabled = False

                    TxtPass.Focus()
                    Exit Sub
                End If

                ''Cargar los datos del empleado seleccionado
                TxtApelploy.Text = dataemploy(2)
                TxtNomploy.Text = dataemploy(3)
                fotoced = dataemploy(4)

                ' A missing photo file falls back to the blank image.
                If IO.File.Exists(pathfotosemploy & fotoced & ".jpg") Then
                    Cambiafoto(pathfotosemploy & fotoced & ".jpg")
                Else
                    Cambiafoto(pathfotosemploy & "blanco.jpg")
                End If
                Label45.Visible = True

                Buscabanco(TxtBancos)
                ' The key box is locked after success, so a different user cannot sign in over
                ' this one without the box being unlocked.
                TxtPass.ReadOnly = True

                ' Setting the text to 0 and then to 1 changes the box's value even when it already
                ' held 1.
                If opcpresu = 1 Then
                    'SI ES =1 AQUI OPERA LA CARGA AUTOMATICA, LUEGO EL RESTO ES MANUAL
                    TxtCargardatos.Text = 0     'Aquí se carga la información desde e formulario de presupuensto y LUEGO EL PROGRAMA NORMAL
                    TxtCargardatos.Text = 1
                Else
                    ' This call runs only when opcpresu is not 1, and it receives the signed-in
                    ' user name with "-" as the second argument.
                    Deleproduser(TxtUsuario.Text.Trim, "-")
                End If


                ' The order controls open only at this point, so none of the type options below
                ' can be chosen before a successful sign-in.
                GroupBox18.Enabled = True
                TxtPaciente.Visible = True

            Else
                ' Unknown key: every employee field and the photo are reset, and the box is
                ' unlocked again so another key can be typed.
                Noempleado()

                TxtUsuario.Clear()
                TxtApelploy.Clear()
                TxtNomploy.Clear()
                fotoced = String.Empty
                Cambiafoto(pathfotosemploy & "blanco.jpg")

                Label45.Visible = False

                TxtPass.ReadOnly = False
                TxtPass.Clear()
                LblEmployer.Text = String.Empty

                GroupBox18.Enabled = False

                TxtPass.Focus()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Either location option records its name in optlocal and enables GroupBox2, and a choice
    ''' there is needed before those controls can be used.
    ''' </summary>
    Private Sub optPrin_CheckedChanged(sender As Object, e As EventArgs) Handles optPrin.CheckedChanged
        If optPrin.Checked = True Then
            optlocal = "Principal"
            GroupBox2.Enabled = True
        End If
    End Sub

    Private Sub optSuc_CheckedChanged(sender As Object, e As EventArgs) Handles optSuc.CheckedChanged
        If optSuc.Checked = True Then
            optlocal = "Sucursal"
            GroupBox2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a work order, with the prefix "ODT".
    ''' </summary>
    Private Sub OptOrden_Click(sender As Object, e As EventArgs) Handles OptOrden.Click
        If OptOrden.Checked = True Then
            ' When opcpresu is 1, Nuevo is skipped so that data loaded from the other form stays
            ' in the fields.
            If opcpresu <> 1 Then
                Nuevo()
            End If

            If TxtPaciente.Text.Trim <> String.Empty Then
                BtnPaciente.Enabled = True
                BtnPaciente.Focus()
            End If

            ' The linked-patient lookup uses the company name in nomeprise, which starts as "-" on
            ' load.
            Buscarpacvinc(TxtNomvinc, nomeprise.Trim)

            ordtipo = String.Empty
            acrom = String.Empty

            ordtipo = "Ord. Trabajo"

            GroupBox3.Enabled = True
            tablero.Enabled = True
            TxtCity.Visible = True

            acrom = "ODT"
            GroupBox1.Enabled = False

            GroupBox4.Enabled = True

            TxtCedula.ReadOnly = False
            TxtCliente.ReadOnly = False
            TxtDire.ReadOnly = False
            TxtCity.ReadOnly = False
            TxtCelu.ReadOnly = False
            TxtTelef.ReadOnly = False

            Label65.Visible = False

            TxtPaciente.ReadOnly = False
            TxtCliente.ReadOnly = False

            TxtPaciente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts a credit order; it uses the same "ODT" prefix as a work order but also loads the
    ''' agreement companies for the patient's ID.
    ''' </summary>
    Private Sub OptCredito_Click(sender As Object, e As EventArgs) Handles OptCredito.Click
        If OptCredito.Checked = True Then
            Nuevo()

            Buscarpacvinc(TxtNomvinc, nomeprise.Trim)

            Buscacity(TxtCity)

            ordtipo = String.Empty
            acrom = String.Empty

            ordtipo = "Ord. Crédito"

            GroupBox3.Enabled = True
            tablero.Enabled = True
            TxtCity.Visible = True

            acrom = "ODT"
            ' Cargarconvenio reads TxtCedula, so the company list depends on whatever ID is in
            ' that box when this option is clicked.
            Cargarconvenio()

            GroupBox1.Enabled = False
            TxtPaciente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts an eye exam with the prefix "EXA"; unlike the other options, it passes nomeprise to
    ''' the lookup without trimming it.
    ''' </summary>
    Private Sub OptExam_Click(sender As Object, e As EventArgs) Handles OptExam.Click
        If OptExam.Checked = True Then
            Nuevo()

            If TxtPaciente.Text.Trim <> String.Empty Then
                BtnPaciente.Enabled = True
                BtnPaciente.Focus()
            End If

            Buscarpacvinc(TxtNomvinc, nomeprise)

            ordtipo = String.Empty
            acrom = String.Empty

            ordtipo = "Examen Visual"

            GroupBox3.Enabled = True
            tablero.Enabled = True
            TxtCity.Visible = True
            acrom = "EXA"

            GroupBox1.Enabled = False
            TxtPaciente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts a sale with the prefix "VDT" and no exam data: the prescription, link and patient-age
    ''' controls are disabled or hidden, and the client details are made editable.
    ''' </summary>
    Private Sub OptVenta_Click(sender As Object, e As EventArgs) Handles OptVenta.Click
        If OptVenta.Checked = True Then
            Nuevo()
            TxtCliente.Clear()
            ordtipo = String.Empty
            acrom = String.Empty
            ordtipo = "Ord. Venta"
            acrom = "VDT"

            tablero.Enabled = True

            GroupBox3.Enabled = False
            GroupBox5.Enabled = False
            GroupBox6.Enabled = False

            grpRxFi.Enabled = False

            ' Clearing the link choice here keeps a company picked for an earlier order type from
            ' being saved with the sale.
            ChkVinculo.Checked = False
            ChkVinculo.Enabled = False
            CmbEmprevin.SelectedIndex = -1
            CmbEmprevin.Enabled = False
            TxtNomvinc.Clear()
            TxtNomvinc.ReadOnly = True
            BtnVinculo.Enabled = False

            TxtCedula.ReadOnly = False
            TxtCedula.TextAlign = HorizontalAlignment.Left

            TxtDire.ReadOnly = False
            TxtDire.TextAlign = HorizontalAlignment.Left

            PictureBox4.Visible = False
            PictureBox5.Visible = False
            Label4.Visible = False
            Label5.Visible = False

            TxtFecnac.Visible = False
            TxtEdad.Visible = False

            TxtCliente.Visible = True

            TxtTelef.ReadOnly = False
            TxtCelu.ReadOnly = False
            TxtLutraba.ReadOnly = False
            TxtOcupa.ReadOnly = False
            TxtProfe.ReadOnly = False

            PictureBox26.Visible = True
            Label65.Visible = True

            GroupBox4.Enabled = True
            Buscacity(TxtCity)
            TxtCity.Visible = True

            TxtCity.ReadOnly = False
            TxtCity.TextAlign = HorizontalAlignment.Left

            GroupBox1.Enabled = False
            TxtCedula.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills CmbEmprevin in two lookups: ID number to agreement code, then code to company names
    ''' sorted by name.
    ''' </summary>
    Private Sub Cargarconvenio()
        Try

            Wikonex()

            CmbEmprevin.Items.Clear()

            textempresa = String.Empty
            ' Example: an ID with no row in tbdsEmpConNom leaves usrconve holding the ID itself,
            ' so the second query searches for companies under that ID.
            usrconve = TxtCedula.Text.Trim

            If usrconve.Trim <> String.Empty Then

                textempresa = "SELECT nmccod FROM dbo.tbdsEmpConNom WHERE nmcced=@nmcced"

                cmdempresa = Nothing
                cmdempresa = New SqlCommand(textempresa, mainframe)
                cmdempresa.Parameters.AddWithValue("@nmcced", usrconve.Trim)
                lectorempresa = cmdempresa.ExecuteReader

                ' If several rows match, each read overwrites usrconve, so the code from the last
                ' row read is used.
                While lectorempresa.Read()
                    usrconve = lectorempresa("nmccod")
                End While

                lectorempresa.Close()
            End If

            ' When the ID box is empty, this test is also false and the list stays empty after the
            ' Clear above.
            If usrconve.Trim <> String.Empty Then

                textempresa = "SELECT ecvemp FROM dbo.tbdsEmpCon WHERE ecvcod=@ecvcod ORDER BY ecvemp"

                cmdempresa = Nothing
                cmdempresa = New SqlCommand(textempresa, mainframe)
                cmdempresa.Parameters.AddWithValue("@ecvcod", usrconve.Trim)
                lectorempresa = cmdempresa.ExecuteReader

                While lectorempresa.Read()
                    CmbEmprevin.Items.Add(lectorempresa("ecvemp"))
                End While

                lectorempresa.Close()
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

    ''' <summary>
    ''' Starts a certificate with the prefix "CRT"; it skips the linked-patient lookup that the
    ''' order and exam options run.
    ''' </summary>
    Private Sub OptCertificado_Click(sender As Object, e As EventArgs) Handles OptCertificado.Click
        If OptCertificado.Checked = True Then
            Nuevo()

            If TxtPaciente.Text.Trim <> String.Empty Then
                BtnPaciente.Enabled = True
                BtnPaciente.Focus()
            End If

            ordtipo = String.Empty
            acrom = String.Empty

            ordtipo = "Certificado"

            GroupBox3.Enabled = True
            tablero.Enabled = True
            TxtCity.Visible = True
            acrom = "CRT"

            GroupBox1.Enabled = False
            TxtPaciente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each typed character is changed to upper case so patient names match the upper-case
    ''' autocomplete entries.
    ''' </summary>
    Private Sub TxtPaciente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPaciente.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Typing a name drops any ID already shown, so an old ID cannot stay paired with a different
    ''' patient, and the patient button works only while the box has text.
    ''' </summary>
    Private Sub TxtPaciente_TextChanged(sender As Object, e As EventArgs) Handles TxtPaciente.TextChanged
        If TxtPaciente.Text.Trim <> String.Empty Then
            TxtCedula.Clear()
            BtnPaciente.Enabled = True
        Else
            BtnPaciente.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Image.FromFile keeps the file locked until the image is disposed, so the old image is
    ''' released after the new one is shown; in this order the box never points to a disposed image.
    ''' </summary>
    Private Sub Cambiafoto(ruta As String)
        Dim anterior As Image = PtbFoto.BackgroundImage
        PtbFoto.BackgroundImage = Image.FromFile(ruta)
        If anterior IsNot Nothing Then anterior.Dispose()
    End Sub

End Class
