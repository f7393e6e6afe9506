Imports Microsoft.VisualBasic
Imports System.Windows.Controls

Module LKUtil

    ''' <summary>
    ''' For Tipo 5, digits fill a dd/mm/yy mask and the slashes are inserted automatically. LgtH
    ''' is the caret position at which further digits are refused. Tipo 27 leaves the field
    ''' untouched, and every other type beeps.
    ''' </summary>
    Public Sub pantX(ByVal ctrl As TextBox, ByVal Tipo As Integer, ByVal LgtH As Integer, ByVal KeyAscii As String)
        ' Para validación de rangos de datos según tipo del campo
        Dim POSICION As Integer = 0

        Dim Val_Ctrl As String = ""

        ' Typing over a single character from the start replaces it instead of appending.
        If ctrl.SelectionStart = 0 And Microsoft.VisualBasic.Len(ctrl.Text) = 1 And Asc(KeyAscii) <> System.Windows.Forms.Keys.Enter Then
            ctrl.Text = ""
        End If

        Select Case Tipo
            Case 5
                Select Case Asc(KeyAscii)
                    Case Is = System.Windows.Forms.Keys.Back
                        KeyAscii = 0
                        ctrl.Text = "" ' para que borre el campo cuando se presiona la tecla BACKSPACE 
                        ctrl.SelectionStart = 0 'POSICIONA   
                    Case 48 To 57
                        'codigo si es un numero
                        POSICION = ctrl.SelectionStart
                        ' The spaces let Mid$ write past the typed text, because Mid$ never
                        ' lengthens a string.
                        Val_Ctrl = ctrl.Text + "        "
                        If POSICION >= 2 Then Mid$(Val_Ctrl, 3, 1) = "/"
                        If POSICION >= 5 Then Mid$(Val_Ctrl, 6, 1) = "/"

                        If POSICION = LgtH Then
                            Beep()
                        Else
                            ' Steps over a slash. Example: with text "12", caret at 2 and key
                            ' 3, the field becomes "12/3" with the caret at 4.
                            If POSICION = 2 Or POSICION = 5 Then POSICION = POSICION + 1
                            POSICION = POSICION + 1
                            Mid(Val_Ctrl, POSICION, 1) = KeyAscii
                        End If
                        KeyAscii = 0
                        ctrl.Text = Trim(Val_Ctrl)
                        ctrl.SelectionStart = POSICION

                        ' Eight characters make a complete dd/mm/yy. An invalid date is
                        ' reported and the field is cleared.
                        If Len(Trim(Val_Ctrl)) = 8 Then
                            If Not IsDate(ctrl.Text) Then
                                MsgBox("Fecha no Válida" & Microsoft.VisualBasic.Chr(13) & Microsoft.VisualBasic.Chr(10) & ctrl.Text, vbCritical)
                                ctrl.Text = ""
                                ctrl.SelectionStart = 0
                            End If
                        End If
                    Case Else
                        KeyAscii = 0
                        Beep()
                End Select

            Case 27
            Case Else
                KeyAscii = 0
                Beep()
        End Select
    End Sub

    ''' <summary>
    ''' Pads with zeros between a head and a suffix up to AnchoCampo. With a dot, the head is
    ''' the text before the first dot: "12.5" at width 6 gives "120005". Without a dot, a
    ''' non-blank CabeceraCodigo is the head: "45" at width 5 with header "A" gives "A0045".
    ''' </summary>
    Public Function CompleteCode(ByVal CampoconPunto As String, ByVal AnchoCampo As Integer, Optional ByVal CabeceraCodigo As String = "") As String
        Dim Salida As String = ""
        Dim Cabeza As String = ""
        Dim Suffix As String = ""
        Dim Longitud As Integer = 0
        Dim CharPosition As Integer = 0

        CompleteCode = CampoconPunto

        If InStr(CampoconPunto, ".", CompareMethod.Binary) > 0 Then
            '[OPCION 1] Viene con . y con cabecera de agrupacion
            CharPosition = InStr(CampoconPunto, ".", CompareMethod.Binary)
            Cabeza = Mid(CampoconPunto, 1, CharPosition - 1)
            Suffix = Mid(CampoconPunto, CharPosition + 1)
            Longitud = AnchoCampo - (Len(Cabeza) + Len(Suffix))
            ' When the parts already fill the width, the input comes back unchanged, dot
            ' included.
            If Longitud > 0 Then
                Salida = Cabeza + New String("0", Longitud) + Suffix
                CompleteCode = Salida
            Else
                CompleteCode = CampoconPunto
            End If
        Else
            '[OPCION 2] Viene sin . pero puede venir con cabecera de agrupacion como parametro
            If Trim(CabeceraCodigo) > " " Then Cabeza = CabeceraCodigo
            Suffix = CampoconPunto
            Longitud = AnchoCampo - (Len(Cabeza) + Len(Suffix))
            ' Here too, a full width returns the input unchanged, and the header is then not
            ' added.
            If Longitud > 0 Then
                Salida = Cabeza + New String("0", Longitud) + Suffix
                CompleteCode = Salida
            Else
                CompleteCode = CampoconPunto
            End If
        End If
    End Function
End Module
