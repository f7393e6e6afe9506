' Exports sales data for a date range into separator-delimited text files for a distributor, with
' one of two export routines chosen by radio buttons. On load, Configuracion_General sets Direc
' and Comun, and both export routines later use them to build the paths of the four data files
' (albar, apunt, artic, ges10) and of GBConecta.xml. Each routine first walks the line records
' (apunt) to write a products file. It then walks the header records (albar), looks up each
' customer in ges10 and scans that document's lines again, writing customer and line files. Every
' output file goes into the configured folder and is named with today's date as dd-MM-yyyy. The
' remaining handlers cover date-box navigation, dragging the window and the edge shadow.
Imports System.IO

Public Class Principal

    ''' <summary>
    ''' Runs from Principal_Load, so Direc and Comun are filled before any export can build a path
    ''' from them; the label then shows Comun and the company name returned by LocalizaEMpresa.
    ''' </summary>
    Public Sub Configuracion_General()
        Dim Bulti As NSGUTIL.Util
        Dim CarpetaExe As String
        Dim RazonSoc As String
        Dim Gestion As Short
        Bulti = New NSGUTIL.UtilClass

        CarpetaExe = ""
        RazonSoc = ""
        Gestion = 0

        Call Bulti.LocalizaEMpresa(Gestion, Direc, CarpetaExe, Comun, RazonSoc)
        lblEmp.Text = Trim(Comun) & ", " & Trim(RazonSoc)
    End Sub

    ''' <summary>
    ''' OnPaint has no Handles clause, so the constructor attaches it to Paint by hand after the
    ''' designer controls exist.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        AddHandler Me.Paint, AddressOf OnPaint
    End Sub
    ''' <summary>
    ''' Releases the mouse capture and sends WM_SYSCOMMAND with MOUSE_MOVE to this window, so a
    ''' left-button drag on the form surface moves the whole window.
    ''' </summary>
    Private Sub moverForm()
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, MOUSE_MOVE, 0)
    End Sub

    ''' <summary>
    ''' Each time the form becomes active, focus goes to the end-date box.
    ''' </summary>
    Private Sub Principal_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ClHFEcha.Focus()
    End Sub

    Private Sub Principal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        Dim tecl As String
        tecl = e.KeyChar.ToString

        ' End stops the whole process at once rather than closing the form, so no closing events
        ' run.
        Select Case tecl
            Case Chr(Keys.Escape)
                End

        End Select

    End Sub

    Private Sub Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Configuracion_General()
    End Sub

    Private Sub Principal_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then moverForm()
    End Sub

    ''' <summary>
    ''' Applies the same rule as Principal_MouseMove: only a left-button drag starts a window move.
    ''' </summary>
    Private Sub ShapeForm_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then moverForm()
    End Sub

    Private Sub BofConf_Click(sender As Object, e As EventArgs) Handles BofConf.Click
        Dim Conf As FrConfig = New FrConfig
        ' The dialog is modal, so the main form waits here until it closes.
        Conf.ShowDialog()
        Conf = Nothing
    End Sub

    ''' <summary>
    ''' Like Escape, this ends the process immediately.
    ''' </summary>
    Private Sub BotCancelar_Click(sender As Object, e As EventArgs) Handles BotCancelar.Click
        End
    End Sub

    ''' <summary>
    ''' Selecting the whole text when the box gains focus lets a new date replace the old one as it
    ''' is typed.
    ''' </summary>
    Private Sub ClDfecha_GotFocus(sender As Object, e As EventArgs) Handles ClDfecha.GotFocus
        ClDfecha.SelectionStart = 0
        ClDfecha.SelectionLength = Len(ClDfecha.Text)

    End Sub

    Private Sub ClDfecha_KeyDown(sender As Object, e As KeyEventArgs) Handles ClDfecha.KeyDown
        ' Up and Down arrows move focus along the tab order before Enter is checked.
        MoverFoco(sender, e)
        ' Mono's MaskedTextBox raises no KeyPress while it has a mask, so Enter is handed on from here.
        If e.KeyCode = Keys.Return Then
            ' Suppressing the key keeps the framework's own KeyPress from firing as well, so Enter
            ' is handled once, through the call below.
            e.SuppressKeyPress = True
            ClDfecha_KeyPress(sender, New KeyPressEventArgs(Chr(13)))
        End If
    End Sub

    Private Sub ClDfecha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ClDfecha.KeyPress
        ' Enter moves on to the end date, and Handled keeps the carriage return out of the box.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ClHFEcha.Focus()
        End If
    End Sub

    ''' <summary>
    ''' GetNextControl with False gives the previous control in tab order and with True the next
    ''' one; at either end it returns Nothing and focus stays put.
    ''' </summary>
    Private Sub MoverFoco(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Up Then
            If Me.GetNextControl(CType(sender, Control), False) IsNot Nothing Then Me.GetNextControl(CType(sender, Control), False).Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Me.GetNextControl(CType(sender, Control), True) IsNot Nothing Then Me.GetNextControl(CType(sender, Control), True).Focus()
        End If
    End Sub

    Private Sub ClHFEcha_GotFocus(sender As Object, e As EventArgs) Handles ClHFEcha.GotFocus
        ClHFEcha.SelectionStart = 0
        ClHFEcha.SelectionLength = Len(ClHFEcha.Text)

    End Sub

    ''' <summary>
    ''' Draws two 3-pixel lines in gray with alpha 50 of 255 along the bottom and right edges, inset
    ''' by 3 pixels from Height and Width, which gives a faint shadow on those two sides.
    ''' </summary>
    Public Sub OnPaint(sender As Object, e As PaintEventArgs)

        Dim semiTransBrush As New SolidBrush(Color.FromArgb(50, 153, 153, 153))
        Dim g As Graphics = e.Graphics
        Dim myPen As New Pen(semiTransBrush, 3)

        g.DrawLine(myPen, 0, 0 + (Me.Height - 3), 0 + (Me.Width - 3), 0 + (Me.Height - 3))
        g.DrawLine(myPen, 0 + (Me.Width - 3), 0, 0 + (Me.Width - 3), 0 + (Me.Height - 3))


    End Sub

    ''' <summary>
    ''' The two checks are independent, so if both options are checked both exports run in turn; the
    ''' final message appears even when neither is.
    ''' </summary>
    Private Sub BotTransFerir_Click(sender As Object, e As EventArgs) Handles BotTransFerir.Click
        If Opt_GallinaBlanca.Checked = True Then
            EjecutarTraspasoFacturasGBlanca()
        End If
        If Opt_Propios.Checked = True Then
            EjecutarTraspasosFacturasPropias()
        End If
        MsgBox("Proceso finalizado", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Exports only lines whose type code appears in TiposPropios and whose article has CodPro in
    ''' field 15, for both the product list and the invoice lines; a customer is written only if at
    ''' least one of their lines qualified.
    ''' </summary>
    Public Sub EjecutarTraspasosFacturasPropias()

        Dim ImNeto As Double
        Dim ImBrut As Double
        Dim ImDto As Double
        Dim ImUni As Double
        Dim CodPro As String
        Dim TiposPropios As String
        Dim CodArticulos As String
        Dim Carpeta As String
        Dim FTPname As String
        Dim FTPpath As String
        Dim FTPpass As String
        Dim TipoFac As String
        Dim Var_StfArticulo As StreamWriter
        Dim Var_StfFacturasCli As StreamWriter
        Dim Var_StfClientesFinal As StreamWriter
        Dim LineasAlbar As String
        Dim LineaFactura As String
        Dim Sep As String
        Dim FecHora As DateTime
        Dim ii As Long
        Dim jj As Long
        Dim CodClienteFinal As String
        Dim HayAl As Boolean

        Dim RegFactura As WelraNex.NSFile
        Dim RegAlba As WelraNex.NSFile
        Dim RegArti As WelraNex.NSFile
        Dim RegGes10 As WelraNex.NSFile

        ImNeto = 0
        ImBrut = 0
        ImDto = 0
        ImUni = 0

        CodPro = ""
        TiposPropios = ""
        CodArticulos = ""
        Carpeta = ""
        FTPname = ""
        FTPpath = ""
        FTPpass = ""
        TipoFac = ""
        LineasAlbar = ""
        LineaFactura = ""
        Sep = "|#|"
        CodClienteFinal = ""
        HayAl = False

        RegFactura = New WelraNex.NSFileClass
        RegAlba = New WelraNex.NSFileClass
        RegArti = New WelraNex.NSFileClass
        RegGes10 = New WelraNex.NSFileClass
        ' Each data file name is a prefix plus Comun plus ".nsd" inside Direc, so
        ' Configuracion_General must have run first.
        RegFactura.OpenFile(Direc & "\albar" & Comun & ".nsd", Direc)
        RegAlba.OpenFile(Direc & "\apunt" & Comun & ".nsd", Direc)
        RegArti.OpenFile(Direc & "\artic" & Comun & ".nsd", Direc)
        RegGes10.OpenFile(Direc & "\ges10" & Comun & ".nsd", Direc)

        ' All settings come from the GBSetup section of GBConecta.xml, which is read fresh on
        ' every run.
        Carpeta = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FolderSaveXML")
        FTPname = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FTPname")
        FTPpath = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FTPpath")
        FTPpass = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FTPpass")
        TipoFac = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "TipoFac")
        CodPro = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "CodigoProveedor")
        TiposPropios = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "TiposPropios")

        ' The bar starts at 1 to 2, and Maximum is raised only when more than two records are
        ' found; with one or two records the default range already fits, and Value is never set to
        ' 0 because ii is incremented before use.
        Barra.Visible = True
        Barra.Minimum = 1
        Barra.Maximum = 2
        FecHora = Date.Today

        LineasAlbar = Carpeta & "\ProductosDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        ' LineasAlbar serves as a path holder here. StreamWriter with only a path overwrites an
        ' existing file, so a second run on the same day replaces that day's output.
        Var_StfArticulo = New StreamWriter(LineasAlbar)

        LineasAlbar = Carpeta & "\LineasFacturasVentasDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        Var_StfFacturasCli = New StreamWriter(LineasAlbar)

        ' The date filter is built from the text of the two date boxes exactly as typed.
        RegAlba.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)
        RegAlba.MoveFirst()

        If RegAlba.RecordCount > 2 Then
            Barra.Maximum = RegAlba.RecordCount
        End If

        ii = 0
        Do While RegAlba.Eof = False
            ' InStr returns the match position, and any nonzero value counts as True, so field 40
            ' only has to occur somewhere inside TiposPropios; if TiposPropios is empty, no line
            ' qualifies.
            If InStr(TiposPropios, RegAlba.KField(40, 0)) Then
                ii = ii + 1
                Barra.Value = ii
                RegArti.Filter("\1\" & RegAlba.KField(2, 0))
                ' CodArticulos collects every written article code followed by "||", so each product
                ' is written at most once per run. The search puts "||" before the code as well, so
                ' only a whole code matches, not the tail of a longer one.
                If InStr("||" & CodArticulos, "||" & RegAlba.KField(2, 0) + "||") = 0 Then
                    If RegArti.RecordCount > 0 Then
                        RegArti.MoveFirst()
                        If RegArti.KField(15, 0) = CodPro Then
                            ' Product line: article code, trimmed description, then 18 empty
                            ' separators, the literal "gb" and two more separators.
                            LineasAlbar = RegAlba.KField(2, 0) + Sep + Trim(RegArti.KField(2, 0)) + Sep
                            For jj = 1 To 18
                                LineasAlbar = LineasAlbar & Sep
                            Next
                            LineasAlbar = LineasAlbar & "gb" & Sep & Sep
                            Var_StfArticulo.WriteLine(LineasAlbar)
                            ' The code is added only after a line is written, so an article that
                            ' belongs to another supplier is looked up again on every later line
                            ' that uses it.
                            CodArticulos = CodArticulos + RegAlba.KField(2, 0) + "||"
                        End If
                    End If
                End If
            End If

            RegAlba.MoveNext()
        Loop

        LineasAlbar = Carpeta & "\ClientesFinalesDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        Var_StfClientesFinal = New StreamWriter(LineasAlbar)

        ' Second pass, over the headers in the same date range; this pass re-filters RegAlba per
        ' header, which is harmless because the first pass is already finished.
        RegFactura.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)
        RegFactura.MoveFirst()
        If RegFactura.RecordCount > 2 Then
            Barra.Maximum = RegFactura.RecordCount
        End If

        ii = 0
        Do While RegFactura.Eof = False

            ' Here ii counts every header, not only the matching ones, so the bar tracks the whole
            ' filtered set.
            ii = ii + 1
            Barra.Value = ii
            LineasAlbar = ""

            If InStr(TiposPropios, RegFactura.KField(34, 0)) > 0 Then

                ' The customer record is found in ges10 by the header's field 1; headers with no
                ' customer record are skipped entirely.
                RegGes10.Filter("\1\" + RegFactura.KField(1, 0))
                If RegGes10.RecordCount > 0 Then
                    ' The customer line is built before the document's lines are scanned but is
                    ' written only later, and only if HayAl becomes True.
                    LineasAlbar = RegGes10.KField(1, 0) + Sep
                    LineasAlbar = LineasAlbar + Trim(RegGes10.KField(2, 0)) + Sep + Sep + RegGes10.KField(35, 0) + Sep
                    LineasAlbar = LineasAlbar + RegGes10.KField(4, 0) + Sep + Sep + Sep + Sep + Sep + RegGes10.KField(8, 0) + Sep

                    For jj = 1 To 8
                        LineasAlbar = LineasAlbar & Sep
                    Next

                    LineasAlbar = LineasAlbar & "  " & Sep

                    For jj = 1 To 8
                        LineasAlbar = LineasAlbar & Sep
                    Next

                    HayAl = False
                    ' The header's fields 3 and 4, concatenated, select the lines that belong to
                    ' this document.
                    RegAlba.Filter("\1\" + RegFactura.KField(3, 0) + RegFactura.KField(4, 0))
                    RegAlba.MoveFirst()
                    Do While RegAlba.Eof = False

                        ' Lines with a blank article code or zero quantity (field 3) are skipped;
                        ' this also keeps the division below from seeing a zero quantity.
                        If Trim(RegAlba.KField(2, 0)) > " " And DatNumeric(RegAlba.KField(3, 0)) <> 0 Then
                            RegArti.Filter("\1\" + RegAlba.KField(2, 0))
                            If RegArti.RecordCount > 0 Then
                                If RegArti.KField(15, 0) = CodPro Then
                                    HayAl = True
                                    ImNeto = 0
                                    ImBrut = 0
                                    ImDto = 0
                                    ImNeto = DatNumeric(RegAlba.KField(23, 0))
                                    ' ImBrut is quantity times unit price (fields 3 and 4), ImNeto
                                    ' is field 23, and ImDto is their difference. For example, 4 ×
                                    ' 2.50 = 10.00 with field 23 = 9.00 gives ImDto 1.00.
                                    ImBrut = DatNumeric(RegAlba.KField(3, 0)) * DatNumeric(RegAlba.KField(4, 0))
                                    ImDto = ImBrut - ImNeto
                                    ' The year field is "20" followed by the last two characters
                                    ' of field 2, so field 2 must be at least two characters long
                                    ' or Substring throws.
                                    LineaFactura = RegFactura.KField(4, 0) + Sep + "20" + RegFactura.KField(2, 0).ToString.Substring(RegFactura.KField(2, 0).ToString.Length - 2, 2) + Sep + RegAlba.KField(9, 0) + Sep + RegAlba.KField(2, 0) + Sep + Trim(RegAlba.KField(3, 0)) + Sep + "UN" + Sep
                                    LineaFactura = LineaFactura & Sep
                                    LineaFactura = LineaFactura & Sep
                                    LineaFactura = LineaFactura & Sep
                                    LineaFactura = LineaFactura & Sep
                                    LineaFactura = LineaFactura & Trim(RegAlba.KField(4, 0).ToString) & Sep
                                    ImUni = 0
                                    ' ImUni is the per-unit discount: ImDto divided by quantity,
                                    ' rounded to 2 decimals, with any minus sign stripped as text.
                                    ' For example, ImDto -1.00 with quantity 4 gives -0.25 and
                                    ' then 0.25.
                                    If DatNumeric(RegAlba.KField(3, 0)) <> 0 Then
                                        If ImDto <> 0 Then
                                            ImUni = ImDto / DatNumeric(RegAlba.KField(3, 0))
                                            ImUni = Math.Round(ImUni, 2)
                                            ImUni = DatNumeric(Replace(Trim(ImUni), "-", ""))
                                        End If
                                    End If
                                    ' Trim on a Double converts it with the current culture, so
                                    ' the decimal separator in the file follows the machine's
                                    ' regional settings.
                                    LineaFactura = LineaFactura & Trim(ImUni) & Sep
                                    LineaFactura = LineaFactura & Trim(ImNeto) & Sep
                                    For jj = 1 To 17
                                        LineaFactura = LineaFactura & Sep
                                    Next

                                    LineaFactura = LineaFactura & Trim(RegFactura.KField(1, 0)) & Sep
                                    ' The date is rebuilt from the first six characters of field
                                    ' 2, then "20", then its last two. An 8-character value
                                    ' "ab/cd/ef" becomes "ab/cd/20ef", so field 2 needs at least
                                    ' six characters.
                                    LineaFactura = LineaFactura & RegFactura.KField(2, 0).ToString.Substring(0, 6) & "20" & RegFactura.KField(2, 0).ToString.Substring(RegFactura.KField(2, 0).ToString.Length - 2, 2) & Sep
                                    Var_StfFacturasCli.WriteLine(LineaFactura)
                                End If
                            End If
                        End If
                        RegAlba.MoveNext()
                    Loop
                    ' A customer is written only if at least one of their invoice lines belonged
                    ' to the supplier. CodClienteFinal keeps each customer to one line per run;
                    ' "|" before the code as well makes only a whole code match.
                    If HayAl Then
                        If InStr("|" & CodClienteFinal, "|" & RegFactura.KField(1, 0).ToString & "|") = 0 Then
                            Var_StfClientesFinal.WriteLine(LineasAlbar)
                        End If
                        CodClienteFinal = CodClienteFinal + RegFactura.KField(1, 0) + "|"
                        ' Clearing the line means a header that fails the type check later cannot
                        ' reuse this customer text.
                        LineasAlbar = ""
                    End If
                End If
            End If
            RegFactura.MoveNext()
        Loop

        ' The output files are complete only once these Close calls flush them.
        Var_StfArticulo.Close()
        Var_StfClientesFinal.Close()
        Var_StfFacturasCli.Close()


        RegArti.CloseDB()
        RegGes10.CloseDB()
        RegAlba.CloseDB()
        RegFactura.CloseDB()
    End Sub

    ''' <summary>
    ''' Unlike the own-products export, this one filters both passes by tipo = TipoFac, writes every
    ''' article found in artic whatever its supplier, and writes every line of each document.
    ''' </summary>
    Public Sub EjecutarTraspasoFacturasGBlanca()

        Dim CodArticulos As String
        Dim TipoDoc As String
        Dim Carpeta As String
        Dim FTPname As String
        Dim FTPpath As String
        Dim FTPpass As String
        Dim TipoFac As String
        Dim LineasAlbar As String
        Dim CabeceraCliente As String
        Dim Sep As String
        Dim FecHora As DateTime
        Dim ii As Long
        Dim jj As Long


        Dim Var_StfArticulo As StreamWriter
        Dim Var_StfFacturasCli As StreamWriter
        Dim Var_StfClientesFinal As StreamWriter
        Dim Var_StfCodClientesFin As StreamWriter
        Dim Var_Stfservicio As StreamWriter
        Dim RegFactura As WelraNex.NSFile
        Dim RegAlba As WelraNex.NSFile
        Dim RegArti As WelraNex.NSFile
        Dim RegGes10 As WelraNex.NSFile

        CodArticulos = ""
        TipoDoc = "CC"
        Carpeta = ""
        FTPname = ""
        FTPpath = ""
        FTPpass = ""
        TipoFac = ""
        LineasAlbar = ""
        CabeceraCliente = ""
        Sep = "|#|"

        RegFactura = New WelraNex.NSFileClass
        RegAlba = New WelraNex.NSFileClass
        RegArti = New WelraNex.NSFileClass
        RegGes10 = New WelraNex.NSFileClass
        RegFactura.OpenFile(Direc & "\albar" & Comun & ".nsd", Direc)
        RegAlba.OpenFile(Direc & "\apunt" & Comun & ".nsd", Direc)
        RegArti.OpenFile(Direc & "\artic" & Comun & ".nsd", Direc)
        RegGes10.OpenFile(Direc & "\ges10" & Comun & ".nsd", Direc)

        Carpeta = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FolderSaveXML")
        FTPname = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FTPname")
        FTPpath = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FTPpath")
        FTPpass = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "FTPpass")
        TipoFac = XML_Read(Direc & "\GBConecta.xml", "GBSetup", "TipoFac")
        Barra.Visible = True
        Barra.Minimum = 1
        Barra.Maximum = 2
        FecHora = Date.Today

        LineasAlbar = Carpeta & "\ProductosDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        Var_StfArticulo = New StreamWriter(LineasAlbar)

        LineasAlbar = Carpeta & "\LineasAlbaranesDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        Var_StfFacturasCli = New StreamWriter(LineasAlbar)

        RegAlba.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text & " and tipo = " & TipoFac)
        RegAlba.MoveFirst()

        If RegAlba.RecordCount > 2 Then
            Barra.Maximum = RegAlba.RecordCount
        End If

        ii = 0
        Do While RegAlba.Eof = False
            ii = ii + 1
            Barra.Value = ii

            RegArti.Filter("\1\" & RegAlba.KField(2, 0))
            ' Here the code is recorded whether or not artic has the article, so each code is
            ' looked up and written at most once per run.
            If InStr("||" & CodArticulos, "||" & RegAlba.KField(2, 0) + "||") = 0 Then
                If RegArti.RecordCount > 0 Then
                    RegArti.MoveFirst()
                    LineasAlbar = RegAlba.KField(2, 0) + Sep + Trim(RegArti.KField(2, 0)) + Sep
                    For jj = 1 To 18
                        LineasAlbar = LineasAlbar & Sep
                    Next
                    ' This export marks products with uppercase "GB", whereas the own-products
                    ' export writes lowercase "gb".
                    LineasAlbar = LineasAlbar & "GB" & Sep & Sep
                    Var_StfArticulo.WriteLine(LineasAlbar)
                End If
                CodArticulos = CodArticulos + RegAlba.KField(2, 0) + "||"
            End If

            RegAlba.MoveNext()
        Loop

        LineasAlbar = Carpeta & "\ClientesFinalesDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        Var_StfClientesFinal = New StreamWriter(LineasAlbar)
        LineasAlbar = Carpeta & "\CodigosClientesFinalesDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        Var_StfCodClientesFin = New StreamWriter(LineasAlbar)

        LineasAlbar = Carpeta & "\AlbaranesDistribuidor." & Format(FecHora, "dd-MM-yyyy") & ".txt"
        Var_Stfservicio = New StreamWriter(LineasAlbar)

        RegFactura.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text & " and tipo = " & TipoFac)
        RegFactura.MoveFirst()
        If RegFactura.RecordCount > 2 Then
            Barra.Maximum = RegFactura.RecordCount
        End If

        ii = 0
        Do While RegFactura.Eof = False
            ii = ii + 1
            Barra.Value = ii

            RegGes10.Filter("\1\" + RegFactura.KField(1, 0))
            If RegGes10.RecordCount > 0 Then
                ' The customer line is written once per header with no duplicate check, so a
                ' customer with several documents appears several times.
                CabeceraCliente = RegGes10.KField(1, 0) + Sep
                CabeceraCliente = CabeceraCliente + Trim(RegGes10.KField(2, 0)) + Sep + Sep + RegGes10.KField(35, 0) + Sep
                CabeceraCliente = CabeceraCliente + RegGes10.KField(4, 0) + Sep + Sep + Sep + Sep + Sep + RegGes10.KField(8, 0) + Sep
                For jj = 1 To 17
                    CabeceraCliente = CabeceraCliente & Sep
                Next
                Var_StfClientesFinal.WriteLine(CabeceraCliente)

                ' Customer code mapping line: ges10 field 1, "GB", trimmed field 44, and six empty
                ' separators.
                CabeceraCliente = RegGes10.KField(1, 0) + Sep + "GB" + Sep + Trim(RegGes10.KField(44, 0)) + Sep
                For jj = 1 To 6
                    CabeceraCliente = CabeceraCliente & Sep
                Next
                Var_StfCodClientesFin.WriteLine(CabeceraCliente)

                ' Document header line: document number (field 4), year built like the invoice
                ' lines, "GB", customer code, field 2 twice, and customer fields 4, 5 and 8.
                CabeceraCliente = RegFactura.KField(4, 0) + Sep + "20" + RegFactura.KField(2, 0).ToString.Substring(RegFactura.KField(2, 0).ToString.Length - 2, 2) + Sep + "GB" + Sep
                CabeceraCliente = CabeceraCliente + RegGes10.KField(1, 0) + Sep + Sep
                CabeceraCliente = CabeceraCliente + RegFactura.KField(2, 0) + Sep + RegFactura.KField(2, 0) + Sep
                CabeceraCliente = CabeceraCliente + RegGes10.KField(4, 0) + Sep + Sep + Sep + Sep
                CabeceraCliente = CabeceraCliente + RegGes10.KField(5, 0) + Sep + RegGes10.KField(8, 0) + Sep
                For jj = 1 To 9
                    CabeceraCliente = CabeceraCliente & Sep
                Next

                Var_Stfservicio.WriteLine(CabeceraCliente)
                ' A negative value in header field 51 marks the whole document as "DV", and any
                ' other value as "CC"; TipoDoc is set again for every header.
                If DatNumeric(Trim(RegFactura.KField(51, 0))) < 0 Then
                    TipoDoc = "DV"
                Else
                    TipoDoc = "CC"
                End If

                RegAlba.Filter("\1\" + RegFactura.KField(3, 0) + RegFactura.KField(4, 0))
                RegAlba.MoveFirst()
                RegAlba.Sort("numero reg. del articul")
                Do While RegAlba.Eof = False
                    ' One output line per document line, carrying the header number and year,
                    ' field 9, TipoDoc, article code and quantity.
                    CabeceraCliente = RegFactura.KField(4, 0) + Sep + "20" + RegFactura.KField(2, 0).ToString.Substring(RegFactura.KField(2, 0).ToString.Length - 2, 2) + Sep + "GB" + Sep
                    CabeceraCliente = CabeceraCliente + RegAlba.KField(9, 0) + Sep + TipoDoc + Sep + Sep
                    CabeceraCliente = CabeceraCliente + RegAlba.KField(2, 0) + Sep
                    CabeceraCliente = CabeceraCliente + Trim(RegAlba.KField(3, 0)) + Sep
                    ' "UN" has no separator of its own; the first of the ten separators that
                    ' follow closes it.
                    CabeceraCliente = CabeceraCliente + "UN"
                    For jj = 1 To 10
                        CabeceraCliente = CabeceraCliente & Sep
                    Next

                    ' The comment is read by field name, while all other values are read by field
                    ' number through KField.
                    CabeceraCliente = CabeceraCliente + RegFactura.KField(2, 0) + Sep + RegFactura.KField(2, 0) + Sep + Trim(RegFactura.Fields("comentario")) + Sep
                    For jj = 1 To 5
                        CabeceraCliente = CabeceraCliente & Sep
                    Next

                    Var_StfFacturasCli.WriteLine(CabeceraCliente)

                    RegAlba.MoveNext()
                Loop
            End If

            RegFactura.MoveNext()
        Loop

        ' All five writers are closed before the data files, so the output is flushed even though
        ' the databases close afterwards.
        Var_StfArticulo.Close()
        Var_StfClientesFinal.Close()
        Var_Stfservicio.Close()
        Var_StfCodClientesFin.Close()
        Var_StfFacturasCli.Close()

        RegArti.CloseDB()
        RegGes10.CloseDB()
        RegAlba.CloseDB()
        RegFactura.CloseDB()

    End Sub

    ''' <summary>
    ''' Close shuts the form through the normal closing path, unlike the End used by Escape and
    ''' BotCancelar.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
