''' <summary>
''' SendKeys de los formularios. Las cajas de importes escriben la coma decimal y mandan "{BKSP}" y "{END}",
''' que Windows hace en la caja con el foco después de la tecla pulsada: quitan la tecla, que entró delante,
''' y dejan el cursor al final. El SendKeys de Windows Forms en Mono las manda a la ventana activa del
''' sistema, no a la caja (sin gestor de ventanas, a ninguna), y "60,63" quedaba ",6360,". Aquí esas dos se
''' hacen en la caja con el foco, tras la tecla; las demás siguen al SendKeys de Windows Forms.
''' </summary>
Friend NotInheritable Class SendKeys
    Public Shared Sub Send(teclas As String)
        Dim caja As TextBoxBase = Application.OpenForms.Cast(Of Form)().Select(Function(f) TryCast(f.ActiveControl, TextBoxBase)).FirstOrDefault(Function(c) c IsNot Nothing AndAlso c.Focused)
        If caja Is Nothing OrElse (UCase(teclas) <> "{BKSP}" AndAlso UCase(teclas) <> "{END}") Then
            Global.System.Windows.Forms.SendKeys.Send(teclas)
            Exit Sub
        End If
        caja.BeginInvoke(New MethodInvoker(Sub()
                                               If UCase(teclas) = "{END}" Then
                                                   caja.Select(caja.TextLength, 0)
                                               Else
                                                   If caja.SelectionLength = 0 AndAlso caja.SelectionStart > 0 Then caja.Select(caja.SelectionStart - 1, 1)
                                                   caja.SelectedText = String.Empty
                                               End If
                                           End Sub))
    End Sub
End Class
