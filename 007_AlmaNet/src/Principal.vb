''' <summary>
''' Maintains warehouse records for the company that NSGUTIL locates when the form loads, in a
''' borderless form whose numbered text boxes mirror the fields of the almac file. The text boxes
''' are gathered into Cl by the number in their Tag, and that number also drives Enter and arrow-key
''' navigation. Leaving box 1 loads the warehouse with that code from almac, and its PVP percentage
''' and ropo from alma2. Saving writes both files, and deleting removes only the almac record. Each
''' file operation opens and closes its file, so no handle stays open between events.
''' </summary>
Public Class Principal
    Dim Direc As String = ""
    Dim DirExe As String = ""
    Dim Comun As String = ""
    Dim NAmeEmp As String = ""
    Dim Cl(100) As TextBox
    Dim TpCl As Integer
    Dim Almac As New WelraNex.NSFile

    Public Sub New()
        InitializeComponent()
        ' The Paint handler draws the drop shadow, and the form-level KeyPress shares the text
        ' boxes' Enter handler, which ignores controls whose Tag is not positive.
        AddHandler Me.Paint, AddressOf OnPaint
        AddHandler Me.KeyPress, AddressOf ClKeyPress
    End Sub

    Private Sub principal_load(sender As Object, e As EventArgs) Handles Me.Load
        Call Configuracion_General()
    End Sub

    Private Sub principal_activated(sender As Object, e As EventArgs) Handles Me.Activated
        Cl(1).Focus()
    End Sub

    Private Sub principal_keypress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar.ToString
            ' End stops the whole process at once, so no Closing events run.
            Case Chr(Keys.Escape) : End
        End Select
    End Sub

    Private Sub principal_mousemove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Dragging with the left button hands the move to Windows through WM_SYSCOMMAND, because
        ' the form has no title bar to drag.
        If e.Button = Windows.Forms.MouseButtons.Left Then Call moverForm()
    End Sub

    Private Sub Bot_AcePTar_Click(sender As Object, e As EventArgs) Handles Bot_AcePTar.Click
        Call Graba_Almacen()
        Call Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Private Sub bot_Cancelar_Click(sender As Object, e As EventArgs) Handles bot_Cancelar.Click
        Call Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Private Sub Bot_Borrar_Click(sender As Object, e As EventArgs) Handles Bot_Borrar.Click
        Dim i As String
        Dim CodAlma As String
        i = MsgBox("¿Seguro que desea borrar este almacén?", MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Atención")
        Select Case i
            Case vbNo : Exit Sub
        End Select

        ' The code is padded to two digits to match how Graba_Almacen stores it. For example, "7"
        ' becomes "07", and non-numeric text becomes "00".
        CodAlma = Trim(Format(Val(Cl(1).Text), "00"))

        Almac.OpenFile(Direc & "\almac" & Comun & ".nsd", Direc) : Almac.Filter("codigo almacen = " & CodAlma)
        ' Only the almac record is deleted, and the matching alma2 row is left as it is.
        If Almac.RecordCount > 0 Then Almac.Delete(-1)

        Call Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Private Sub bofconf_click(sender As Object, e As EventArgs)
        Dim FConf As New FrConfig

        FConf.ShowDialog()

        FConf = Nothing

    End Sub

    Private Sub botcancelar_click(sender As Object, e As EventArgs) Handles BotCancelar.Click
        End
    End Sub

    Private Sub Bot_Grabar_Click(sender As Object, e As EventArgs) Handles Bot_Grabar.Click
        Call Graba_Almacen()
        Call Limpiar_Fichas()
        Cl(1).Focus()
    End Sub

    Sub Configuracion_General()
        Dim Util As New NSGUTIL.Util
        Dim CarpetaExe As String = ""
        Dim nomEmpresa As String = ""
        Dim ctrl As Control, c As Integer = 0

        ' Direc and Comun, which build every data file path below, come from this call.
        Util.LocalizaEMpresa(0, Direc, CarpetaExe, Comun, nomEmpresa)
        lblEmp.Text = Trim(Comun) & ", " & Trim(nomEmpresa)


        Almac.OpenFile(Direc & "\almac" & Comun & ".nsd", Direc)
        Almac.CloseDB()

        c = 0
        For Each ctrl In Me.Controls
            With ctrl
                If InStr(LCase(.Tag), "text") > 0 Then
                    ' The last two Tag characters give the slot. For example, Tag "text05" puts
                    ' the box in Cl(5), and the Tag is then replaced by plain 5 for the handlers.
                    c = Val(Microsoft.VisualBasic.Right(ctrl.Tag, 2))
                    Cl(c) = ctrl
                    Cl(c).Tag = c : Cl(c).TabIndex = c
                    AddHandler Cl(c).KeyPress, AddressOf ClKeyPress
                    AddHandler Cl(c).KeyDown, AddressOf CLMoveFocus
                    AddHandler Cl(c).GotFocus, AddressOf ClGotFocus
                    AddHandler Cl(c).LostFocus, AddressOf CLLostFocus
                    ' TpCl counts the boxes. Navigation and clearing assume the boxes are numbered
                    ' 1 to TpCl with no gaps.
                    TpCl += 1
                End If
            End With

        Next

    End Sub

    Private Sub Barra_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CLMoveFocus(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Then
            ' Up moves to the box numbered one lower and stops at box 1. Down moves one higher and
            ' stops at TpCl.
            If Val(ActiveControl.Tag) - 1 > 0 Then Cl(Val(ActiveControl.Tag) - 1).Focus()
        ElseIf e.KeyCode = Keys.Down Then
            If Val(ActiveControl.Tag) + 1 <= TpCl Then Cl(Val(ActiveControl.Tag) + 1).Focus()
        End If
    End Sub

    'Intro pasa a la casilla siguiente, como la flecha abajo
    Private Sub ClKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Return) And Val(ActiveControl.Tag) > 0 Then
            e.Handled = True
            If Val(ActiveControl.Tag) + 1 <= TpCl Then Cl(Val(ActiveControl.Tag) + 1).Focus()
        End If
    End Sub

    Private Sub ClGotFocus(sender As Object, e As EventArgs) Handles TextBox_01.GotFocus
        Dim Foco As Integer
        Foco = ActiveControl.Tag
        ' Selecting all the text lets typing replace the old value.
        Cl(Foco).SelectionStart = 0 : Cl(Foco).SelectionLength = Len(Cl(Foco).Text)
    End Sub

    Private Sub CLLostFocus(sender As Object, e As EventArgs) Handles TextBox_03.LostFocus
        Select Case sender.Tag
            ' Only leaving box 1, the warehouse code, triggers a lookup.
            Case "1" : Call Busca_Almacen()
        End Select
    End Sub

    Sub Busca_Almacen()
        Dim CodAlma As String
        Dim i As Integer, Numc As Integer

        CodAlma = Format(Val(Cl(1).Text), "00")

        Almac.OpenFile(Direc & "\almac" & Comun & ".nsd", Direc) : Almac.Filter("codigo almacen = " & CodAlma)
        ' An unknown code leaves the boxes as typed, so a new warehouse can be entered.
        If Almac.RecordCount = 0 Then
            Almac.CloseDB()
            Exit Sub
        End If

        ' Field i goes to Cl(i). The loop starts at 2 because box 1 holds the code, so the box
        ' numbering must follow the file's field order.
        Cl(1).Text = CodAlma : Numc = Almac.FieldCount
        For i = 2 To Numc
            Cl(i).Text = Trim(Almac.Fields(i))
        Next

        Almac.CloseDB()

        Dim Alma2 As New WelraNex.NSFile

        Alma2.OpenFile(Direc & "\alma2" & Comun & ".nsd", Direc) : Alma2.Filter("codigo almacen = " & CodAlma)
        Alma2.MoveFirst()
        ' alma2 is optional per warehouse, and the extra boxes are blanked when it has no row.
        If Alma2.RecordCount > 0 Then
            ClPorcVariacionPVP.Text = Trim(Alma2.Fields("porcentaje pvp"))
            ClRopo.Text = Trim(Alma2.Fields("ropo"))
        Else
            ClPorcVariacionPVP.Text = ""
            ClRopo.Text = ""
        End If
        Alma2.CloseDB()
    End Sub

    Sub Graba_Almacen()
        Dim i As Integer, CodAlma As String
        ' The method leaves when the code box is blank after trimming.
        If Trim(Cl(1).Text) < " " Then Exit Sub
        CodAlma = Trim(Format(Val(Cl(1).Text), "00"))

        Almac.OpenFile(Direc & "\almac" & Comun & ".nsd", Direc) : Almac.Filter("codigo almacen = " & CodAlma)
        ' The almac record is replaced by deleting the match and adding a new row, not by editing
        ' it.
        If Almac.RecordCount > 0 Then Almac.Delete(-1)
        Almac.AddNew()
        Almac.Fields("codigo almacen") = CodAlma

        For i = 2 To Almac.FieldCount
            Almac.Fields(i) = Trim(Cl(i).Text)
        Next

        Almac.Update() : Almac.CloseDB()

        Dim Alma2 As New WelraNex.NSFile

        Alma2.OpenFile(Direc & "\alma2" & Comun & ".nsd", Direc) : Alma2.Filter("codigo almacen = " & CodAlma)
        ' alma2 is edited in place when a row exists, and gets a new row otherwise.
        If Alma2.RecordCount > 0 Then
            Alma2.Edit()
        Else
            Alma2.AddNew()
        End If
        Alma2.Fields("codigo almacen") = CodAlma
        ' The name in box 2 is copied here too, so both files carry the same name.
        Alma2.Fields("nombre del almacen") = Cl(2).Text
        Alma2.Fields("porcentaje pvp") = Trim(ClPorcVariacionPVP.Text)
        Alma2.Fields("ropo") = Trim(ClRopo.Text)
        Alma2.Update() : Alma2.CloseDB()

    End Sub

    Sub Limpiar_Fichas()
        Dim i As Integer, Num As Integer

        Num = TpCl
        ' The two alma2 boxes are not in Cl, so they are cleared separately below.
        For i = 1 To Num : Cl(i).Text = "" : Next

        ClPorcVariacionPVP.Text = ""
        ClRopo.Text = ""
    End Sub

    Sub OnPaint(sender As Object, e As PaintEventArgs)
        ' The alpha of 50 out of 255 makes a faint grey.
        Dim MyColor As Color = Color.FromArgb(50, 153, 153, 153)
        Dim shadowcolor As New SolidBrush(MyColor)
        Dim myPen As New Pen(shadowcolor, 3)

        ' The lines are inset 3 pixels from the bottom and right edges. On a 400×300 form, they
        ' fall at y=297 and x=397.
        e.Graphics.DrawLine(myPen, 0, 0 + (Me.Height - 3), 0 + (Me.Width - 3), 0 + (Me.Height - 3))
        e.Graphics.DrawLine(myPen, 0 + (Me.Width - 3), 0, 0 + (Me.Width - 3), 0 + (Me.Height - 3))
    End Sub

    Private Sub moverForm()
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, MOUSE_MOVE, 0)
    End Sub

    Private Sub Bot_SAlir_Click(sender As Object, e As EventArgs) Handles Bot_SAlir.Click
        End
    End Sub

    Private Sub ClPorcVariacionPVP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ClPorcVariacionPVP.KeyPress

    End Sub
End Class
