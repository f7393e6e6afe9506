' Borderless form that loads the company values at start, takes a date range in two text boxes and
' exports sales data from NSFile tables to "|#|"-separated text files in the folder named in
' ConectaClient.xml. Configuracion_General runs from Load and fills the z_LKModulo company fields
' that the export methods build their table paths from. The transfer button runs the Welmeza
' export, the own-brands export, or both, depending on which options are checked. Both exports
' read the same two date boxes, drive the progress bar Barra, and open and close their own tables.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.IO
Public Class Principal 

    ''' <summary>
    ''' Paint is wired by hand here so that OnPaint draws the shadow edges on every repaint.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Paint, AddressOf OnPaint
    End Sub

    ''' <summary>
    ''' LocalizaEMpresa with 0 is passed the z_LKModulo company fields, and the label then shows
    ''' Comun and NamEM trimmed and joined by ", ". Because Load runs this, the values are set
    ''' before any export button can be pressed.
    ''' </summary>
    Sub Configuracion_General()
        Dim utLL As NSGUTIL.Util
        Dim Resp As Short

        utLL = New NSGUTIL.UtilClass
        utLL.LocalizaEMpresa(0, z_LKModulo.Direc, z_LKModulo.DirEx, z_LKModulo.Comun, z_LKModulo.NamEM)
        lblEmp.Text = VB.Trim(z_LKModulo.Comun) & ", " & VB.Trim(z_LKModulo.NamEM)

    End Sub

    ''' <summary>
    ''' The form has no border or control box, so a left-button drag on it moves the window:
    ''' z_LKModulo.SendMessage makes it follow the mouse until the button is let go.
    ''' </summary>
    Private Sub moverForm()

        ' ReleaseCapture drops the mouse capture that the button press gave the form, so the
        ' system can take over the drag.
        z_LKModulo.ReleaseCapture()
        z_LKModulo.SendMessage(Me.Handle, z_LKModulo.WM_SYSCOMMAND, z_LKModulo.MOUSE_MOVE, 0)

    End Sub
    Private Sub Principal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Focus goes to the end-date box each time the form becomes active.
        ClHFEcha.Focus()
    End Sub

    Private Sub Principal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress


        Select Case e.KeyChar.ToString

            ' Esc ends the whole program at once with End, so no form closing events run.
            Case Chr(System.Windows.Forms.Keys.Escape)
                End
        End Select

    End Sub

    Private Sub Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Configuracion_General()


    End Sub

    Private Sub Principal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Only moves with the left button held start a window drag; other buttons and plain
        ' hovering do nothing.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm()
        End If

    End Sub

    Private Sub ShapeForm_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Same drag-to-move rule as Principal_MouseMove.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm()
        End If
    End Sub

    Private Sub BofConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BofConf.Click
        ' The configuration form is shown modally, so no export can start until it is closed.
        Dim Nform As New FrConfig
        Nform.ShowDialog()
        Nform = Nothing
    End Sub

    Private Sub BotCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCancelar.Click
        End
    End Sub


    Private Sub ClDfecha_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClDfecha.GotFocus
        ' Selecting the whole text on focus lets a typed date replace the old one instead of being
        ' inserted into it.
        ClDfecha.SelectionStart = 0
        ClDfecha.SelectionLength = Len(ClDfecha.Text)
    End Sub

    Private Sub ClDfecha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ClDfecha.KeyDown
        MoverFoco(sender, e)
        ' Mono's MaskedTextBox raises no KeyPress while it has a mask, so Enter is handed on from here.
        If e.KeyCode = System.Windows.Forms.Keys.Return Then
            ' SuppressKeyPress stops any real KeyPress for this Enter, so the move to the end date
            ' runs once, from the call below.
            e.SuppressKeyPress = True
            ClDfecha_KeyPress(sender, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
        End If
    End Sub

    Private Sub ClDfecha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ClDfecha.KeyPress
        Select Case e.KeyChar
            Case Chr(System.Windows.Forms.Keys.Return)
                e.Handled = True
                ClHFEcha.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Up and Down walk the tab order. GetNextControl with False gives the previous control and
    ''' with True gives the next. At either end it returns Nothing and focus stays where it is.
    ''' </summary>
    Private Sub MoverFoco(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Up
                If Not GetNextControl(sender, False) Is Nothing Then
                    GetNextControl(sender, False).Focus()
                End If
            Case System.Windows.Forms.Keys.Down
                If Not GetNextControl(sender, True) Is Nothing Then
                    GetNextControl(sender, True).Focus()
                End If
        End Select
    End Sub

    Private Sub ClHFEcha_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClHFEcha.GotFocus
        ' As with the start date, the whole end date is selected on focus so that typing replaces
        ' it.
        ClHFEcha.SelectionStart = 0
        ClHFEcha.SelectionLength = Len(ClHFEcha.Text)
    End Sub

    Public Sub OnPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim colorLocal As System.Drawing.Color
        ' Alpha 50 out of 255 gives a faint, mostly see-through grey.
        colorLocal = System.Drawing.Color.FromArgb(50, 153, 153, 153)
        With e.Graphics
            ' Two 3-pixel lines run along the bottom and right edges, set 3 pixels in. For a 400
            ' by 300 form, the bottom line lies at y 297 from x 0 to 397, and the right line lies
            ' at x 397 from y 0 to 297.
            .DrawLine(New Pen(New SolidBrush(colorLocal), 3), 0, 0 + (Me.Height - 3), 0 + (Me.Width - 3), 0 + (Me.Height - 3))
            .DrawLine(New Pen(New SolidBrush(colorLocal), 3), 0 + (Me.Width - 3), 0, 0 + (Me.Width - 3), 0 + (Me.Height - 3))
        End With
    End Sub


    Private Sub BotTransFerir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotTransFerir.Click

        ' Each checked option runs its export in turn, Welmeza first. The closing message shows
        ' even when neither option is checked and nothing was written.
        If Opt_Welmeza.Checked = True Then
            EjecutarTraspasoFacturasWelmeza()
        End If
        If Opt_Propios.Checked = True Then
            EjecutarTraspasosFacturasPropias()
        End If

        MsgBox("Proceso finalizado", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Builds three files in FolderSaveXML, each named with today's date as dd-MM-yyyy. A first
    ''' pass over the dated DbFRAS records writes each qualifying product once. A second pass over
    ''' the dated DbLast records writes their qualifying lines and then their customer once. The
    ''' passes must run in this order because the second pass refilters DbFRAS by header key, which
    ''' drops the date filter.
    ''' </summary>
    Sub EjecutarTraspasosFacturasPropias()

        Dim NetoAlbar As Double
        Dim Bruto As Double
        Dim Neto_Desc As Double
        Dim Pre_Uni As Double
        Dim TipoClie As String
        Dim Tipo_Linea As String = "F"
        Dim Tipo_Factu As String = ""
        Dim FolderSave As String
        Dim LineaFacturasVentasDistribuidor As String
        Dim ClientesFinalesDistribuidor As String
        Dim ProductosDistribuidor As String
        Dim cli_proveedor As String = "CC"

        Dim marcasPropias As String
        Dim Linex As String
        Dim NameFtp As String
        Dim PathFtp As String
        Dim PassFtp As String
        Dim TipoFac As String
        Dim DatV As String
        Dim Linex1 As String
        Dim DtoUd As Double
        Dim Precio As Double
        Dim sepaC As String = "|#|"
        Dim Fecha As Date
        Dim J As Long
        Dim H As Long
        Dim CodeOld As String = ""
        Dim Acumula As Boolean = False


        Dim DbFRAS As WelraNex.NSFile
        Dim DbLast As WelraNex.NSFile
        Dim Dbarts As WelraNex.NSFile
        Dim Dbcli As WelraNex.NSFile

        Dim objStreamWriter10 As StreamWriter
        Dim objStreamWriter12 As StreamWriter
        Dim objStreamWriter14 As StreamWriter
        Dim Codx As String = ""
        Dim CodigosEscritos As String = ""
        Dim CodAgen As String = ""
        Dim ClientesEscritos As String = ""


        DbFRAS = New WelraNex.NSFile


        DbLast = New WelraNex.NSFile

        Dbarts = New WelraNex.NSFile


        Dbcli = New WelraNex.NSFile

        ' Every table file name is built from Direc and Comun. DbLast records act as headers whose
        ' lines DbFRAS is filtered to in the second pass, while Dbarts and Dbcli are looked up by
        ' code.
        DbLast.OpenFile(Direc & "\albar" & Comun & ".nsd", z_LKModulo.Direc)
        DbFRAS.OpenFile(Direc & "\apunt" & Comun & ".nsd", z_LKModulo.Direc)
        Dbarts.OpenFile(Direc & "\artic" & Comun & ".nsd", z_LKModulo.Direc)
        Dbcli.OpenFile(Direc & "\ges10" & Comun & ".nsd", z_LKModulo.Direc)

        FolderSave = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FolderSaveXML")

        NameFtp = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FTPname")
        PathFtp = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FTPpath")
        PassFtp = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FTPpass")
        TipoFac = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "TipoFac")
        ' CodigoProveedor is kept in Tipo_Factu and compared with article field 15. TiposPropios
        ' gives the list that line field 40 and header field 34 must be found in.
        Tipo_Factu = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "CodigoProveedor")
        marcasPropias = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "TiposPropios")

        Barra.Visible = True
        ' The bar runs from 1 to 2 and grows to the record count when there are more than two
        ' records. H is raised before each assignment, so its first value is 1 and never falls
        ' below Minimum.
        Barra.Minimum = 1
        Barra.Maximum = 2
        Fecha = Date.Today

        ProductosDistribuidor = FolderSave & "\ProductosDistribuidor." & Format(Fecha, "dd-MM-yyyy") & ".txt"
        objStreamWriter10 = New StreamWriter(ProductosDistribuidor)


        LineaFacturasVentasDistribuidor = FolderSave & "\LineasFacturasVentasDistribuidor." & Format(Fecha, "dd-MM-yyyy") & ".txt"
        objStreamWriter12 = New StreamWriter(LineaFacturasVentasDistribuidor)

        ' The text of both date boxes goes into the filter as typed, with no parsing or check
        ' here.
        DbFRAS.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)
        DbFRAS.MoveFirst()

        If DbFRAS.RecordCount > 2 Then Barra.Maximum = DbFRAS.RecordCount
        H = 0

        Do While Not DbFRAS.Eof()

            ' InStr is a substring test, so a field-40 value counts when it appears anywhere in
            ' TiposPropios, including inside a longer entry.
            If InStr(marcasPropias, DbFRAS.KField(40, 0)) Then

                H = H + 1
                Barra.Value = H


                Dbarts.Filter("\1\" & DbFRAS.KField(2, 0))

                ' CodigosEscritos collects "code||" entries so that each product is written once. The
                ' search puts "||" before the code as well, so only a whole code matches, not the
                ' tail of a longer code already listed.
                If InStr("||" & CodigosEscritos, "||" & DbFRAS.KField(2, 0) + "||") = 0 Then

                    ' Only found articles whose field 15 equals Tipo_Factu are written. A code
                    ' that fails this check is not added to CodigosEscritos and is looked up again
                    ' when it recurs.
                    If Dbarts.RecordCount > 0 Then

                        Dbarts.MoveFirst()

                        If Dbarts.KField(15, 0) = Tipo_Factu Then

                            'descripcion
                            Codx = DbFRAS.KField(2, 0) + sepaC + Strings.Trim(Dbarts.KField(2, 0)) + sepaC

                            For J = 1 To 18
                                Codx = Codx & sepaC
                            Next

                            ' Each product line holds the code, the trimmed article name, 18 empty
                            ' fields, "gb" and one more empty field, followed by a trailing
                            ' separator, which makes 22 separators in all.
                            Codx = Codx & "gb" & sepaC & sepaC

                            objStreamWriter10.WriteLine(Codx)

                            CodigosEscritos = CodigosEscritos + DbFRAS.KField(2, 0) + "||"

                        End If

                    End If

                End If

            End If


            DbFRAS.MoveNext()

        Loop
        ClientesFinalesDistribuidor = FolderSave & "\ClientesFinalesDistribuidor." & Format(Fecha, "dd-MM-yyyy") & ".txt"
        objStreamWriter14 = New StreamWriter(ClientesFinalesDistribuidor)

        ' The header pass uses the same date range on DbLast and restarts H for the bar.
        DbLast.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)
        DbLast.MoveFirst()

        If DbLast.RecordCount > 2 Then Barra.Maximum = DbLast.RecordCount
        H = 0

        Do While Not DbLast.Eof()

            H = H + 1
            Barra.Value = H
            Codx = ""

            ' This is the same substring test as in the first pass, here on header field 34.
            If InStr(marcasPropias, DbLast.KField(34, 0)) > 0 Then
                Dbcli.Filter("\1\" + DbLast.KField(1, 0))


                If Dbcli.RecordCount > 0 Then

                    ' The customer line is built before the lines are read. It is written only
                    ' after them, and only if at least one line qualified and set Acumula.
                    Codx = Dbcli.KField(1, 0) + sepaC
                    Codx = Codx + Strings.Trim(Dbcli.KField(2, 0)) + sepaC + sepaC
                    Codx = Codx + Dbcli.KField(35, 0) + sepaC

                    Codx = Codx + Dbcli.KField(4, 0) + sepaC + sepaC + sepaC + sepaC + sepaC


                    'direccion
                    Codx = Codx + Dbcli.KField(8, 0) + sepaC
                    'poblacion?
                    For J = 1 To 8
                        Codx = Codx & sepaC

                    Next

                    Codx = Codx & "  " & sepaC

                    'Direccion proveedor?
                    For J = 1 To 8
                        Codx = Codx & sepaC

                    Next

                    Acumula = False

                    ' Refiltering DbFRAS on header fields 3 and 4 joined together replaces the
                    ' date filter, so from here on DbFRAS yields only this header's lines.
                    DbFRAS.Filter("\1\" + DbLast.KField(3, 0) + DbLast.KField(4, 0))
                    DbFRAS.MoveFirst()

                    Do While Not DbFRAS.Eof()

                        ' A line is used only when its field 2 is not blank after trimming and its
                        ' quantity in field 3 is not zero.
                        If Strings.Trim(DbFRAS.KField(2, 0)) > " " And DatNumeric(DbFRAS.KField(3, 0)) <> 0 Then
                            Dbarts.Filter("\1\" + DbFRAS.KField(2, 0))

                            If Dbarts.RecordCount > 0 Then

                                If Dbarts.KField(15, 0) = Tipo_Factu Then


                                    Acumula = True

                                    NetoAlbar = 0
                                    Bruto = 0
                                    Neto_Desc = 0

                                    NetoAlbar = DatNumeric(DbFRAS.KField(23, 0))
                                    ' Bruto is the gross amount (quantity × price), and
                                    ' Neto_Desc is gross minus the stored net, which is the
                                    ' discount on the line. For example, quantity 4, price 2.50
                                    ' and net 9.00 give 10.00 − 9.00 = 1.00.
                                    Bruto = DatNumeric(DbFRAS.KField(3, 0)) * DatNumeric(DbFRAS.KField(4, 0))

                                    Neto_Desc = Bruto - NetoAlbar

                                    ' The second field is "20" plus the last two characters of
                                    ' header field 2, so "05/03/24" gives "2024". Substring throws
                                    ' if that field has fewer than two characters.
                                    Linex = DbLast.KField(4, 0) + sepaC + "20" + DbLast.KField(2, 0).ToString.Substring(DbLast.KField(2, 0).ToString.Length - 2, 2) + sepaC + DbFRAS.KField(9, 0) + sepaC + DbFRAS.KField(2, 0) + sepaC + Strings.Trim(DbFRAS.KField(3, 0)) + sepaC + "UN" + sepaC

                                    Linex = Linex & sepaC & sepaC & sepaC & sepaC
                                    Linex = Linex & Strings.Trim(DbFRAS.KField(4, 0).ToString) & sepaC

                                    DtoUd = 0
                                    ' With Option Strict Off, a non-zero Double converts to True.
                                    ' The per-unit value is therefore worked out only when both
                                    ' quantity and Neto_Desc are non-zero, which avoids dividing
                                    ' by zero.
                                    If DatNumeric(DbFRAS.KField(3, 0)) Then
                                        If Neto_Desc Then
                                            DtoUd = Neto_Desc / DatNumeric(DbFRAS.KField(3, 0))
                                            DtoUd = Math.Round(DtoUd, 2)
                                            ' The minus sign is removed from the text before
                                            ' DatNumeric reads it back, so -0.25 (net above gross)
                                            ' is written as 0.25, the same as a discount. For
                                            ' example, quantity 4 with Neto_Desc 1.00 gives 0.25.
                                            DtoUd = DatNumeric(Replace(Strings.Trim(DtoUd), "-", ""))
                                        End If
                                    End If

                                    ' Numbers in this file go out through Strings.Trim's default
                                    ' conversion, with no comma-to-dot swap as in the Welmeza
                                    ' export.
                                    Linex = Linex & Strings.Trim(DtoUd) & sepaC

                                    Linex = Linex & Strings.Trim(NetoAlbar) & sepaC

                                    For J = 1 To 17
                                        Linex = Linex & sepaC

                                    Next
                                    Linex = Linex & Strings.Trim(DbLast.KField(1, 0)) & sepaC

                                    ' The last field keeps the first six characters of header
                                    ' field 2, adds "20" and then its last two characters, so
                                    ' "05/03/24" becomes "05/03/2024". Values shorter than six
                                    ' characters make Substring throw.
                                    Linex = Linex & DbLast.KField(2, 0).ToString.Substring(0, 6) & "20" & DbLast.KField(2, 0).ToString.Substring(DbLast.KField(2, 0).ToString.Length - 2, 2) & sepaC


                                    objStreamWriter12.WriteLine(Linex)

                                End If

                            End If

                        End If

                        DbFRAS.MoveNext()

                    Loop

                    If Acumula Then

                        ' ClientesEscritos keeps each customer to one output line. The match is a
                        ' search for "|code|", just like CodigosEscritos above, so only a whole code
                        ' matches.
                        If InStr("|" & ClientesEscritos, "|" & DbLast.KField(1, 0).ToString & "|") = 0 Then
                            objStreamWriter14.WriteLine(Codx)
                        End If
                        ' ClientesEscritos grows even when the customer is already listed. Repeats
                        ' do no harm, because only presence is tested.
                        ClientesEscritos = ClientesEscritos + DbLast.KField(1, 0) + "|"

                        Codx = ""

                    End If


                End If
            End If
            DbLast.MoveNext()

        Loop

        ' Closing the writers flushes their buffered text to the three files.
        objStreamWriter10.Close()
        objStreamWriter14.Close()
        objStreamWriter12.Close()

        Dbarts.CloseDB()
        Dbcli.CloseDB()
        DbFRAS.CloseDB()
        DbLast.CloseDB()

    End Sub

    ''' <summary>
    ''' Writes one file with a line for each included DbFRAS record in the date range, joined with
    ''' customer, zone, agent and customer-type data from Dbcli and the .con files. Records are
    ''' sorted first so that line numbers can restart for each key.
    ''' </summary>
    Sub EjecutarTraspasoFacturasWelmeza()

        Dim NetoAlbar As Double
        Dim Bruto As Double
        Dim Neto_Desc As Double
        Dim Pre_Uni As Double
        Dim TipoClie As String
        Dim Tipo_Linea As String = "F"
        Dim Tipo_Factu As String = ""
        Dim FolderSave As String
        Dim LineaFacturasVentas As String
        Dim ClientesFinales As String


        Dim cli_proveedor As String = "CC"
        Dim marcasPropias As String
        Dim Linex As String
        Dim NameFtp As String
        Dim PathFtp As String
        Dim PassFtp As String
        Dim TipoFac As String
        Dim DatV As String
        Dim Familia As String
        Dim TipoDOR As String
        Dim CodigoProveedor As String
        Dim Linex1 As String
        Dim DtoUd As Double
        Dim TipoiVa As Double
        Dim Precio As Double
        Dim sepaC As String = "|#|"
        Dim Fecha As Date
        Dim J As Long
        Dim H As Long

        Dim DbFRAS As WelraNex.NSFile
        Dim DbLast As WelraNex.NSFile
        Dim Dbarts As WelraNex.NSFile
        Dim Dbcli As WelraNex.NSFile
        Dim Incluir As Boolean = False
        Dim utLL As NSGUTIL.Util = New NSGUTIL.UtilClass
        Dim Resp As String = ""
        Dim Conce As String = ""

        Dim objStreamWriter8 As StreamWriter
        Dim Codx As String = ""
        Dim FacturaAnterior As String
        Dim LineaF As Integer


        DbFRAS = New WelraNex.NSFile
        DbLast = New WelraNex.NSFile
        Dbarts = New WelraNex.NSFile
        Dbcli = New WelraNex.NSFile

        DbLast.OpenFile(Direc & "\albar" & Comun & ".nsd", z_LKModulo.Direc)
        DbFRAS.OpenFile(Direc & "\apunt" & Comun & ".nsd", z_LKModulo.Direc)
        Dbarts.OpenFile(Direc & "\artic" & Comun & ".nsd", z_LKModulo.Direc)
        Dbcli.OpenFile(Direc & "\ges10" & Comun & ".nsd", z_LKModulo.Direc)

        FolderSave = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FolderSaveXML")


        NameFtp = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FTPname")
        PathFtp = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FTPpath")
        PassFtp = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "FTPpass")
        TipoFac = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "TipoFac")
        Familia = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "Familia")
        CodigoProveedor = XML_Modul.XML_Read(Direc & "\ConectaClient.xml", "GBSetup", "CodigoProveedor")

        Barra.Visible = True
        Barra.Minimum = 1
        Barra.Maximum = 2
        Fecha = Date.Today

        ' Unlike the own-brands files, this name carries the CodigoProveedor setting and a
        ' yyyy-MM-dd date.
        LineaFacturasVentas = FolderSave & "\ProductosDistribuidor." & CodigoProveedor & "." & Format(Fecha, "yyyy-MM-dd") & ".txt"
        objStreamWriter8 = New StreamWriter(LineaFacturasVentas)

        DbFRAS.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)
        DbFRAS.MoveFirst()

        ' Sorting on "tipo+numero factura" after the filter groups records, and the line numbering
        ' below depends on that order because it restarts whenever the key changes. MoveFirst is
        ' repeated because the sort changes the order.
        DbFRAS.Sort("tipo+numero factura")
        DbFRAS.MoveFirst()

        If DbFRAS.RecordCount > 2 Then Barra.Maximum = DbFRAS.RecordCount
        H = 0
        FacturaAnterior = ""
        LineaF = 0
        Do While Not DbFRAS.Eof()
            ' The bar counts every record, whether it is included or not.
            H = H + 1
            Barra.Value = H

            Incluir = False

            ' A blank TipoFac lets any type through. Otherwise "tipo resumen fra" must appear
            ' inside TipoFac as a substring.
            If TipoFac.Trim = "" Then
                Incluir = True
            Else
                If InStr(TipoFac, DbFRAS.Fields("tipo resumen fra")) Then
                    Incluir = True
                Else
                    Incluir = False
                End If

            End If

            If Incluir Then

                ' A blank Familia lets any brand through. Otherwise "/marca" must equal it exactly
                ' after trimming.
                If Familia.Trim = "" Then
                    Incluir = True
                Else
                    If Familia.Trim = DbFRAS.Fields("/marca").ToString.Trim Then
                        Incluir = True
                    Else
                        Incluir = False
                    End If
                End If


            End If

            If Incluir Then

                ' A record with zero "uds" is always dropped, whatever the two filters above
                ' decided.
                If DatNumeric(DbFRAS.Fields("uds")) = 0 Then
                    Incluir = False
                End If

            End If

            Codx = ""

            If Incluir Then

                ' LineaF numbers lines within the key made of "tipo resumen fra" plus "numero
                ' resumen fra", restarting at 1 when the key differs from the last included
                ' record. Keys A1, A1, A2 get 1, 2, 1. The blank check stops the first record from
                ' forcing a reset.
                If FacturaAnterior > " " And (FacturaAnterior <> (DbFRAS.Fields("tipo resumen fra") + DbFRAS.Fields("numero resumen fra"))) Then LineaF = 0
                LineaF = LineaF + 1

                FacturaAnterior = DbFRAS.Fields("tipo resumen fra") + DbFRAS.Fields("numero resumen fra")
                ' Dbcli is filtered to this record's customer and read straight away for the
                ' customer fields further down.
                Dbcli.Filter("codigo = " + DbFRAS.Fields("codigo cliente"))
                Codx = DbFRAS.Fields("numero resumen fra") + sepaC

                Codx = Codx & Strings.Trim(LineaF) & sepaC
                Codx = Codx & Strings.Trim(DbFRAS.Fields("codigo")) & sepaC
                Codx = Codx & Strings.Trim(DbFRAS.Fields("descripcion")) & sepaC
                Codx = Codx & Strings.Trim("WELMEZA") & sepaC

                Codx = Codx & sepaC

                Codx = Codx & Strings.Trim(DbFRAS.Fields("/codigo barras")) & sepaC

                ' Quantity and price go out as trimmed text, with commas swapped for dots by
                ' SetChangeComaxPunto.
                Codx = Codx & SetChangeComaxPunto(Strings.Trim(DbFRAS.Fields("uds"))) & sepaC
                Codx = Codx & "UD" & sepaC

                Codx = Codx & SetChangeComaxPunto(Strings.Trim(DbFRAS.Fields("precio"))) & sepaC

                Dim PrecioUd As Double

                PrecioUd = DatNumeric(DbFRAS.Fields("precio"))
                Dim Uds As Double
                Dim ComaDesc11 As Double
                Dim Neto11 As Double
                Dim DtoLinea As Double

                Uds = DatNumeric(Strings.Trim(DbFRAS.Fields("uds")))

                Neto11 = Uds * PrecioUd
                Dim DtoUnidad As Double = 0
                Dim cuanti As String

                ' The per-unit discount is gross (uds times precio) minus "importe sin iva",
                ' divided by uds and rounded to 2 places. For 3 units at 10.00 with 27.00 stored,
                ' 3.00 divided by 3 gives 1.00.
                If Uds Then
                    DtoLinea = Neto11 - DatNumeric(Strings.Trim(DbFRAS.Fields("importe sin iva")))
                    DtoUnidad = DtoLinea / Uds

                    DtoUnidad = Math.Round(DtoUnidad, 2)
                End If

                cuanti = ""
                ' A zero discount leaves the field empty rather than writing 0.
                If DtoUnidad = 0 Then
                    cuanti = ""
                Else
                    cuanti = Strings.Trim(DtoUnidad)
                End If

                Codx = Codx & SetChangeComaxPunto(Strings.Trim(cuanti)) & sepaC


                ' The net is rebuilt from the rounded per-unit discount, so it can differ from
                ' "importe sin iva" by cents. For 3 units at 10.00 with 28.00 stored, each unit
                ' gets 0.67 off and the net is 27.99.
                Neto11 = (PrecioUd - DtoUnidad) * Uds
                Neto11 = Math.Round(Neto11, 2)

                Codx = Codx & SetChangeComaxPunto(Strings.Trim(Neto11)) & sepaC


                ' The date keeps its first six characters, then "20" and its last two, so
                ' "05/03/24" becomes "05/03/2024". The next field is just "20" plus those two
                ' digits.
                Codx = Codx & Strings.Trim(DbFRAS.Fields("fecha")).ToString.Substring(0, 6) & "20" & Strings.Right(DbFRAS.Fields("fecha"), 2) & sepaC


                Codx = Codx & "20" & Strings.Right(DbFRAS.Fields("fecha"), 2) & sepaC

                Codx = Codx & Strings.Trim(DbFRAS.Fields("codigo cliente")) & sepaC
                Codx = Codx & Strings.Trim(DbFRAS.Fields("*nombre")) & sepaC
                Codx = Codx & Strings.Trim(Dbcli.Fields("razon social")) & sepaC
                Codx = Codx & Strings.Trim(Dbcli.Fields("nif")) & sepaC
                Codx = Codx & Strings.Trim(Dbcli.Fields("direccion")) & sepaC
                Codx = Codx & Strings.Trim(Dbcli.Fields("poblacion")) & sepaC

                Codx = Codx & Strings.Trim(Dbcli.Fields("c.postal")) & sepaC

                Codx = Codx & Strings.Trim(Dbcli.Fields("zona")) & sepaC

                ' Each OpenConceptos call looks a code up in a .con file under Direc, and the text
                ' then held in Resp is written as the description after the code. Resp is shared
                ' by all three lookups.
                utLL.OpenConceptos(Direc & "\zona.con", Strings.Trim(Dbcli.Fields("zona")), 2, False, Resp, False, "", True, False)

                Codx = Codx & Strings.Trim(Resp) & sepaC
                Codx = Codx & Strings.Trim(Dbcli.Fields("agente")) & sepaC

                utLL.OpenConceptos(Direc & "\agentes.con", Strings.Trim(Dbcli.Fields("agente")), 2, False, Resp, False, "", True, False)

                Codx = Codx & Strings.Trim(Resp) & sepaC

                Codx = Codx & sepaC

                Codx = Codx & sepaC

                Codx = Codx & Strings.Trim(Dbcli.Fields("tipo de cliente")) & sepaC

                Codx = Codx & sepaC

                ' The customer-type lookup differs from the other two in its third and eighth
                ' arguments. Its description is the last field and is written without a trailing
                ' separator.
                utLL.OpenConceptos(Direc & "\tipocli.con", Strings.Trim(Dbcli.Fields("tipo de cliente")), 3, False, Resp, False, "", False, False)

                Codx = Codx & Strings.Trim(Resp)

                objStreamWriter8.WriteLine(Codx)
            End If


            DbFRAS.MoveNext()

        Loop


        ' Closing the writer flushes the file, and the four tables are closed after it.
        objStreamWriter8.Close()
        Dbarts.CloseDB()
        Dbcli.CloseDB()
        DbFRAS.CloseDB()
        DbLast.CloseDB()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Unlike Cancel and Esc, this closes only this form through Close, so its normal closing
        ' events run.
        Me.Close()
    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
    ''' <summary>
    ''' Every comma in the text becomes a dot, so "12,50" is returned as "12.50". Text without
    ''' commas comes back unchanged.
    ''' </summary>
    Private Function SetChangeComaxPunto(ByVal nameCampo As String) As String
        SetChangeComaxPunto = Replace(nameCampo, ",", ".")
    End Function
End Class
