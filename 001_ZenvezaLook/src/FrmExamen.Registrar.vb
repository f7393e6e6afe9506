' Saves one eye exam for the patient in TxtPaciente as a chain of SQL Server commands on the
' shared connection mainframe, all run from this single click handler. Control passes from the
' diagnosis check to reading the patient's row in tbdsHistonum, then to filling blank boxes,
' raising the history counter, and calling a series of stored procedures. Those procedures are the
' general exam, the lens and addition codes for each eye, and then one procedure per measurement
' section. The placeholders ("-", "Normal", "10/12", "0" or "0°") are written back into the form
' controls, and each procedure later reads its values from those controls. The command, reader and
' counter variables are shared between steps and rebuilt before each use. Wikonex is called before
' the first command, and Wikclose from Catch and Finally.
Imports System.Data.SqlClient

Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the whole exam in a fixed order. It reads the patient's history counter, fills blank
    ''' fields, raises the counter, then calls sp_exageneral, the lens and addition procedures, and
    ''' the remaining section procedures one after another. Each call commits separately.
    ''' </summary>
    Private Sub BtnRegistrar_Click(sender As Object, e As EventArgs) Handles BtnRegistrar.Click
        ' The button is disabled first so a second click cannot start another save of the same
        ' exam. Only a failed save enables it again, so the save can be retried.
        BtnRegistrar.Enabled = False
        ' Saving goes ahead only when the diagnosis box is checked. Otherwise Nodiagnostico is
        ' called and the handler returns before Wikonex and outside the Try, so no Finally runs
        ' on this path.
        If ChkDiagnos.Checked = False Then
            ' Nodiagnostico is the only work done when the box is unchecked. Nothing in this
            ' handler re-enables BtnRegistrar afterwards. grpdats and tablero keep whatever state
            ' they had, because they are disabled only in the Else branch.
            Call Nodiagnostico()
            Exit Sub
        Else
            ' Both stay disabled while the exam is saved. The return for an empty TxtProxima
            ' re-enables tablero, and a failed save re-enables both.
            grpdats.Enabled = False
            tablero.Enabled = False
            Try
                ' Every command below is built on mainframe, so this call comes before the first
                ' SqlCommand. Wikclose is its counterpart, called from both Catch and Finally.
                Call Wikonex()
                ' numhistory is shared with the rest of the class, so it is reset before being set
                ' from the database. If the read below throws, it keeps this zero, and nothing on
                ' the Catch path uses it.
                numhistory = 0
                ' The query matches on the trimmed patient code, so spaces typed around the code
                ' in TxtPaciente do not prevent a match. Only the first row the reader returns is
                ' used.
                texthistory = "SELECT * FROM dbo.tbdsHistonum WHERE codpaciente=@codpaciente"
                ' cmdhistory is reused for the SELECT and then the UPDATE. Clearing it and
                ' building a new SqlCommand each time gives every statement a fresh parameter
                ' list, instead of adding a second @codpaciente to the old one.
                cmdhistory = Nothing
                cmdhistory = New SqlCommand(texthistory, mainframe)
                cmdhistory.Parameters.AddWithValue("@codpaciente", TxtPaciente.Text.Trim)
                lectorhistory = cmdhistory.ExecuteReader
                ' The Boolean that Read returns is not checked. If the patient has no row in
                ' tbdsHistonum, reading numhistoria on the next line throws and Catch shows the
                ' message. Nothing has been written at that point, because the UPDATE runs only
                ' much later.
                lectorhistory.Read()
                ' The next history number is the stored one plus one: a stored 7 gives 8. The
                ' value is written back only to tbdsHistonum. It is not passed to any of the exam
                ' procedures below.
                numhistory = lectorhistory("numhistoria") + 1
                ' The reader is closed before another command runs on the same connection.
                ' SqlClient refuses a second command while a reader is open on that connection
                ' unless multiple active result sets are enabled.
                lectorhistory.Close()
                ' The UPDATE is only prepared here. It runs at the ExecuteNonQuery in the Else
                ' branch, after the blank boxes have been filled and TxtProxima has been checked.
                texthistory = "UPDATE dbo.tbdsHistonum SET numhistoria=@numhistoria WHERE codpaciente=@codpaciente"
                cmdhistory = Nothing
                cmdhistory = New SqlCommand(texthistory, mainframe)
                cmdhistory.Parameters.AddWithValue("@numhistoria", numhistory)
                ' The same trimmed patient code is bound again, so the UPDATE targets the row that
                ' was just read and raises it to numhistory.
                cmdhistory.Parameters.AddWithValue("@codpaciente", TxtPaciente.Text.Trim)
                ' The counter is committed on its own, before any exam data, but only once the
                ' check on TxtProxima below has passed. There is no transaction in this method, so
                ' each ExecuteNonQuery commits separately. If a later step fails, the number stays
                ' raised and any rows already written remain.

                If TxtMpc.Text.Trim Is String.Empty Then
                    ' Trim turns a box holding only spaces into the empty string, so such a box
                    ' counts as blank too. The placeholder goes into the control itself, so the
                    ' form shows it, and the Text.Trim calls that build the procedure parameters
                    ' later read it.
                    TxtMpc.Text = "-"
                End If
                If TxtAnte.Text.Trim Is String.Empty Then
                    TxtAnte.Text = "-"
                End If
                If TxtSinto.Text.Trim Is String.Empty Then
                    TxtSinto.Text = "-"
                End If
                If TxtSignos.Text.Trim Is String.Empty Then
                    TxtSignos.Text = "-"
                End If
                ' Finding boxes such as TxtExamen, TxtOftal, TxtMotil, TxtVisioncro and TxtTest
                ' default to "Normal" rather than "-". A finding left empty is therefore stored as
                ' the text "Normal".
                If TxtExamen.Text.Trim Is String.Empty Then
                    TxtExamen.Text = "Normal"
                End If
                If TxtOftal.Text.Trim Is String.Empty Then
                    TxtOftal.Text = "Normal"
                End If
                If TxtMotil.Text.Trim Is String.Empty Then
                    TxtMotil.Text = "Normal"
                End If
                ' TxtPpc is the one box here that falls back to a fixed reading, "10/12", instead
                ' of a dash or "Normal".
                If TxtPpc.Text.Trim Is String.Empty Then
                    TxtPpc.Text = "10/12"
                End If
                If TxtVisioncro.Text.Trim Is String.Empty Then
                    TxtVisioncro.Text = "Normal"
                End If
                If TxtTest.Text.Trim Is String.Empty Then
                    TxtTest.Text = "Normal"
                End If
                If TxtTrata.Text.Trim Is String.Empty Then
                    TxtTrata.Text = "-"
                End If
                If TxtObser.Text.Trim Is String.Empty Then
                    TxtObser.Text = "-"
                End If
                ' tipmedi is a field, not a control, so its placeholder is not shown on the form.
                ' If it is Nothing, Trim throws, and the save stops in Catch before the counter
                ' is raised.
                If tipmedi.Trim Is String.Empty Then
                    tipmedi = "-"
                End If
                ' TxtLder and TxtLizq are sent only as @exalenod and @exalenoi. TxtLdadd and
                ' TxtLiadd go to sp_exageneral and also drive the addition loops after it.
                If TxtLder.Text.Trim Is String.Empty Then
                    TxtLder.Text = "-"
                End If
                If TxtLizq.Text.Trim Is String.Empty Then
                    TxtLizq.Text = "-"
                End If
                ' For TxtLdadd and TxtLiadd the dash does more than fill the box. The addition
                ' blocks compare the text with "-" and skip that eye entirely, so a blank box
                ' means no sp_adicom call for that side.
                If TxtLdadd.Text.Trim Is String.Empty Then
                    TxtLdadd.Text = "-"
                End If
                If TxtLiadd.Text.Trim Is String.Empty Then
                    TxtLiadd.Text = "-"
                End If
                ' For TxtLdcod and TxtLicod the dash is likewise the "no code" marker. The lens
                ' blocks after sp_exageneral skip sp_lenterecom for an eye whose box holds "-", so
                ' a blank code box stores no lens row for that eye.
                If TxtLdcod.Text.Trim Is String.Empty Then
                    TxtLdcod.Text = "-"
                End If
                If TxtLicod.Text.Trim Is String.Empty Then
                    TxtLicod.Text = "-"
                End If

                ' This check comes after the placeholders were written but before the counter
                ' UPDATE. Leaving here keeps the filled-in fields and the history number as they
                ' were, and stores no exam row. Exit Sub inside Try still runs the Finally block.
                ' On this path the method re-enables only tablero; grpdats and the save button
                ' stay disabled.
                If TxtProxima.Text.Trim Is String.Empty Then
                    Blanco()
                    tablero.Enabled = True
                    Exit Sub
                Else
                    ' The counter UPDATE prepared earlier is the first write of the whole save.
                    ' Any later failure leaves the raised number in tbdsHistonum without a full
                    ' exam behind it. That includes TxtProxima text that CDate cannot read, or
                    ' opcionimg or opcitime being Nothing.
                    cmdhistory.ExecuteNonQuery()
                    cmdexamen = Nothing
                    ' cmdexamen is the single command variable for every stored procedure call in
                    ' this handler. It is cleared and recreated before each call, so each
                    ' procedure receives only its own parameters.
                    cmdexamen = New SqlCommand("sp_exageneral", mainframe)
                    ' With CommandType.StoredProcedure the command text is the procedure name and
                    ' parameters are bound by name. Their order in the With block therefore does
                    ' not matter, but each name must match one the procedure declares.
                    cmdexamen.CommandType = CommandType.StoredProcedure
                    With cmdexamen.Parameters
                        .AddWithValue("@exacodpaci", TxtPaciente.Text.Trim)
                        ' The history number stored with the exam, and with every lens, addition
                        ' and section row below, is whatever text TxtHistoria holds. This handler
                        ' never compares it with numhistory.
                        .AddWithValue("@exanumisto", TxtHistoria.Text.Trim)
                        .AddWithValue("@exausr", LblUsuario.Text.Trim)
                        ' @exafechisto takes the local date and time at the moment the parameters
                        ' are built. @exafeant takes the date picked in DtpFecha.
                        .AddWithValue("@exafechisto", Now)
                        ' TxtEdad, TxtDiagod, TxtDiagoi and the two CIE labels get no placeholder
                        ' above. They are sent exactly as they are after Trim, an empty string
                        ' included.
                        .AddWithValue("@exaedad", TxtEdad.Text.Trim)
                        .AddWithValue("@exampc", TxtMpc.Text.Trim)
                        .AddWithValue("@exaante", TxtAnte.Text.Trim)
                        .AddWithValue("@exasinto", TxtSinto.Text.Trim)
                        .AddWithValue("@exasignos", TxtSignos.Text.Trim)
                        .AddWithValue("@exadiagod", TxtDiagod.Text.Trim)
                        .AddWithValue("@exadiagoi", TxtDiagoi.Text.Trim)
                        .AddWithValue("@exacieod", LblCieOd.Text.Trim)
                        .AddWithValue("@exacieoi", LblCieOi.Text.Trim)
                        .AddWithValue("@exatrata", TxtTrata.Text.Trim)
                        .AddWithValue("@exaexam", TxtExamen.Text.Trim)
                        .AddWithValue("@exaviscro", TxtVisioncro.Text.Trim)
                        .AddWithValue("@examoti", TxtMotil.Text.Trim)
                        .AddWithValue("@exatest", TxtTest.Text.Trim)
                        .AddWithValue("@exappc", TxtPpc.Text.Trim)
                        .AddWithValue("@exaoftal", TxtOftal.Text.Trim)
                        .AddWithValue("@exaobs", TxtObser.Text.Trim)
                        .AddWithValue("@exalenod", TxtLder.Text.Trim)
                        .AddWithValue("@exalenoi", TxtLizq.Text.Trim)
                        .AddWithValue("@exalenodl", TxtLdadd.Text.Trim)
                        .AddWithValue("@exalenoil", TxtLiadd.Text.Trim)
                        ' tipmedi, opcionimg and opcitime are shared string variables rather than
                        ' controls. tipmedi got a placeholder above, but opcionimg and opcitime
                        ' did not. If either of those two is Nothing, Trim throws here, after the
                        ' counter UPDATE has already committed.
                        .AddWithValue("@exatpvis", tipmedi.Trim)
                        .AddWithValue("@exaimg", opcionimg.Trim)
                        ' DtpFecha.Value goes out as a DateTime taken straight from the picker.
                        ' @exafecha on the next parameter is converted from text, and the two
                        ' dates are not compared with each other.
                        .AddWithValue("@exafeant", DtpFecha.Value)
                        .AddWithValue("@exatime", opcitime.Trim)
                        ' CDate parses the trimmed TxtProxima text using the current culture's
                        ' date rules. Text that is not a date throws InvalidCastException here,
                        ' before sp_exageneral runs but after the counter was raised.
                        .AddWithValue("@exafecha", CDate(TxtProxima.Text.Trim))
                    End With
                    ' The general exam row is written before any lens, addition or section row. If
                    ' a later call fails, this row stays in the database with only the sections
                    ' that were sent before the failure.
                    cmdexamen.ExecuteNonQuery()
                End If

                ' One sp_lenterecom call is made for each eye that has a code, so there can be
                ' zero, one or two calls. The vision type comes from tipmedi, which is never empty
                ' here because it was given "-" above.
                If TxtLdcod.Text.Trim <> "-" Then
                    cmdexamen = Nothing
                    cmdexamen = New SqlCommand("sp_lenterecom", mainframe)
                    cmdexamen.CommandType = CommandType.StoredProcedure
                    With cmdexamen.Parameters
                        .AddWithValue("@ltrlcodepa", TxtPaciente.Text.Trim)
                        .AddWithValue("@ltrlnhisto", TxtHistoria.Text.Trim)
                        .AddWithValue("@ltrlvista", tipmedi.Trim)
                        ' The eye is passed as fixed text, so every lens row written by this
                        ' handler carries either "Derecho" or "Izquierdo".
                        .AddWithValue("@ltrlojo", "Derecho")
                        .AddWithValue("@ltrlcode", TxtLdcod.Text.Trim)
                    End With
                    cmdexamen.ExecuteNonQuery()
                End If

                ' This is the same call for the left eye, using TxtLicod. It runs independently of
                ' the right-eye block above.
                If TxtLicod.Text.Trim <> "-" Then
                    cmdexamen = Nothing
                    cmdexamen = New SqlCommand("sp_lenterecom", mainframe)
                    cmdexamen.CommandType = CommandType.StoredProcedure
                    With cmdexamen.Parameters
                        .AddWithValue("@ltrlcodepa", TxtPaciente.Text.Trim)
                        .AddWithValue("@ltrlnhisto", TxtHistoria.Text.Trim)
                        .AddWithValue("@ltrlvista", tipmedi.Trim)
                        .AddWithValue("@ltrlojo", "Izquierdo")
                        .AddWithValue("@ltrlcode", TxtLicod.Text.Trim)
                    End With
                    cmdexamen.ExecuteNonQuery()
                End If

                ' The addition text is split into codes of up to four characters. The first four
                ' characters form one code, and each "*" starts another code from the characters
                ' after it. For example, "AB12*CD34" has length 9, so the loop runs 1 to 8. At
                ' nuad = 4 it sends "AB12", and at nuad = 5 it finds "*" and sends "CD34", giving
                ' two sp_adicom calls for the right eye.
                If TxtLdadd.Text.Trim <> "-" Then
                    ' capaddrec is shared with the left-eye loop below. It is cleared before each
                    ' loop and overwritten before every call.
                    capaddrec = String.Empty
                    ' The loop stops one short of the last character. Text of four characters or
                    ' fewer never reaches nuad = 4, so "AB12" alone sends nothing, while "AB123"
                    ' sends "AB12". A "*" in the last position is never examined, so it produces
                    ' no call.
                    For nuad As Integer = 1 To Len(TxtLdadd.Text.Trim) - 1 Step 1
                        ' This branch fires once per loop, for the leading code, and runs before
                        ' the asterisk test for the same position. For example, with "ABC*DEFG" it
                        ' sends "ABC*", and then at the same nuad the asterisk branch sends
                        ' "DEFG".
                        If nuad = 4 Then
                            capaddrec = Mid(TxtLdadd.Text.Trim, 1, 4)
                            cmdexamen = Nothing
                            cmdexamen = New SqlCommand("sp_adicom", mainframe)
                            cmdexamen.CommandType = CommandType.StoredProcedure
                            With cmdexamen.Parameters
                                .AddWithValue("@ltrlacodepa", TxtPaciente.Text.Trim)
                                .AddWithValue("@ltrlanhisto", TxtHistoria.Text.Trim)
                                .AddWithValue("@ltrlavista", tipmedi.Trim)
                                .AddWithValue("@ltrlaojo", "Derecho")
                                ' Trim on the code removes spaces that fall inside the
                                ' four-character window. In "AB1 *CD34" the leading code is sent
                                ' as "AB1".
                                .AddWithValue("@ltrlacode", capaddrec.Trim)
                            End With
                            cmdexamen.ExecuteNonQuery()
                        End If
                        ' Mid reads the single character at nuad. The text is therefore scanned
                        ' left to right, and each asterisk produces one call, in the order the
                        ' asterisks appear.
                        If Mid(TxtLdadd.Text.Trim, nuad, 1) = "*" Then
                            ' Mid takes up to four characters after the asterisk and returns fewer
                            ' if the text ends first. Because nuad is at most Len - 1, the start
                            ' always lies inside the text. A code shorter than four characters can
                            ' pick up the next "*". For example, "AB12*C*DE" sends "AB12", then
                            ' "C*DE", then "DE".
                            capaddrec = Mid(TxtLdadd.Text.Trim, nuad + 1, 4)
                            cmdexamen = Nothing
                            cmdexamen = New SqlCommand("sp_adicom", mainframe)
                            cmdexamen.CommandType = CommandType.StoredProcedure
                            With cmdexamen.Parameters
                                .AddWithValue("@ltrlacodepa", TxtPaciente.Text.Trim)
                                .AddWithValue("@ltrlanhisto", TxtHistoria.Text.Trim)
                                .AddWithValue("@ltrlavista", tipmedi.Trim)
                                .AddWithValue("@ltrlaojo", "Derecho")
                                .AddWithValue("@ltrlacode", capaddrec.Trim)
                            End With
                            cmdexamen.ExecuteNonQuery()
                        End If
                    Next
                End If

                ' The left-eye loop repeats the right-eye parsing on TxtLiadd with "Izquierdo" as
                ' the eye. The same length, position-four and asterisk rules apply, and capaddrec
                ' is reset first.
                If TxtLiadd.Text.Trim <> "-" Then
                    capaddrec = String.Empty
                    For nuai As Integer = 1 To Len(TxtLiadd.Text.Trim) - 1 Step 1
                        If nuai = 4 Then
                            capaddrec = Mid(TxtLiadd.Text.Trim, 1, 4)
                            cmdexamen = Nothing
                            cmdexamen = New SqlCommand("sp_adicom", mainframe)
                            cmdexamen.CommandType = CommandType.StoredProcedure
                            With cmdexamen.Parameters
                                .AddWithValue("@ltrlacodepa", TxtPaciente.Text.Trim)
                                .AddWithValue("@ltrlanhisto", TxtHistoria.Text.Trim)
                                .AddWithValue("@ltrlavista", tipmedi.Trim)
                                .AddWithValue("@ltrlaojo", "Izquierdo")
                                .AddWithValue("@ltrlacode", capaddrec.Trim)
                            End With
                            cmdexamen.ExecuteNonQuery()
                        End If
                        If Mid(TxtLiadd.Text.Trim, nuai, 1) = "*" Then
                            capaddrec = Mid(TxtLiadd.Text.Trim, nuai + 1, 4)
                            cmdexamen = Nothing
                            cmdexamen = New SqlCommand("sp_adicom", mainframe)
                            cmdexamen.CommandType = CommandType.StoredProcedure
                            With cmdexamen.Parameters
                                .AddWithValue("@ltrlacodepa", TxtPaciente.Text.Trim)
                                .AddWithValue("@ltrlanhisto", TxtHistoria.Text.Trim)
                                .AddWithValue("@ltrlavista", tipmedi.Trim)
                                .AddWithValue("@ltrlaojo", "Izquierdo")
                                .AddWithValue("@ltrlacode", capaddrec.Trim)
                            End With
                            cmdexamen.ExecuteNonQuery()
                        End If
                    Next
                End If

                ' The four Agd boxes get their placeholders only now, after the general, lens and
                ' addition rows were written. A failure before this point leaves them as the user
                ' typed them.
                If AgdOd.Text.Trim Is String.Empty Then
                    AgdOd.Text = "-"
                End If
                If AgdOi.Text.Trim Is String.Empty Then
                    AgdOi.Text = "-"
                End If
                If AgdOdc.Text.Trim Is String.Empty Then
                    AgdOdc.Text = "-"
                End If
                If AgdOic.Text.Trim Is String.Empty Then
                    AgdOic.Text = "-"
                End If

                ' From here on each section follows the same pattern: fill its blank boxes,
                ' rebuild cmdexamen for that section's procedure, send every box trimmed, and run
                ' it. The order is sp_exaagv, sp_exaautoref, sp_exarxfi, sp_exarxan, sp_exarxto,
                ' sp_exarxpa, sp_exakerat and sp_exalentecon, and each commits as it runs.
                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exaagv", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@agvcodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@agvnumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@agvod", AgdOd.Text.Trim)
                    .AddWithValue("@agvoi", AgdOi.Text.Trim)
                    .AddWithValue("@agvodc", AgdOdc.Text.Trim)
                    .AddWithValue("@agvoic", AgdOic.Text.Trim)
                End With
                ' sp_exaagv is called on every save that gets this far, even when all four boxes
                ' were blank and now hold "-". Unlike the lens and addition steps, a dash here
                ' does not skip the call, and the same holds for every section below.
                cmdexamen.ExecuteNonQuery()

                If AutodEsf.Text.Trim Is String.Empty Then
                    AutodEsf.Text = "-"
                End If
                If AutoiEsf.Text.Trim Is String.Empty Then
                    AutoiEsf.Text = "-"
                End If
                If AutodCyl.Text.Trim Is String.Empty Then
                    AutodCyl.Text = "-"
                End If
                If AutoiCyl.Text.Trim Is String.Empty Then
                    AutoiCyl.Text = "-"
                End If
                ' The boxes whose names end in Eje default to "0°" with the degree sign, so the
                ' stored text is "0°" rather than a bare number or a dash.
                If AutodEje.Text.Trim Is String.Empty Then
                    AutodEje.Text = "0°"
                End If
                If AutoiEje.Text.Trim Is String.Empty Then
                    AutoiEje.Text = "0°"
                End If
                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exaautoref", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@atrcodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@atrnumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@atrodesf", AutodEsf.Text.Trim)
                    .AddWithValue("@atrodcyl", AutodCyl.Text.Trim)
                    .AddWithValue("@atrodeje", AutodEje.Text.Trim)
                    .AddWithValue("@atroiesf", AutoiEsf.Text.Trim)
                    .AddWithValue("@atroicyl", AutoiCyl.Text.Trim)
                    .AddWithValue("@atroieje", AutoiEje.Text.Trim)
                End With
                cmdexamen.ExecuteNonQuery()

                If RxfodEsf.Text.Trim Is String.Empty Then
                    RxfodEsf.Text = "-"
                End If
                If RxfoiEsf.Text.Trim Is String.Empty Then
                    RxfoiEsf.Text = "-"
                End If
                If RxfodCyl.Text.Trim Is String.Empty Then
                    RxfodCyl.Text = "-"
                End If
                If RxfoiCyl.Text.Trim Is String.Empty Then
                    RxfoiCyl.Text = "-"
                End If
                If RxfodEje.Text.Trim Is String.Empty Then
                    RxfodEje.Text = "0°"
                End If
                If RxfoiEje.Text.Trim Is String.Empty Then
                    RxfoiEje.Text = "0°"
                End If
                If RxfodAv.Text.Trim Is String.Empty Then
                    RxfodAv.Text = "-"
                End If
                If RxfodAvc.Text.Trim Is String.Empty Then
                    RxfodAvc.Text = "-"
                End If
                If RxfoiAv.Text.Trim Is String.Empty Then
                    RxfoiAv.Text = "-"
                End If
                If RxfoiAvc.Text.Trim Is String.Empty Then
                    RxfoiAvc.Text = "-"
                End If
                If RxfaoAv.Text.Trim Is String.Empty Then
                    RxfaoAv.Text = "-"
                End If
                If RxfaoAvc.Text.Trim Is String.Empty Then
                    RxfaoAvc.Text = "-"
                End If
                If RxfDp.Text.Trim Is String.Empty Then
                    RxfDp.Text = "-"
                End If
                If RxfAlt.Text.Trim Is String.Empty Then
                    RxfAlt.Text = "-"
                End If
                If RxfAdd.Text.Trim Is String.Empty Then
                    RxfAdd.Text = "-"
                End If
                ' In this block the Valp boxes default to "0" and the Ejep boxes to "0°". The
                ' Basep boxes fall back to "-" like the rest.
                If RxfodValp.Text.Trim Is String.Empty Then
                    RxfodValp.Text = "0"
                End If
                If RxfodEjep.Text.Trim Is String.Empty Then
                    RxfodEjep.Text = "0°"
                End If
                If RxfodBasep.Text.Trim Is String.Empty Then
                    RxfodBasep.Text = "-"
                End If
                If RxfoiValp.Text.Trim Is String.Empty Then
                    RxfoiValp.Text = "0"
                End If
                If RxfoiEjep.Text.Trim Is String.Empty Then
                    RxfoiEjep.Text = "0°"
                End If
                If RxfoiBasep.Text.Trim Is String.Empty Then
                    RxfoiBasep.Text = "-"
                End If

                ' RxfaoAv and RxfaoAvc were given placeholders above, so @rxfaoav and @rxfaoavc
                ' never reach sp_exarxfi as empty strings.
                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exarxfi", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@rxfcodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@rxfnumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@rxfodesf", RxfodEsf.Text.Trim)
                    .AddWithValue("@rxfodcyl", RxfodCyl.Text.Trim)
                    .AddWithValue("@rxfodeje", RxfodEje.Text.Trim)
                    .AddWithValue("@rxfodav", RxfodAv.Text.Trim)
                    .AddWithValue("@rxfodavc", RxfodAvc.Text.Trim)
                    .AddWithValue("@rxfoiesf", RxfoiEsf.Text.Trim)
                    .AddWithValue("@rxfoicyl", RxfoiCyl.Text.Trim)
                    .AddWithValue("@rxfoieje", RxfoiEje.Text.Trim)
                    .AddWithValue("@rxfoiav", RxfoiAv.Text.Trim)
                    .AddWithValue("@rxfoiavc", RxfoiAvc.Text.Trim)
                    .AddWithValue("@rxfaoav", RxfaoAv.Text.Trim)
                    .AddWithValue("@rxfaoavc", RxfaoAvc.Text.Trim)
                    .AddWithValue("@rxfdp", RxfDp.Text.Trim)
                    .AddWithValue("@rxfalt", RxfAlt.Text.Trim)
                    .AddWithValue("@rxfadd", RxfAdd.Text.Trim)
                    .AddWithValue("@rxfodvalp", RxfodValp.Text.Trim)
                    .AddWithValue("@rxfodejep", RxfodEjep.Text.Trim)
                    .AddWithValue("@rxfodbasep", RxfodBasep.Text.Trim)
                    .AddWithValue("@rxfoivalp", RxfoiValp.Text.Trim)
                    .AddWithValue("@rxfoiejep", RxfoiEjep.Text.Trim)
                    .AddWithValue("@rxfoibasep", RxfoiBasep.Text.Trim)
                End With
                cmdexamen.ExecuteNonQuery()

                If RxaodEsf.Text.Trim Is String.Empty Then
                    RxaodEsf.Text = "-"
                End If
                If RxaoiEsf.Text.Trim Is String.Empty Then
                    RxaoiEsf.Text = "-"
                End If
                If RxaodCyl.Text.Trim Is String.Empty Then
                    RxaodCyl.Text = "-"
                End If
                If RxaoiCyl.Text.Trim Is String.Empty Then
                    RxaoiCyl.Text = "-"
                End If
                If RxaodEje.Text.Trim Is String.Empty Then
                    RxaodEje.Text = "0°"
                End If
                If RxaoiEje.Text.Trim Is String.Empty Then
                    RxaoiEje.Text = "0°"
                End If
                If RxaodAv.Text.Trim Is String.Empty Then
                    RxaodAv.Text = "-"
                End If
                If RxaodAvc.Text.Trim Is String.Empty Then
                    RxaodAvc.Text = "-"
                End If
                If RxaoiAv.Text.Trim Is String.Empty Then
                    RxaoiAv.Text = "-"
                End If
                If RxaoiAvc.Text.Trim Is String.Empty Then
                    RxaoiAvc.Text = "-"
                End If
                If RxaaoAv.Text.Trim Is String.Empty Then
                    RxaaoAv.Text = "-"
                End If
                If RxaaoAvc.Text.Trim Is String.Empty Then
                    RxaaoAvc.Text = "-"
                End If
                If RxaDp.Text.Trim Is String.Empty Then
                    RxaDp.Text = "-"
                End If
                If RxaAlt.Text.Trim Is String.Empty Then
                    RxaAlt.Text = "-"
                End If
                If RxaAdd.Text.Trim Is String.Empty Then
                    RxaAdd.Text = "-"
                End If
                ' RxaObs is the one box this block has beyond the Rxf block. It is sent as
                ' @rxaobs.
                If RxaObs.Text.Trim Is String.Empty Then
                    RxaObs.Text = "-"
                End If
                If RxaodValp.Text.Trim Is String.Empty Then
                    RxaodValp.Text = "0"
                End If
                If RxaodEjep.Text.Trim Is String.Empty Then
                    RxaodEjep.Text = "0°"
                End If
                If RxaodBasep.Text.Trim Is String.Empty Then
                    RxaodBasep.Text = "-"
                End If
                If RxaoiValp.Text.Trim Is String.Empty Then
                    RxaoiValp.Text = "0"
                End If
                If RxaoiEjep.Text.Trim Is String.Empty Then
                    RxaoiEjep.Text = "0°"
                End If
                If RxaoiBasep.Text.Trim Is String.Empty Then
                    RxaoiBasep.Text = "-"
                End If

                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exarxan", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@rxacodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@rxanumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@rxaodesf", RxaodEsf.Text.Trim)
                    .AddWithValue("@rxaodcyl", RxaodCyl.Text.Trim)
                    .AddWithValue("@rxaodeje", RxaodEje.Text.Trim)
                    .AddWithValue("@rxaodav", RxaodAv.Text.Trim)
                    .AddWithValue("@rxaodavc", RxaodAvc.Text.Trim)
                    .AddWithValue("@rxaoiesf", RxaoiEsf.Text.Trim)
                    .AddWithValue("@rxaoicyl", RxaoiCyl.Text.Trim)
                    .AddWithValue("@rxaoieje", RxaoiEje.Text.Trim)
                    .AddWithValue("@rxaoiav", RxaoiAv.Text.Trim)
                    .AddWithValue("@rxaoiavc", RxaoiAvc.Text.Trim)
                    .AddWithValue("@rxaaoav", RxaaoAv.Text.Trim)
                    .AddWithValue("@rxaaoavc", RxaaoAvc.Text.Trim)
                    .AddWithValue("@rxadp", RxaDp.Text.Trim)
                    .AddWithValue("@rxaalt", RxaAlt.Text.Trim)
                    .AddWithValue("@rxaadd", RxaAdd.Text.Trim)
                    .AddWithValue("@rxaobs", RxaObs.Text.Trim)
                    .AddWithValue("@rxaodvalp", RxaodValp.Text.Trim)
                    .AddWithValue("@rxaodejep", RxaodEjep.Text.Trim)
                    .AddWithValue("@rxaodbasep", RxaodBasep.Text.Trim)
                    .AddWithValue("@rxaoivalp", RxaoiValp.Text.Trim)
                    .AddWithValue("@rxaoiejep", RxaoiEjep.Text.Trim)
                    .AddWithValue("@rxaoibasep", RxaoiBasep.Text.Trim)
                End With
                cmdexamen.ExecuteNonQuery()

                If RxtodEsf.Text.Trim Is String.Empty Then
                    RxtodEsf.Text = "-"
                End If
                If RxtoiEsf.Text.Trim Is String.Empty Then
                    RxtoiEsf.Text = "-"
                End If
                If RxtodCyl.Text.Trim Is String.Empty Then
                    RxtodCyl.Text = "-"
                End If
                If RxtoiCyl.Text.Trim Is String.Empty Then
                    RxtoiCyl.Text = "-"
                End If
                If RxtodEje.Text.Trim Is String.Empty Then
                    RxtodEje.Text = "0°"
                End If
                If RxtoiEje.Text.Trim Is String.Empty Then
                    RxtoiEje.Text = "0°"
                End If
                If RxtodAv.Text.Trim Is String.Empty Then
                    RxtodAv.Text = "-"
                End If
                If RxtodAvc.Text.Trim Is String.Empty Then
                    RxtodAvc.Text = "-"
                End If
                If RxtoiAv.Text.Trim Is String.Empty Then
                    RxtoiAv.Text = "-"
                End If
                If RxtoiAvc.Text.Trim Is String.Empty Then
                    RxtoiAvc.Text = "-"
                End If
                If RxtDp.Text.Trim Is String.Empty Then
                    RxtDp.Text = "-"
                End If
                If RxtAlt.Text.Trim Is String.Empty Then
                    RxtAlt.Text = "-"
                End If
                If RxtAdd.Text.Trim Is String.Empty Then
                    RxtAdd.Text = "-"
                End If

                ' This block fills no Valp, Ejep or Basep boxes, and no sp_exarxto parameter
                ' exists for them.
                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exarxto", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@rxtcodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@rxtnumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@rxtodesf", RxtodEsf.Text.Trim)
                    .AddWithValue("@rxtodcyl", RxtodCyl.Text.Trim)
                    .AddWithValue("@rxtodeje", RxtodEje.Text.Trim)
                    .AddWithValue("@rxtodav", RxtodAv.Text.Trim)
                    .AddWithValue("@rxtodavc", RxtodAvc.Text.Trim)
                    .AddWithValue("@rxtoiesf", RxtoiEsf.Text.Trim)
                    .AddWithValue("@rxtoicyl", RxtoiCyl.Text.Trim)
                    .AddWithValue("@rxtoieje", RxtoiEje.Text.Trim)
                    .AddWithValue("@rxtoiav", RxtoiAv.Text.Trim)
                    .AddWithValue("@rxtoiavc", RxtoiAvc.Text.Trim)
                    ' RxtaoAv and RxtaoAvc get no placeholder in the block above. They reach
                    ' sp_exarxto exactly as typed, an empty string included.
                    .AddWithValue("@rxtaoav", RxtaoAv.Text.Trim)
                    .AddWithValue("@rxtaoavc", RxtaoAvc.Text.Trim)
                    .AddWithValue("@rxtdp", RxtDp.Text.Trim)
                    .AddWithValue("@rxtalt", RxtAlt.Text.Trim)
                    .AddWithValue("@rxtadd", RxtAdd.Text.Trim)
                End With
                cmdexamen.ExecuteNonQuery()

                If RxpodEsf.Text.Trim Is String.Empty Then
                    RxpodEsf.Text = "-"
                End If
                If RxpoiEsf.Text.Trim Is String.Empty Then
                    RxpoiEsf.Text = "-"
                End If
                If RxpodCyl.Text.Trim Is String.Empty Then
                    RxpodCyl.Text = "-"
                End If
                If RxpoiCyl.Text.Trim Is String.Empty Then
                    RxpoiCyl.Text = "-"
                End If
                If RxpodEje.Text.Trim Is String.Empty Then
                    RxpodEje.Text = "0°"
                End If
                If RxpoiEje.Text.Trim Is String.Empty Then
                    RxpoiEje.Text = "0°"
                End If
                If RxpodAv.Text.Trim Is String.Empty Then
                    RxpodAv.Text = "-"
                End If
                If RxpodAvc.Text.Trim Is String.Empty Then
                    RxpodAvc.Text = "-"
                End If
                If RxpoiAv.Text.Trim Is String.Empty Then
                    RxpoiAv.Text = "-"
                End If
                If RxpoiAvc.Text.Trim Is String.Empty Then
                    RxpoiAvc.Text = "-"
                End If
                If RxpDp.Text.Trim Is String.Empty Then
                    RxpDp.Text = "-"
                End If
                If RxpAlt.Text.Trim Is String.Empty Then
                    RxpAlt.Text = "-"
                End If
                If RxpAdd.Text.Trim Is String.Empty Then
                    RxpAdd.Text = "-"
                End If

                ' As with the Rxt block, there are no Valp, Ejep or Basep boxes here, and the two
                ' ao boxes get no placeholder.
                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exarxpa", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@rxpcodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@rxpnumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@rxpodesf", RxpodEsf.Text.Trim)
                    .AddWithValue("@rxpodcyl", RxpodCyl.Text.Trim)
                    .AddWithValue("@rxpodeje", RxpodEje.Text.Trim)
                    .AddWithValue("@rxpodav", RxpodAv.Text.Trim)
                    .AddWithValue("@rxpodavc", RxpodAvc.Text.Trim)
                    .AddWithValue("@rxpoiesf", RxpoiEsf.Text.Trim)
                    .AddWithValue("@rxpoicyl", RxpoiCyl.Text.Trim)
                    .AddWithValue("@rxpoieje", RxpoiEje.Text.Trim)
                    .AddWithValue("@rxpoiav", RxpoiAv.Text.Trim)
                    .AddWithValue("@rxpoiavc", RxpoiAvc.Text.Trim)
                    ' RxpaoAv and RxpaoAvc are sent as typed, possibly empty, because the block
                    ' above skips them.
                    .AddWithValue("@rxpaoav", RxpaoAv.Text.Trim)
                    .AddWithValue("@rxpaoavc", RxpaoAvc.Text.Trim)
                    .AddWithValue("@rxpdp", RxpDp.Text.Trim)
                    .AddWithValue("@rxpalt", RxpAlt.Text.Trim)
                    .AddWithValue("@rxpadd", RxpAdd.Text.Trim)
                End With
                cmdexamen.ExecuteNonQuery()

                ' The Ker boxes use the same rule as the earlier sections: the two Eje boxes
                ' become "0°" and the other six become "-".
                If KerodHori.Text.Trim Is String.Empty Then
                    KerodHori.Text = "-"
                End If
                If KeroiHori.Text.Trim Is String.Empty Then
                    KeroiHori.Text = "-"
                End If
                If KerodVerti.Text.Trim Is String.Empty Then
                    KerodVerti.Text = "-"
                End If
                If KeroiVerti.Text.Trim Is String.Empty Then
                    KeroiVerti.Text = "-"
                End If
                If KerodEje.Text.Trim Is String.Empty Then
                    KerodEje.Text = "0°"
                End If
                If KeroiEje.Text.Trim Is String.Empty Then
                    KeroiEje.Text = "0°"
                End If
                If KerodCyl.Text.Trim Is String.Empty Then
                    KerodCyl.Text = "-"
                End If
                If KeroiCyl.Text.Trim Is String.Empty Then
                    KeroiCyl.Text = "-"
                End If
                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exakerat", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@kercodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@kernumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@kerodhori", KerodHori.Text.Trim)
                    .AddWithValue("@kerodverti", KerodVerti.Text.Trim)
                    .AddWithValue("@kerodeje", KerodEje.Text.Trim)
                    .AddWithValue("@kerodcyl", KerodCyl.Text.Trim)
                    .AddWithValue("@keroihori", KeroiHori.Text.Trim)
                    .AddWithValue("@keroiverti", KeroiVerti.Text.Trim)
                    .AddWithValue("@keroieje", KeroiEje.Text.Trim)
                    .AddWithValue("@keroicyl", KeroiCyl.Text.Trim)
                End With
                cmdexamen.ExecuteNonQuery()

                ' The Ktm boxes come in pairs ending in d and i. There are three numbered groups,
                ' then a group marked l, then the mat, col and otr pairs. Every one of them
                ' defaults to "-", with no "0°" case.
                If TxtKtmpd1d.Text.Trim Is String.Empty Then
                    TxtKtmpd1d.Text = "-"
                End If
                If TxtKtmpd1i.Text.Trim Is String.Empty Then
                    TxtKtmpd1i.Text = "-"
                End If
                If TxtKtmcb1d.Text.Trim Is String.Empty Then
                    TxtKtmcb1d.Text = "-"
                End If
                If TxtKtmcb1i.Text.Trim Is String.Empty Then
                    TxtKtmcb1i.Text = "-"
                End If
                If TxtKtmdim1d.Text.Trim Is String.Empty Then
                    TxtKtmdim1d.Text = "-"
                End If
                If TxtKtmdim1i.Text.Trim Is String.Empty Then
                    TxtKtmdim1i.Text = "-"
                End If
                If TxtKtmdis1d.Text.Trim Is String.Empty Then
                    TxtKtmdis1d.Text = "-"
                End If
                If TxtKtmdis1i.Text.Trim Is String.Empty Then
                    TxtKtmdis1i.Text = "-"
                End If
                If TxtKtmsob1d.Text.Trim Is String.Empty Then
                    TxtKtmsob1d.Text = "-"
                End If
                If TxtKtmsob1i.Text.Trim Is String.Empty Then
                    TxtKtmsob1i.Text = "-"
                End If
                If TxtKtmee1d.Text.Trim Is String.Empty Then
                    TxtKtmee1d.Text = "-"
                End If
                If TxtKtmee1i.Text.Trim Is String.Empty Then
                    TxtKtmee1i.Text = "-"
                End If
                If TxtKtmav1d.Text.Trim Is String.Empty Then
                    TxtKtmav1d.Text = "-"
                End If
                If TxtKtmav1i.Text.Trim Is String.Empty Then
                    TxtKtmav1i.Text = "-"
                End If
                If TxtKtmrcb1d.Text.Trim Is String.Empty Then
                    TxtKtmrcb1d.Text = "-"
                End If
                If TxtKtmrcb1i.Text.Trim Is String.Empty Then
                    TxtKtmrcb1i.Text = "-"
                End If
                If TxtKtmrdi1d.Text.Trim Is String.Empty Then
                    TxtKtmrdi1d.Text = "-"
                End If
                If TxtKtmrdi1i.Text.Trim Is String.Empty Then
                    TxtKtmrdi1i.Text = "-"
                End If

                If TxtKtmpd2d.Text.Trim Is String.Empty Then
                    TxtKtmpd2d.Text = "-"
                End If
                If TxtKtmpd2i.Text.Trim Is String.Empty Then
                    TxtKtmpd2i.Text = "-"
                End If
                If TxtKtmcb2d.Text.Trim Is String.Empty Then
                    TxtKtmcb2d.Text = "-"
                End If
                If TxtKtmcb2i.Text.Trim Is String.Empty Then
                    TxtKtmcb2i.Text = "-"
                End If
                If TxtKtmdim2d.Text.Trim Is String.Empty Then
                    TxtKtmdim2d.Text = "-"
                End If
                If TxtKtmdim2i.Text.Trim Is String.Empty Then
                    TxtKtmdim2i.Text = "-"
                End If
                If TxtKtmdis2d.Text.Trim Is String.Empty Then
                    TxtKtmdis2d.Text = "-"
                End If
                If TxtKtmdis2i.Text.Trim Is String.Empty Then
                    TxtKtmdis2i.Text = "-"
                End If
                If TxtKtmsob2d.Text.Trim Is String.Empty Then
                    TxtKtmsob2d.Text = "-"
                End If
                If TxtKtmsob2i.Text.Trim Is String.Empty Then
                    TxtKtmsob2i.Text = "-"
                End If
                If TxtKtmee2d.Text.Trim Is String.Empty Then
                    TxtKtmee2d.Text = "-"
                End If
                If TxtKtmee2i.Text.Trim Is String.Empty Then
                    TxtKtmee2i.Text = "-"
                End If
                If TxtKtmav2d.Text.Trim Is String.Empty Then
                    TxtKtmav2d.Text = "-"
                End If
                If TxtKtmav2i.Text.Trim Is String.Empty Then
                    TxtKtmav2i.Text = "-"
                End If
                If TxtKtmrcb2d.Text.Trim Is String.Empty Then
                    TxtKtmrcb2d.Text = "-"
                End If
                If TxtKtmrcb2i.Text.Trim Is String.Empty Then
                    TxtKtmrcb2i.Text = "-"
                End If
                If TxtKtmrdi2d.Text.Trim Is String.Empty Then
                    TxtKtmrdi2d.Text = "-"
                End If
                If TxtKtmrdi2i.Text.Trim Is String.Empty Then
                    TxtKtmrdi2i.Text = "-"
                End If

                If TxtKtmpd3d.Text.Trim Is String.Empty Then
                    TxtKtmpd3d.Text = "-"
                End If
                If TxtKtmpd3i.Text.Trim Is String.Empty Then
                    TxtKtmpd3i.Text = "-"
                End If
                If TxtKtmcb3d.Text.Trim Is String.Empty Then
                    TxtKtmcb3d.Text = "-"
                End If
                If TxtKtmcb3i.Text.Trim Is String.Empty Then
                    TxtKtmcb3i.Text = "-"
                End If
                If TxtKtmdim3d.Text.Trim Is String.Empty Then
                    TxtKtmdim3d.Text = "-"
                End If
                If TxtKtmdim3i.Text.Trim Is String.Empty Then
                    TxtKtmdim3i.Text = "-"
                End If
                If TxtKtmdis3d.Text.Trim Is String.Empty Then
                    TxtKtmdis3d.Text = "-"
                End If
                If TxtKtmdis3i.Text.Trim Is String.Empty Then
                    TxtKtmdis3i.Text = "-"
                End If
                If TxtKtmsob3d.Text.Trim Is String.Empty Then
                    TxtKtmsob3d.Text = "-"
                End If
                If TxtKtmsob3i.Text.Trim Is String.Empty Then
                    TxtKtmsob3i.Text = "-"
                End If
                If TxtKtmee3d.Text.Trim Is String.Empty Then
                    TxtKtmee3d.Text = "-"
                End If
                If TxtKtmee3i.Text.Trim Is String.Empty Then
                    TxtKtmee3i.Text = "-"
                End If
                If TxtKtmav3d.Text.Trim Is String.Empty Then
                    TxtKtmav3d.Text = "-"
                End If
                If TxtKtmav3i.Text.Trim Is String.Empty Then
                    TxtKtmav3i.Text = "-"
                End If
                If TxtKtmrcb3d.Text.Trim Is String.Empty Then
                    TxtKtmrcb3d.Text = "-"
                End If
                If TxtKtmrcb3i.Text.Trim Is String.Empty Then
                    TxtKtmrcb3i.Text = "-"
                End If
                If TxtKtmrdi3d.Text.Trim Is String.Empty Then
                    TxtKtmrdi3d.Text = "-"
                End If
                If TxtKtmrdi3i.Text.Trim Is String.Empty Then
                    TxtKtmrdi3i.Text = "-"
                End If
                If TxtKtmpdld.Text.Trim Is String.Empty Then
                    TxtKtmpdld.Text = "-"
                End If
                If TxtKtmpdli.Text.Trim Is String.Empty Then
                    TxtKtmpdli.Text = "-"
                End If
                If TxtKtmcbld.Text.Trim Is String.Empty Then
                    TxtKtmcbld.Text = "-"
                End If
                If TxtKtmcbli.Text.Trim Is String.Empty Then
                    TxtKtmcbli.Text = "-"
                End If
                If TxtKtmdimld.Text.Trim Is String.Empty Then
                    TxtKtmdimld.Text = "-"
                End If
                If TxtKtmdimli.Text.Trim Is String.Empty Then
                    TxtKtmdimli.Text = "-"
                End If
                If TxtKtmdisld.Text.Trim Is String.Empty Then
                    TxtKtmdisld.Text = "-"
                End If
                If TxtKtmdisli.Text.Trim Is String.Empty Then
                    TxtKtmdisli.Text = "-"
                End If
                If TxtKtmEEld.Text.Trim Is String.Empty Then
                    TxtKtmEEld.Text = "-"
                End If
                If TxtKtmEEli.Text.Trim Is String.Empty Then
                    TxtKtmEEli.Text = "-"
                End If
                If TxtKtmmatd.Text.Trim Is String.Empty Then
                    TxtKtmmatd.Text = "-"
                End If
                If TxtKtmmati.Text.Trim Is String.Empty Then
                    TxtKtmmati.Text = "-"
                End If
                If TxtKtmcold.Text.Trim Is String.Empty Then
                    TxtKtmcold.Text = "-"
                End If
                If TxtKtmcoli.Text.Trim Is String.Empty Then
                    TxtKtmcoli.Text = "-"
                End If
                If TxtKtmotrd.Text.Trim Is String.Empty Then
                    TxtKtmotrd.Text = "-"
                End If
                If TxtKtmotri.Text.Trim Is String.Empty Then
                    TxtKtmotri.Text = "-"
                End If

                ' sp_exalentecon receives every Ktm box in one call. If any parameter here does
                ' not match a name the procedure declares, the whole call fails and goes to Catch,
                ' with all the earlier sections already stored.
                cmdexamen = Nothing
                cmdexamen = New SqlCommand("sp_exalentecon", mainframe)
                cmdexamen.CommandType = CommandType.StoredProcedure
                With cmdexamen.Parameters
                    .AddWithValue("@ktmcodpaci", TxtPaciente.Text.Trim)
                    .AddWithValue("@ktmnumisto", TxtHistoria.Text.Trim)
                    .AddWithValue("@ktmpd1d", TxtKtmpd1d.Text.Trim)
                    .AddWithValue("@ktmpd1i", TxtKtmpd1i.Text.Trim)
                    .AddWithValue("@ktmcb1d", TxtKtmcb1d.Text.Trim)
                    .AddWithValue("@ktmcb1i", TxtKtmcb1i.Text.Trim)
                    .AddWithValue("@ktmdim1d", TxtKtmdim1d.Text.Trim)
                    .AddWithValue("@ktmdim1i", TxtKtmdim1i.Text.Trim)
                    .AddWithValue("@ktmdis1d", TxtKtmdis1d.Text.Trim)
                    .AddWithValue("@ktmdis1i", TxtKtmdis1i.Text.Trim)
                    .AddWithValue("@ktmsob1d", TxtKtmsob1d.Text.Trim)
                    .AddWithValue("@ktmsob1i", TxtKtmsob1i.Text.Trim)
                    .AddWithValue("@ktmee1d", TxtKtmee1d.Text.Trim)
                    .AddWithValue("@ktmee1i", TxtKtmee1i.Text.Trim)
                    .AddWithValue("@ktmav1d", TxtKtmav1d.Text.Trim)
                    .AddWithValue("@ktmav1i", TxtKtmav1i.Text.Trim)
                    .AddWithValue("@ktmrcb1d", TxtKtmrcb1d.Text.Trim)
                    .AddWithValue("@ktmrcb1i", TxtKtmrcb1i.Text.Trim)
                    .AddWithValue("@ktmrdi1d", TxtKtmrdi1d.Text.Trim)
                    .AddWithValue("@ktmrdi1i", TxtKtmrdi1i.Text.Trim)
                    .AddWithValue("@ktmpd2d", TxtKtmpd2d.Text.Trim)
                    .AddWithValue("@ktmpd2i", TxtKtmpd2i.Text.Trim)
                    .AddWithValue("@ktmcb2d", TxtKtmcb2d.Text.Trim)
                    .AddWithValue("@ktmcb2i", TxtKtmcb2i.Text.Trim)
                    .AddWithValue("@ktmdim2d", TxtKtmdim2d.Text.Trim)
                    .AddWithValue("@ktmdim2i", TxtKtmdim2i.Text.Trim)
                    .AddWithValue("@ktmdis2d", TxtKtmdis2d.Text.Trim)
                    .AddWithValue("@ktmdis2i", TxtKtmdis2i.Text.Trim)
                    .AddWithValue("@ktmsob2d", TxtKtmsob2d.Text.Trim)
                    .AddWithValue("@ktmsob2i", TxtKtmsob2i.Text.Trim)
                    .AddWithValue("@ktmee2d", TxtKtmee2d.Text.Trim)
                    .AddWithValue("@ktmee2i", TxtKtmee2i.Text.Trim)
                    .AddWithValue("@ktmav2d", TxtKtmav2d.Text.Trim)
                    .AddWithValue("@ktmav2i", TxtKtmav2i.Text.Trim)
                    .AddWithValue("@ktmrcb2d", TxtKtmrcb2d.Text.Trim)
                    .AddWithValue("@ktmrcb2i", TxtKtmrcb2i.Text.Trim)
                    .AddWithValue("@ktmrdi2d", TxtKtmrdi2d.Text.Trim)
                    .AddWithValue("@ktmrdi2i", TxtKtmrdi2i.Text.Trim)
                    .AddWithValue("@ktmpd3d", TxtKtmpd3d.Text.Trim)
                    .AddWithValue("@ktmpd3i", TxtKtmpd3i.Text.Trim)
                    .AddWithValue("@ktmcb3d", TxtKtmcb3d.Text.Trim)
                    .AddWithValue("@ktmcb3i", TxtKtmcb3i.Text.Trim)
                    .AddWithValue("@ktmdim3d", TxtKtmdim3d.Text.Trim)
                    .AddWithValue("@ktmdim3i", TxtKtmdim3i.Text.Trim)
                    .AddWithValue("@ktmdis3d", TxtKtmdis3d.Text.Trim)
                    .AddWithValue("@ktmdis3i", TxtKtmdis3i.Text.Trim)
                    .AddWithValue("@ktmsob3d", TxtKtmsob3d.Text.Trim)
                    .AddWithValue("@ktmsob3i", TxtKtmsob3i.Text.Trim)
                    .AddWithValue("@ktmee3d", TxtKtmee3d.Text.Trim)
                    .AddWithValue("@ktmee3i", TxtKtmee3i.Text.Trim)
                    .AddWithValue("@ktmav3d", TxtKtmav3d.Text.Trim)
                    .AddWithValue("@ktmav3i", TxtKtmav3i.Text.Trim)
                    .AddWithValue("@ktmrcb3d", TxtKtmrcb3d.Text.Trim)
                    .AddWithValue("@ktmrcb3i", TxtKtmrcb3i.Text.Trim)
                    .AddWithValue("@ktmrdi3d", TxtKtmrdi3d.Text.Trim)
                    .AddWithValue("@ktmrdi3i", TxtKtmrdi3i.Text.Trim)
                    .AddWithValue("@ktmpdld", TxtKtmpdld.Text.Trim)
                    .AddWithValue("@ktmpdli", TxtKtmpdli.Text.Trim)
                    .AddWithValue("@ktmcbld", TxtKtmcbld.Text.Trim)
                    .AddWithValue("@ktmcbli", TxtKtmcbli.Text.Trim)
                    .AddWithValue("@ktmdimld", TxtKtmdimld.Text.Trim)
                    .AddWithValue("@ktmdimli", TxtKtmdimli.Text.Trim)
                    .AddWithValue("@ktmdisld", TxtKtmdisld.Text.Trim)
                    .AddWithValue("@ktmdisli", TxtKtmdisli.Text.Trim)
                    .AddWithValue("@ktmeeld", TxtKtmEEld.Text.Trim)
                    .AddWithValue("@ktmeeli", TxtKtmEEli.Text.Trim)
                    .AddWithValue("@ktmmatd", TxtKtmmatd.Text.Trim)
                    .AddWithValue("@ktmmati", TxtKtmmati.Text.Trim)
                    .AddWithValue("@ktmcold", TxtKtmcold.Text.Trim)
                    .AddWithValue("@ktmcoli", TxtKtmcoli.Text.Trim)
                    .AddWithValue("@ktmotrd", TxtKtmotrd.Text.Trim)
                    .AddWithValue("@ktmotri", TxtKtmotri.Text.Trim)
                End With
                ' This is the last database write. Once it returns, the counter, the general row,
                ' any lens and addition rows, and every section have all been committed.
                cmdexamen.ExecuteNonQuery()

                ' Ingresos and Nuevo run only after every write has succeeded. An exception in
                ' either still lands in Catch, which re-enables the save controls even though the
                ' exam is already stored. A second click would then run every step again, counter
                ' included.
                Call Ingresos()
                Call Nuevo()
                ' Me.Close returns to this handler, so the Finally block still runs after it and
                ' calls Wikclose.
                Me.Close()

            Catch ex As Exception
                ' Rows and the counter written before the failure stay in the database. The
                ' button, grpdats and tablero come back so the exam can be saved again.
                MessageBox.Show(ex.Message)
                BtnRegistrar.Enabled = True
                grpdats.Enabled = True
                tablero.Enabled = True
                ' Wikclose is called here, and the Finally block calls it again right after. On a
                ' failure it therefore runs twice.
                Call Wikclose()
            Finally
                ' IsDBNull is True only for DBNull.Value. mainframe is passed to SqlCommand as a
                ' connection, so this test passes and Wikclose runs on every path that enters the
                ' Try: a full save, the return for an empty TxtProxima, and a failure.
                If IsDBNull(mainframe) = False Then
                    Call Wikclose()
                End If
            End Try
        End If
    End Sub
End Class
