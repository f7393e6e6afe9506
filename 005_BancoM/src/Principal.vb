' Edits bank records kept in two NSFile data files: the bancm file holds most fields, and the
' banc2 file holds only "cuaderno 19", "referencia 19" and "nif", both keyed by "codigo". On load,
' Configuracion_General finds the company folder and suffix, then gathers the form's textboxes
' into Cl, indexed by tab index, and hooks key and focus handlers. Leaving the code box loads that
' bank through Busca_Banco. Saving replaces both records with the box contents through
' Graba_Bancos, and deleting removes both by code. Each operation builds its file paths from Direc
' and Comun, so Configuracion_General must run before any of them.
Imports NSGUTIL
Imports LnKUtil12
Imports WelraNex

Public Class Principal
    'Variables Principales
    Private Direc As String = ""
    Private DirExe As String = ""
    ''' <summary>
    ''' Company suffix set by LocalizaEMpresa and placed before ".nsd", so with Comun "01" the main
    ''' file is Direc\bancm01.nsd.
    ''' </summary>
    Private Comun As String = ""
    Private NAmeEmp As String = ""
    'Array de campos de entrada que utiliza la clase
    Private Cl(100) As TextBox, TpCl As Integer
    'Instancia de Clases
    Private BancM As New NSFile, Banc2 As New NSFile

    ''' <summary>
    ''' The form's own KeyPress also runs principal_keypress through its Handles clause, so one key
    ''' press on the form reaches both handlers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Paint, AddressOf OnPaint
        AddHandler Me.KeyPress, AddressOf ClKeyPress
    End Sub

    Private Sub principal_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Carga el formulario completo
        Configuracion_General()
    End Sub

    Private Sub principal_activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Relies on Configuracion_General, run in Load before the first Activated, having put a
        ' textbox with tab index 0 into Cl(0).
        Cl(0).Focus()
    End Sub

    Private Sub principal_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim Tecla As String = e.KeyChar.ToString
        Select Case Tecla
            ' End stops the whole application at once rather than just closing this form.
            Case ChrW(Keys.Escape)
                End
        End Select
    End Sub

    'Desplazamiento del Formulario
    Private Sub principal_mousemove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Dragging with the left button moves the window through moverForm.
        If e.Button = Windows.Forms.MouseButtons.Left Then Call moverForm()
    End Sub


    Private Sub Bot_AcePTar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_AcePTar.Click
        Call Graba_Bancos()
        Call Limpiar_Fichas()
        Cl(0).Focus()
    End Sub

    Private Sub bot_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_Cancelar.Click
        Call Limpiar_Fichas()
        Cl(0).Focus()
    End Sub

    Private Sub Bot_Borrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_Borrar.Click
        Dim Respuesta As String
        Dim Codigo As String
        Respuesta = MsgBox("¿Seguro que desea borrar esta ficha?", MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Atención")
        If Respuesta = vbNo Then
            Exit Sub
        Else
            ' The code is normalised to two digits for the filter: "7" becomes "07", and text that
            ' is not a number becomes "00".
            Codigo = Trim(Format(Val(Cl(0).Text), "00"))
            BancM.OpenFile((Direc & "\bancm" & Comun & ".nsd"), Direc)
            Banc2.OpenFile((Direc & "\banc2" & Comun & ".nsd"), Direc)
            BancM.Filter("codigo = " & Codigo)
            ' A record is deleted only when the filter matched at least one record in that file.
            If BancM.RecordCount > 0 Then BancM.Delete()
            Banc2.Filter("codigo = " & Codigo)
            If Banc2.RecordCount > 0 Then Banc2.Delete()
            Call Limpiar_Fichas()
            Cl(0).Focus()
        End If
    End Sub

    Private Sub botcancelar_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCancelar.Click
        End
    End Sub

    Private Sub Bot_Grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_Grabar.Click
        Call Graba_Bancos()
        Call Limpiar_Fichas()
        Cl(0).Focus()
    End Sub

    Public Sub Configuracion_General()
        Dim Util As New NSGUTIL.Util
        Dim CarpetaExe As String = ""
        Dim empresa As String = ""
        Dim cid As Control
        Dim Count As Integer = 0, nPage As Integer = 0
        Util.LocalizaEMpresa(0, Direc, CarpetaExe, Comun, empresa)
        Me.lblEmp.Text = Trim(Comun) & ", " & Trim(empresa)
        BancM.OpenFile((Direc & "\bancm" & Comun & ".nsd"), Direc)
        BancM.CloseDB()
        Banc2.OpenFile((Direc & "\banc2" & Comun & ".nsd"), Direc)
        Banc2.CloseDB()
        '-----------------------------------------------------------
        'Recorre todos los objetos controles para asignar Handles a array de TEXTBOX Cl(x)
        Count = 0
        ' Each textbox is stored at its own tab index, so Up, Down and Enter can step through Cl
        ' by TabIndex plus or minus one. Tab indices must stay within 0 to 100, two boxes with the
        ' same index overwrite each other, and every box needs a Tag, because ToString on a
        ' missing Tag fails.
        For Each c As Control In Me.Controls
            If InStr(LCase(c.Name), "textbox") > 0 Then
                Count = c.TabIndex
                Cl(Count) = c
                With Cl(Count)
                    .Tag = c.Tag.ToString
                    .TabIndex = Count
                    AddHandler .KeyPress, AddressOf ClKeyPress
                    AddHandler .KeyDown, AddressOf CLMoveFocus
                    AddHandler .GotFocus, AddressOf ClGotFocus
                    AddHandler .LostFocus, AddressOf CLLostFocus
                End With
                ' TpCl counts the boxes registered across both loops.
                TpCl += 1
            End If
        Next
        '-----------------------------------------------------------

        '-----------------------------------------------------------
        'recorre todos los objetos de cada tabPage y recoge lso tabindex
        '-----------------------------------------------------------
        For nPage = 1 To 3
            cid = Nothing
            ' Me.Controls lists only direct children, so boxes inside the three tab pages need
            ' this second pass.
            Select Case nPage
                Case 1 : cid = Me.TabPage1
                Case 2 : cid = Me.TabPage2
                Case 3 : cid = Me.TabPage3
            End Select
            For Each c As Control In cid.Controls
                If InStr(LCase(c.Name), "textbox") > 0 Then
                    Count = c.TabIndex
                    Cl(Count) = c
                    With Cl(Count)
                        .Tag = c.Tag.ToString
                        .TabIndex = Count
                        AddHandler .KeyPress, AddressOf ClKeyPress
                        AddHandler .KeyDown, AddressOf CLMoveFocus
                        AddHandler .GotFocus, AddressOf ClGotFocus
                        AddHandler .LostFocus, AddressOf CLLostFocus
                    End With
                    TpCl += 1
                End If
            Next
        Next
    End Sub

    'Saltos de control con las flechas
    Private Sub CLMoveFocus(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim newIndex As Integer = 0
        Select Case e.KeyCode
            Case Keys.Up : newIndex = Me.ActiveControl.TabIndex - 1
            Case Keys.Down : newIndex = Me.ActiveControl.TabIndex + 1
        End Select
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ' Cl.Count is 101, so the arrows move only between indices 0 and 99. From 99, Down
            ' gives 100, which fails the test, and focus stays put.
            If newIndex > -1 And newIndex < Cl.Count - 1 Then
                If Cl(newIndex) IsNot Nothing Then Cl(newIndex).Focus()
            End If
        End If

    End Sub

    'Intro pasa al campo siguiente, como la flecha abajo
    Private Sub ClKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim newIndex As Integer
        If e.KeyChar = ChrW(Keys.Return) And TypeOf Me.ActiveControl Is TextBox Then
            ' Marking Enter as handled keeps it from reaching the box, so Enter only moves focus
            ' to the next index, as Down does.
            e.Handled = True
            newIndex = Me.ActiveControl.TabIndex + 1
            If newIndex < Cl.Count - 1 Then
                If Cl(newIndex) IsNot Nothing Then Cl(newIndex).Focus()
            End If
        End If
    End Sub

    Private Sub ClGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_01.GotFocus
        Dim Index As Integer = 0
        ' The index comes from the active control rather than from sender. Selecting all the text
        ' lets new typing replace the old value.
        Index = Me.ActiveControl.TabIndex
        Cl(Index).SelectionStart = 0
        Cl(Index).SelectionLength = Len(Cl(Index).Text)
    End Sub

    Private Sub CLLostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Tag is read late-bound from Object. Only the box tagged "codigo" triggers a lookup, and
        ' Busca_Banco(0) reads the code from Cl(0), so the code box must have tab index 0.
        Select Case sender.Tag
            Case "codigo"
                Call Busca_Banco(0)
        End Select
    End Sub

    Public Sub Graba_Bancos()
        'Function para grabar los datos de lo banco
        Dim Row As Integer
        Dim Codigo As String
        ' A code of zero, a negative code or a code that is not a number saves nothing.
        If Val(Cl(0).Text) <= 0 Then Exit Sub
        ' The two-digit form is used only for filtering. The codigo field itself receives the
        ' trimmed text as typed, so typing "7" stores "7".
        Codigo = Trim(Format(Val(Cl(0).Text), "00"))
        BancM.OpenFile((Direc & "\bancm" & Comun & ".nsd"), Direc)
        Banc2.OpenFile((Direc & "\banc2" & Comun & ".nsd"), Direc)
        BancM.Filter("codigo = " & Codigo)
        BancM.MoveFirst()
        ' Saving works as a replace: any existing record with this code is removed from each file,
        ' and then a fresh one is added.
        If BancM.RecordCount > 0 Then BancM.Delete()
        Banc2.Filter("codigo =" & Codigo)
        Banc2.MoveFirst()
        If Banc2.RecordCount > 0 Then Banc2.Delete()
        BancM.AddNew()
        Banc2.AddNew()

        Row = 0
        For Row = 0 To Cl.Count - 1
            If Cl(Row) Is Nothing = False Then
                ' Each Tag must name a field in its target file. The code goes to both files, the
                ' three listed tags go only to banc2, and every other tag goes to bancm.
                Select Case Cl(Row).Tag
                    Case "codigo"
                        BancM.Fields(Cl(Row).Tag) = Trim(Cl(Row).Text)
                        Banc2.Fields(Cl(Row).Tag) = Trim(Cl(Row).Text)
                    Case "cuaderno 19", "referencia 19", "nif"
                        Banc2.Fields(Cl(Row).Tag) = Trim(Cl(Row).Text)
                    Case Else
                        BancM.Fields(Cl(Row).Tag) = Trim(Cl(Row).Text)
                End Select
            End If
        Next
        BancM.Update()
        Banc2.Update()
        BancM.CloseDB()
        Banc2.CloseDB()
    End Sub

    ''' <summary>
    ''' Loads a bank into the boxes, the mirror of Graba_Bancos: record number Registro of bancm
    ''' (chosen in the list), or with 0 the code typed in the code box. An unknown code leaves the
    ''' boxes as they are.
    ''' </summary>
    Public Sub Busca_Banco(ByVal Registro As Integer)
        Dim Row As Integer
        Dim Codigo As String
        BancM.OpenFile((Direc & "\bancm" & Comun & ".nsd"), Direc)
        If Registro > 0 Then
            ' A positive Registro positions bancm at that record directly. The code is then read
            ' from it so banc2 can be matched.
            BancM.BookMark = Registro
            Codigo = Trim(BancM.Fields("codigo"))
        Else
            Codigo = Trim(Format(Val(Cl(0).Text), "00"))
            BancM.Filter("codigo = " & Codigo)
            BancM.MoveFirst()
            ' Returning here leaves the boxes untouched, so typing a code that does not exist
            ' keeps whatever was on screen.
            If Val(Codigo) <= 0 Or BancM.RecordCount = 0 Then
                BancM.CloseDB()
                Exit Sub
            End If
        End If
        Banc2.OpenFile((Direc & "\banc2" & Comun & ".nsd"), Direc)
        Banc2.Filter("codigo = " & Codigo)
        Banc2.MoveFirst()

        For Row = 0 To Cl.Count - 1
            If Cl(Row) Is Nothing = False Then
                Select Case Cl(Row).Tag
                    Case "cuaderno 19", "referencia 19", "nif"
                        ' When banc2 has no record for the code, these three boxes are cleared
                        ' rather than left with the previous bank's values.
                        If Banc2.RecordCount > 0 Then Cl(Row).Text = Trim(Banc2.Fields(Cl(Row).Tag)) Else Cl(Row).Text = ""
                    Case Else
                        ' Every other box, including the code box, takes the bancm field whose
                        ' name equals its Tag.
                        Cl(Row).Text = Trim(BancM.Fields(Cl(Row).Tag))
                End Select
            End If
        Next
        BancM.CloseDB()
        Banc2.CloseDB()
    End Sub

    Public Sub Limpiar_Fichas()
        Dim Count As Integer
        For Count = 0 To Cl.Count - 1
            If Cl(Count) Is Nothing = False Then Cl(Count).Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Draws a 3-pixel, mostly transparent grey line (alpha 50 of 255) along the bottom and right
    ''' edges. The lines are inset by 3 pixels so they stay inside the form.
    ''' </summary>
    Public Sub OnPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim acolor As Color = Color.FromArgb(50, 153, 153, 153)
        Dim g As Graphics = e.Graphics
        Dim brush As New SolidBrush(acolor)
        Dim pen As New Pen(brush, 3)

        g.DrawLine(pen, 0, 0 + (Height - 3), 0 + (Width - 3), 0 + (Height - 3))
        g.DrawLine(pen, 0 + (Width - 3), 0, 0 + (Width - 3), 0 + (Height - 3))

    End Sub


    Private Sub moverForm()
        ' Mouse capture is released first, so the WM_SYSCOMMAND message sent next can carry on the
        ' drag.
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, MOUSE_MOVE, 0)
    End Sub

    Private Sub Bot_SAlir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bot_SAlir.Click
        'Se modifica el cierre del formulario para adaptarlo a las versiones posteriores a la 12
        End
    End Sub


    Private Sub Bot_BuscaBanco_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bot_BuscaBanco.Click
        Dim cta As Integer
        ' The field number of "codigo" in bancm is used as a Cl index, so focus goes to the box
        ' whose tab index equals that number.
        cta = Val(BancM.GetFieldNum("codigo").ToString)
        Call Visualiza_Banco()
        Cl(cta).Focus()

    End Sub

    Public Sub Visualiza_Banco()
        Dim Util As New LnKUtil12.Util12
        Dim rec As String = ""
        Dim Salida As String = "", Column As Integer = 0
        ' The numeric value of Salida, when positive, is passed to Busca_Banco as a bancm record
        ' number.
        Salida = Util.VisualizaAV(Direc & "\", "bancm", Comun, "codigo|descripcion entidad", 2, "", rec)
        If Val(Salida) <= 0 Then
            ' Column is 0, so the code box is cleared when nothing positive comes back.
            Cl(Column).Text = ""
        Else
            Call Busca_Banco(Val(Salida))
        End If
    End Sub

    Public Sub ReceivePosField()

    End Sub

    ''' <summary>
    ''' Returns the index of the first box whose trimmed Tag matches the name, ignoring case. If no
    ''' box matches, a message is shown and 0 is returned, which is the code box's index. For
    ''' example, GetPosCL("NIF") finds a box tagged "nif".
    ''' </summary>
    Public Function GetPosCL(ByVal NameTagOrField As String) As Integer
        Dim Indx As Integer = -1
        For i As Integer = 0 To Cl.Count - 1
            If Cl(i) IsNot Nothing AndAlso LCase(Trim(Cl(i).Tag)) = LCase(NameTagOrField) Then
                Indx = i
                Exit For
            End If
        Next
        If Indx = -1 Then MsgBox("Envie estos datos a su Departamento Técnico." & vbNewLine & "No existe " & NameTagOrField, MsgBoxStyle.Critical) : Indx = 0
        Return Indx
    End Function

    Private Sub Bot_Minimizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bot_Minimizar.Click
        ' Minimising the form also replaces its default minimise control.
        Me.WindowState = FormWindowState.Minimized
    End Sub


    Private Sub TextBox_01_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_01.TextChanged

    End Sub
End Class
