' Turns a user-chosen date range into separator-delimited text files, using the "|#|" separator,
' built from the company's .nsd data files. At load, Configuracion_General sets the company label,
' and later paths are built from z_LKModulo.Direc and Comun. BotTransFerir_Click runs whichever
' export options are checked. Each export opens its own .nsd handles, reads its settings from the
' XML file in Direc, filters records by the two date boxes and writes files named with today's
' date into the configured folder. Dragging with the left button moves the form, OnPaint draws a
' grey edge, and Escape or the cancel button ends the program.
Imports WelraNex
Imports NSGUTIL

Public Class Principal

  ''' <summary>
  ''' The label shows Comun and NombreEmpresa as they stand after LocalizaEMpresa, joined by ", ";
  ''' for example, code "01" and name "Sales" show "01, Sales". Each export builds its .nsd paths
  ''' from z_LKModulo.Direc and Comun, so this runs first, at load.
  ''' </summary>
  Sub Configuracion_General()
    Dim obj As Util
    Dim CarpetaExe As String = ""
    Dim NombreEmpresa As String = ""

    obj = New UtilClass()

    obj.LocalizaEMpresa(0, z_LKModulo.Direc, CarpetaExe, z_LKModulo.Comun, NombreEmpresa)
    lblEmp.Text = Trim(z_LKModulo.Comun) & ", " & Trim(NombreEmpresa)

  End Sub

  Public Sub New()

    InitializeComponent()

    ' OnPaint has no Handles clause, so this line is what attaches it to Paint; without it the
    ' edge lines are never drawn.
    AddHandler Me.Paint, AddressOf OnPaint

  End Sub
  Private Sub moverForm()
    Call z_LKModulo.ReleaseCapture()
    ' WM_SYSCOMMAND with MOUSE_MOVE makes z_LKModulo move this borderless form with the mouse
    ' until the left button is let go, so the user can drag it from anywhere on its surface.
    ' ReleaseCapture there does nothing.
    Call z_LKModulo.SendMessage(Me.Handle, z_LKModulo.WM_SYSCOMMAND, z_LKModulo.MOUSE_MOVE, 0)
  End Sub
  ''' <summary>
  ''' Runs on every activation, including the return from the settings dialog, so the cursor always
  ''' comes back to the end-date box.
  ''' </summary>
  Private Sub Principal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    ClHFEcha.Focus()

  End Sub
  Private Sub Principal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    Dim Tecla As String

    Tecla = e.KeyChar.ToString

    ' End stops the process at once, so form closing events do not run; Button1 below closes the
    ' form normally instead.
    If Tecla = Chr(Keys.Escape) Then
      End
    End If

  End Sub
  Private Sub Principal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Configuracion_General()

  End Sub
  Private Sub Principal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    ' Only a left-button drag moves the form; moving the mouse with no button pressed does
    ' nothing.
    If e.Button = Windows.Forms.MouseButtons.Left Then
      moverForm()
    End If

  End Sub
  Private Sub ShapeForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    If e.Button = Windows.Forms.MouseButtons.Left Then
      moverForm()
    End If

  End Sub
  Private Sub BofConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BofConf.Click
    ' The settings are read from TelvovikConecta.xml at the start of each transfer, so changes
    ' made here apply to the next run.
    Dim fr As New FrConfig
    fr.ShowDialog()
    fr = Nothing

  End Sub
  Private Sub BotCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCancelar.Click
    End
  End Sub

#Region "FECHAS"
  Private Sub ClDfecha_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClDfecha.GotFocus
    ' Selecting the whole text on focus lets typing replace the date instead of inserting into it.
    ClDfecha.SelectionStart = 0
    ClDfecha.SelectionLength = Len(ClDfecha.Text)
  End Sub
  Private Sub ClDfecha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ClDfecha.KeyDown
    MoverFoco(sender, e)
    ' Mono's MaskedTextBox raises no KeyPress while it has a mask, so Enter is handed on from here.
    If e.KeyCode = Keys.Return Then
      e.SuppressKeyPress = True
      ClDfecha_KeyPress(sender, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
    End If
  End Sub
  Private Sub ClDfecha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ClDfecha.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      ClHFEcha.Focus()
    End If
  End Sub

#End Region
  ''' <summary>
  ''' Up and Down move focus to the previous or next control in tab order. GetNextControl returns
  ''' Nothing past either end, and the check leaves focus where it is in that case.
  ''' </summary>
  Private Sub MoverFoco(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    With e
      Select Case .KeyCode
        Case Keys.Up
          If Me.GetNextControl(CType(sender, System.Windows.Forms.Control), False) IsNot Nothing Then
            Me.GetNextControl(CType(sender, System.Windows.Forms.Control), False).Focus()
          End If
        Case Keys.Down
          If Me.GetNextControl(CType(sender, System.Windows.Forms.Control), True) IsNot Nothing Then
            Me.GetNextControl(CType(sender, System.Windows.Forms.Control), True).Focus()
          End If
      End Select
    End With
  End Sub

#Region "FECHAS 2"
  Private Sub ClHFEcha_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClHFEcha.GotFocus
    ' Same whole-text selection as the start-date box, so a new end date overwrites the old one.
    ClHFEcha.SelectionStart = 0
    ClHFEcha.SelectionLength = Len(ClHFEcha.Text)
  End Sub
#End Region
  Public Sub OnPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    ' Alpha 50 of 255 gives a faint translucent grey. The 3-pixel lines run along the bottom and
    ' right edges; on a 400×300 form they run from (0,297) to (397,297) and from (397,0) to
    ' (397,297).
    Dim mColor As Color = Color.FromArgb(50, 153, 153, 153)
    Dim canvas As Graphics = e.Graphics
    Dim solidBrush As New SolidBrush(mColor)
    Const width As Integer = 3
    Dim border As Pen = New Pen(solidBrush, width)
    canvas.DrawLine(border, 0, Me.Height - width, Me.Width - width, Me.Height - width)
    canvas.DrawLine(border, Me.Width - width, 0, Me.Width - width, Me.Height - width)
  End Sub
  Private Sub BotTransFerir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotTransFerir.Click

    ' The two checks are independent, so each checked option runs in turn. The completion message
    ' appears even when neither is checked.
    If Opt_Telvovik.Checked = True Then
      EjecutarTraspasoFacturasTelvovik()
    End If
    If Opt_Propios.Checked = True Then
      EjecutarTraspasosFacturasPropias()
    End If

    MsgBox("Proceso finalizado", vbInformation)

  End Sub
#Region "EJECUTAR TRASPASO facturas PROPIAS"
  ''' <summary>
  ''' Works in two passes. The first pass walks invoice lines in the date range and writes each
  ''' distinct article of CodigoProveedor to the products file. The second pass walks delivery notes
  ''' in the range, writes their matching lines to the lines file, and writes each customer who had
  ''' one at least once to the customers file.
  ''' </summary>
  Public Sub EjecutarTraspasosFacturasPropias()
    Dim ImNeto As Double = 0
    Dim ImBruto As Double = 0
    Dim ImDto As Double = 0
    Dim DtoUnidad As Double = 0

    Dim CodigoProveedor As String = ""
    Dim TiposPropios As String = "F"
    Dim CodigosEscritos As String = ""
    Dim TSerieFactura As String = "CC"
    Dim RutaArchivo As String = ""
    Dim FTPname As String = ""
    Dim FTPpath As String = ""
    Dim FTPpass As String = ""
    Dim TipoFac As String = ""
    Dim NombreFichero As String = ""
    Dim Cadena As String = ""
    Dim NomfiCOL As String = ""
    Dim NomFiDESC As String = ""
    Dim Cadena2 As String = ""
    Dim separador As String = "|#|"

    Dim FechaHoy As Date
    Dim Contador As Long = 0
    Dim IContador As Long = 0
    Dim ClientesEscritos As String = ""
    Dim HayLineas As Boolean = False

    Dim Filealbar As NSFile = New NSFileClass()
    Dim Fileapunt As NSFile = New NSFileClass()
    Dim FileARTIC As NSFile = New NSFileClass()
    Dim Fileges10 As NSFile = New NSFileClass()
    Dim SW As System.IO.StreamWriter
    Dim Swlin As System.IO.StreamWriter
    Dim SWINMU As System.IO.StreamWriter

    Filealbar.OpenFile(z_LKModulo.Direc & "\albar" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    Fileapunt.OpenFile(z_LKModulo.Direc & "\apunt" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    FileARTIC.OpenFile(z_LKModulo.Direc & "\artic" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    Fileges10.OpenFile(z_LKModulo.Direc & "\ges10" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)

    RutaArchivo = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FolderSaveXML")

    FTPname = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPname")
    FTPpath = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpath")
    FTPpass = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpass")

    TipoFac = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "TipoFac")

    CodigoProveedor = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "CodigoProveedor")

    TiposPropios = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "TiposPropios")

    ' The bar starts at 1..2 and is raised to the record count only above 2 records, so
    ' Barra.Value is kept inside its range for small sets.
    Barra.Visible = True
    Barra.Minimum = 1
    Barra.Maximum = 2

    FechaHoy = Date.Today

    ' The date part is today in day-month-year form. StreamWriter creates the file or overwrites
    ' one of the same name, so a second run on the same day replaces the earlier output.
    NombreFichero = RutaArchivo & "\ProductosDistribuidor." & Format(FechaHoy, "dd-MM-yyyy") & ".txt"
    SW = New System.IO.StreamWriter(NombreFichero)
    NombreFichero = RutaArchivo & "\LineasFacturasVentasDistribuidor." & Format(FechaHoy, "dd-MM-yyyy") & ".txt"

    Swlin = New System.IO.StreamWriter(NombreFichero)

    ' The date box texts go into the filter expression exactly as typed.
    Fileapunt.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)

    Fileapunt.MoveFirst()

    If Fileapunt.RecordCount > 2 Then
      Barra.Maximum = Fileapunt.RecordCount
    End If

    Contador = 0

    While Fileapunt.Eof = False

      '*** UN + FACTURAS PROPIAS
      If InStr(TiposPropios, Fileapunt.KField(40, 0)) Then
        ' InStr returns a position, so any non-zero counts as True. An empty field 40 also passes,
        ' because InStr finds an empty string at position 1. The counter only grows for passing
        ' lines, so the bar may stop short of its maximum.
        Contador = Contador + 1
        Barra.Value = Contador

        ' Narrows the article file to the line's field 2 code with the "\1\" form; the customer
        ' and line lookups below use the same form.
        FileARTIC.Filter("\1\" & Fileapunt.KField(2, 0))

        ' CodigosEscritos collects codes written so far, each followed by "||". An article
        ' already in the list is not written again; "||" before the code as well makes only a
        ' whole code match, not the tail of a longer one.
        If InStr("||" & CodigosEscritos, "||" & Fileapunt.KField(2, 0) + "||") = 0 Then
          If FileARTIC.RecordCount > 0 Then
            FileARTIC.MoveFirst()
            If FileARTIC.KField(15, 0) = CodigoProveedor Then
              ' The product line has the code, the trimmed description, 18 empty fields, "gb" and
              ' two more separators: 22 separators in all.
              Cadena = Fileapunt.KField(2, 0) + separador + Trim(FileARTIC.KField(2, 0)) + separador
              IContador = 1
              Do While IContador <= 18
                Cadena = Cadena + separador
                IContador = IContador + 1
              Loop
              Cadena = Cadena & "gb" & separador & separador
              SW.WriteLine(Cadena)
              ' The code is added only after a line is written, so an article from another
              ' supplier can be checked again on a later line.
              CodigosEscritos = CodigosEscritos + Fileapunt.KField(2, 0) + "||"
            End If
          End If
        End If
      End If

      Fileapunt.MoveNext()

    End While

    NombreFichero = RutaArchivo & "\ClientesFinalesDistribuidor." & Format(FechaHoy, "dd-MM-yyyy") & ".txt"

    SWINMU = New System.IO.StreamWriter(NombreFichero)

    ' The delivery-note file gets the same date-range filter as the first pass.
    Filealbar.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)

    Filealbar.MoveFirst()

    If Filealbar.RecordCount > 2 Then
      Barra.Maximum = Filealbar.RecordCount
    End If

    Contador = 0
    While Filealbar.Eof = False
      ' Unlike the first pass, this counter advances on every record, so the bar tracks the whole
      ' filtered set.
      Contador = Contador + 1
      Barra.Value = Contador
      Cadena = ""
      If InStr(TiposPropios, Filealbar.KField(34, 0)) > 0 Then
        Fileges10.Filter("\1\" + Filealbar.KField(1, 0))

        If Fileges10.RecordCount > 0 Then
          ' The customer line is built before its invoice lines are checked; it is written at the
          ' end only if HayLineas turns True.
          Cadena = Fileges10.KField(1, 0) + separador + Trim(Fileges10.KField(2, 0)) + separador + separador _
            + Fileges10.KField(35, 0) + separador _
            + Fileges10.KField(4, 0) + separador + separador + separador + separador + separador _
            + Fileges10.KField(8, 0) + separador
          IContador = 1
          Do While IContador <= 8
            Cadena = Cadena + separador
            IContador = IContador + 1
          Loop
          Cadena = Cadena & "  " & separador

          IContador = 1
          Do While IContador <= 8
            Cadena = Cadena + separador
            IContador = IContador + 1
          Loop

          HayLineas = False
          ' Replaces the first pass's date filter on the invoice-line file with the lines of this
          ' delivery note, keyed by its fields 3 and 4 joined.
          Fileapunt.Filter("\1\" + Filealbar.KField(3, 0) + Filealbar.KField(4, 0))
          Fileapunt.MoveFirst()

          While Fileapunt.Eof = False
            ' A blank code trims to "", which sorts below " ", so it is skipped. A zero quantity
            ' is skipped too, which also keeps the division below away from zero.
            If Trim(Fileapunt.KField(2, 0)) > " " And DatNumeric(Fileapunt.KField(3, 0)) <> 0 Then
              FileARTIC.Filter("\1\" + Fileapunt.KField(2, 0))

              If FileARTIC.RecordCount > 0 Then
                If FileARTIC.KField(15, 0) = CodigoProveedor Then
                  HayLineas = True
                  ImNeto = 0
                  ImBruto = 0
                  ImDto = 0
                  ' Field 3 × field 4 minus field 23 gives the difference stored in ImDto.
                  ' For example, 10 × 2.50 = 25.00 and field 23 = 22.00 give 3.00.
                  ImNeto = DatNumeric(Fileapunt.KField(23, 0))
                  ImBruto = DatNumeric(Fileapunt.KField(3, 0)) * DatNumeric(Fileapunt.KField(4, 0))
                  ImDto = ImBruto - ImNeto

                  ' The year field is "20" plus the last two characters of delivery-note field 2;
                  ' a value ending in "yy" gives "20yy".
                  Cadena2 = Filealbar.KField(4, 0) + separador + "20" + Filealbar.KField(2, 0).ToString.Substring(Filealbar.KField(2, 0).ToString.Length - 2, 2) + separador _
                    + Fileapunt.KField(9, 0) + separador _
                    + Fileapunt.KField(2, 0) + separador _
                    + Trim(Fileapunt.KField(3, 0)) + separador + "UN" + separador

                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 & Trim(Fileapunt.KField(4, 0).ToString) & separador
                  DtoUnidad = 0
                  If DatNumeric(Fileapunt.KField(3, 0)) <> 0 Then
                    If ImDto <> 0 Then
                      ' For example, ImDto 3.00 over quantity 10 gives 0.30. The sign is then
                      ' removed through its text form, so a net above gross, such as -0.3, is
                      ' written as 0.3.
                      DtoUnidad = ImDto / DatNumeric(Fileapunt.KField(3, 0))
                      DtoUnidad = Math.Round(DtoUnidad, 2)
                      DtoUnidad = DatNumeric(Replace(Trim(DtoUnidad), "-", ""))
                    End If

                  End If
                  ' Trim on a Double turns it into text with the current culture's decimal
                  ' separator, so that setting decides how the numbers appear in the file.
                  Cadena2 = Cadena2 & Trim(DtoUnidad) & separador
                  Cadena2 = Cadena2 & Trim(ImNeto) & separador
                  IContador = 1
                  Do While IContador <= 17
                    Cadena2 = Cadena2 + separador
                    IContador = IContador + 1
                  Loop
                  ' The date becomes its first six characters plus "20" plus its last two, so
                  ' "dd/mm/yy" becomes "dd/mm/20yy". A field 2 shorter than six characters makes
                  ' Substring throw ArgumentOutOfRangeException.
                  Cadena2 = Cadena2 & Trim(Filealbar.KField(1, 0)) & separador
                  Cadena2 = Cadena2 & Filealbar.KField(2, 0).ToString.Substring(0, 6) & "20" & Filealbar.KField(2, 0).ToString.Substring(Filealbar.KField(2, 0).ToString.Length - 2, 2) & separador

                  Swlin.WriteLine(Cadena2)

                End If
              End If
            End If
            Fileapunt.MoveNext()
          End While

          ' The customer line is written only if at least one line of this delivery note matched
          ' CodigoProveedor. ClientesEscritos holds customer codes ending in "|", so each customer
          ' appears once per file; "|" before the code as well makes only a whole code match.
          If HayLineas = True Then
            If InStr("|" & ClientesEscritos, "|" & Filealbar.KField(1, 0).ToString & "|") = 0 Then
              SWINMU.WriteLine(Cadena)
            End If
            ' The code is appended even when it is already listed; the InStr check above only
            ' needs one copy, so repeats change nothing.
            ClientesEscritos = ClientesEscritos + Filealbar.KField(1, 0) + "|"
            Cadena = ""
          End If
        End If

      End If
      Filealbar.MoveNext()

    End While

    ' Close flushes each writer's buffered text to disk; until then the output files may be
    ' incomplete.
    SW.Close()
    SWINMU.Close()
    Swlin.Close()
    FileARTIC.CloseDB()
    Fileges10.CloseDB()
    Fileapunt.CloseDB()
    Filealbar.CloseDB()

  End Sub
#End Region
#Region "GB"
  ''' <summary>
  ''' Makes one pass over invoice lines in the date range, sorted, and writes one line per included
  ''' record into the products file. Empty TipoFac or Familia settings mean no filter on that field.
  ''' Each line carries invoice and article data, the customer's record from ges10, and zone and
  ''' agent descriptions looked up in the .con files.
  ''' </summary>
  Sub EjecutarTraspasoFacturasTelvovik()
    Dim FICHERO_CBO As String = ""
    Dim TSerieFactura As String = "CC"
    Dim CodigoProveedor As String = ""
    Dim TiposPropios As String = "F"
    Dim RutaArchivo As String = ""
    Dim FTPname As String = ""
    Dim FTPpath As String = ""
    Dim FTPpass As String = ""
    Dim TipoFac As String = ""
    Dim Familia As String = ""
    Dim NomfiCBO As String = ""
    Dim LineaFactura As String = ""
    Dim separador As String = "|#|"

    Dim FechaHoy As Date
    Dim Contador As Long = 0
    Dim IContador As Long = 0

    Dim Filealbar As NSFile = New NSFileClass()
    Dim Fileapunt As NSFile = New NSFileClass()
    Dim FileARTIC As NSFile = New NSFileClass()
    Dim Fileges10 As NSFile = New NSFileClass()
    Dim Incluir As Boolean = False
    Dim utl As Util = New UtilClass()
    Dim descr As String = ""
    Dim SW As System.IO.StreamWriter
    'Abramos los ficheros
    Filealbar.OpenFile(z_LKModulo.Direc & "\albar" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    Fileapunt.OpenFile(z_LKModulo.Direc & "\apunt" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    FileARTIC.OpenFile(z_LKModulo.Direc & "\artic" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    Fileges10.OpenFile(z_LKModulo.Direc & "\ges10" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)

    'Leer el fichero TelvovikConecta.xml
    RutaArchivo = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FolderSaveXML")
    FTPname = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPname")
    FTPpath = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpath")
    FTPpass = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpass")
    TipoFac = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "TipoFac")
    Familia = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "Familia")


    Barra.Visible = True
    Barra.Minimum = 1
    Barra.Maximum = 2

    FechaHoy = Date.Today

    NomfiCBO = RutaArchivo & "\ProductosDistribuidor." & Format(FechaHoy, "dd-MM-yyyy") & ".txt"

    SW = New System.IO.StreamWriter(NomfiCBO)

    Fileapunt.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)
    Fileapunt.MoveFirst()

    ' MoveFirst is called again after Sort so the loop starts at the first record in sorted order.
    Fileapunt.Sort("tipo+numero factura")

    Fileapunt.MoveFirst()

    If Fileapunt.RecordCount > 2 Then
      Barra.Maximum = Fileapunt.RecordCount
    End If

    Contador = 0
    Dim FacturaAnterior As String = ""
    Dim NumLinea As Integer = 0
    While Fileapunt.Eof = False
      Contador = Contador + 1
      Barra.Value = Contador

      Incluir = False

      If TipoFac.Trim() = "" Then
        Incluir = True
      Else
        ' TipoFac is a list of accepted type codes; for example, "FR" accepts types "F" and "R".
        ' An empty type value also passes, since InStr finds it at position 1.
        If InStr(TipoFac, Fileapunt.Fields("tipo resumen fra")) Then
          Incluir = True
        Else
          Incluir = False
        End If
      End If

      If Incluir = True Then
        If Familia.Trim() = "" Then
          Incluir = True
        Else
          ' The trimmed family code must occur within the trimmed Familia list; for example, a
          ' list "01 02" accepts family "02".
          If InStr(Familia.Trim, Fileapunt.Fields("/familia").ToString.Trim) > 0 Then
            Incluir = True
          Else
            Incluir = False
          End If
        End If
      End If
      LineaFactura = ""

      If Incluir = True Then
        ' On the first included record FacturaAnterior is "", which is not greater than " ", so no
        ' reset happens and NumLinea simply goes from 0 to 1. Afterwards the pairs A1, A1, A2 get
        ' the numbers 1, 2, 1.
        If FacturaAnterior > " " And FacturaAnterior <> Fileapunt.Fields("tipo resumen fra") + Fileapunt.Fields("numero resumen fra") Then
          NumLinea = 0

        End If
        NumLinea = NumLinea + 1
        FacturaAnterior = Fileapunt.Fields("tipo resumen fra") + Fileapunt.Fields("numero resumen fra")
        ' Points ges10 at this line's customer, and the company name, tax ID, address, town,
        ' postcode, zone and agent below are read from its current record.
        Fileges10.Filter("codigo = " + Fileapunt.Fields("codigo cliente"))
        LineaFactura = Fileapunt.Fields("numero resumen fra") + separador
        LineaFactura = LineaFactura & Trim(NumLinea) & separador
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("codigo")) & separador
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("descripcion")) & separador
        LineaFactura = LineaFactura & Trim("AFVDANONE") & separador
        LineaFactura = LineaFactura & separador
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("/codigo barras")) & separador

        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("bultos")) & separador

        LineaFactura = LineaFactura & "CJ" & separador
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("precio")) & separador
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("des%")) & separador

        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("udsxprecio")) & separador

        ' The date is rewritten the same way as in the other export: the first six characters,
        ' then "20", then the last two.
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("fecha")).ToString.Substring(0, 6) & "20" & Microsoft.VisualBasic.Right(Fileapunt.Fields("fecha"), 2)
        LineaFactura = LineaFactura & separador
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("codigo cliente")) & separador
        LineaFactura = LineaFactura & Trim(Fileapunt.Fields("*nombre")) & separador

        LineaFactura = LineaFactura & Trim(Fileges10.Fields("razon social")) & separador
        LineaFactura = LineaFactura & Trim(Fileges10.Fields("nif")) & separador
        LineaFactura = LineaFactura & Trim(Fileges10.Fields("direccion")) & separador
        LineaFactura = LineaFactura & Trim(Fileges10.Fields("poblacion")) & separador
        LineaFactura = LineaFactura & Trim(Fileges10.Fields("c.postal")) & separador
        LineaFactura = LineaFactura & Trim(Fileges10.Fields("zona")) & separador

        ' descr is passed in and read back right after, so the line gets whatever the lookup
        ' leaves in it. The same variable is reused for the agent lookup without being cleared.
        utl.OpenConceptos(z_LKModulo.Direc & "\zona.con", Trim(Fileges10.Fields("zona")), 2, False, descr, False, "", True, False)
        LineaFactura = LineaFactura & Trim(descr) & separador

        LineaFactura = LineaFactura & Trim(Fileges10.Fields("agente")) & separador

        utl.OpenConceptos(z_LKModulo.Direc & "\agentes.con", Trim(Fileges10.Fields("agente")), 2, False, descr, False, "", True, False)

        ' The agent description is the last field and has no trailing separator, unlike the lines
        ' of the other export.
        LineaFactura = LineaFactura & Trim(descr)

        SW.WriteLine(LineaFactura)

      End If

      Fileapunt.MoveNext()

    End While


    SW.Close()

    FileARTIC.CloseDB()
    Fileges10.CloseDB()

    Fileapunt.CloseDB()
    Filealbar.CloseDB()

  End Sub
#End Region

  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    ' Me.Close closes the form through the normal path, so closing events run; End in the cancel
    ' button and the Escape handler skips them.
    Me.Close()
  End Sub
End Class
