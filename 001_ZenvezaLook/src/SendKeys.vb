''' <summary>
''' SendKeys of the forms. The amount boxes write the decimal comma and send "{BKSP}" and "{END}", and Enter in the
''' exam boxes sends "{TAB}"; Windows carries them out in the control with the focus after the key pressed: the
''' key that went in ahead is taken out, the caret goes to the end, the focus moves on in tab order. Under Mono,
''' Windows Forms' SendKeys sends them to the system's active window, not to the control (with no window manager,
''' to none), and "60,63" became ",6360,". Here those three are done in the control with the focus, after the
''' key; the others go on to Windows Forms' SendKeys.
''' </summary>
Friend NotInheritable Class SendKeys
    Public Shared Sub Send(teclas As String)
        Dim foco As Control = Application.OpenForms.Cast(Of Form)().Select(Function(f) f.ActiveControl).FirstOrDefault(Function(c) c IsNot Nothing AndAlso c.Focused)
        Dim caja As TextBoxBase = TryCast(foco, TextBoxBase)
        Dim tecla As String = UCase(teclas)
        If foco Is Nothing OrElse (tecla <> "{TAB}" AndAlso (caja Is Nothing OrElse (tecla <> "{BKSP}" AndAlso tecla <> "{END}"))) Then
            Global.System.Windows.Forms.SendKeys.Send(teclas)
            Exit Sub
        End If
        foco.BeginInvoke(New MethodInvoker(Sub()
                                               If tecla = "{TAB}" Then
                                                   foco.FindForm().SelectNextControl(foco, True, True, True, True)
                                               ElseIf tecla = "{END}" Then
                                                   caja.Select(caja.TextLength, 0)
                                               Else
                                                   If caja.SelectionLength = 0 AndAlso caja.SelectionStart > 0 Then caja.Select(caja.SelectionStart - 1, 1)
                                                   caja.SelectedText = String.Empty
                                               End If
                                           End Sub))
    End Sub
End Class
