' Edits records of the transport file trans<Comun>.nsd, one record per code, through a form whose
' numbered text boxes match the record's fields by number. On load it finds the company folder and
' code, then gathers the boxes into Cl by the two-digit suffix of their names and wires their
' navigation and focus handlers. Leaving box 1, or picking from the lookup list, loads the record
' into boxes 2 onward. Save replaces the record with the boxes' text and delete removes it; both
' then clear the boxes. Each action reopens the file from Direc and Comun before reading or
' writing it.
Imports NSGUTIL
Public Class Principal

    Private Direc As String = ""
    Private DirExe As String = ""
    Private Comun As String = ""
    Private NAmeEmp As String = ""
    ''' <summary>
    ''' Each box is stored under the two-digit number at the end of its name, so TextBox_04 lands in
    ''' Cl(4), and box n pairs with field n of the record.
    ''' </summary>
    Private Cl(100) As TextBox
    ''' <summary>
    ''' Count of boxes found at load; navigation and clearing treat boxes 1 to TpCl as the whole
    ''' set, with no gaps.
    ''' </summary>
    Private TpCl As Integer
    Private Trans As New WelraNex.NSFile

    Public Sub New()
        InitializeComponent()
        ' ClKeyPress is also attached to the form itself, so Enter moves on even when the form
        ' receives the key.
        AddHandler Me.Paint, AddressOf OnPaint
        AddHandler Me.KeyPress, AddressOf ClKeyPress
    End Sub

    Private Sub principal_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Configuracion_General()
    End Sub

    Private Sub principal_activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cl(1).Focus()
    End Sub

    Private Sub principal_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar.ToString
            Case Chr(Keys.Escape)
                End
        End Select
    End Sub

    Private Sub principal_mousemove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Dragging with the left button held anywhere on the form moves it.
        If e.Button = Windows.Forms.MouseButtons.Left Then moverForm()
    End Sub

    Private Sub Bot_AcePTar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_AcePTar.Click
        Graba_transen()
        Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Private Sub bot_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_Cancelar.Click
        Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Private Sub Bot_Borrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_Borrar.Click
        Dim opcion As String
        ' DefaultButton2 makes No the default, so pressing Enter at the prompt cancels the delete.
        opcion = MsgBox("¿Seguro que desea borrar esta ficha?", MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Atención")
        If opcion = vbNo Then Exit Sub
        Dim Dato As String = Cl(01).Text
        Trans.OpenFile(Direc & "\trans" & Comun & ".nsd", Direc)
        ' The index form "\1\" takes the typed code as a value only, never as filter syntax; an
        ' empty code would match every record there, so it deletes nothing.
        Trans.Filter("\1\" & Dato)
        If Trans.RecordCount > 0 And Trim(Dato) <> "" Then Trans.Delete(-1)
        Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Private Sub bofconf_click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim bofComfi As New FrConfig
        bofComfi.ShowDialog()
        bofComfi = Nothing
    End Sub

    ''' <summary>
    ''' End stops the program at once rather than closing the form in the usual way.
    ''' </summary>
    Private Sub botcancelar_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotCancelar.Click
        End
    End Sub

    Private Sub Bot_Grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_Grabar.Click
        Graba_transen()
        Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Public Sub Configuracion_General()
        Dim nsUtil As New NSGUTIL.Util
        Dim CarpetaExe As String = ""
        Dim NombreEmpresa As String = ""
        Dim nCampos As Integer

        ' Direc and Comun, used after this call, build every file path below as Direc & "\trans" &
        ' Comun & ".nsd".
        nsUtil.LocalizaEMpresa(0, Direc, CarpetaExe, Comun, NombreEmpresa)
        lblEmp.Text = Trim(Comun) & ", " & Trim(NombreEmpresa)

        Trans.OpenFile(Direc & "\trans" & Comun & ".nsd", Direc)
        Trans.CloseDB()

        nCampos = 0

        For Each ctrl As Control In Me.Controls
            If InStr(LCase(ctrl.Name), "textbox") > 0 Then
                ' The number comes from the last two characters of the name: "TextBox_04" gives 4
                ' and "TextBox_12" gives 12. It becomes both Tag and TabIndex, so Tab order and
                ' arrow moves agree.
                nCampos = Val(Microsoft.VisualBasic.Right(ctrl.Name, 2))
                Cl(nCampos) = ctrl
                With Cl(nCampos)
                    .Tag = nCampos
                    .TabIndex = nCampos
                    AddHandler .KeyPress, AddressOf ClKeyPress
                    AddHandler .KeyDown, AddressOf CLMoveFocus
                    AddHandler .GotFocus, AddressOf ClGotFocus
                    AddHandler .LostFocus, AddressOf CLLostFocus
                End With
                TpCl += 1
            End If
        Next

    End Sub

    Private Sub Barra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CLMoveFocus(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Up from box 1 and Down from box TpCl do nothing; in box 3, Up focuses Cl(2) and Down
        ' focuses Cl(4).
        If e.KeyCode = Keys.Up Then
            'Flecha arriba
            If (Val(Me.ActiveControl.Tag) - 1) > 0 Then
                Cl(Val(Me.ActiveControl.Tag) - 1).Focus()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If (Val(Me.ActiveControl.Tag) + 1) <= TpCl Then
                Cl(Val(Me.ActiveControl.Tag) + 1).Focus()
            End If
        End If
    End Sub

    'Intro pasa a la casilla siguiente, como la flecha abajo
    Private Sub ClKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Controls other than the boxes have no positive Tag, so Enter keeps its normal effect
        ' there. In a box the key is swallowed and focus moves to the next box, stopping at TpCl.
        If e.KeyChar = ChrW(Keys.Return) And Val(ActiveControl.Tag) > 0 Then
            e.Handled = True
            If Val(ActiveControl.Tag) + 1 <= TpCl Then Cl(Val(ActiveControl.Tag) + 1).Focus()
        End If
    End Sub

    Private Sub ClGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_01.GotFocus
        Dim nControl As Integer = Me.ActiveControl.Tag
        With Cl(nControl)
            ' Selecting the whole text on entry lets typing replace the old value.
            .SelectionStart = 0
            .SelectionLength = Len(Cl(nControl).Text)
        End With
    End Sub

    Private Sub CLLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_04.LostFocus

        ' Only leaving box 1, the code box, triggers a lookup.
        Select Case sender.Tag
            Case "1"
                Busca_transen()
        End Select
    End Sub

    'Lupa junto al código: elegir un transportista de la lista
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Util As New LnKUtil12.Util12
        Dim Salida As String = ""
        ' The number in the result is used as a record bookmark; a result whose Val is zero or
        ' less leaves the boxes unchanged.
        Salida = Util.VisualizaAV(Direc & "\", "trans", Comun, "codigo|nombre", 2, "", "")
        If Val(Salida) > 0 Then
            Trans.OpenFile(Direc & "\trans" & Comun & ".nsd", Direc)
            Trans.BookMark = Val(Salida)
            Cl(1).Text = Trim(Trans.Fields("codigo"))
            Trans.CloseDB()
            ' Reloading by code fills boxes 2 onward from the chosen record.
            Busca_transen()
        End If
        Cl(1).Focus()
    End Sub

    Public Sub Busca_transen()
        Dim DatoABuscar As String

        DatoABuscar = Cl(01).Text
        Trans.OpenFile(Direc & "\trans" & Comun & ".nsd", Direc)
        Trans.Filter("\1\" & DatoABuscar)

        ' An unknown code leaves the typed fields as they are, so saving afterwards creates a new
        ' record. An empty code, which the index filter matches on every record, loads nothing.
        If Trans.RecordCount = 0 Or Trim(DatoABuscar) = "" Then
            Trans.CloseDB()
            Exit Sub
        End If

        Cl(1).Text = DatoABuscar
        Dim nCampos As Integer
        nCampos = Trans.FieldCount

        ' Box n receives field n; field 1 is the code already in box 1, so copying starts at 2.
        For n As Integer = 2 To nCampos
            Cl(n).Text = Trim(Trans.Fields(n))
        Next

        Trans.CloseDB()

    End Sub

    Public Sub Graba_transen()

        ' Val rejects codes that are not positive numbers, so "abc" and "0" are never saved while
        ' "12" is.
        If Val(Cl(1).Text) <= 0 Then Exit Sub

        Dim DatoABuscar As String

        DatoABuscar = Cl(01).Text
        Trans.OpenFile(Direc & "\trans" & Comun & ".nsd", Direc)
        Trans.Filter("\1\" & DatoABuscar)

        ' Deleting the match before AddNew makes saving a known code replace that record rather
        ' than add a second record with the same code.
        If Trans.RecordCount > 0 Then Trans.Delete(-1)

        Trans.AddNew()
        Trans.Fields("codigo") = DatoABuscar

        Dim nCampos As Integer

        nCampos = Trans.FieldCount
        ' Fields 2 to FieldCount are filled, trimmed, from the boxes of the same number, so every
        ' field is reached only if the form has at least FieldCount boxes.
        For i As Integer = 2 To nCampos
            Trans.Fields(i) = Trim(Cl(i).Text)
        Next

        Trans.Update()

        Trans.CloseDB()

    End Sub

    Public Sub Limpiar_Fichas()
        Dim Nreg As Integer

        ' Empties boxes 1 to TpCl, the code included, ready for the next entry.
        For Nreg = 1 To TpCl
            Cl(Nreg).Text = ""
        Next

    End Sub

    Public Sub OnPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim myColor As Color = Color.Gray
        Dim myGraphics As Graphics = e.Graphics
        Dim mySolidBrush As New SolidBrush(myColor)
        Dim myPen As New Pen(mySolidBrush, 3)
        ' Draws two 3-pixel gray lines along the bottom and right edges. On a 400x300 form the
        ' bottom line runs at y = 298 from x 0 to 398, and the right line runs at x = 398.
        myGraphics.DrawLine(myPen, 0, (Me.Height - 2) + 0, (Me.Width - 2) + 0, (Me.Height - 2) + 0)
        myGraphics.DrawLine(myPen, (Me.Width - 2) + 0, 0 + 0, (Me.Width - 2) + 0, (Me.Height) - 2 + 0)
    End Sub

    Private Sub moverForm()
        Call ReleaseCapture()
        ' The form has no border, so a drag sends WM_SYSCOMMAND with a move code to let the window
        ' follow the mouse. z_LKModulo does the move itself; its ReleaseCapture does nothing.
        Call SendMessage(Me.Handle, WM_SYSCOMMAND, MOUSE_MOVE, 0)
    End Sub

    Private Sub Bot_SAlir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_SAlir.Click
        End
    End Sub


End Class
