Imports Zenveza.Look

''' <summary>
''' The login job through MdiInicio: user code + Enter, key + Enter, INGRESAR, then what opens.
''' </summary>
<Collection("Programa")>
Public Class LoginTests

    ''' <summary>
    ''' Logs in through MdiInicio the way a user would and returns the start form. Principal looks
    ''' for the main window among the open forms and returns Nothing when login failed. Cerrar
    ''' disposes that window when present and then the start form, so no window is left open for the
    ''' next test. Each test runs inside Entorno.EnPantalla and reads the messages shown from
    ''' Entorno.Mensajes. The role tests then compare which menus and buttons are Available for an
    ''' administrator, an optometrist and a seller.
    ''' </summary>
    Private Shared Function Ingresar(usuario As String, clave As String) As MdiInicio
        ' The form is shown before typing, so its controls are live when the keys are sent.
        Dim inicio As New MdiInicio()
        inicio.Show()
        inicio.TxtInicio.Text = usuario
        ' The Enter in the code box must come first. It looks up the code and unlocks the key box,
        ' which stays read-only for an unknown code.
        Entorno.Teclear(inicio.TxtInicio, ChrW(13))
        inicio.TxtFinal.Text = clave
        Entorno.Teclear(inicio.TxtFinal, ChrW(13))
        ' The button is pressed even after a refused key, so callers must check the outcome
        ' themselves.
        inicio.BtnSistema.PerformClick()
        Return inicio
    End Function

    Private Shared Function Principal() As MdiPrincipal
        ' FirstOrDefault gives Nothing rather than throwing when no main window opened, which the
        ' wrong-key test relies on.
        Return Application.OpenForms.OfType(Of MdiPrincipal)().FirstOrDefault()
    End Function

    Private Shared Sub Cerrar(inicio As MdiInicio)
        Dim p As MdiPrincipal = Principal()
        ' After a failed login there is no main window, so only the start form is disposed.
        If p IsNot Nothing Then p.Dispose()
        inicio.Dispose()
    End Sub

    <Fact>
    Public Sub RightKeyOpensTheMainWindowWithTheAdministratorMenus()
        Entorno.EnPantalla(Sub()
                               Dim inicio As MdiInicio = Ingresar("PRUEBAADM", "adm2024")
                               Try
                                   Dim p As MdiPrincipal = Principal()
                                   Assert.NotNull(p)
                                   Assert.True(p.Visible)
                                   ' A successful login hides the start form rather than closing
                                   ' it, so Cerrar still has to dispose it.
                                   Assert.False(inicio.Visible)
                                   Assert.Contains("Bienvenido al Sistema CARLOS PRUEBA", Entorno.Mensajes)
                                   Assert.True(p.MnuEmploy.Available)
                                   Assert.True(p.ExámenesToolStripMenuItem.Available)
                                   Assert.True(p.OrdenDeTrabajoToolStripMenuItem.Available)
                                   ' This toolbar button is hidden for the administrator but shown
                                   ' for the seller.
                                   Assert.False(p.ToolStripButton6.Available)
                                   ' All of these administrator items must be available at once.
                                   Assert.True({p.MnuAdela, p.ToolStripMenuItem6, p.ToolStripMenuItem22, p.ToolStripMenuItem23, p.ToolStripMenuItem31,
                                                p.ReiniciarToolStripMenuItem}.All(Function(m) m.Available))
                               Finally
                                   Cerrar(inicio)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub WrongKeyIsRefusedAndTheCodeBoxStartsAgain()
        Entorno.EnPantalla(Sub()
                               Dim inicio As MdiInicio = Ingresar("PRUEBAADM", "adm2025")
                               Try
                                   Assert.Null(Principal())
                                   Assert.True(inicio.Visible)
                                   Assert.Contains("CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO", Entorno.Mensajes)
                                   ' A refused login empties the code box and leaves it editable,
                                   ' so the user starts over from the code.
                                   Assert.Equal(String.Empty, inicio.TxtInicio.Text)
                                   Assert.False(inicio.TxtInicio.ReadOnly)
                               Finally
                                   Cerrar(inicio)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub UnknownCodeKeepsTheKeyBoxLocked()
        Entorno.EnPantalla(Sub()
                               ' Ingresar is not used here because it would go on to type a key
                               ' and press the button.
                               Dim inicio As New MdiInicio()
                               inicio.Show()
                               Try
                                   inicio.TxtInicio.Text = "NOEXISTE"
                                   Entorno.Teclear(inicio.TxtInicio, ChrW(13))
                                   ' After an unknown code the key box stays read-only, so no key
                                   ' can be typed.
                                   Assert.True(inicio.TxtFinal.ReadOnly)
                                   Assert.Contains("CLAVE DE ACCESO NO REGISTRADA O EMPLEADO NO REGISTRADO", Entorno.Mensajes)
                                   inicio.TxtInicio.Text = "PRUEBAOPT"
                                   Entorno.Teclear(inicio.TxtInicio, ChrW(13))
                                   ' A known code in the same box unlocks the key box on the next
                                   ' Enter.
                                   Assert.False(inicio.TxtFinal.ReadOnly)
                                   ' The code lookup fills the global mdlVariables.medium with the
                                   ' employee's name, before any key is given.
                                   Assert.Equal("LAURA PRUEBA", mdlVariables.medium)
                               Finally
                                   ' No main window is opened here, so only the start form is
                                   ' disposed.
                                   inicio.Dispose()
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub OptometristGetsPatientsExamsAndTurnsOnly()
        Entorno.EnPantalla(Sub()
                               Dim inicio As MdiInicio = Ingresar("PRUEBAOPT", "opt2024")
                               Try
                                   Dim p As MdiPrincipal = Principal()
                                   Assert.NotNull(p)
                                   Assert.Contains("Bienvenida al Sistema LAURA PRUEBA", Entorno.Mensajes)
                                   Assert.True(p.NewToolStripButton.Available)
                                   Assert.True(p.ToolStripButton4.Available)
                                   Assert.True(p.ToolStripButton7.Available)
                                   Assert.False(p.ProductosToolStripMenuItem.Available)
                                   Assert.False(p.OrdenDeTrabajoToolStripMenuItem.Available)
                                   Assert.False(p.MnuAdela.Available)
                                   Assert.False(p.ToolStripButton2.Available)
                                   ' The status bar shows the logged-in employee's name.
                                   Assert.Equal("LAURA PRUEBA", p.ToolStripStatusLabel2.Text)
                               Finally
                                   Cerrar(inicio)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub OtherRolesLoseStaffAndExamMenus()
        Entorno.EnPantalla(Sub()
                               Dim inicio As MdiInicio = Ingresar("PRUEBAVEN", "ven2024")
                               Try
                                   Dim p As MdiPrincipal = Principal()
                                   Assert.NotNull(p)
                                   Assert.False(p.MnuEmploy.Available)
                                   Assert.False(p.ExámenesToolStripMenuItem.Available)
                                   Assert.False(p.ToolStripButton4.Available)
                                   Assert.True(p.ToolStripButton6.Available)
                                   Assert.True(p.OrdenDeTrabajoToolStripMenuItem.Available)
                                   Assert.True({p.MnuAdela, p.ToolStripMenuItem6, p.ToolStripMenuItem22, p.ToolStripMenuItem31}.All(Function(m) m.Available))
                                   ' The seller loses ToolStripMenuItem23 and the restart item,
                                   ' which the administrator keeps.
                                   Assert.False({p.ToolStripMenuItem23, p.ReiniciarToolStripMenuItem}.Any(Function(m) m.Available))
                                   Assert.Equal("JUAN PRUEBA", p.ToolStripStatusLabel2.Text)
                               Finally
                                   Cerrar(inicio)
                               End Try
                           End Sub)
    End Sub

    <Fact>
    Public Sub EveryMenuItemAndToolbarButtonOpensItsScreen()
        Entorno.EnPantalla(Sub()
                               Dim inicio As MdiInicio = Ingresar("PRUEBAADM", "adm2024")
                               Dim fallos As New List(Of String)
                               Try
                                   Dim p As MdiPrincipal = Principal()
                                   Dim items As New List(Of ToolStripItem)
                                   ' Declared first as Nothing so the lambda assigned next can
                                   ' call itself for nested drop-downs.
                                   Dim hojas As Action(Of ToolStripItemCollection) = Nothing
                                   hojas = Sub(coleccion)
                                               For Each item As ToolStripMenuItem In coleccion.OfType(Of ToolStripMenuItem)()
                                                   ' Only leaf items are collected. An item with a
                                                   ' drop-down is never clicked itself, only its
                                                   ' children are.
                                                   If item.DropDownItems.Count > 0 Then hojas(item.DropDownItems) Else items.Add(item)
                                               Next
                                           End Sub
                                   hojas(p.MenuStrip.Items)
                                   ' Only ToolStripButton entries of the toolbar are taken, so
                                   ' other kinds of toolbar items are skipped.
                                   items.AddRange(p.ToolStrip.Items.OfType(Of ToolStripButton)())
                                   ' The exit and restart items are kept out of the walk.
                                   items.Remove(p.SalirToolStripMenuItem)
                                   items.Remove(p.ReiniciarToolStripMenuItem)
                                   ' FrmOrdenTerapia, which this button opens, is left out here; TrabajoTests opens it from this button.
                                   items.Remove(p.ToolStripButton11)
                                   For Each item As ToolStripItem In items
                                       ' Every child form is disposed before each click. A click
                                       ' that opens nothing therefore leaves MdiChildren empty and
                                       ' is recorded as a failure.
                                       For Each hijo As Form In p.MdiChildren
                                           hijo.Dispose()
                                       Next
                                       Try
                                           item.PerformClick()
                                           If p.MdiChildren.Length = 0 Then fallos.Add(item.Text & ": no screen")
                                       Catch ex As Exception
                                           fallos.Add(item.Text & ": " & ex.GetType().Name & " " & ex.Message)
                                       End Try
                                   Next
                               Finally
                                   Cerrar(inicio)
                               End Try
                               ' The assertion runs after Cerrar, and its message lists each
                               ' failing item on its own line.
                               Assert.True(fallos.Count = 0, String.Join(vbLf, fallos))
                           End Sub)
    End Sub
End Class
