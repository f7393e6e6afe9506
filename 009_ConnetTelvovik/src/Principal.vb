Imports WelraNex
Imports NSGUTIL

Public Class Principal

  Sub Configuracion_GENEral()
    Dim obj As Util
    Dim Emp1 As String = ""
    Dim Emp2 As String = ""

    obj = New UtilClass()

    ' Direc and Comun build every data-file and settings path used by the exports, so this must
    ' run before a transfer.
    obj.LocalizaEMpresa(0, z_LKModulo.Direc, Emp1, z_LKModulo.Comun, Emp2)
    lblEmp.Text = Trim(z_LKModulo.Comun) & ", " & Trim(Emp2)

  End Sub

  Public Sub New()

    InitializeComponent()

    AddHandler Me.Paint, AddressOf OnPaint

  End Sub
  Private Sub moverForm()
    Call z_LKModulo.ReleaseCapture()
    ' WM_SYSCOMMAND with MOUSE_MOVE starts the system move loop, so the user can drag this
    ' borderless form from anywhere on its surface. ReleaseCapture must come first, or the form
    ' keeps the mouse and the move does not start.
    Call z_LKModulo.SendMessage(Me.Handle, z_LKModulo.WM_SYSCOMMAND, z_LKModulo.MOUSE_MOVE, 0)
  End Sub
  Private Sub Principal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    ' This runs on every activation, so focus returns to the end date after the configuration
    ' dialog closes.
    ClHFEcha.Focus()

  End Sub
  Private Sub Principal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    Dim ENTERR As String

    ENTERR = e.KeyChar.ToString

    ' KeyPreview is True, so Escape reaches the form from any control. End stops the process at
    ' once, without closing open data files or writers.
    If ENTERR = Chr(Keys.Escape) Then
      End
    End If

  End Sub
  Private Sub Principal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Configuracion_GENEral()

  End Sub
  Private Sub Principal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    If e.Button = Windows.Forms.MouseButtons.Left Then
      moverForm()
    End If

  End Sub
  Private Sub ShapeForM_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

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
    ClDfecha.SelectionStart = 0
    ' Selecting the whole mask lets a typed date replace the old one.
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
    ' Handled stops Enter from being processed further once focus has moved to the end date.
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      ClHFEcha.Focus()
    End If
  End Sub

#End Region
  ''' <summary>
  ''' Up and Down move through the tab order. GetNextControl returns Nothing at either end, so the
  ''' key then does nothing.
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
    ClHFEcha.SelectionStart = 0
    ClHFEcha.SelectionLength = Len(ClHFEcha.Text)
  End Sub
#End Region
  Public Sub OnPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    Dim mColor As Color = Color.FromArgb(50, 153, 153, 153)
    Dim canvas As Graphics = e.Graphics
    Dim solidBrush As New SolidBrush(mColor)
    Const width As Integer = 3
    Dim border As Pen = New Pen(solidBrush, width)
    ' The form has no border, so a 3-pixel translucent grey line is drawn along the bottom and
    ' right edges. For the 546×326 form, these lines sit at y = 323 and x = 543.
    canvas.DrawLine(border, 0, Me.Height - width, Me.Width - width, Me.Height - width)
    canvas.DrawLine(border, Me.Width - width, 0, Me.Width - width, Me.Height - width)
  End Sub
  Private Sub BotTransFerir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotTransFerir.Click

    If Opt_Telvovik.Checked = True Then
      EjecutarTraspasofACTURASgbLANCA()
    End If
    If Opt_Propios.Checked = True Then
      ejECUTARtRASPASOSfACTURASpROPIAS()
    End If

    MsgBox("Proceso finalizado", vbInformation)

  End Sub
#Region "EJECUTAR TRASPASO facturas PROPIAS"
  ''' <summary>
  ''' This writes three files for lines whose article field 15 equals CodigoProveedor: distinct
  ''' products, invoice lines and the end customers who have such lines.
  ''' </summary>
  Public Sub ejECUTARtRASPASOSfACTURASpROPIAS()
    Dim BaseImpneta As Double = 0
    Dim bIVA As Double = 0
    Dim BaseImpInmue As Double = 0
    Dim tOTALfACTUYRA As Double = 0

    Dim CodigoProveedor As String = ""
    Dim TiposPropios As String = "F"
    Dim TxLiniea As String = ""
    Dim TSEriefACTURA As String = "CC"
    Dim Ruta_ARchivo As String = ""
    Dim FTPname As String = ""
    Dim FTPpath As String = ""
    Dim FTPpass As String = ""
    Dim tIPOFA As String = ""
    Dim NombreFichero As String = ""
    Dim Cadena As String = ""
    Dim NomfiCOL As String = ""
    Dim NomFiDESC As String = ""
    Dim Cadena2 As String = ""
    Dim separador As String = "|#|"

    Dim FHFActura As Date
    Dim Contador As Long = 0
    Dim ICOntaor As Long = 0
    Dim NOMBREBACKUP As String = ""
    Dim INCLUINEGRATIVAS As Boolean = False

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

    Ruta_ARchivo = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FolderSaveXML")

    FTPname = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPname")
    FTPpath = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpath")
    FTPpass = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpass")

    tIPOFA = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "TipoFac")

    CodigoProveedor = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "CodigoProveedor")

    TiposPropios = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "TiposPropios")

    Barra.Visible = True
    Barra.Minimum = 1
    Barra.Maximum = 2

    FHFActura = Date.Today

    ' Files are named by today's date, not the chosen range. A second run on the same day
    ' overwrites them, because StreamWriter(path) truncates an existing file. Both export methods
    ' write ProductosDistribuidor under the same name.
    NombreFichero = Ruta_ARchivo & "\ProductosDistribuidor." & Format(FHFActura, "dd-MM-yyyy") & ".txt"
    SW = New System.IO.StreamWriter(NombreFichero)
    NombreFichero = Ruta_ARchivo & "\LineasFacturasVentasDistribuidor." & Format(FHFActura, "dd-MM-yyyy") & ".txt"

    Swlin = New System.IO.StreamWriter(NombreFichero)

    Fileapunt.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)

    Fileapunt.MoveFirst()

    ' Maximum stays at 2 for one or two records, so it is never below Minimum 1. Barra.Value must
    ' stay between Minimum and Maximum.
    If Fileapunt.RecordCount > 2 Then
      Barra.Maximum = Fileapunt.RecordCount
    End If

    Contador = 0

    While Fileapunt.Eof = False

      '*** UN + FACTURAS PROPIAS
      If InStr(TiposPropios, Fileapunt.KField(40, 0)) Then
        Contador = Contador + 1
        Barra.Value = Contador

        FileARTIC.Filter("\1\" & Fileapunt.KField(2, 0))

        ' TxLiniea collects codes written so far, each followed by "||". An article already in the
        ' list is not written again.
        If InStr(TxLiniea, Fileapunt.KField(2, 0) + "||") = 0 Then
          If FileARTIC.RecordCount > 0 Then
            FileARTIC.MoveFirst()
            If FileARTIC.KField(15, 0) = CodigoProveedor Then
              ' Product line: code, trimmed description, 18 empty fields, then "gb" as field 21,
              ' one empty field and a trailing separator.
              Cadena = Fileapunt.KField(2, 0) + separador + Trim(FileARTIC.KField(2, 0)) + separador
              ICOntaor = 1
              Do While ICOntaor <= 18
                Cadena = Cadena + separador
                ICOntaor = ICOntaor + 1
              Loop
              Cadena = Cadena & "gb" & separador & separador
              SW.WriteLine(Cadena)
              TxLiniea = TxLiniea + Fileapunt.KField(2, 0) + "||"
            End If
          End If
        End If
      End If

      Fileapunt.MoveNext()

    End While

    NombreFichero = Ruta_ARchivo & "\ClientesFinalesDistribuidor." & Format(FHFActura, "dd-MM-yyyy") & ".txt"

    SWINMU = New System.IO.StreamWriter(NombreFichero)

    Filealbar.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)

    Filealbar.MoveFirst()

    If Filealbar.RecordCount > 2 Then
      Barra.Maximum = Filealbar.RecordCount
    End If

    Contador = 0
    While Filealbar.Eof = False
      Contador = Contador + 1
      Barra.Value = Contador
      Cadena = ""
      If InStr(TiposPropios, Filealbar.KField(34, 0)) > 0 Then
        Fileges10.Filter("\1\" + Filealbar.KField(1, 0))

        If Fileges10.RecordCount > 0 Then
          Cadena = Fileges10.KField(1, 0) + separador + Trim(Fileges10.KField(2, 0)) + separador + separador _
            + Fileges10.KField(35, 0) + separador _
            + Fileges10.KField(4, 0) + separador + separador + separador + separador + separador _
            + Fileges10.KField(8, 0) + separador
          ICOntaor = 1
          Do While ICOntaor <= 8
            Cadena = Cadena + separador
            ICOntaor = ICOntaor + 1
          Loop
          Cadena = Cadena & "  " & separador

          ICOntaor = 1
          Do While ICOntaor <= 8
            Cadena = Cadena + separador
            ICOntaor = ICOntaor + 1
          Loop

          INCLUINEGRATIVAS = False
          ' Fileapunt is filtered again here, which replaces the date filter. The products pass
          ' above must therefore finish before this loop.
          Fileapunt.Filter("\1\" + Filealbar.KField(3, 0) + Filealbar.KField(4, 0))
          Fileapunt.MoveFirst()

          While Fileapunt.Eof = False
            ' Lines with a blank article code or zero quantity are skipped. This also keeps the
            ' division below from being by zero.
            If Trim(Fileapunt.KField(2, 0)) > " " And DatNumeric(Fileapunt.KField(3, 0)) <> 0 Then
              FileARTIC.Filter("\1\" + Fileapunt.KField(2, 0))

              If FileARTIC.RecordCount > 0 Then
                If FileARTIC.KField(15, 0) = CodigoProveedor Then
                  INCLUINEGRATIVAS = True
                  BaseImpneta = 0
                  bIVA = 0
                  BaseImpInmue = 0
                  ' Field 3 × field 4 minus field 23 gives the difference stored in BaseImpInmue.
                  ' For example, 10 × 2.50 = 25.00 and field 23 = 22.00 give 3.00.
                  BaseImpneta = DatNumeric(Fileapunt.KField(23, 0))
                  bIVA = DatNumeric(Fileapunt.KField(3, 0)) * DatNumeric(Fileapunt.KField(4, 0))
                  BaseImpInmue = bIVA - BaseImpneta

                  ' "20" plus the last two characters of field 2 gives a four-digit year. Field 2
                  ' must be at least 2 characters long, or Substring throws.
                  Cadena2 = Filealbar.KField(4, 0) + separador + "20" + Filealbar.KField(2, 0).ToString.Substring(Filealbar.KField(2, 0).ToString.Length - 2, 2) + separador _
                    + Fileapunt.KField(9, 0) + separador _
                    + Fileapunt.KField(2, 0) + separador _
                    + Trim(Fileapunt.KField(3, 0)) + separador + "UN" + separador

                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 + separador
                  Cadena2 = Cadena2 & Trim(Fileapunt.KField(4, 0).ToString) & separador
                  tOTALfACTUYRA = 0
                  If DatNumeric(Fileapunt.KField(3, 0)) <> 0 Then
                    If BaseImpInmue <> 0 Then
                      ' Per-unit value: 3.00 / 10 = 0.30, rounded to 2 decimals. Removing "-" from
                      ' its text form makes negative results positive.
                      tOTALfACTUYRA = BaseImpInmue / DatNumeric(Fileapunt.KField(3, 0))
                      tOTALfACTUYRA = Math.Round(tOTALfACTUYRA, 2)
                      tOTALfACTUYRA = DatNumeric(Replace(Trim(tOTALfACTUYRA), "-", ""))
                    End If

                  End If
                  Cadena2 = Cadena2 & Trim(tOTALfACTUYRA) & separador
                  Cadena2 = Cadena2 & Trim(BaseImpneta) & separador
                  ICOntaor = 1
                  Do While ICOntaor <= 17
                    Cadena2 = Cadena2 + separador
                    ICOntaor = ICOntaor + 1
                  Loop
                  Cadena2 = Cadena2 & Trim(Filealbar.KField(1, 0)) & separador
                  ' dd/mm/yy becomes dd/mm/20yy. This needs field 2 to be at least 6 characters
                  ' long.
                  Cadena2 = Cadena2 & Filealbar.KField(2, 0).ToString.Substring(0, 6) & "20" & Filealbar.KField(2, 0).ToString.Substring(Filealbar.KField(2, 0).ToString.Length - 2, 2) & separador

                  Swlin.WriteLine(Cadena2)

                End If
              End If
            End If
            Fileapunt.MoveNext()
          End While

          ' The customer line is written only if at least one line of this delivery note matched
          ' CodigoProveedor. NOMBREBACKUP holds customer codes ending in "|", so each customer
          ' appears once per file.
          If INCLUINEGRATIVAS = True Then
            If InStr(NOMBREBACKUP, Filealbar.KField(1, 0).ToString & "|") = 0 Then
              SWINMU.WriteLine(Cadena)
            End If
            NOMBREBACKUP = NOMBREBACKUP + Filealbar.KField(1, 0) + "|"
            Cadena = ""
          End If
        End If

      End If
      Filealbar.MoveNext()

    End While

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
  ''' This writes one line per invoice line in the date range that passes the TipoFac and Familia
  ''' filters. Each line is numbered within its invoice and carries customer, zone and agent data.
  ''' </summary>
  Sub EjecutarTraspasofACTURASgbLANCA()
    Dim FICHERO_CBO As String = ""
    Dim TSEriefACTURA As String = "CC"
    Dim CodigoProveedor As String = ""
    Dim TiposPropios As String = "F"
    Dim Ruta_ARchivo As String = ""
    Dim FICHERO_I As String = ""
    Dim FTPpath As String = ""
    Dim FTPpass As String = ""
    Dim tIPOFA As String = ""
    Dim Familia As String = ""
    Dim NomfiCBO As String = ""
    Dim cadenaaALBARAN As String = ""
    Dim separador As String = "|#|"

    Dim FHFActura As Date
    Dim Contador As Long = 0
    Dim ICOntaor As Long = 0

    Dim Filealbar As NSFile = New NSFileClass()
    Dim Fileapunt As NSFile = New NSFileClass()
    Dim FileARTIC As NSFile = New NSFileClass()
    Dim Fileges10 As NSFile = New NSFileClass()
    Dim INCLUINEGRATIVAS As Boolean = False
    Dim utl As Util = New UtilClass()
    Dim descr As String = ""
    Dim SW As System.IO.StreamWriter
    'Abramos los ficheros
    Filealbar.OpenFile(z_LKModulo.Direc & "\albar" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    Fileapunt.OpenFile(z_LKModulo.Direc & "\apunt" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    FileARTIC.OpenFile(z_LKModulo.Direc & "\artic" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)
    Fileges10.OpenFile(z_LKModulo.Direc & "\ges10" & z_LKModulo.Comun & ".nsd", z_LKModulo.Direc)

    'Leer el fichero DANONECONECTA.xml
    Ruta_ARchivo = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FolderSaveXML")
    FICHERO_I = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPname")
    FTPpath = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpath")
    FTPpass = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "FTPpass")
    tIPOFA = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "TipoFac")
    Familia = XML_Modul.XML_Read(z_LKModulo.Direc & "\TelvovikConecta.xml", "GBSetup", "Familia")


    Barra.Visible = True
    Barra.Minimum = 1
    Barra.Maximum = 2

    FHFActura = Date.Today

    NomfiCBO = Ruta_ARchivo & "\ProductosDistribuidor." & Format(FHFActura, "dd-MM-yyyy") & ".txt"

    SW = New System.IO.StreamWriter(NomfiCBO)

    Fileapunt.Filter("fecha => " & ClDfecha.Text & " and fecha <= " & ClHFEcha.Text)
    Fileapunt.MoveFirst()

    ' MoveFirst is repeated after Sort so the loop starts at the first record of the new order.
    Fileapunt.Sort("tipo+numero factura")

    Fileapunt.MoveFirst()

    If Fileapunt.RecordCount > 2 Then
      Barra.Maximum = Fileapunt.RecordCount
    End If

    Contador = 0
    Dim stANCNERATIVA As String = ""
    Dim NocONTADOR As Integer = 0
    While Fileapunt.Eof = False
      Contador = Contador + 1
      Barra.Value = Contador

      INCLUINEGRATIVAS = False

      ' A blank TipoFac setting includes every invoice type. Otherwise the record's type must
      ' appear in the list.
      If tIPOFA.Trim() = "" Then
        INCLUINEGRATIVAS = True
      Else
        If InStr(tIPOFA, Fileapunt.Fields("tipo resumen fra")) Then
          INCLUINEGRATIVAS = True
        Else
          INCLUINEGRATIVAS = False
        End If
      End If

      If INCLUINEGRATIVAS = True Then
        If Familia.Trim() = "" Then
          INCLUINEGRATIVAS = True
        Else
          ' The record's family must appear inside the configured list. A blank family on the
          ' record matches for the same InStr reason.
          If InStr(Familia.Trim, Fileapunt.Fields("/familia").ToString.Trim) > 0 Then
            INCLUINEGRATIVAS = True
          Else
            INCLUINEGRATIVAS = False
          End If
        End If
      End If
      cadenaaALBARAN = ""

      If INCLUINEGRATIVAS = True Then
        If stANCNERATIVA > " " And stANCNERATIVA <> Fileapunt.Fields("tipo resumen fra") + Fileapunt.Fields("numero resumen fra") Then
          NocONTADOR = 0

        End If
        NocONTADOR = NocONTADOR + 1
        stANCNERATIVA = Fileapunt.Fields("tipo resumen fra") + Fileapunt.Fields("numero resumen fra")
        Fileges10.Filter("codigo = " + Fileapunt.Fields("codigo cliente"))
        cadenaaALBARAN = Fileapunt.Fields("numero resumen fra") + separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(NocONTADOR) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("codigo")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("descripcion")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim("AFVDANONE") & separador
        cadenaaALBARAN = cadenaaALBARAN & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("/codigo barras")) & separador

        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("bultos")) & separador

        cadenaaALBARAN = cadenaaALBARAN & "CJ" & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("precio")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("des%")) & separador

        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("udsxprecio")) & separador

        ' Same year expansion as the other exports: the first 6 characters, then "20", then the
        ' last 2.
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("fecha")).ToString.Substring(0, 6) & "20" & Microsoft.VisualBasic.Right(Fileapunt.Fields("fecha"), 2)
        cadenaaALBARAN = cadenaaALBARAN & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("codigo cliente")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileapunt.Fields("*nombre")) & separador

        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileges10.Fields("razon social")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileges10.Fields("nif")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileges10.Fields("direccion")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileges10.Fields("poblacion")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileges10.Fields("c.postal")) & separador
        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileges10.Fields("zona")) & separador

        ' descr is filled with the zone description and then reused for the agent at the next
        ' lookup.
        utl.OpenConceptos(z_LKModulo.Direc & "\zona.con", Trim(Fileges10.Fields("zona")), 2, False, descr, False, "", True, False)
        cadenaaALBARAN = cadenaaALBARAN & Trim(descr) & separador

        cadenaaALBARAN = cadenaaALBARAN & Trim(Fileges10.Fields("agente")) & separador

        utl.OpenConceptos(z_LKModulo.Direc & "\agentes.con", Trim(Fileges10.Fields("agente")), 2, False, descr, False, "", True, False)

        ' The last field has no trailing separator, unlike the lines of the other files.
        cadenaaALBARAN = cadenaaALBARAN & Trim(descr)

        SW.WriteLine(cadenaaALBARAN)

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
    Me.Close()
  End Sub
End Class
