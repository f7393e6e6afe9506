' Builds, saves and prints a monthly pay slip for one employee picked from a combo box. Activation
' loads the employee list and the rates used in the sums. Picking an employee loads salary and
' flags, works out last month and its date range, totals that month's pending advances and
' purchases, and fills the benefit and deduction boxes. The other handlers read those TextBoxes
' back as text, so the boxes are the shared state. Printing loads deferred purchases into the
' grid, saves the slip through sp_roles, marks the month's debts as charged, moves each deferred
' purchase on by one instalment, then writes the saved slip to XML for the report.
Imports System.Data.SqlClient
Imports System.IO

Public Class FrmRoles
    ''' <summary>
    ''' Cédula cut from the combo text; it is the key for the employee and company lookup.
    ''' </summary>
    Private identyper As String
    'CUENTAS PRINCIPALES
    Private opcdcua As String
    Private opcdter As String
    Private opcfon As String
    Private capfactu As String
    Private textcompras As String
    Private capprise As String
    Private estadocta As String
    ''' <summary>
    ''' Days in the slip month, set when an employee is chosen; Rangomes uses it as February's last
    ''' day.
    ''' </summary>
    Private ndias As Integer
    ''' <summary>
    ''' Year of the slip month: the year before the current one when that month is December,
    ''' otherwise the current year.
    ''' </summary>
    Private nano As Integer
    Private capcuota As Integer
    Private cuotaspagas As Single
    Private capcuotatot As Integer
    ''' <summary>
    ''' Rates read from tbdsCadenas on activation; iessp and freserva are already divided by 10
    ''' there and are divided by 10 again when applied.
    ''' </summary>
    Private iessp As Decimal
    Private sueldop As Decimal
    Private freserva As Decimal
    Private capcuotas As Decimal
    Private capsaldo As Decimal
    Private textrol As String
    Private cmdrol As New SqlCommand
    Private roldepago As String
    ''' <summary>
    ''' Holds the last rolusr found for this user, month and year; non-empty means a slip already
    ''' exists.
    ''' </summary>
    Private findusr As String
    'ABONOS DIFERIDOS
    Private buyadp As New SqlDataAdapter
    ''' <summary>
    ''' The adapter, dataset and view that bind deferred purchases to DtgvListado; Pagardiferidos
    ''' later reads the grid rows they produce.
    ''' </summary>
    Private ReadOnly buyset As New DataSet
    Private ReadOnly buytable As New DataView
    'FECHAS DE RANGOS
    Private rangomes1 As Date
    Private rangomes2 As Date
    '*** Consultar rol ***
    Private ReadOnly capnupago As Integer
    Private ReadOnly capvalcuo As Decimal
    Private ReadOnly textcaproles As String
    Private ReadOnly textnewsaldo As String
    Private ReadOnly usuariodif As String
    Private ReadOnly cmdcaproles As New SqlCommand
    Private ReadOnly lectorcaproles As SqlDataReader
    Private ReadOnly cmdnewsaldos As New SqlCommand
    Private ReadOnly cmddiferido As New SqlCommand

    '-------------------------------------------
    'LOAD FORMS
    '-------------------------------------------
    Private Sub FrmRoles_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Runs on every activation, so the list is rebuilt from scratch each time instead of
        ' gaining duplicates.
        CmbEmploy.Items.Clear()
        Try
            Wikonex()
            textemploy = String.Empty
            ' Four fixed logins are left out of the list; rows are ordered by surname, and each
            ' item ends with " - " and the cédula, which the selection handler relies on.
            textemploy = "SELECT trbapel, trbnom, trbced, trbusr FROM dbo.tbdsEmpleados WHERE (trbusr<>'USRPRUEBA1' AND trbusr<>'USRPRUEBA01' AND trbusr<>'CONSULTORIO' AND trbusr<>'VENTASUNO') ORDER BY trbapel"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            lectoremploy = cmdemploy.ExecuteReader
            While lectoremploy.Read
                CmbEmploy.Items.Add(lectoremploy("trbapel") & " " & lectoremploy("trbnom") & " - " & lectoremploy("trbced"))
            End While
            lectoremploy.Close()

            ' CONSULTAR PORCENTAJES PARA CALCULAR
            iessp = 0.00
            sueldop = 0.00
            freserva = 0.00
            textemploy = String.Empty
            textemploy = "SELECT xiess, xdcua, xfreser FROM dbo.tbdsCadenas"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            lectoremploy = cmdemploy.ExecuteReader
            ' Only the first row of tbdsCadenas is read; the three rates come from it.
            lectoremploy.Read()
            iessp = Puntos2(Decimal.Parse(lectoremploy("xiess") / 10))
            sueldop = Puntos2(Decimal.Parse(lectoremploy("xdcua")))
            freserva = Puntos2(Decimal.Parse(lectoremploy("xfreser") / 10))
            lectoremploy.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' Wikclose is reached here after both success and failure; on failure the Catch has
            ' already called it once.
            If (IsDBNull(mainframe) = False) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub FrmRoles_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Titulos() & Titulodos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    '-------------------------------------------
    'CONTROLES DEL COMBO DE EMPLEADOS
    '-------------------------------------------
    Private Sub CmbEmploy_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbEmploy.SelectedValueChanged
        ' An empty combo text also occurs when Nuevo sets SelectedIndex to -1, and this check
        ' skips all loading in that case.
        If CmbEmploy.Text.Trim <> String.Empty Then
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            Try
                'Llamado del formularios
                Wikonex()
                ' CONSULTA DE SEPARACION DE STRING
                identyper = String.Empty
                ' Takes the last 10 characters of the item "apellido nombre - cédula". This is
                ' exactly the cédula only when the cédula is 10 characters long.
                identyper = Microsoft.VisualBasic.Right(CmbEmploy.Text.Trim, 10)
                ' CONSULTAS DE SQL DE DATOS DE USUARIOS
                textemploy = String.Empty
                textemploy = "SELECT e.trbced, e.trbapel, e.trbnom, e.trbfoto, t.emplog, t.empcrg, t.empsue, t.empdcua, t.empdter, t.empfon 
                              FROM dbo.tbdsEmpleados e INNER JOIN dbo.tbdsEmpresa t ON e.trbced=t.empced WHERE e.trbced=@ced"
                cmdemploy = Nothing
                cmdemploy = New SqlCommand(textemploy, mainframe)
                cmdemploy.Parameters.AddWithValue("@ced", identyper.Trim)
                lectoremploy = cmdemploy.ExecuteReader
                lectoremploy.Read()
                TxtCedu.Text = lectoremploy("trbced")
                TxtUsr.Text = lectoremploy("emplog")
                TxtPersona.Text = lectoremploy("trbapel") & " " & lectoremploy("trbnom")
                TxtArea.Text = lectoremploy("empcrg")
                ' Loads the photo from a file named after the cédula; if the file is missing, the
                ' exception goes to the Catch and the rest of the load is skipped.
                PtbFoto.BackgroundImage = Image.FromFile(pathfotosemploy & TxtCedu.Text.Trim & ".jpg")
                opcdcua = lectoremploy("empdcua")
                opcdter = lectoremploy("empdter")
                opcfon = lectoremploy("empfon")
                TxtSueldo.Text = lectoremploy("empsue")
                lectoremploy.Close()

                'CARGA DE FECHAS EN LOS CUADROS DE TEXTOS
                TxtMes.Text = UCase(MonthName(Month(Now.AddMonths(-1)), False))
                ndias = 0
                nano = 0
                ' Run in January, last month is DICIEMBRE, so the year goes back by one. Any other
                ' month keeps the current year.
                If TxtMes.Text.Trim = "DICIEMBRE" Then
                    nano = Year(Now) - 1
                Else
                    nano = Year(Now)
                End If
                ' For example, last month being February of a leap year gives 29, which TxtFecha
                ' shows and Rangomes uses as the range end.
                ndias = Date.DaysInMonth(nano, Month(Now.AddMonths(-1)))
                TxtFecha.Text = "DEL 01 AL " & ndias & " DE " & TxtMes.Text.Trim & " DEL " & nano

                ' Needs TxtMes, nano and ndias already set, because it reads all three.
                Rangomes()

                findusr = String.Empty
                '**BUSQUEDA DE SI SE HA GUARDADO OBLIGACIONES DEL USUARIO**
                textemploy = String.Empty
                textemploy = "SELECT rolusr, rolmes, rolanio FROM dbo.tbdsRoles WHERE rolusr=@usr AND rolmes=@mes AND rolanio=@anio"
                cmdemploy = Nothing
                cmdemploy = New SqlCommand(textemploy, mainframe)
                cmdemploy.Parameters.AddWithValue("@usr", TxtUsr.Text.Trim)
                cmdemploy.Parameters.AddWithValue("@mes", TxtMes.Text.Trim)
                ' The year is the current calendar year, the same value that sp_roles receives as
                ' @rolanio when the slip is saved.
                cmdemploy.Parameters.AddWithValue("@anio", CStr(Year(Now)))
                lectoremploy = cmdemploy.ExecuteReader
                While lectoremploy.Read
                    findusr = lectoremploy("rolusr")
                End While
                ' A slip already saved for this user, month and current year stops the load here,
                ' with printing off so an earlier employee's load cannot save a second slip.
                ' Exit Sub inside Try still runs Finally, so the connection gets closed.
                If findusr.Trim <> String.Empty Then
                    Duplirol()
                    BtnPrinter.Enabled = False
                    Exit Sub
                Else
                    lectoremploy.Close()
                    'BUSQUEDA DE FALTANTES-ADELANTOS
                    textemploy = String.Empty
                    textemploy = "SELECT adltotal FROM dbo.tbdsAdelFalta WHERE adlusr=@usr AND adlest='PENDIENTE' AND adlfecha BETWEEN @desde AND @hasta"
                    cmdemploy = Nothing
                    cmdemploy = New SqlCommand(textemploy, mainframe)
                    cmdemploy.Parameters.AddWithValue("@usr", TxtUsr.Text.Trim)
                    cmdemploy.Parameters.AddWithValue("@desde", rangomes1)
                    cmdemploy.Parameters.AddWithValue("@hasta", rangomes2)
                    lectoremploy = cmdemploy.ExecuteReader
                    ' Starts at 0,00 for each employee, also one chosen without Nuevo, so an
                    ' earlier employee's advances are not added. TxtCompra below does the same.
                    TxtAdel.Text = "0,00"
                    While lectoremploy.Read
                        ' Adds each pending advance dated in the month to the running total: the
                        ' text is parsed, the column value added, and the sum written back as
                        ' text.
                        TxtAdel.Text = Decimal.Parse(TxtAdel.Text.Trim) + lectoremploy("adltotal")
                    End While
                    lectoremploy.Close()
                    'BUSQUEDA DE ABONOS DIFERIDOS
                    textemploy = String.Empty
                    ' Only purchases of type COMPRAS that are still PENDIENTE and dated inside the
                    ' month go into TxtCompra.
                    textemploy = "SELECT buyvalpag FROM dbo.tbdsComprasPerso WHERE buycode=@usr AND buytipo='COMPRAS' AND buyestado='PENDIENTE' AND buyfecha BETWEEN @desde AND @hasta"
                    cmdemploy = Nothing
                    cmdemploy = New SqlCommand(textemploy, mainframe)
                    cmdemploy.Parameters.AddWithValue("@usr", TxtUsr.Text.Trim)
                    cmdemploy.Parameters.AddWithValue("@desde", rangomes1)
                    cmdemploy.Parameters.AddWithValue("@hasta", rangomes2)
                    lectoremploy = cmdemploy.ExecuteReader
                    TxtCompra.Text = "0,00"
                    While lectoremploy.Read
                        TxtCompra.Text = Decimal.Parse(TxtCompra.Text.Trim) + lectoremploy("buyvalpag")
                    End While
                    lectoremploy.Close()
                    '**CALCULO DE DIFERIDES**MARCA DE VERIFICACION
                    If opcdcua.Trim = "SI" Then
                        ' (sueldop / 360) × 30 equals sueldop / 12; for example, sueldop 450,00
                        ' gives 37,50.
                        TxtDCua.Text = Normalizar(Decimal.Parse((sueldop / 360) * 30))
                    Else
                        TxtDCua.Text = "0,00"
                    End If
                    If opcdter.Trim = "SI" Then
                        ' One twelfth of this employee's salary; for example, 600,00 gives 50,00.
                        TxtDter.Text = Normalizar(Decimal.Parse(TxtSueldo.Text.Trim) / 12)
                    Else
                        TxtDter.Text = "0,00"
                    End If
                    If opcfon.Trim = "SI" Then
                        ' Salary × (xfreser / 10) / 10; for example, xfreser 8,33 and salary
                        ' 600,00 give about 49,98 before Normalizar.
                        TxtFondo.Text = Normalizar((Decimal.Parse(TxtSueldo.Text.Trim) * freserva) / 10)
                    Else
                        TxtFondo.Text = "0,00"
                    End If
                    'CALCULO DE IESS
                    TxtIess.Text = Normalizar((Decimal.Parse(TxtSueldo.Text.Trim) * iessp) / 10)

                End If

                ' The order matters: Totales subtracts TxtTotalE from TxtTotalI, so both sums must
                ' be refreshed first.
                Sumaringresos()

                Sumaregresos()

                Totales()

                TxtOin.Focus()
                ' Printing becomes possible and Nuevo is locked until BtnPrinter_Click re-enables
                ' Nuevo at its end.
                BtnPrinter.Enabled = True
                BtnNuevo.Enabled = False
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If (IsDBNull(mainframe) = False) Then
                    Wikclose()
                End If
            End Try
        End If
    End Sub
    '-------------------------------------------
    ' SELECCION DE MES
    '-------------------------------------------
    Private Sub Rangomes()

        ' Each case writes "yyyy/MM/dd" strings that are converted into the Date fields. All
        ' months use the current year except DICIEMBRE, which uses nano so a January run gets last
        ' year's December.
        Select Case TxtMes.Text.Trim
            Case "ENERO"
                rangomes1 = CStr(Year(Now)) & "/01/01"
                rangomes2 = CStr(Year(Now)) & "/01/31"
            Case "FEBRERO"
                rangomes1 = CStr(Year(Now)) & "/02/01"
                ' February ends on ndias, so leap years get the 29th.
                rangomes2 = CStr(Year(Now)) & "/02/" & ndias
            Case "MARZO"
                rangomes1 = CStr(Year(Now)) & "/03/01"
                rangomes2 = CStr(Year(Now)) & "/03/31"
            Case "ABRIL"
                rangomes1 = CStr(Year(Now)) & "/04/01"
                rangomes2 = CStr(Year(Now)) & "/04/30"
            Case "MAYO"
                rangomes1 = CStr(Year(Now)) & "/05/01"
                rangomes2 = CStr(Year(Now)) & "/05/31"
            Case "JUNIO"
                rangomes1 = CStr(Year(Now)) & "/06/01"
                rangomes2 = CStr(Year(Now)) & "/06/30"
            Case "JULIO"
                rangomes1 = CStr(Year(Now)) & "/07/01"
                rangomes2 = CStr(Year(Now)) & "/07/31"
            Case "AGOSTO"
                rangomes1 = CStr(Year(Now)) & "/08/01"
                rangomes2 = CStr(Year(Now)) & "/08/31"
            Case "SEPTIEMBRE"
                rangomes1 = CStr(Year(Now)) & "/09/01"
                rangomes2 = CStr(Year(Now)) & "/09/30"
            Case "OCTUBRE"
                rangomes1 = CStr(Year(Now)) & "/10/01"
                rangomes2 = CStr(Year(Now)) & "/10/31"
            Case "NOVIEMBRE"
                rangomes1 = CStr(Year(Now)) & "/11/01"
                rangomes2 = CStr(Year(Now)) & "/11/30"
            Case "DICIEMBRE"
                rangomes1 = CStr(nano) & "/12/01"
                rangomes2 = CStr(nano) & "/12/31"
        End Select
    End Sub
    Private Sub Sumaringresos()
        ' Gross pay is the sum of five boxes, each of which must hold a parseable number. Example:
        ' 600,00 + 37,50 + 50,00 + 49,98 + 0,00 = 737,48.
        TxtTotalI.Text = Decimal.Parse(TxtSueldo.Text.Trim) + Decimal.Parse(TxtDCua.Text.Trim) + Decimal.Parse(TxtDter.Text.Trim) + Decimal.Parse(TxtFondo.Text.Trim) + Decimal.Parse(TxtOin.Text.Trim)
    End Sub
    Private Sub Sumaregresos()
        ' Deductions are the sum of five boxes. TxtPresta is not set by the employee load, so it
        ' keeps whatever value it last had.
        TxtTotalE.Text = Decimal.Parse(TxtIess.Text.Trim) + Decimal.Parse(TxtPresta.Text.Trim) + Decimal.Parse(TxtCompra.Text.Trim) + Decimal.Parse(TxtAdel.Text.Trim) + Decimal.Parse(TxtOeg.Text.Trim)
    End Sub
    Private Sub Totales()
        ' Net pay shown in LblRecibe. Example: 737,48 − 56,70 = 680,78.
        LblRecibe.Text = Decimal.Parse(TxtTotalI.Text.Trim) - Decimal.Parse(TxtTotalE.Text.Trim)
    End Sub

    '----------------------------------------------
    '*** CONTROLES DE OTROS INGRESOS
    '----------------------------------------------
    Private Sub TxtOin_GotFocus(sender As Object, e As EventArgs) Handles TxtOin.GotFocus, TxtOin.Click
        ' TXT precio de INGRESOS
        TxtOin.SelectionStart = 0
        TxtOin.SelectionLength = TxtOin.TextLength
    End Sub
    Private Sub TxtOin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOin.KeyPress

        ' InStr returns 0 when the key is not a digit, dot, comma, Backspace or Enter. Setting
        ' KeyChar to Chr(0) then stops the key from reaching the box.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)

        ElseIf e.KeyChar = Chr(13) Then
            ' Enter is consumed so it does not beep or insert anything; the value is normalized
            ' and all three totals are recomputed before focus moves on.
            e.Handled = True
            TxtOin.Text = Normalizar(TxtOin.Text.Trim)

            Sumaringresos()

            Sumaregresos()

            Totales()

            TxtOeg.Focus()
        End If

        ' Both a dot and a comma become one comma at the end of the text. Replacing Text moves the
        ' caret to the start, where the typed character lands; the queued Backspace removes it and
        ' End moves the caret back to the end.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then

            capnumer = TxtOin.Text.Trim
            longinum = Len(capnumer)
            TxtOin.Clear()
            TxtOin.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty

        End If
    End Sub
    Private Sub TxtOin_TextChanged(sender As Object, e As EventArgs) Handles TxtOin.TextChanged
        ' Clearing the box would make Decimal.Parse fail in the sums, so an empty box is reset to
        ' 0,00 at once. Setting it fires TextChanged again, but the text is no longer empty, so
        ' that nested call does nothing.
        If TxtOin.Text.Trim = String.Empty Then
            TxtOin.Text = "0,00"
            Sumaringresos()
            Sumaregresos()
            Totales()
            TxtOin.SelectionStart = 0
            TxtOin.SelectionLength = TxtOin.TextLength
            TxtOin.Focus()
        End If
    End Sub
    '----------------------------------------------
    '*** CONTROLES DE OTROS EGRESOS
    '----------------------------------------------
    Private Sub TxtOeg_GotFocus(sender As Object, e As EventArgs) Handles TxtOeg.GotFocus, TxtOeg.Click
        TxtOeg.SelectionStart = 0
        TxtOeg.SelectionLength = TxtOeg.TextLength
    End Sub
    Private Sub TxtOeg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOeg.KeyPress

        ' Same key filter as TxtOin, except that Enter moves focus to the print button.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)

        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtOeg.Text = Normalizar(TxtOeg.Text.Trim)

            Sumaringresos()

            Sumaregresos()

            Totales()

            BtnPrinter.Focus()
        End If

        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then

            capnumer = TxtOeg.Text.Trim
            longinum = Len(capnumer)
            TxtOeg.Clear()
            TxtOeg.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = 0
            capnumer = String.Empty

        End If
    End Sub
    Private Sub TxtOeg_TextChanged(sender As Object, e As EventArgs) Handles TxtOeg.TextChanged
        If TxtOeg.Text.Trim = String.Empty Then
            TxtOeg.Text = "0,00"
            Sumaringresos()
            Sumaregresos()
            Totales()
            TxtOeg.SelectionStart = 0
            TxtOeg.SelectionLength = TxtOeg.TextLength
            TxtOeg.Focus()
        End If
    End Sub
    '----------------------------------------------------
    '*** CARGAR DATOS DEL SISTEMA DE COMPRAS CUANDO A DIFERIDO SE REFIERE ***
    '****************************************************************
    Private Sub BtnPrinter_Click(sender As Object, e As EventArgs) Handles BtnPrinter.Click
        ' Disabled first, so a second click cannot save the same slip twice while the work below
        ' runs.
        BtnPrinter.Enabled = False
        ' Must run before the save, because Pagardiferidos later walks the grid rows that this
        ' call binds.
        Cargacompras()

        '----------------------------------------
        '*** CONECTAR AL PROCEDIMIENTO ALMACENADO PARA GUARDAR LOS DATOS DEL ROL DE PAGOS
        '----------------------------------------
        Try
            Wikonex()

            cmdrol = Nothing
            cmdrol = New SqlCommand("sp_roles", mainframe)
            cmdrol.CommandType = CommandType.StoredProcedure

            cmdrol.Parameters.AddWithValue("@rolusr", TxtUsr.Text.Trim)
            cmdrol.Parameters.AddWithValue("@rolmes", TxtMes.Text.Trim)
            ' The year stored is the current calendar year, matching the duplicate check and the
            ' report query.
            cmdrol.Parameters.AddWithValue("@rolanio", Year(Now))
            ' Every amount is read back from its box, so whatever is on screen, including manual
            ' edits to other income and other expenses, is what gets saved.
            cmdrol.Parameters.AddWithValue("@rolsbasi", Puntos(Decimal.Parse(TxtSueldo.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@roldcua", Puntos(Decimal.Parse(TxtDCua.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@roldter", Puntos(Decimal.Parse(TxtDter.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@rolfon", Puntos(Decimal.Parse(TxtFondo.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@roloin", Puntos(Decimal.Parse(TxtOin.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@rolies", Puntos(Decimal.Parse(TxtIess.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@rolpres", Puntos(Decimal.Parse(TxtPresta.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@rolcomp", Puntos(Decimal.Parse(TxtCompra.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@roladel", Puntos(Decimal.Parse(TxtAdel.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@roloeg", Puntos(Decimal.Parse(TxtOeg.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@rolin", Puntos(Decimal.Parse(TxtTotalI.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@roleg", Puntos(Decimal.Parse(TxtTotalE.Text.Trim)))
            cmdrol.Parameters.AddWithValue("@roltot", Puntos(Decimal.Parse(LblRecibe.Text.Trim)))

            cmdrol.ExecuteNonQuery()

            'COBRAR DEUDAS PENDIENTES DE LOS EMPLEADOS
            '--------------------------------------------
            'ACTUALIZAR DIFERIDOS DE OTROS INGRESOS
            '--------------------------------------------
            textemploy = String.Empty
            ' Marks every advance of this user dated in the month, whatever its current state, and
            ' not only the PENDIENTE ones that were summed.
            textemploy = "UPDATE dbo.tbdsAdelFalta SET adlest='COBRADO' WHERE adlusr=@usr AND adlfecha BETWEEN @desde AND @hasta"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            cmdemploy.Parameters.AddWithValue("@usr", TxtUsr.Text.Trim)
            cmdemploy.Parameters.AddWithValue("@desde", rangomes1)
            cmdemploy.Parameters.AddWithValue("@hasta", rangomes2)
            cmdemploy.ExecuteNonQuery()
            textemploy = String.Empty
            ' Purchases paid in a single month and dated in the slip month are closed as one
            ' instalment paid with no balance left.
            textemploy = "UPDATE dbo.tbdsComprasPerso SET buynumcuota='1', buysaldo='0', buyestado='CANCELADO' WHERE buycode=@usr AND buyfecha BETWEEN @desde AND @hasta AND buypago='UN MES'"
            cmdemploy = Nothing
            cmdemploy = New SqlCommand(textemploy, mainframe)
            cmdemploy.Parameters.AddWithValue("@usr", TxtUsr.Text.Trim)
            cmdemploy.Parameters.AddWithValue("@desde", rangomes1)
            cmdemploy.Parameters.AddWithValue("@hasta", rangomes2)
            cmdemploy.ExecuteNonQuery()
            ' Runs inside the same Try, so if any earlier step throws, no deferred instalment is
            ' charged.
            Pagardiferidos()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (IsDBNull(mainframe) = False) Then
                Wikclose()
            End If
        End Try

        '------------------------------------
        'BUSCAR DATOS QUE PASAR POR XML
        '------------------------------------
        textrol = String.Empty
        ' setroles is emptied so that no table left from an earlier print reaches the XML.
        setroles.Clear()
        ' Literalsql doubles single quotes so the values stay inside their SQL literals. The batch
        ' returns three result sets: the slip of this user, month and year (the Year(Now) that
        ' sp_roles stored) joined to the employee, the company, and this user's tbdsEmpresa row.
        textrol = "SELECT * FROM dbo.tbdsRoles a INNER JOIN dbo.tbdsEmpleados b ON a.rolusr = b.trbusr WHERE a.rolusr = '" & Literalsql(TxtUsr.Text.Trim) &
                "' AND a.rolmes='" & Literalsql(TxtMes.Text.Trim) & "' AND a.rolanio=" & Year(Now) & "; SELECT * FROM dbo.tbdsCompany ; SELECT * FROM dbo.tbdsEmpresa WHERE emplog= '" & Literalsql(TxtUsr.Text.Trim) & "';"
        ' When the slip result set has no rows, Nofactura is called and no XML is written for the
        ' report.
        If Findroles(textrol) = True Then
            'EXISTE ALGUN DATO EN LA FECHA QUE SE PIDE
            If setroles.Tables("dbo.tbdsRoles").Rows.Count = 0 Then
                Nofactura()
            Else
                roldepago = Filesxml() & "rolesdepago.xml"
                ' WriteSchema stores the table schema together with the rows in the file.
                setroles.WriteXml(roldepago, XmlWriteMode.WriteSchema)
            End If
        End If

        '****************************************
        '*************** REPORTES ***************
        '****************************************

        'FORMULARIO CRYSTAL
        rptiRoles.Close()
        'ACTUALIZAR
        rptiRoles.Update()
        'REFRESCAR
        rptiRoles.Refresh()
        rptiRoles.CrystalReportViewer1.RefreshReport()
        'MOSTRAR

        rptiRoles.ShowDialog()
        '****************************************
        '****************************************

        Dim delinvoyce() As String
        ' Deletes every file in the Filesxml folder, not only rolesdepago.xml.
        delinvoyce = Directory.GetFiles(Filesxml())
        For Each f As String In delinvoyce
            File.Delete(f)
        Next
        BtnNuevo.Enabled = True
        BtnNuevo.Focus()
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function Literalsql(valor As String) As String
        If valor Is Nothing Then Return String.Empty
        Return valor.Replace("'", "''")
    End Function

    '----------------------------------------------------
    '*** CARGAR LAS COMPRAS A DIFERIDO CUANDO EXISTAN { CASO 1 }
    '****************************************************************
    Private Sub Cargacompras()
        Try
            'PROCESOS PREVIOS DE GUARDADO SIN ERORES
            Wikonex()
            textcompras = String.Empty
            buyadp = Nothing
            ' Clearing the tables as well as the rows makes Tables(0) this query's result rather
            ' than an older one.
            buyset.Clear()
            buyset.Tables.Clear()
            DtgvListado.DataSource = Nothing

            'CONSULTAR LOS DATOS DEL LISTADO
            textcompras = "SELECT * FROM dbo.tbdsComprasPerso WHERE buycode=@usr AND buyestado='PENDIENTE' AND buypago='DIFERIDO'"
            buyadp = New SqlDataAdapter(textcompras, mainframe)
            buyadp.SelectCommand.Parameters.AddWithValue("@usr", TxtUsr.Text.Trim)
            buyadp.Fill(buyset)
            buytable.Table = buyset.Tables(0)
            DtgvListado.DataSource = buytable

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (IsDBNull(mainframe) = False) Then
                Wikclose()
            End If
        End Try
        '----------------------------------------------
        'CASO UNO - NO EXISTE ABONOS DIFERIDOS
        '----------------------------------------------
        With DtgvListado
            ' Headers, visibility and formats are set by column position, so they depend on the
            ' column order of the grid and of the table returned by SELECT *.
            .Columns(1).HeaderText = "Empresa"
            .Columns(2).HeaderText = "Empleado"
            .Columns(3).HeaderText = "Fecha de Compra"
            .Columns(4).HeaderText = "Local"
            .Columns(5).HeaderText = "Nº Factura"
            .Columns(6).HeaderText = "Tipo"
            .Columns(7).HeaderText = "Valor Total"
            .Columns(8).HeaderText = "Forma de Pago"
            .Columns(9).HeaderText = "Nº de cuotas"
            .Columns(10).HeaderText = "Cuota pagada"
            .Columns(11).HeaderText = "Valor de la Cuota"
            .Columns(12).HeaderText = "Mes Inicio de pago"
            .Columns(13).HeaderText = "Saldo Pendiente"
            .Columns(14).HeaderText = "Estado"
            .Columns(15).HeaderText = "Observación"
            .Columns(16).HeaderText = "des"

            .Columns(6).Visible = False
            .Columns(16).Visible = False
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Format = "yyyy-MMM-dd"
            .Columns(12).DefaultCellStyle.Format = "yyyy-MMM-dd"
            .Columns(7).DefaultCellStyle.Format = "N2"
            .Columns(11).DefaultCellStyle.Format = "N2"
            .Columns(13).DefaultCellStyle.Format = "N2"
            .Columns(1).Visible = False
            .Columns(2).Visible = False
        End With

    End Sub
    '----------------------------------------------------
    '*** CARGAR LAS COMPRAS A DIFERIDO
    '****************************************************************
    Private Sub Pagardiferidos()
        '--------------------------------------------------
        '*** CONECTAR Y CONSULTAR TABLA DE PAGOS DIFERIDOS ***
        '-------------------------------------------------
        Try
            Wikonex()
            numfila = 0
            ' numfila runs alongside the loop and always holds the index of the current row,
            ' because both branches add one.
            For Each row As DataGridViewRow In DtgvListado.Rows

                capfactu = String.Empty
                cuotaspagas = 0
                capsaldo = 0
                capcuota = 0
                capprise = String.Empty

                'AJUSTES ADICIONALES PARA EL GRID****
                DtgvListado.EndEdit()

                ' Only rows whose Column1 value is False are charged an instalment this month.
                If DtgvListado.Rows(numfila).Cells("Column1").Value = False Then

                    capfactu = DtgvListado.Rows(numfila).Cells(5).Value
                    cuotaspagas = Integer.Parse(DtgvListado.Rows(numfila).Cells(10).Value) + 1
                    capcuotas = Decimal.Parse(DtgvListado.Rows(numfila).Cells(11).Value)
                    capsaldo = Decimal.Parse(DtgvListado.Rows(numfila).Cells(13).Value)
                    capprise = DtgvListado.Rows(numfila).Cells(4).Value
                    capcuotatot = Integer.Parse(DtgvListado.Rows(numfila).Cells(9).Value)

                    ' Worked example: 3 instalments, 0 paid, 33,33 each, balance 100,00. The first
                    ' run gives 1 paid, balance 66,67 and 2 left. The second run gives 2 paid,
                    ' balance 33,34 and 1 left, so the quota sent becomes 33,34. The third run
                    ' leaves balance 0, which gives CANCELADO.
                    capsaldo -= capcuotas
                    capcuotatot -= cuotaspagas

                    ' When exactly one instalment remains, the quota becomes the whole remaining
                    ' balance, so rounding in earlier quotas is cleared by the last one.
                    If capcuotatot = 1 Then
                        capcuotas = Decimal.Parse(capsaldo)
                    End If
                    ' Only a balance of exactly zero closes the purchase.
                    If capsaldo = 0 Then
                        estadocta = "CANCELADO"
                    Else
                        estadocta = "PENDIENTE"
                    End If

                    cmdemploy = Nothing
                    ' One stored-procedure call per charged row, identified by user, company (cell
                    ' 4) and invoice (cell 5).
                    cmdemploy = New SqlCommand("sp_buyupdate", mainframe)
                    cmdemploy.CommandType = CommandType.StoredProcedure

                    cmdemploy.Parameters.AddWithValue("@usuario", TxtUsr.Text.Trim)
                    cmdemploy.Parameters.AddWithValue("@empresa", capprise.Trim)
                    cmdemploy.Parameters.AddWithValue("@factura", capfactu.Trim)
                    cmdemploy.Parameters.AddWithValue("@valcuota", Puntos(Decimal.Parse(capcuotas)))
                    cmdemploy.Parameters.AddWithValue("@newcuota", cuotaspagas)
                    cmdemploy.Parameters.AddWithValue("@newsaldo", Puntos(Decimal.Parse(capsaldo)))
                    cmdemploy.Parameters.AddWithValue("@newestado", estadocta.Trim)
                    cmdemploy.ExecuteNonQuery()
                    numfila += 1
                Else
                    numfila += 1
                End If
            Next
            'TERMINA EL FOOR DE BUSQUEDA DE REGISTROS DE PAGOS DIFERIDOS

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If (IsDBNull(mainframe) = False) Then
                Wikclose()
            End If
        End Try

    End Sub
    '----------------------------------------------------
    '****** NUEVO CALCULO DE ROLES
    '---------------------------------
    Private Sub Nuevo()
        ' Resets every amount to 0,00.
        TxtSueldo.Text = "0,00"
        TxtDCua.Text = "0,00"
        TxtDter.Text = "0,00"
        TxtFondo.Text = "0,00"
        TxtOin.Text = "0,00"
        TxtIess.Text = "0,00"
        TxtPresta.Text = "0,00"
        TxtCompra.Text = "0,00"
        TxtAdel.Text = "0,00"
        TxtOeg.Text = "0,00"
        TxtTotalI.Text = "0,00"
        TxtTotalE.Text = "0,00"
        LblRecibe.Text = "0,00"
        ' TxtMes and the other identity boxes are emptied, which also empties the month and user
        ' that the save step would read.
        TxtMes.Clear()
        TxtFecha.Clear()
        TxtArea.Clear()
        TxtPersona.Clear()
        TxtUsr.Clear()
        TxtCedu.Clear()
        ' Deselecting fires SelectedValueChanged with empty text, which the handler skips.
        CmbEmploy.SelectedIndex = -1
        ' Shows a blank placeholder photo in place of the last employee's picture.
        PtbFoto.BackgroundImage = Image.FromFile(Rutaphotos() & "Blanco.jpg")
    End Sub

    '----------------------------------------------------
    '*** NUEVO ***
    '**********************
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        Nuevo()
        ' Printing stays disabled until another employee is loaded.
        BtnPrinter.Enabled = False
        CmbEmploy.Focus()
    End Sub
End Class
