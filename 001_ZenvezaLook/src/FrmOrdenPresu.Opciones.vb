' Turns a chosen quote option into registered products, or hands that option to the exam form. Two
' click handlers do the same work, one for option 2 and one for option 3, and each reads its own
' set of text boxes. When opcpresu is 0 or 1, a handler registers the right lens and its add-ons,
' then the left lens and its add-ons, then the frame through Registraproducto, and it sets the
' shared value cantisda before every call. When opcpresu is 2 it only copies the option's lens
' codes, descriptions and add-on strings into FrmExamen. Each handler first disables its own
' button and groups, so that option can't be clicked again until something re-enables them.
Partial Public Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    Private Sub BtnOpc2_Click(sender As Object, e As EventArgs) Handles BtnOpc2.Click
        ' Disabling happens for every opcpresu value, including one that matches neither branch;
        ' in that case the button goes off and nothing is registered or copied.
        BtnOpc2.Enabled = False
        GroupBox1.Enabled = False
        GroupBox7.Enabled = False
        If opcpresu = 0 Or opcpresu = 1 Then
            '\LENTES
            cantisda = 1
            ' The lens and its add-ons are handled only when the description box has text, so an
            ' add-on string with no lens text is ignored. cantisda was set to 1 just above, so the
            ' lens itself is registered with cantisda at 1.
            If Not TxtOpcd2.Text.Trim = String.Empty Then
                Registraproducto("LENTES", TxtIdd2.Text.Trim, TxtCodd2.Text.Trim, TxtOpcd2.Text.Trim, "DERECHO", TxtInvd2.Text.Trim)
                '\ADICION D
                If Not TxtCad2.Text.Trim = String.Empty Then
                    ' The add-on text is 4-character codes joined by "*", e.g. "AD01*AD09". At x=4
                    ' the first code is registered once. Each "*" found at x registers the 4
                    ' characters after it, so x=5 gives Mid(text, 6, 4) = "AD09". The loop stops
                    ' at Len-1 (at 4 for a single 4-character code), so a trailing "*" registers
                    ' nothing, and text shorter than 4 characters registers nothing.
                    For x = 1 To If(Len(TxtCad2.Text.Trim) = 4, 4, Len(TxtCad2.Text.Trim) - 1)
                        ' Both If blocks run on every pass. This pair fires only at x=4, for the
                        ' first code, and the pair below fires at each "*". AD09 is the only code
                        ' whose cantisda comes from the right-eye RxfodValp text, through Puntos2
                        ' and Decimal.Parse; every other code gets 1.
                        If x = 4 And Mid(TxtCad2.Text.Trim, 1, 4) = "AD09" Then
                            ' If the text returned by Puntos2 isn't a number, Decimal.Parse throws
                            ' a FormatException. That ends the handler after the earlier
                            ' Registraproducto calls have run and the controls are already
                            ' disabled.
                            cantisda = Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad2.Text.Trim, Mid(TxtCad2.Text.Trim, 1, 4), "-", "DERECHO", "-")
                        ElseIf x = 4 And Not Mid(TxtCad2.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad2.Text.Trim, Mid(TxtCad2.Text.Trim, 1, 4), "-", "DERECHO", "-")
                        End If
                        ' Near the end of the text, Mid returns fewer than 4 characters. For
                        ' example, "AD01*AD0" at x=5 gives "AD0", and that is still passed on as a
                        ' code.
                        If Mid(TxtCad2.Text.Trim, x, 1) = "*" And Mid(TxtCad2.Text.Trim, x + 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad2.Text.Trim, Mid(TxtCad2.Text.Trim, x + 1, 4), "-", "DERECHO", "-")
                        ElseIf Mid(TxtCad2.Text.Trim, x, 1) = "*" And Not Mid(TxtCad2.Text.Trim, x + 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad2.Text.Trim, Mid(TxtCad2.Text.Trim, x + 1, 4), "-", "DERECHO", "-")
                        End If
                    Next
                End If
            End If
            '\LENTES
            cantisda = 1
            ' cantisda was reset to 1 above because a right-eye AD09 may have left it at the
            ' prescription value. The left side repeats the right side's parsing, except that AD09
            ' takes its value from RxfoiValp.
            If Not TxtOpci2.Text.Trim = String.Empty Then
                Registraproducto("LENTES", TxtIdi2.Text.Trim, TxtCodi2.Text.Trim, TxtOpci2.Text.Trim, "IZQUIERDO", TxtInvi2.Text.Trim)
                '\ADICION I
                If Not TxtCad22.Text.Trim = String.Empty Then
                    For x = 1 To If(Len(TxtCad22.Text.Trim) = 4, 4, Len(TxtCad22.Text.Trim) - 1)
                        If x = 4 And Mid(TxtCad22.Text.Trim, 1, 4) = "AD09" Then
                            ' The same parse failure applies here, on RxfoiValp.
                            cantisda = Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad22.Text.Trim, Mid(TxtCad22.Text.Trim, 1, 4), "-", "IZQUIERDO", "-")
                        ElseIf x = 4 And Not Mid(TxtCad22.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad22.Text.Trim, Mid(TxtCad22.Text.Trim, 1, 4), "-", "IZQUIERDO", "-")
                        End If
                        If Mid(TxtCad22.Text.Trim, x, 1) = "*" And Mid(TxtCad22.Text.Trim, x + 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad22.Text.Trim, Mid(TxtCad22.Text.Trim, x + 1, 4), "-", "IZQUIERDO", "-")
                        ElseIf Mid(TxtCad22.Text.Trim, x, 1) = "*" And Not Mid(TxtCad22.Text.Trim, x + 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad22.Text.Trim, Mid(TxtCad22.Text.Trim, x + 1, 4), "-", "IZQUIERDO", "-")
                        End If
                    Next
                End If
            End If
            ' The frame is registered whenever TxtCode has text, whether or not either lens was
            ' entered. It passes "SI" in the position where lenses pass the eye side.
            If TxtCode.Text.Trim <> String.Empty Then
                Registraproducto("ARMAZONES", TxtCodeId.Text.Trim, TxtCode.Text.Trim, TxtDescrip.Text.Trim, "SI", "-")
            End If
            ' Focus moves to BtnSalir only in this branch; the opcpresu 2 branch doesn't move it.
            BtnSalir.Focus()
        ElseIf opcpresu = 2 Then
            ' Add-on strings are copied whole, still joined by "*", and nothing is registered in
            ' this branch.
            FrmExamen.TxtLdcod.Text = TxtCodd2.Text.Trim
            FrmExamen.TxtLicod.Text = TxtCodi2.Text.Trim
            FrmExamen.TxtLder.Text = TxtOpcd2.Text.Trim
            FrmExamen.TxtLizq.Text = TxtOpci2.Text.Trim
            FrmExamen.TxtLdadd.Text = TxtCad2.Text.Trim
            FrmExamen.TxtLiadd.Text = TxtCad22.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' Same flow as BtnOpc2_Click, but for option 3. It reads the boxes ending in 3 and disables
    ''' GroupBox6 instead of GroupBox7. The AD09 value still comes from the same RxfodValp and
    ''' RxfoiValp boxes, and the frame comes from the same TxtCode entry.
    ''' </summary>
    Private Sub BtnOpc3_Click(sender As Object, e As EventArgs) Handles BtnOpc3.Click
        BtnOpc3.Enabled = False
        GroupBox1.Enabled = False
        GroupBox6.Enabled = False
        If opcpresu = 0 Or opcpresu = 1 Then
            '\LENTES
            cantisda = 1
            If Not TxtOpcd3.Text.Trim = String.Empty Then
                Registraproducto("LENTES", TxtIdd3.Text.Trim, TxtCodd3.Text.Trim, TxtOpcd3.Text.Trim, "DERECHO", TxtInvd3.Text.Trim)
                '\ADICION D
                If Not TxtCad3.Text.Trim = String.Empty Then
                    ' Same add-on walk as option 2's right eye: the first code at x=4, then the
                    ' code after each "*".
                    For x = 1 To If(Len(TxtCad3.Text.Trim) = 4, 4, Len(TxtCad3.Text.Trim) - 1)
                        If x = 4 And Mid(TxtCad3.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad3.Text.Trim, Mid(TxtCad3.Text.Trim, 1, 4), "-", "DERECHO", "-")
                        ElseIf x = 4 And Not Mid(TxtCad3.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad3.Text.Trim, Mid(TxtCad3.Text.Trim, 1, 4), "-", "DERECHO", "-")
                        End If
                        If Mid(TxtCad3.Text.Trim, x, 1) = "*" And Mid(TxtCad3.Text.Trim, x + 1, 4) = "AD09" Then
                            ' Uses the same RxfodValp value as option 2, so an AD09 right-eye
                            ' add-on gets the same cantisda in both options.
                            cantisda = Decimal.Parse(Puntos2(RxfodValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad3.Text.Trim, Mid(TxtCad3.Text.Trim, x + 1, 4), "-", "DERECHO", "-")
                        ElseIf Mid(TxtCad3.Text.Trim, x, 1) = "*" And Not Mid(TxtCad3.Text.Trim, x + 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad3.Text.Trim, Mid(TxtCad3.Text.Trim, x + 1, 4), "-", "DERECHO", "-")
                        End If
                    Next
                End If
            End If
            '\LENTES
            cantisda = 1
            If Not TxtOpci3.Text.Trim = String.Empty Then
                Registraproducto("LENTES", TxtIdi3.Text.Trim, TxtCodi3.Text.Trim, TxtOpci3.Text.Trim, "IZQUIERDO", TxtInvi3.Text.Trim)
                '\ADICION I
                If Not TxtCad33.Text.Trim = String.Empty Then
                    ' Same walk for the left eye, using the boxes ending in 33.
                    For x = 1 To If(Len(TxtCad33.Text.Trim) = 4, 4, Len(TxtCad33.Text.Trim) - 1)
                        If x = 4 And Mid(TxtCad33.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad33.Text.Trim, Mid(TxtCad33.Text.Trim, 1, 4), "-", "IZQUIERDO", "-")
                        ElseIf x = 4 And Not Mid(TxtCad33.Text.Trim, 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad33.Text.Trim, Mid(TxtCad33.Text.Trim, 1, 4), "-", "IZQUIERDO", "-")
                        End If
                        If Mid(TxtCad33.Text.Trim, x, 1) = "*" And Mid(TxtCad33.Text.Trim, x + 1, 4) = "AD09" Then
                            cantisda = Decimal.Parse(Puntos2(RxfoiValp.Text.Trim))
                            Registraproducto("ADICIONALES", TxtIad33.Text.Trim, Mid(TxtCad33.Text.Trim, x + 1, 4), "-", "IZQUIERDO", "-")
                        ElseIf Mid(TxtCad33.Text.Trim, x, 1) = "*" And Not Mid(TxtCad33.Text.Trim, x + 1, 4) = "AD09" Then
                            cantisda = 1
                            Registraproducto("ADICIONALES", TxtIad33.Text.Trim, Mid(TxtCad33.Text.Trim, x + 1, 4), "-", "IZQUIERDO", "-")
                        End If
                    Next
                End If
            End If
            ' With opcpresu 0 or 1, clicking both options calls Registraproducto for the same
            ' frame twice, once from each handler.
            If TxtCode.Text.Trim <> String.Empty Then
                Registraproducto("ARMAZONES", TxtCodeId.Text.Trim, TxtCode.Text.Trim, TxtDescrip.Text.Trim, "SI", "-")
            End If
            BtnSalir.Focus()
        ElseIf opcpresu = 2 Then
            ' These are the same FrmExamen boxes that option 2 fills, so whichever option is
            ' clicked last sets what FrmExamen shows.
            FrmExamen.TxtLdcod.Text = TxtCodd3.Text.Trim
            FrmExamen.TxtLicod.Text = TxtCodi3.Text.Trim
            FrmExamen.TxtLder.Text = TxtOpcd3.Text.Trim
            FrmExamen.TxtLizq.Text = TxtOpci3.Text.Trim
            FrmExamen.TxtLdadd.Text = TxtCad3.Text.Trim
            FrmExamen.TxtLiadd.Text = TxtCad33.Text.Trim
        End If
    End Sub

End Class
