Imports Zenveza.Look

''' <summary>
''' Patients, exams and the waiting queue: each job opened from the main window of a
''' logged-in user, as the program does. Test patients are PC:97xxx.
''' </summary>
<Collection("Programa")>
Public Class PacientesTests

    ''' <summary>
    ''' Drives FrmPacientes from a free-text search through to the saved row, then checks the stored
    ''' columns and today's queue state. The program chooses the new patient's code, so the test
    ''' finds it afterwards by ID and surname instead of using a PC:97xxx code.
    ''' </summary>
    <Fact>
    Public Sub NewPatientIsRegisteredAndQueued()
        ' Limpiar must run first. The new row's code is the program's own, and the test only
        ' checks its "PC:" prefix, so the row can only be removed by the PRUEBAPAC surname match
        ' in Limpiar's first loop. Without that cleanup, a row left by an earlier run would
        ' already hold ID 1700000001.
        Clinica.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   ' NewToolStripButton is expected to open exactly one
                                   ' FrmPacientes as an MDI child. Single() fails the test if
                                   ' there is none or more than one.
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   ' This three-word search is expected to split into a two-word
                                   ' surname and a one-word name.
                                   ' ShortSearchOfOneSurnameAndOneNameFillsBothBoxes checks the
                                   ' two-word case, and NewPatientIsNamedByTheIdCardRegistry
                                   ' checks the four-word case.
                                   f.TxtBuscar.Text = "PRUEBAPAC VERA ANA"
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal("PRUEBAPAC VERA", f.TxtApelcli.Text.Trim())
                                   Assert.Equal("ANA", f.TxtNomcli.Text.Trim())
                                   ' The two options are pressed in this order so that OptCedul is
                                   ' the one left pressed. That is the same option the ID-registry
                                   ' test expects checked before grpdats opens.
                                   Ventas.Pulsar(f.OptSidoc)
                                   Ventas.Pulsar(f.OptCedul)
                                   f.TxtRuc.Text = "1700000001"
                                   ' grpdats only opens for an ID not yet stored.
                                   ' IdAlreadyRegisteredIsRefused shows the other branch, where
                                   ' TxtRuc is emptied and grpdats and BtnAceptar stay disabled.
                                   Assert.True(f.grpdats.Enabled)
                                   Clinica.Datos(f)
                                   ' A successful save is expected to show the inserted message
                                   ' and to dispose the form, so no further control of f can be
                                   ' used after this line.
                                   f.BtnAceptar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   Assert.True(f.IsDisposed)
                               Finally
                                   ' Salir sits in Finally so that a failed assertion still
                                   ' disposes every program window. Tests in the "Programa"
                                   ' collection run one after another and each expects to find a
                                   ' single MDI child of its kind.
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' The lookup runs after the screen is closed and keys on ID plus surname, the only values
        ' the test controls for a program-assigned code.
        Dim codigo As String = CStr(Entorno.Sql("SELECT pctcod FROM dbo.tbdsPacientes WHERE pctced='1700000001' AND pctapel='PRUEBAPAC VERA'"))
        Assert.StartsWith("PC:", codigo)
        ' The expected pctalia is the search text as typed, and pctmail joins the TxtMail part
        ' with the domain picked in CmbMail. The mobile number typed as ten digits is expected
        ' back grouped as 099-123-4567. City, province and region come out as PUYO, PASTAZA and
        ' ORIENTE although Datos sets only the city box, and pctestate starts as NUEVO.
        Assert.Equal("ANA|PRUEBAPAC VERA ANA|1985-07-14|CASAD@|FEMENINO|NINGUNA|PUYO|PASTAZA|ORIENTE|ana.vera@gmail.com|CALLE 1|099-123-4567|NUEVO",
                     Ventas.Fila("SELECT pctnom, pctalia, to_char(pctfena,'YYYY-MM-DD'), pctciv, pctgen, pctdis, pctciu, pctprov, pctreg, pctmail, pctdir, pcttelc, pctestate FROM dbo.tbdsPacientes WHERE pctcod=@a", codigo))
        ' Saving a new patient is also expected to queue it: today's row in the queue table must
        ' read EN TURNO.
        Assert.Equal("EN TURNO", Clinica.Turno(codigo))
    End Sub

    ''' <summary>
    ''' Checks the shortest split: with two words, the first is taken as the surname and the second
    ''' as the name. It does not call Limpiar because nothing is saved.
    ''' </summary>
    <Fact>
    Public Sub ShortSearchOfOneSurnameAndOneNameFillsBothBoxes()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   f.TxtBuscar.Text = "PAZ ANA"
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal("PAZ", f.TxtApelcli.Text.Trim())
                                   Assert.Equal("ANA", f.TxtNomcli.Text.Trim())
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Typing an ID into TxtBuscCI is expected to fetch the full name from the registry without
    ''' pressing any button. Each lookup raises the counter column xapicedu by one, so a counter at
    ''' 41 before the test must read "42" afterwards.
    ''' </summary>
    <Fact>
    Public Sub NewPatientIsNamedByTheIdCardRegistry()
        ' This patient's surname does not start with PRUEBAPAC, which is why Limpiar also matches
        ' pctced 1804567897 in its first loop.
        Clinica.Limpiar()
        ' The counter is read before the screen opens, because other tests may also have raised
        ' it; only the difference of one is asserted at the end.
        Dim consultas As Integer = CInt(Entorno.Sql("SELECT xapicedu FROM dbo.tbdsCadenas"))
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   f.TxtBuscCI.Text = "1804567897"
                                   ' Setting Text alone must fill TxtBuscar with surnames then
                                   ' names. The later search at 70 then fills TxtRuc and checks
                                   ' OptCedul from that ID.
                                   Assert.Equal("NUÑEZ ORDOÑEZ JOSE ANDRES", f.TxtBuscar.Text)
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal("1804567897", f.TxtRuc.Text)
                                   Assert.True(f.OptCedul.Checked)
                                   Assert.True(f.grpdats.Enabled)
                                   Clinica.Datos(f)
                                   f.BtnAceptar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' The four-word registry name is expected to be stored as two surnames and two names,
        ' split in the middle.
        Assert.Equal("NUÑEZ ORDOÑEZ|JOSE ANDRES", Ventas.Fila("SELECT pctapel, pctnom FROM dbo.tbdsPacientes WHERE pctced='1804567897'"))
        ' Ventas.Fila is compared with strings throughout, so the expected count is converted with
        ' CStr.
        Assert.Equal(CStr(consultas + 1), Ventas.Fila("SELECT xapicedu FROM dbo.tbdsCadenas"))
    End Sub

    ''' <summary>
    ''' Searches a seeded patient by "alias / code", changes civil status and address, and expects
    ''' the update to also create the history counter and queue the patient.
    ''' </summary>
    <Fact>
    Public Sub RegisteredPatientIsUpdatedAndQueued()
        Clinica.Limpiar()
        ' Paciente fixes the birth date, civil status CASAD@ and the other fields. The assertions
        ' at 97, 98 and 106 read those fixed values back.
        Clinica.Paciente("PC:97008", "1750000888", "PRUEBAPAC LEON", "MARIO")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   f.TxtBuscar.Text = "PRUEBAPAC LEON MARIO / PC:97008"
                                   f.BtnBuscar.PerformClick()
                                   Assert.Equal("PC:97008", f.TxtHistoria.Text)
                                   ' CmbMes shows the month of the birth date Paciente fixed,
                                   ' which is a proof that the stored date was loaded and split
                                   ' into the day, month and year boxes.
                                   Assert.Equal("JULIO", f.CmbMes.Text)
                                   Assert.Equal("CASAD@", f.CmbEstado.Text)
                                   ' Index 0 of CmbEstado is expected to be SOLTER@, the value
                                   ' asserted at 106.
                                   f.CmbEstado.SelectedIndex = 0
                                   f.TxtDircli.Text = "AV. ALBERTO ZAMBRANO"
                                   f.BtnActualiza.PerformClick()
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' The birth date must survive the update unchanged, and pctalia must stay as Paciente
        ' built it from surname and name.
        Assert.Equal("SOLTER@|AV. ALBERTO ZAMBRANO|1985-07-14|PRUEBAPAC LEON MARIO", Ventas.Fila("SELECT pctciv, pctdir, to_char(pctfena,'YYYY-MM-DD'), pctalia FROM dbo.tbdsPacientes WHERE pctcod='PC:97008'"))
        ' Paciente inserts no history counter, so the expected "1" has to come from the update
        ' path itself.
        Assert.Equal("1", Ventas.Fila("SELECT numhistoria FROM dbo.tbdsHistonum WHERE codpaciente='PC:97008'"))
        Assert.Equal("EN TURNO", Clinica.Turno("PC:97008"))
    End Sub

    ''' <summary>
    ''' An update blocked by a blank field must leave the form usable; the second click after the
    ''' field is filled then saves.
    ''' </summary>
    <Fact>
    Public Sub PatientUpdateStoppedByABlankFieldIsSavedOnceTheFieldIsFilled()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97041", "1750000416", "PRUEBAPAC LARA", "ROSA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   f.TxtBuscar.Text = "PRUEBAPAC LARA ROSA / PC:97041"
                                   f.BtnBuscar.PerformClick()
                                   ' Clearing the address makes one required field blank, so the
                                   ' first update is expected to stop with the empty-fields
                                   ' message.
                                   f.TxtDircli.Clear()
                                   f.BtnActualiza.PerformClick()
                                   Assert.Contains("EXISTEN CAMPOS VACIOS", Entorno.Mensajes)
                                   f.TxtDircli.Text = "AV. AMAZONAS"
                                   f.BtnActualiza.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' Only the second update may have reached the table, so the final address is the one typed
        ' after the refusal.
        Assert.Equal("AV. AMAZONAS", Ventas.Fila("SELECT pctdir FROM dbo.tbdsPacientes WHERE pctcod='PC:97041'"))
    End Sub

    ''' <summary>
    ''' The mail is written by SQL because Datos only offers the CmbMail domains. Its domain part,
    ''' counted from the @, is 26 characters long, and it must come back whole after an update that
    ''' only changes the address.
    ''' </summary>
    <Fact>
    Public Sub PatientMailWithADomainOfMoreThanTwentyCharactersIsKeptWhenThePatientIsUpdated()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97042", "1750000424", "PRUEBAPAC LARA", "ROSA")
        Entorno.Sql("UPDATE dbo.tbdsPacientes SET pctmail='rosa@correo.universidad.edu.ec' WHERE pctcod='PC:97042'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   f.TxtBuscar.Text = "PRUEBAPAC LARA ROSA / PC:97042"
                                   f.BtnBuscar.PerformClick()
                                   f.TxtDircli.Text = "AV. AMAZONAS"
                                   f.BtnActualiza.PerformClick()
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Equal("rosa@correo.universidad.edu.ec|AV. AMAZONAS", Ventas.Fila("SELECT pctmail, pctdir FROM dbo.tbdsPacientes WHERE pctcod='PC:97042'"))
    End Sub

    ''' <summary>
    ''' Entorno.Activar runs between loading and updating. The expected mail at 176 shows that
    ''' loading the screen again must not change the split mail boxes.
    ''' </summary>
    <Fact>
    Public Sub PatientMailDomainIsKeptWhenThePatientScreenIsActivatedAgainBeforeTheUpdate()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97043", "1750000432", "PRUEBAPAC LARA", "ROSA")
        Entorno.Sql("UPDATE dbo.tbdsPacientes SET pctmail='rosa@gmail.com' WHERE pctcod='PC:97043'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   f.TxtBuscar.Text = "PRUEBAPAC LARA ROSA / PC:97043"
                                   f.BtnBuscar.PerformClick()
                                   ' After the search, the stored mail is expected to be split,
                                   ' with the domain shown in CmbMail.
                                   Assert.Equal("@gmail.com", f.CmbMail.Text)
                                   Entorno.Activar(f)
                                   f.TxtDircli.Text = "AV. AMAZONAS"
                                   f.BtnActualiza.PerformClick()
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Equal("rosa@gmail.com|AV. AMAZONAS", Ventas.Fila("SELECT pctmail, pctdir FROM dbo.tbdsPacientes WHERE pctcod='PC:97043'"))
    End Sub

    ''' <summary>
    ''' Typing an ID that is already stored for another patient must be refused at the moment it is
    ''' entered, before any save, and the table must still hold a single row with that ID.
    ''' </summary>
    <Fact>
    Public Sub IdAlreadyRegisteredIsRefused()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97009", "1750000777", "PRUEBAPAC SOLIS", "EVA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.NewToolStripButton.PerformClick()
                                   Dim f As FrmPacientes = p.MdiChildren.OfType(Of FrmPacientes)().Single()
                                   ' The search names differ from the seeded patient, so the
                                   ' refusal comes from the ID and not from a name match.
                                   f.TxtBuscar.Text = "PRUEBAPAC SOLIS EVA MARIA"
                                   f.BtnBuscar.PerformClick()
                                   Ventas.Pulsar(f.OptSidoc)
                                   Ventas.Pulsar(f.OptCedul)
                                   f.TxtRuc.Text = "1750000777"
                                   Assert.Contains("NÚMERO DE IDENTIFICACIÓN YA EXISTE", Entorno.Mensajes)
                                   ' On refusal, TxtRuc is emptied and the data group and accept
                                   ' button stay disabled, so the form cannot go on to save the
                                   ' duplicate.
                                   Assert.Equal(String.Empty, f.TxtRuc.Text)
                                   Assert.False(f.grpdats.Enabled)
                                   Assert.False(f.BtnAceptar.Enabled)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Equal("1", Ventas.Fila("SELECT count(*) FROM dbo.tbdsPacientes WHERE pctced='1750000777'"))
    End Sub

    ''' <summary>
    ''' Follows one queued patient through two logins: the optometrist takes the patient from
    ''' FrmTurnos into FrmExamen (state EN ESPERA), then the second user opens the work order from
    ''' FrmAtencion (state oATENDIDO). The test expects the message stored for the patient to appear
    ''' when the order is opened.
    ''' </summary>
    <Fact>
    Public Sub QueueHandsThePatientToTheExamAndThenToTheWorkOrder()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97001", "1710034065", "MORA", "LUIS")
        ' Funturno is called directly with code, surname and name, so the patient is queued
        ' without going through FrmPacientes. Both grids below are then expected to list PC:97001
        ' in column 2.
        mdlFunciones.Funturno("PC:97001", "MORA", "LUIS")
        ' This message row is what FrmObservar is expected to show at 239 when the work order is
        ' opened for this patient.
        Entorno.Sql("INSERT INTO dbo.tbdsMensajes (msjcode, msjmesa, msjpacy) VALUES ('PC:97001', 'CONTROL DE PRESION OCULAR', 'MORA LUIS / PC:97001')")
        Entorno.Sql("UPDATE dbo.tbdsUsuarios SET usraut=0 WHERE usremp='PRUEBAVEN'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   ' ToolStripButton7 is expected to open FrmTurnos as an MDI
                                   ' child of this login's main window.
                                   p.ToolStripButton7.PerformClick()
                                   Dim t As FrmTurnos = p.MdiChildren.OfType(Of FrmTurnos)().Single()
                                   ' Boton clicks column 0 of the row found by code. Taking the
                                   ' patient is expected to open FrmExamen with the "alias / code"
                                   ' text and to dispose the queue window.
                                   Clinica.Boton(t.DtgvPacientes, Clinica.FilaDe(t.DtgvPacientes, 2, "PC:97001"))
                                   Dim x As FrmExamen = p.MdiChildren.OfType(Of FrmExamen)().Single()
                                   Assert.Equal("MORA LUIS / PC:97001", x.TxtBuscapaci.Text)
                                   Assert.True(t.IsDisposed)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' The state is read between the two logins; it proves the move to the exam alone changed
        ' EN TURNO to EN ESPERA.
        Assert.Equal("EN ESPERA", Clinica.Turno("PC:97001"))
        Entorno.EnPantalla(Sub()
                               ' A second main window comes from a new login. Salir at 221 has
                               ' already disposed the first one, so Entrar's Single() finds only
                               ' this window.
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAVEN", "ven2024")
                               Try
                                   p.ToolStripButton6.PerformClick()
                                   Dim a As FrmAtencion = p.MdiChildren.OfType(Of FrmAtencion)().Single()
                                   Clinica.Boton(a.DtgvPacientes, Clinica.FilaDe(a.DtgvPacientes, 2, "PC:97001"))
                                   Dim o As FrmOrdenTrabajo = p.MdiChildren.OfType(Of FrmOrdenTrabajo)().Single()
                                   Assert.Equal("MORA LUIS / PC:97001", o.TxtPaciente.Text)
                                   o.TxtPass.Text = "ven2024"
                                   ' The order form takes the user's key followed by Enter before
                                   ' its options are set.
                                   Entorno.Teclear(o.TxtPass, ChrW(13))
                                   o.optPrin.Checked = True
                                   Ventas.Pulsar(o.OptOrden)
                                   o.BtnPaciente.PerformClick()
                                   ' FrmObservar is looked up among all open forms rather than
                                   ' among the MDI children, and exactly one must be open.
                                   Dim nota As FrmObservar = Application.OpenForms.OfType(Of FrmObservar)().Single()
                                   Assert.Equal("CONTROL DE PRESION OCULAR", nota.lblMensaje.Text)
                                   ' The stored message is expected in the label, with the text
                                   ' box hidden, so the note is shown rather than edited.
                                   Assert.False(nota.TxtMensaje.Visible)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' oATENDIDO is the exact state value the queue row must hold after the work order step.
        Assert.Equal("oATENDIDO", Clinica.Turno("PC:97001"))
    End Sub

    ''' <summary>
    ''' Clicking another column of a queue row must not take the patient. The click goes to column 3
    ''' through the same protected method Boton uses, because Boton always sends column 0.
    ''' </summary>
    <Fact>
    Public Sub QueueClickOnAPatientsNameKeepsTheQueueOpen()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97001", "1710034065", "MORA", "LUIS")
        mdlFunciones.Funturno("PC:97001", "MORA", "LUIS")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   p.ToolStripButton7.PerformClick()
                                   Dim t As FrmTurnos = p.MdiChildren.OfType(Of FrmTurnos)().Single()
                                   Dim fila As Integer = Clinica.FilaDe(t.DtgvPacientes, 2, "PC:97001")
                                   ' OnCellContentClick is protected, so reflection calls it on
                                   ' the grid to raise CellContentClick as a real click on the
                                   ' name cell would.
                                   GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t.DtgvPacientes, New Object() {New DataGridViewCellEventArgs(3, fila)})
                                   Assert.False(t.IsDisposed)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' An empty queue must still open cleanly, with its columns set up and no message shown.
    ''' </summary>
    <Fact>
    Public Sub EmptyQueueOpensWithNoRows()
        Clinica.Limpiar()
        ' This removes every EN TURNO row, not only test patients', because any other queued
        ' patient would appear in the grid.
        Entorno.Sql("DELETE FROM dbo.tbdsTurnos WHERE trnestado='EN TURNO'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   p.ToolStripButton7.PerformClick()
                                   Dim t As FrmTurnos = p.MdiChildren.OfType(Of FrmTurnos)().Single()
                                   Assert.Equal(0, t.DtgvPacientes.Rows.Count)
                                   ' The header of column 1 is checked to show that the columns
                                   ' are built even when no row is loaded.
                                   Assert.Equal("TURNO Nº", t.DtgvPacientes.Columns(1).HeaderText)
                                   Assert.Empty(Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' The reminder list for a date must include exams whose control date is the following day, and
    ''' clicking a row must compose the message from the patient's alias and the stored template.
    ''' </summary>
    <Fact>
    Public Sub ControlReminderListsTomorrowsExamsWithTheMessage()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97002", "0601234560", "ROJAS", "ELENA")
        Clinica.Examen("PC:97002", "HS:0001", Today.AddDays(-180))
        Entorno.Sql("UPDATE dbo.tbdsExaGeneral SET exafecha=CURRENT_DATE + 1 WHERE exacodpaci='PC:97002'")
        ' The template is read from the table instead of being written in the test, so the
        ' assertion holds whatever text is stored there.
        Dim plantilla As String = CStr(Entorno.Sql("SELECT msjcontrol FROM dbo.tbdsMensajesPer"))
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.MnuRecpaci.PerformClick()
                                   Dim f As FrmConsultas = p.MdiChildren.OfType(Of FrmConsultas)().Single()
                                   ' The screen's date is today, and the exam's control date is
                                   ' the day after, which is the case the test name says the
                                   ' reminder must list.
                                   f.DtpFecha.Value = Today
                                   f.OptControl.Checked = True
                                   ' Setting Checked and then pressing the same option makes both
                                   ' the change and the click reach the form before loading.
                                   Ventas.Pulsar(f.OptControl)
                                   f.BtnCargar.PerformClick()
                                   Dim fila As Integer = Clinica.FilaDe(f.DtgvPacientes, 1, "PC:97002")
                                   Ventas.Celda(f.DtgvPacientes, 2, fila)
                                   ' Expected message worked out: "Sr.(a) ", then the pctalia
                                   ' Paciente built (surname, a space, name), then ", ", then the
                                   ' template trimmed.
                                   Assert.Equal("Sr.(a) ROJAS ELENA, " & plantilla.Trim(), f.TxtMensajes.Text)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Adds a contact from the agenda's second tab, then checks the success message, the cleared
    ''' entry box, the detail shown when its grid row is clicked, and the stored row.
    ''' </summary>
    <Fact>
    Public Sub AgendaContactIsAddedAndListed()
        Clinica.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.MnuAgenda.PerformClick()
                                   Dim f As FrmAgenda = p.MdiChildren.OfType(Of FrmAgenda)().Single()
                                   f.TabControl1.SelectTab(1)
                                   ' Index 1 of CmbAgenda is expected to store the category LUNAS,
                                   ' as asserted at 336.
                                   f.CmbAgenda.SelectedIndex = 1
                                   f.TxtEmpresa.Text = "PRUEBA LUNAS"
                                   f.TxtRepre.Text = "ANA VERA"
                                   f.TxtCity.Text = "PUYO"
                                   f.TxtTelec.Text = "0991234567"
                                   ' Enter after the phone number is part of the typing sequence,
                                   ' as with the address and mobile in Datos.
                                   Entorno.Teclear(f.TxtTelec, ChrW(13))
                                   f.TxtDescri.Text = "PROVEEDOR DE LUNAS"
                                   f.BtnAgrega.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   Dim fila As Integer = Clinica.FilaDe(f.DtgvProductos, 1, "PRUEBA LUNAS")
                                   Ventas.Celda(f.DtgvProductos, 0, fila)
                                   Assert.Equal("PROVEEDOR DE LUNAS", f.TxtDescri2.Text)
                                   ' After a successful add, TxtEmpresa is expected to be emptied,
                                   ' ready for the next contact.
                                   Assert.Equal(String.Empty, f.TxtEmpresa.Text)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' No address was typed, so agddir is expected as "-", while the representative and city
        ' keep the typed text.
        Assert.Equal("LUNAS|ANA VERA|-|PUYO", Ventas.Fila("SELECT agdcate, agdrep, agddir, agdcity FROM dbo.tbdsAgenda WHERE agdemp='PRUEBA LUNAS'"))
    End Sub

    ''' <summary>
    ''' Two contacts are added in one session without reopening the form. The second, with no
    ''' website typed, must store an empty agdweb instead of the previous contact's website.
    ''' </summary>
    <Fact>
    Public Sub NextAgendaContactDoesNotTakeTheWebsiteOfThePreviousOne()
        Clinica.Limpiar()
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.MnuAgenda.PerformClick()
                                   Dim f As FrmAgenda = p.MdiChildren.OfType(Of FrmAgenda)().Single()
                                   f.TabControl1.SelectTab(1)
                                   f.CmbAgenda.SelectedIndex = 1
                                   f.TxtEmpresa.Text = "PRUEBA WEB"
                                   f.TxtCity.Text = "PUYO"
                                   f.TxtWebsite.Text = "www.pruebaweb.ec"
                                   f.TxtDescri.Text = "CON PAGINA"
                                   f.BtnAgrega.PerformClick()
                                   ' The tab and category are chosen again because adding the
                                   ' first contact may leave the form on another tab or selection.
                                   f.TabControl1.SelectTab(1)
                                   f.CmbAgenda.SelectedIndex = 1
                                   f.TxtEmpresa.Text = "PRUEBA SINWEB"
                                   f.TxtCity.Text = "PUYO"
                                   f.TxtDescri.Text = "SIN PAGINA"
                                   f.BtnAgrega.PerformClick()
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Equal("www.pruebaweb.ec", Ventas.Fila("SELECT agdweb FROM dbo.tbdsAgenda WHERE agdemp='PRUEBA WEB'"))
        ' The empty string is the stored value expected here; it is not "-" as for the address at
        ' 336.
        Assert.Equal("", Ventas.Fila("SELECT agdweb FROM dbo.tbdsAgenda WHERE agdemp='PRUEBA SINWEB'"))
    End Sub

    ''' <summary>
    ''' Records a full exam through FrmExamen, reopens it and expects the next history number and
    ''' the stored values shown again. The rows of every section table are then checked directly.
    ''' </summary>
    <Fact>
    Public Sub ExamIsRecordedAndShownInTheHistory()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97010", "1750000666", "PRUEBAPAC CANO", "LIDIA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   ' A patient with no counter row is expected to start at HS:0001
                                   ' with an empty history grid.
                                   Dim x As FrmExamen = Clinica.Examinar(p, "PC:97010")
                                   Assert.Equal("HS:0001", x.TxtHistoria.Text)
                                   Assert.Equal(0, x.DtgvHistoria.Rows.Count)
                                   Clinica.Medir(x)
                                   ' The diagnosis comes from the measured values typed by Medir.
                                   ' Right eye -1.25 sphere, -0.50 cylinder and axis 90 give
                                   ' astigmatism, and the left eye's -1.00 sphere with no cylinder
                                   ' gives myopia.
                                   Ventas.Pulsar(x.ChkDiagnos)
                                   Assert.StartsWith("Astigmatismo Miópico Compuesto", x.TxtDiagod.Text)
                                   ' OptSeis is expected to store exatime SEIS MESES and a control
                                   ' date six months from today (see 403).
                                   Ventas.Pulsar(x.OptSeis)
                                   ' The message saved at 387 is expected to carry this search
                                   ' text as msjpacy (see 411).
                                   x.TxtBuscapaci.Text = "PRUEBAPAC CANO LIDIA / PC:97010"
                                   ' The tab holding BtnMensaje is found by searching every page,
                                   ' because its index is not fixed; First throws if no page holds
                                   ' the button.
                                   x.tablero.SelectTab(Enumerable.Range(0, x.tablero.TabCount).First(Function(i) x.tablero.TabPages(i).Contains(x.BtnMensaje)))
                                   x.BtnMensaje.PerformClick()
                                   Dim o As FrmObservar = Application.OpenForms.OfType(Of FrmObservar)().Single()
                                   o.TxtMensaje.Text = "TRAE SUS LENTES ANTERIORES"
                                   o.BtnMensaje.PerformClick()
                                   ' SelectTab with the button's parent assumes that BtnRegistrar
                                   ' sits directly on a tab page.
                                   x.tablero.SelectTab(x.BtnRegistrar.Parent)
                                   x.BtnRegistrar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   ' A successful registration disposes the exam form, so a fresh
                                   ' one is opened through Examinar for the checks that follow.
                                   Assert.True(x.IsDisposed)
                                   Dim y As FrmExamen = Clinica.Examinar(p, "PC:97010")
                                   ' The counter now reads 2, so a second exam on the same patient
                                   ' would be HS:0002, while the saved one is the single history
                                   ' row.
                                   Assert.Equal("HS:0002", y.TxtHistoria.Text)
                                   Assert.Equal(1, y.DtgvHistoria.Rows.Count)
                                   ' Clicking row 0 of the history grid loads that exam into the
                                   ' read-only Rx boxes checked below.
                                   Ventas.Celda(y.DtgvHistoria, 0, 0)
                                   Assert.Equal("-1.25", y.RxfaodEsf.Text)
                                   Assert.Equal("20/20", y.RxfaoiAv.Text)
                                   Assert.Equal("VISION BORROSA", y.TxtMpcx.Text)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' The expected row joins the user, the main complaint, each eye's diagnosis with its code,
        ' the treatment, the vision type, the control period, the image state and the control date
        ' of today plus six months.
        Assert.Equal("PRUEBAOPT|VISION BORROSA|Astigmatismo Miópico Compuesto contra la regla.|H 52.2|Miopía|H 52.1|Uso de corrección óptica permanente.|" &
                     "Visión Lejana|SEIS MESES|NO SOLICITA|" & Today.AddMonths(6).ToString("yyyy-MM-dd"),
                     Ventas.Fila("SELECT exausr, exampc, exadiagod, exacieod, exadiagoi, exacieoi, exatrata, exatpvis, exatime, exaimg, to_char(exafecha,'YYYY-MM-DD') FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:97010' AND exanumisto='HS:0001'"))
        ' The axis typed as 90 is expected stored with a degree sign, and each box Medir leaves
        ' empty shows up as a stored dash elsewhere, as ktmpd2d does at 409.
        Assert.Equal("-1.25|-0.50|90°|20/20|-1.00|20/20", Ventas.Fila("SELECT rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfoiesf, rxfoiav FROM dbo.tbdsExaRxFi WHERE rxfcodpaci='PC:97010' AND rxfnumisto='HS:0001'"))
        Assert.Equal("20/40|20/30", Ventas.Fila("SELECT agvod, agvoi FROM dbo.tbdsExaAgv WHERE agvcodpaci='PC:97010' AND agvnumisto='HS:0001'"))
        Assert.Equal("43.00|44.00", Ventas.Fila("SELECT kerodhori, kerodverti FROM dbo.tbdsExaKerat WHERE kercodpaci='PC:97010' AND kernumisto='HS:0001'"))
        Assert.Equal("-1.25|8.6|-", Ventas.Fila("SELECT ktmpd1d, ktmcb1d, ktmpd2d FROM dbo.tbdsExaLentecon WHERE ktmcodpaci='PC:97010' AND ktmnumisto='HS:0001'"))
        ' After one saved exam the counter is 2, one past the HS:0001 just used.
        Assert.Equal("2", Ventas.Fila("SELECT numhistoria FROM dbo.tbdsHistonum WHERE codpaciente='PC:97010'"))
        Assert.Equal("TRAE SUS LENTES ANTERIORES|PRUEBAPAC CANO LIDIA / PC:97010", Ventas.Fila("SELECT msjmesa, msjpacy FROM dbo.tbdsMensajes WHERE msjcode='PC:97010'"))
    End Sub

    ''' <summary>
    ''' A save that fails must leave the exam open and editable. The same data then saves on a
    ''' second click once the counter row is back, and it is stored as HS:0001 because the counter
    ''' is restored to 1.
    ''' </summary>
    <Fact>
    Public Sub ExamWhoseSaveFailsStaysOpenToBeSavedAgain()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97015", "1750000666", "PRUEBAPAC CANO", "LIDIA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   Dim x As FrmExamen = Clinica.Examinar(p, "PC:97015")
                                   Clinica.Medir(x)
                                   Ventas.Pulsar(x.ChkDiagnos)
                                   Ventas.Pulsar(x.OptSeis)
                                   x.tablero.SelectTab(x.BtnRegistrar.Parent)
                                   ' The patient's history counter is gone, as when another desk merges the patient meanwhile.
                                   Entorno.Sql("DELETE FROM dbo.tbdsHistonum WHERE codpaciente='PC:97015'")
                                   x.BtnRegistrar.PerformClick()
                                   ' No success message means the failed save did not get as far
                                   ' as reporting one; the form's state is checked next.
                                   Assert.DoesNotContain("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   ' All three must still be enabled, or the user could not press
                                   ' Registrar again.
                                   Assert.True(x.BtnRegistrar.Enabled AndAlso x.grpdats.Enabled AndAlso x.tablero.Enabled)
                                   Entorno.Sql("INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES ('PC:97015','1')")
                                   x.BtnRegistrar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO INGRESADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' Only the second click can have written this row, and it is numbered from the counter
        ' inserted at 431.
        Assert.Equal("VISION BORROSA", Ventas.Fila("SELECT exampc FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:97015' AND exanumisto='HS:0001'"))
    End Sub

    ''' <summary>
    ''' Updates a patient from the exam's search button. The window it opens is driven by
    ''' Entorno.EnVentana, and the exam is then expected to be loaded for that patient on tab 1.
    ''' </summary>
    <Fact>
    Public Sub PatientIsUpdatedFromTheExam()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97012", "1750000444", "PRUEBAPAC MENA", "RAUL")
        ' No occupation, as FrmPacientes' update leaves a patient when none is picked.
        Entorno.Sql("UPDATE dbo.tbdsPacientes SET pctocp='' WHERE pctcod='PC:97012'")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   p.ToolStripButton4.PerformClick()
                                   Dim x As FrmExamen = p.MdiChildren.OfType(Of FrmExamen)().Single()
                                   x.TxtPass.Text = "opt2024"
                                   Entorno.Teclear(x.TxtPass, ChrW(13))
                                   x.TxtBuscapaci.Text = "PRUEBAPAC MENA RAUL / PC:97012"
                                   ' The handler is assigned before BtnBuscli is clicked. It
                                   ' expects the window it receives to be an FrmExapactua, which
                                   ' it updates and then closes.
                                   Entorno.EnVentana = Sub(v)
                                                           Dim a As FrmExapactua = v
                                                           a.CmbEstado.SelectedIndex = 0
                                                           a.CmbOcupa.SelectedItem = "ESTUDIANTE"
                                                           a.TxtDire.Text = "BARRIO OBRERO"
                                                           a.BtnActualiza.PerformClick()
                                                           a.BtnSalir.PerformClick()
                                                       End Sub
                                   ' When the update window has closed, the patient's code, name,
                                   ' first history number and the new-patient title are expected
                                   ' on the exam form.
                                   x.BtnBuscli.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                                   Assert.Equal("PC:97012", x.TxtPaciente.Text)
                                   Assert.Equal("RAUL", x.TxtNomcli.Text)
                                   Assert.Equal("HS:0001", x.TxtHistoria.Text)
                                   Assert.Equal("EXAMEN PACIENTE NUEVO", x.lblTitu.Text)
                                   Assert.Equal(1, x.tablero.SelectedIndex)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' Civil status index 0, the picked occupation and the typed address are stored, and the
        ' birth date from Paciente must not change.
        Assert.Equal("SOLTER@|ESTUDIANTE|BARRIO OBRERO|1985-07-14", Ventas.Fila("SELECT pctciv, pctocp, pctdir, to_char(pctfena,'YYYY-MM-DD') FROM dbo.tbdsPacientes WHERE pctcod='PC:97012'"))
    End Sub

    ''' <summary>
    ''' A disability picked from the list and an occupation typed freely into the combo box are both
    ''' expected to be stored by the same update window.
    ''' </summary>
    <Fact>
    Public Sub DisabilityAndTypedOccupationAreSavedFromTheExam()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97031", "1750000366", "PRUEBAPAC NIETO", "SARA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   p.ToolStripButton4.PerformClick()
                                   Dim x As FrmExamen = p.MdiChildren.OfType(Of FrmExamen)().Single()
                                   x.TxtPass.Text = "opt2024"
                                   Entorno.Teclear(x.TxtPass, ChrW(13))
                                   x.TxtBuscapaci.Text = "PRUEBAPAC NIETO SARA / PC:97031"
                                   Entorno.EnVentana = Sub(v)
                                                           Dim a As FrmExapactua = v
                                                           a.CmbDisca.SelectedItem = "VISUAL"
                                                           a.CmbOcupa.Text = "ARTESANA"
                                                           a.BtnActualiza.PerformClick()
                                                           a.BtnSalir.PerformClick()
                                                       End Sub
                                   x.BtnBuscli.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Equal("VISUAL|ARTESANA", Ventas.Fila("SELECT pctdis, pctocp FROM dbo.tbdsPacientes WHERE pctcod='PC:97031'"))
    End Sub

    ''' <summary>
    ''' Both search buttons stay disabled until the optometrist's key is confirmed with Enter.
    ''' BtnBuscar is only enabled by a later edit of TxtPaciente, which is why Examinar types the
    ''' key before the code.
    ''' </summary>
    <Fact>
    Public Sub PatientSearchWaitsForTheOptometristsKey()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97032", "1750000374", "PRUEBAPAC PAZ", "OLGA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   p.ToolStripButton4.PerformClick()
                                   Dim x As FrmExamen = p.MdiChildren.OfType(Of FrmExamen)().Single()
                                   x.TxtPass.Text = "opt2024"
                                   x.TxtPaciente.Text = "PC:97032"
                                   x.TxtBuscapaci.Text = "PRUEBAPAC PAZ OLGA / PC:97032"
                                   Assert.False(x.BtnBuscar.Enabled)
                                   Assert.False(x.BtnBuscli.Enabled)
                                   Entorno.Teclear(x.TxtPass, ChrW(13))
                                   ' BtnBuscli is expected enabled by Enter alone, since it does
                                   ' not depend on the code box.
                                   Assert.True(x.BtnBuscli.Enabled)
                                   ' The code typed before the key does not count, so it is
                                   ' cleared and typed again to enable BtnBuscar.
                                   x.TxtPaciente.Clear()
                                   x.TxtPaciente.Text = "PC:97032"
                                   Assert.True(x.BtnBuscar.Enabled)
                                   x.BtnBuscar.PerformClick()
                                   Assert.Equal("OLGA", x.TxtNomcli.Text)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Registering without pressing ChkDiagnos must be refused with the diagnosis message. No exam
    ''' row may be written and the counter must not move.
    ''' </summary>
    <Fact>
    Public Sub ExamWithoutDiagnosisIsNotSaved()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97011", "1750000555", "PRUEBAPAC RIOS", "IVAN")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   Dim x As FrmExamen = Clinica.Examinar(p, "PC:97011")
                                   Clinica.Medir(x)
                                   Ventas.Pulsar(x.OptSeis)
                                   x.tablero.SelectTab(x.BtnRegistrar.Parent)
                                   x.BtnRegistrar.PerformClick()
                                   Assert.Contains("NO SE HA SELECCIONADO EL DIAGNOSTICO", Entorno.Mensajes)
                                   Assert.False(x.IsDisposed)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Null(Entorno.Sql("SELECT exanumisto FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:97011'"))
        ' Paciente inserts no counter, so the "1" must have been created when the exam was opened,
        ' and the refused save left it there.
        Assert.Equal("1", Ventas.Fila("SELECT numhistoria FROM dbo.tbdsHistonum WHERE codpaciente='PC:97011'"))
    End Sub

    ''' <summary>
    ''' With only the left eye's sphere typed and the right eye blank, ChkDiagnos is still expected
    ''' to diagnose the left eye and to choose the treatment for that case.
    ''' </summary>
    <Fact>
    Public Sub DiagnosisOfAnExamWithTheRightEyeLeftBlankGivesTheTreatment()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97044", "1750000440", "PRUEBAPAC LARA", "ROSA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   Dim x As FrmExamen = Clinica.Examinar(p, "PC:97044")
                                   ' The page holding RxfoiEsf is selected first so the value is
                                   ' typed on the visible tab, as Medir does.
                                   x.tablero.SelectTab(Enumerable.Range(0, x.tablero.TabCount).First(Function(i) x.tablero.TabPages(i).Contains(x.RxfoiEsf)))
                                   x.RxfoiEsf.Text = "-1.00"
                                   Entorno.Teclear(x.RxfoiEsf, ChrW(13))
                                   Ventas.Pulsar(x.ChkDiagnos)
                                   Assert.Equal("Miopía", x.TxtDiagoi.Text)
                                   Assert.Equal("Uso de corrección óptica en tareas de concentración visual.", x.TxtTrata.Text)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Loads a patient with one stored exam and checks the history on FrmExamen. Through
    ''' FrmExamConsulta it then checks the two reports and attaching an image file to the exam.
    ''' </summary>
    <Fact>
    Public Sub PastExamsAreShownConsultedPrintedAndGetTheirImage()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97004", "1601234568", "VACA", "PEDRO")
        Clinica.Examen("PC:97004", "HS:0001", New Date(2025, 3, 10, 9, 0, 0))
        ' A counter of 2 means the new exam shown is HS:0002 while HS:0001 is the past one in the
        ' grid.
        Entorno.Sql("INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES ('PC:97004', 2)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   p.ToolStripButton4.PerformClick()
                                   Dim x As FrmExamen = p.MdiChildren.OfType(Of FrmExamen)().Single()
                                   x.TxtPass.Text = "opt2024"
                                   Entorno.Teclear(x.TxtPass, ChrW(13))
                                   Assert.Equal("PRUEBAOPT", x.LblUsuario.Text)
                                   x.TxtPaciente.Text = "PC:97004"
                                   x.BtnBuscar.PerformClick()
                                   Assert.Equal("VACA", x.TxtApelcli.Text)
                                   Assert.Equal("PEDRO", x.TxtNomcli.Text)
                                   ' The birth date is shown day/month/year and the age text ends
                                   ' with AÑOS.
                                   Assert.Equal("14/07/1985", x.TxtFecnac.Text)
                                   Assert.EndsWith("AÑOS", x.TxtEdad.Text)
                                   Assert.Equal("HS:0002", x.TxtHistoria.Text)
                                   Assert.Equal(1, x.DtgvHistoria.Rows.Count)
                                   Ventas.Celda(x.DtgvHistoria, 0, 0)
                                   Assert.Equal("-1.25", x.RxfaodEsf.Text)
                                   Assert.Equal("90°", x.RxfaodEje.Text)
                                   Assert.Equal("62", x.RxfaDp.Text)
                                   Assert.Equal("PRUEBAOPT", x.LblAtendio.Text)
                                   ' TxtFecExa shows exafechisto with an abbreviated month name.
                                   Assert.Equal("10/mar./2025", x.TxtFecExa.Text)

                                   x.BtnModifica.PerformClick()
                                   Dim c As FrmExamConsulta = p.MdiChildren.OfType(Of FrmExamConsulta)().Single()
                                   Assert.Equal("VACA PEDRO", c.TxtApelcli.Text)
                                   Assert.True(c.BtnActualiza.Enabled)
                                   Ventas.Celda(c.DtgvHistorias, 0, 0)
                                   ' PENDIENTE is the exaimg value Examen stores, shown before any
                                   ' image is attached.
                                   Assert.Equal("PENDIENTE", c.TxtImagen.Text)
                                   c.BtnHistoria.PerformClick()
                                   Assert.Contains("ventana rptiHistoria", Entorno.Mensajes)
                                   ' The report window is expected to hold nine grids, one per
                                   ' section, and each first row must belong to HS:0001.
                                   Dim secciones As List(Of DataTable) = Clinica.Reporte("rptiHistoria")
                                   Assert.Equal(9, secciones.Count)
                                   ' Columna matches by the name ending, so each section's own
                                   ' prefix (exanumisto, rxfnumisto and so on) is accepted.
                                   Assert.All(secciones, Sub(t) Assert.Equal("HS:0001", Clinica.Columna(t, "numisto")))
                                   c.BtnTodohist.PerformClick()
                                   Dim todo As DataTable = Clinica.Reporte("rptiExaConsulta").Single()
                                   ' The full-history report holds a single table whose first row
                                   ' joins values from three tables: the Rx, the general exam and
                                   ' the patient.
                                   Assert.Equal("-1.25|MIOPIA|VACA PEDRO", String.Join("|", todo.Rows(0)("rxfodesf"), todo.Rows(0)("exadiagod"), todo.Rows(0)("pctalia")))
                                   ' The file name is the patient code without its colon, plus
                                   ' "-1". Bitmap.Save needs the folder to exist, so this test
                                   ' depends on that folder being present on the machine.
                                   Dim imagen As String = IO.Path.GetFullPath("C:/Brirovan Team/CalroTec/ResourceBox/Imagenes/PC97004-1.jpg")
                                   Using b As New Drawing.Bitmap(8, 8)
                                       b.Save(imagen, Drawing.Imaging.ImageFormat.Jpeg)
                                   End Using
                                   ' The file and a Yes answer are set before BtnCimagen so the
                                   ' button can go through without a user.
                                   Entorno.Archivo = imagen
                                   Entorno.Respuesta = DialogResult.Yes
                                   c.BtnCimagen.PerformClick()
                                   ' The row is clicked again so TxtImagen shows the value stored
                                   ' by the attach step.
                                   Ventas.Celda(c.DtgvHistorias, 0, 0)
                                   Assert.Equal("IMAGEN", c.TxtImagen.Text)
                                   c.BtnVimagen.PerformClick()
                                   Assert.Contains("ventana FrmExamImag", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' Only the ending is checked, so the stored exaimg may hold a full path.
        Assert.EndsWith("PC97004-1.jpg", CStr(Entorno.Sql("SELECT exaimg FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:97004'")))
    End Sub

    ''' <summary>
    ''' Two exams with different keratometry must each show their own value in the full history.
    ''' They are expected newest first, both from FrmExamen and from FrmExamConsulta.
    ''' </summary>
    <Fact>
    Public Sub FullHistoryShowsEachExamWithItsOwnKeratometry()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97033", "1750000382", "PRUEBAPAC SOSA", "ELENA")
        Clinica.Examen("PC:97033", "HS:0001", New Date(2025, 3, 10))
        Clinica.Examen("PC:97033", "HS:0002", New Date(2025, 9, 10))
        ' The distinct values (43.00 for HS:0001, 44.50 for HS:0002) make it visible if one exam's
        ' row were repeated for the other.
        Entorno.Sql("UPDATE dbo.tbdsExaKerat SET kerodhori=CASE kernumisto WHEN 'HS:0001' THEN '43.00' ELSE '44.50' END WHERE kercodpaci='PC:97033'")
        Entorno.Sql("INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES ('PC:97033', 3)")
        Dim historias As New List(Of String)
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   Dim x As FrmExamen = Clinica.Examinar(p, "PC:97033")
                                   ' Both report buttons rebuild the rptiExaConsulta window, so
                                   ' each reading is taken right after its own click.
                                   Ventas.Presionar(x.BtnTodohist)
                                   historias.Add(Clinica.Queratometrias(Clinica.Reporte("rptiExaConsulta").Single()))
                                   Ventas.Presionar(x.BtnModifica)
                                   Dim c As FrmExamConsulta = p.MdiChildren.OfType(Of FrmExamConsulta)().Single()
                                   c.BtnTodohist.PerformClick()
                                   historias.Add(Clinica.Queratometrias(Clinica.Reporte("rptiExaConsulta").Single()))
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        ' Same expected string for both paths: HS:0002 first with 44.50, then HS:0001 with 43.00.
        Assert.Equal({"HS:0002=44.50|HS:0001=43.00", "HS:0002=44.50|HS:0001=43.00"}, historias)
    End Sub

    ''' <summary>
    ''' With a past exam loaded, Enter in each Rx box must move focus through the right eye's five
    ''' boxes, then the left eye's five, then to RxfaaoAv. A non-digit key must be refused.
    ''' </summary>
    <Fact>
    Public Sub EnterMovesThroughThePastExamsRxOdThenOi()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97013", "1750000333", "PRUEBAPAC LARA", "NORA")
        Clinica.Examen("PC:97013", "HS:0001", New Date(2025, 3, 10))
        Entorno.Sql("INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES ('PC:97013', 2)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   Dim x As FrmExamen = Clinica.Examinar(p, "PC:97013")
                                   Ventas.Celda(x.DtgvHistoria, 0, 0)
                                   ' The array holds the expected focus order: eleven boxes, so
                                   ' the loop checks ten moves.
                                   Dim cajas As TextBox() = {x.RxfaodEsf, x.RxfaodCyl, x.RxfaodEje, x.RxfaodAv, x.RxfaodAvc,
                                                             x.RxfaoiEsf, x.RxfaoiCyl, x.RxfaoiEje, x.RxfaoiAv, x.RxfaoiAvc, x.RxfaaoAv}
                                   x.tablero.SelectTab(Enumerable.Range(0, x.tablero.TabCount).First(Function(i) x.tablero.TabPages(i).Contains(x.RxfaodEsf)))
                                   ' Step i types Enter in box i and expects box i+1 to be active.
                                   ' For example, Enter in RxfaodAvc (index 4) must land on
                                   ' RxfaoiEsf (index 5).
                                   For i As Integer = 0 To 9
                                       Entorno.Teclear(cajas(i), ChrW(13))
                                       Assert.Same(cajas(i + 1), x.ActiveControl)
                                   Next
                                   ' "*" typed in an Rx box is expected to show the numbers-only
                                   ' message.
                                   Entorno.Teclear(x.RxfaodAvc, "*"c)
                                   Assert.Contains("ESTE CAMPO SOLO ADMITE NUMEROS", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Enter in a contact-lens box must follow the form's tab order. This uses the string form of
    ''' Teclear after putting focus on the box.
    ''' </summary>
    <Fact>
    Public Sub EnterInAnExamBoxMovesToTheNextInTabOrder()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97014", "1750000341", "PRUEBAPAC LARA", "NORA")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAOPT", "opt2024")
                               Try
                                   Dim x As FrmExamen = Clinica.Examinar(p, "PC:97014")
                                   x.tablero.SelectTab(Enumerable.Range(0, x.tablero.TabCount).First(Function(i) x.tablero.TabPages(i).Contains(x.TxtKtmcb1d)))
                                   x.TxtKtmcb1d.Focus()
                                   Entorno.Teclear(x.TxtKtmcb1d, ChrW(13).ToString())
                                   Assert.Same(x.TxtKtmdim1d, x.ActiveControl)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub

    ''' <summary>
    ''' Merging a repeated patient must move the secondary patient's exams into the principal and
    ''' renumber all history numbers by exam date. It must also delete the secondary patient and its
    ''' counter and raise the principal's counter past the new last number.
    ''' </summary>
    <Fact>
    Public Sub MergeMovesTheRepeatedPatientsExamsInDateOrder()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97005", "1710034065", "TAPIA", "ROSA")
        Clinica.Paciente("PC:97006", "1710034065", "TAPIA", "ROSA MARIA")
        ' The secondary's single exam is dated between the principal's two, so merging must put it
        ' in the middle rather than after them.
        Clinica.Examen("PC:97005", "HS:0001", New Date(2024, 1, 15))
        Clinica.Examen("PC:97005", "HS:0002", New Date(2025, 6, 1))
        Clinica.Examen("PC:97006", "HS:0001", New Date(2024, 9, 20))
        ' Counters one past each patient's last number: 3 for the principal with two exams, 2 for
        ' the secondary with one.
        Entorno.Sql("INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES ('PC:97005', 3), ('PC:97006', 2)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.ToolStripMenuItem15.PerformClick()
                                   Dim f As FrmExaUnificar = p.MdiChildren.OfType(Of FrmExaUnificar)().Single()
                                   f.TxtPaciprin.Text = "TAPIA ROSA / PC:97005"
                                   f.BtnPrin.PerformClick()
                                   f.TxtPacisecu.Text = "TAPIA ROSA MARIA / PC:97006"
                                   f.BtnSecu.PerformClick()
                                   Assert.Equal("ROSA MARIA", f.TxtNomsecu.Text)
                                   ' Respuesta is set before BtnUnificar so the confirmation
                                   ' question is answered Yes.
                                   Entorno.Respuesta = DialogResult.Yes
                                   f.BtnUnificar.PerformClick()
                                   Assert.Contains("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Null(Entorno.Sql("SELECT pctcod FROM dbo.tbdsPacientes WHERE pctcod='PC:97006'"))
        ' Worked order: the principal's earlier exam stays HS:0001, the secondary's exam becomes
        ' HS:0002, and the principal's later exam moves from HS:0002 to HS:0003.
        Assert.Equal("HS:0001 2024-01-15|HS:0002 2024-09-20|HS:0003 2025-06-01",
                     Ventas.Fila("SELECT string_agg(exanumisto || ' ' || to_char(exafechisto,'YYYY-MM-DD'), '|' ORDER BY exanumisto) FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:97005'"))
        ' Each of the three renumbered exams must still have its Rx row under the new number.
        Assert.Equal("3", Ventas.Fila("SELECT count(*) FROM dbo.tbdsExaRxFi WHERE rxfcodpaci='PC:97005' AND rxfnumisto IN ('HS:0001','HS:0002','HS:0003')"))
        ' Three exams now, so the counter is 4.
        Assert.Equal("4", Ventas.Fila("SELECT numhistoria FROM dbo.tbdsHistonum WHERE codpaciente='PC:97005'"))
        Assert.Null(Entorno.Sql("SELECT codpaciente FROM dbo.tbdsHistonum WHERE codpaciente='PC:97006'"))
    End Sub

    ''' <summary>
    ''' Choosing the same patient as principal and secondary must be refused with the
    ''' incoherent-values message. The patient, its counter and its single exam must stay untouched.
    ''' </summary>
    <Fact>
    Public Sub MergeOfAPatientWithItselfKeepsThePatientAndItsExams()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97005", "1710034065", "TAPIA", "ROSA")
        Clinica.Examen("PC:97005", "HS:0001", New Date(2024, 1, 15))
        Entorno.Sql("INSERT INTO dbo.tbdsHistonum (codpaciente, numhistoria) VALUES ('PC:97005', 2)")
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.ToolStripMenuItem15.PerformClick()
                                   Dim f As FrmExaUnificar = p.MdiChildren.OfType(Of FrmExaUnificar)().Single()
                                   f.TxtPaciprin.Text = "TAPIA ROSA / PC:97005"
                                   f.BtnPrin.PerformClick()
                                   f.TxtPacisecu.Text = "TAPIA ROSA / PC:97005"
                                   f.BtnSecu.PerformClick()
                                   Entorno.Respuesta = DialogResult.Yes
                                   f.BtnUnificar.PerformClick()
                                   ' Both the refusal message and the absence of the success
                                   ' message are checked, so a merge that reported both would
                                   ' fail.
                                   Assert.Contains("LOS VALORES ESTAN INCOHERENTES", Entorno.Mensajes)
                                   Assert.DoesNotContain("LOS DATOS HAN SIDO MODIFICADOS SATISFACTORIAMENTE", Entorno.Mensajes)
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
        Assert.Equal("PC:97005", Ventas.Fila("SELECT pctcod FROM dbo.tbdsPacientes WHERE pctcod='PC:97005'"))
        Assert.Equal("2", Ventas.Fila("SELECT numhistoria FROM dbo.tbdsHistonum WHERE codpaciente='PC:97005'"))
        Assert.Equal("HS:0001", Ventas.Fila("SELECT string_agg(exanumisto, '|') FROM dbo.tbdsExaGeneral WHERE exacodpaci='PC:97005'"))
    End Sub

    ''' <summary>
    ''' The patients report must show the table's row count, list the seeded patient, and print a
    ''' report whose data has one row per patient.
    ''' </summary>
    <Fact>
    Public Sub PatientsReportListsAndPrintsThePatients()
        Clinica.Limpiar()
        Clinica.Paciente("PC:97003", "1750000999", "AAAPRUEBA", "JOSE")
        ' The total is read before the report opens and covers every patient in the table, not
        ' only test rows.
        Dim total As Integer = CInt(Entorno.Sql("SELECT count(*) FROM dbo.tbdsPacientes"))
        Entorno.EnPantalla(Sub()
                               Dim p As MdiPrincipal = Clinica.Entrar("PRUEBAADM", "adm2024")
                               Try
                                   p.Mnureppaci.PerformClick()
                                   Dim f As SrptPacientes = p.MdiChildren.OfType(Of SrptPacientes)().Single()
                                   Assert.Equal(CStr(total), f.LblTotal.Text)
                                   Assert.True(Clinica.FilaDe(f.DtgvPacientes, 0, "PC:97003") >= 0)
                                   f.BtnImprimir.PerformClick()
                                   Assert.Contains("ventana rptiFichaPacientes", Entorno.Mensajes)
                                   Dim datos As DataTable = Clinica.Reporte("rptiFichaPacientes").Single()
                                   Assert.Equal(total, datos.Rows.Count)
                                   ' The printed data must carry the seeded code with the pctalia
                                   ' Paciente built from surname and name.
                                   Assert.Contains(datos.Rows.Cast(Of DataRow)(), Function(r) CStr(r("pctcod")) = "PC:97003" AndAlso CStr(r("pctalia")) = "AAAPRUEBA JOSE")
                               Finally
                                   Clinica.Salir()
                               End Try
                           End Sub)
    End Sub
End Class

''' <summary>Login, test rows (patients PC:97xxx), grid clicks and report data for the patient tests.</summary>
Friend Module Clinica
    ''' <summary>Logs in through MdiInicio and returns the main window the program shows.</summary>
    Function Entrar(usuario As String, clave As String) As MdiPrincipal
        ' Gives each PRUEBA login row an empcoel value of 90 plus the length of emplog, so
        ' PRUEBAADM (9 characters) gets 99. Only NULL values are set, so repeated logins keep any
        ' value already stored.
        Entorno.Sql("UPDATE dbo.tbdsEmpresa SET empcoel = 90 + length(emplog) WHERE emplog LIKE 'PRUEBA%' AND empcoel IS NULL")
        Dim inicio As New MdiInicio()
        ' The login form is shown before typing so its controls exist and can take focus when
        ' Enter is typed.
        inicio.Show()
        inicio.TxtInicio.Text = usuario
        ' Each value is closed with Enter, the same way the exam and order forms take the user's
        ' key.
        Entorno.Teclear(inicio.TxtInicio, ChrW(13))
        inicio.TxtFinal.Text = clave
        Entorno.Teclear(inicio.TxtFinal, ChrW(13))
        inicio.BtnSistema.PerformClick()
        ' The messages from the login itself are dropped, so a test's Contains and Empty checks
        ' only see messages from its own steps.
        Entorno.Mensajes.Clear()
        ' Single() fails the test if the login did not open exactly one main window.
        Return Application.OpenForms.OfType(Of MdiPrincipal)().Single()
    End Function

    ''' <summary>Closes every window of the program.</summary>
    Sub Salir()
        ' ToList takes a copy first, because disposing a form removes it from
        ' Application.OpenForms while the loop runs. Only forms whose type is in the program's
        ' assembly are disposed.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is GetType(MdiPrincipal).Assembly).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs before each test that writes rows, deleting every row earlier runs may have left. The
    ''' first loop targets patients whose code the program chose, and the second targets the PC:97
    ''' codes the tests seed.
    ''' </summary>
    Sub Limpiar()
        ' Each string is "table WHERE column", completed with " IN (...)". Pacientes comes last
        ' because the subquery reads that table; deleting it first would leave the queue and
        ' counter rows with nothing to match.
        For Each t As String In {"tbdsTurnos WHERE trncode", "tbdsHistonum WHERE codpaciente", "tbdsPacientes WHERE pctcod"}
            Entorno.Sql("DELETE FROM dbo." & t & " IN (SELECT pctcod FROM dbo.tbdsPacientes WHERE pctapel LIKE 'PRUEBAPAC%' OR pctced='1804567897')")
        Next
        For Each t As String In {"tbdsPacientes WHERE pctcod", "tbdsHistonum WHERE codpaciente", "tbdsTurnos WHERE trncode",
                                 "tbdsMensajes WHERE msjcode", "tbdsExaGeneral WHERE exacodpaci", "tbdsExaAgv WHERE agvcodpaci",
                                 "tbdsExaAutoref WHERE atrcodpaci", "tbdsExaRxFi WHERE rxfcodpaci", "tbdsExaRxAn WHERE rxacodpaci",
                                 "tbdsExaRxTo WHERE rxtcodpaci", "tbdsExaRxPa WHERE rxpcodpaci", "tbdsExaKerat WHERE kercodpaci",
                                 "tbdsExaLentecon WHERE ktmcodpaci", "tbdsLenteRecL WHERE ltrlcodepa", "tbdsLenteRecA WHERE ltrlacodepa",
                                 "tbdsOrdTrabajo WHERE ordcodcli"}
            ' Worked string: "DELETE FROM dbo.tbdsExaKerat WHERE kercodpaci LIKE 'PC:97%'". Each
            ' table is listed with its own column holding the patient code.
            Entorno.Sql("DELETE FROM dbo." & t & " LIKE 'PC:97%'")
        Next
        ' Agenda rows are matched by company name, which every agenda test starts with PRUEBA.
        Entorno.Sql("DELETE FROM dbo.tbdsAgenda WHERE agdemp LIKE 'PRUEBA%'")
    End Sub

    Sub Paciente(codigo As String, cedula As String, apellido As String, nombre As String)
        ' Mid(codigo, 4) counts from 1, so "PC:97008" gives "97008" for pctid. pctalia is the
        ' surname, a space and the name. The fixed birth date, CASAD@ and FEMENINO are the values
        ' later tests read back.
        Entorno.Sql("INSERT INTO dbo.tbdsPacientes (pctid,pctcod,pctced,pctapel,pctnom,pctalia,pctfena,pctciv,pctgen,pctmail,pctdis,pctciu,pctprov,pctreg," &
                    "pctocp,pctprf,pctdir,pcttela,pcttelc,pctvinc,pctemp,pctregpac,pctestate) VALUES (@a,@b,@c,@d,@e,@f,'1985-07-14','CASAD@','FEMENINO'," &
                    "'-','NINGUNA','PUYO','PASTAZA','ORIENTE','-','NINGUNA','CALLE 1','-','0999999999','-','-',now(),'NUEVO')",
                    Mid(codigo, 4), codigo, cedula, apellido, nombre, apellido & " " & nombre)
    End Sub

    ''' <summary>An exam with every section, as FrmExamen stores it.</summary>
    Sub Examen(codigo As String, historia As String, fecha As Date)
        ' @c is used twice, as exafechisto and exafeant, while @d, the control date exafecha, is
        ' six months after it. The diagnosis is MIOPIA in both eyes, and exaimg starts as
        ' PENDIENTE.
        Entorno.Sql("INSERT INTO dbo.tbdsExaGeneral (exacodpaci,exanumisto,exausr,exafechisto,exaedad,exampc,exaante,exasinto,exasignos,exadiagod,exadiagoi," &
                    "exacieod,exacieoi,exatrata,exaexam,exaviscro,examoti,exatest,exappc,exaoftal,exaobs,exalenod,exalenoi,exalenodl,exalenoil,exatpvis,exaimg," &
                    "exafeant,exatime,exafecha) VALUES (@a,@b,'PRUEBAOPT',@c,'39 AÑOS','CONTROL','-','-','-','MIOPIA','MIOPIA','H52.1','H52.1','-','Normal'," &
                    "'Normal','Normal','Normal','10/12','Normal','-','-','-','-','-','Visión Lejana','PENDIENTE',@c,'SEIS MESES',@d)",
                    codigo, historia, fecha, fecha.AddMonths(6))
        ' These Rx values are what the history tests expect back on screen: -1.25 sphere and axis
        ' "90°" on the right eye, and distance pupillary 62.
        Entorno.Sql("INSERT INTO dbo.tbdsExaRxFi (rxfcodpaci,rxfnumisto,rxfodesf,rxfodcyl,rxfodeje,rxfodav,rxfodavc,rxfoiesf,rxfoicyl,rxfoieje,rxfoiav," &
                    "rxfoiavc,rxfaoav,rxfaoavc,rxfdp,rxfalt,rxfadd,rxfodvalp,rxfodejep,rxfodbasep,rxfoivalp,rxfoiejep,rxfoibasep) VALUES (@a,@b,'-1.25','-0.50'," &
                    "'90°','20/20','-','-1.00','-','-','20/20','-','20/20','-','62','-','-','-','-','-','-','-','-')", codigo, historia)
        ' The remaining section tables get rows with only the code and history number, so every
        ' section of an exam exists for the reports and the merge.
        For Each t As String In {"tbdsExaRxAn (rxacodpaci,rxanumisto", "tbdsExaAgv (agvcodpaci,agvnumisto", "tbdsExaAutoref (atrcodpaci,atrnumisto",
                                 "tbdsExaRxPa (rxpcodpaci,rxpnumisto", "tbdsExaRxTo (rxtcodpaci,rxtnumisto", "tbdsExaKerat (kercodpaci,kernumisto",
                                 "tbdsExaLentecon (ktmcodpaci,ktmnumisto"}
            ' Each string ends inside the column list, so closing it with ") VALUES (@a,@b)"
            ' completes the statement for that table.
            Entorno.Sql("INSERT INTO dbo." & t & ") VALUES (@a,@b)", codigo, historia)
        Next
    End Sub

    ''' <summary>Fills the personal data of a new patient as the user types it (the names and the ID are already in).</summary>
    Sub Datos(f As FrmPacientes)
        ' Together with 856 and 857 this picks the same birth date Paciente stores, so
        ' NewPatientIsRegisteredAndQueued expects the same date in its saved row.
        f.CmbDia.SelectedItem = "14"
        f.CmbMes.SelectedItem = "JULIO"
        ' The year is given as an Integer while the day is a String, so each value has to match
        ' the type of the items in its combo box for the pick to take effect.
        f.CmbAnio.SelectedItem = 1985
        f.TxtCiudad.Text = "PUYO"
        f.CmbEstado.SelectedItem = "CASAD@"
        f.CmbGenero.SelectedItem = "FEMENINO"
        ' The mail is entered in two parts, the name in TxtMail and the domain in CmbMail, and the
        ' saved pctmail joins them.
        f.TxtMail.Text = "ana.vera"
        f.CmbMail.SelectedItem = "@gmail.com"
        f.TxtDircli.Text = "CALLE 1"
        ' Enter after the address and after the mobile number follows how the user types them; the
        ' mobile is expected stored grouped with dashes.
        Entorno.Teclear(f.TxtDircli, ChrW(13))
        f.TxtCelu.Text = "0991234567"
        Entorno.Teclear(f.TxtCelu, ChrW(13))
    End Sub

    ''' <summary>Opens a new exam from the toolbar, signs the optometrist in and loads the patient.</summary>
    Function Examinar(p As MdiPrincipal, codigo As String) As FrmExamen
        ' ToolStripButton4 opens a new FrmExamen, and Single() fails the test if more than one is
        ' already open.
        p.ToolStripButton4.PerformClick()
        Dim x As FrmExamen = p.MdiChildren.OfType(Of FrmExamen)().Single()
        ' The key and its Enter must come before the code. PatientSearchWaitsForTheOptometristsKey
        ' shows BtnBuscar stays disabled until TxtPaciente changes after the key is confirmed.
        x.TxtPass.Text = "opt2024"
        Entorno.Teclear(x.TxtPass, ChrW(13))
        x.TxtPaciente.Text = codigo
        x.BtnBuscar.PerformClick()
        Return x
    End Function

    ''' <summary>Types the anamnesis, final Rx, acuity, keratometry and a first contact-lens trial, each value closed with Enter.</summary>
    Sub Medir(x As FrmExamen)
        ' Each pair is a box and the text typed into it. Boxes left out stay blank and are stored
        ' as "-" (see ExamIsRecordedAndShownInTheHistory).
        For Each par As Tuple(Of TextBox, String) In {Tuple.Create(x.TxtMpc, "VISION BORROSA"), Tuple.Create(x.RxfodEsf, "-1.25"),
                                                      Tuple.Create(x.RxfodCyl, "-0.50"), Tuple.Create(x.RxfodEje, "90"), Tuple.Create(x.RxfodAv, "20/20"),
                                                      Tuple.Create(x.RxfoiEsf, "-1.00"), Tuple.Create(x.RxfoiAv, "20/20"), Tuple.Create(x.AgdOd, "20/40"),
                                                      Tuple.Create(x.AgdOi, "20/30"), Tuple.Create(x.KerodHori, "43.00"), Tuple.Create(x.KerodVerti, "44.00"),
                                                      Tuple.Create(x.TxtKtmpd1d, "-1.25"), Tuple.Create(x.TxtKtmcb1d, "8.6")}
            ' The page holding the box is selected first, so Enter is typed on the visible tab.
            ' First throws if no page holds the box.
            x.tablero.SelectTab(Enumerable.Range(0, x.tablero.TabCount).First(Function(i) x.tablero.TabPages(i).Contains(par.Item1)))
            par.Item1.Text = par.Item2
            Entorno.Teclear(par.Item1, ChrW(13))
        Next
    End Sub

    Function Turno(codigo As String) As String
        ' Only today's queue row is read, so a row left from another day does not count. A patient
        ' with no row today gives no state.
        Return CStr(Entorno.Sql("SELECT trnestado FROM dbo.tbdsTurnos WHERE trncode=@a AND trnfecha=CURRENT_DATE", codigo))
    End Function

    ''' <summary>The index of the first row whose cell holds the text (-1 when none).</summary>
    Function FilaDe(grilla As DataGridView, columna As Integer, texto As String) As Integer
        ' Convert.ToString turns Nothing and DBNull into "", so empty cells compare as empty text
        ' instead of throwing. The comparison after Trim is exact and case-sensitive.
        For Each r As DataGridViewRow In grilla.Rows
            If Convert.ToString(r.Cells(columna).Value).Trim() = texto Then Return r.Index
        Next
        Return -1
    End Function

    ''' <summary>Clicks the button cell (column 0) of a row (CellContentClick).</summary>
    Sub Boton(grilla As DataGridView, fila As Integer)
        ' A row of -1 would otherwise raise the click on a row that does not exist, so the missing
        ' row fails here with a clear assertion.
        Assert.True(fila >= 0)
        ' OnCellContentClick is protected, so reflection calls it with column 0 to raise
        ' CellContentClick as a click on the row's button cell would.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grilla, New Object() {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    ''' <summary>The first row's value of the column whose name ends with the text.</summary>
    Function Columna(tabla As DataTable, final As String) As String
        ' Takes the first column whose name ends with the text, so "numisto" matches exanumisto or
        ' rxfnumisto alike. First throws when no column matches, and a DBNull value makes CStr
        ' throw.
        Return CStr(tabla.Rows(0)(tabla.Columns.Cast(Of DataColumn)().First(Function(c) c.ColumnName.EndsWith(final)).ColumnName)).Trim()
    End Function

    ''' <summary>Each row of the full history as exam=right-eye horizontal keratometry, in the report's order.</summary>
    Function Queratometrias(tabla As DataTable) As String
        ' Worked result for two rows: "HS:0002=44.50|HS:0001=43.00". Both values are trimmed, so
        ' padded database text still compares equal.
        Return String.Join("|", tabla.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("exanumisto")).Trim() & "=" & CStr(r("kerodhori")).Trim()))
    End Function

    ''' <summary>The tables a report window of the program showed (its viewer's grids), by the window's name.</summary>
    Function Reporte(nombre As String) As List(Of DataTable)
        ' Reads the non-public My.MyProject.Forms property of the program's assembly, which holds
        ' the default form instances by name. This lets the test reach the report window the
        ' program used, without a reference to it.
        Dim formas As Object = GetType(MdiPrincipal).Assembly.GetType("Zenveza.Look.My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        ' The window is fetched by the property named after its type, such as rptiHistoria, so the
        ' name must match exactly or GetProperty returns Nothing.
        Dim ventana As Form = formas.GetType().GetProperty(nombre).GetValue(formas)
        Dim tablas As New List(Of DataTable)
        ' An explicit stack walks every nested control to any depth. Each child is pushed, so
        ' grids inside panels or tab pages are found too.
        Dim pila As New Stack(Of Control)({ventana})
        While pila.Count > 0
            For Each c As Control In pila.Pop().Controls
                ' Only grids bound directly to a DataTable are collected. The list follows stack
                ' order, so callers count or use Single() rather than rely on the position of a
                ' table.
                If TypeOf c Is DataGridView AndAlso TypeOf DirectCast(c, DataGridView).DataSource Is DataTable Then tablas.Add(DirectCast(c, DataGridView).DataSource)
                pila.Push(c)
            Next
        End While
        Return tablas
    End Function
End Module
