' Keyboard and click handlers that drive data entry on the exam form. Each numeric box checks
' keystrokes against its own set of allowed characters and, on Enter, moves focus to a fixed next
' control, so the form can be filled from the keyboard alone. RxpoiEsf, the Cyl boxes and RxpAdd
' pass their text to Medidasrx on Enter and stay selected for retyping while resrx is 1, and the
' Eje boxes pass their text through Ojitos. A text change in any Rxp box except RxpaoAv and
' RxpaoAvc runs Vali, which either wipes the Rxp group when the Rxt group is empty or copies Rxp
' values into the Rxf boxes while grpRxFi is disabled. Click handlers store the image and
' follow-up choices in opcionimg and opcitime, and a non-blank TxtProxima enables BtnRegistrar and
' BtnMensaje.
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports RestSharp

Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The key is upper-cased first, so letters pass the filter below whichever case was typed.
    ''' InStr returns 0 for a character outside the allowed set, and such a key goes to Numeros and
    ''' has its KeyChar blanked out.
    ''' </summary>
    Private Sub RxpoiEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpoiEsf.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "0123456789+-.ABCDEFGHIJKLMNOPQRSTUVWXYZ" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            ' Enter is marked handled so the box does not take it as input; the branches below
            ' only decide what happens to the text and where focus goes.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxpoiEsf.Text.Trim <> String.Empty Then
                    Call Medidasrx(RxpoiEsf.Text.Trim)
                    ' resrx is read right after Medidasrx returns. A value of 1 keeps focus here
                    ' with the whole text selected, so the next keystroke replaces it; any other
                    ' value moves on to RxpoiCyl.
                    If resrx = 1 Then
                        RxpoiEsf.SelectionStart = 0
                        RxpoiEsf.SelectionLength = RxpoiEsf.TextLength
                        RxpoiEsf.Focus()
                    Else
                        RxpoiCyl.Focus()
                    End If
                Else
                    ' An empty box on Enter is not sent to Medidasrx and is filled with +0.00
                    ' instead. Setting Text raises TextChanged, so Vali runs before focus moves.
                    RxpoiEsf.Text = "+0.00"
                    RxpoiCyl.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cyl boxes accept digits, minus and dot only, so a plus sign can't be typed here. An empty
    ''' box on Enter skips Medidasrx and goes straight to RxpodEje.
    ''' </summary>
    Private Sub RxpodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpodCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxpodCyl.Text.Trim <> String.Empty Then
                    Call Medidasrx(RxpodCyl.Text.Trim)
                    If resrx = 1 Then
                        RxpodCyl.SelectionStart = 0
                        RxpodCyl.SelectionLength = RxpodCyl.TextLength
                        RxpodCyl.Focus()
                    Else
                        RxpodEje.Focus()
                    End If
                Else
                    RxpodEje.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rules as RxpodCyl, with RxpoiEje as the next box.
    ''' </summary>
    Private Sub RxpoiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpoiCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxpoiCyl.Text.Trim <> String.Empty Then
                    Call Medidasrx(RxpoiCyl.Text.Trim)
                    If resrx = 1 Then
                        RxpoiCyl.SelectionStart = 0
                        RxpoiCyl.SelectionLength = RxpoiCyl.TextLength
                        RxpoiCyl.Focus()
                    Else
                        RxpoiEje.Focus()
                    End If
                Else
                    RxpoiEje.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only digits are accepted, so the degree sign can't be typed here. On Enter, any text other
    ''' than exactly 0° is replaced by what Ojitos returns for it, an empty box included. Focus then
    ''' moves to RxpodAv whatever the result.
    ''' </summary>
    Private Sub RxpodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpodEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxpodEje.Text.Trim <> "0°" Then
                    RxpodEje.Text = Ojitos(RxpodEje.Text.Trim)
                End If
                RxpodAv.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rules as RxpodEje, with RxpoiAv as the next box.
    ''' </summary>
    Private Sub RxpoiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpoiEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxpoiEje.Text.Trim <> "0°" Then
                    RxpoiEje.Text = Ojitos(RxpoiEje.Text.Trim)
                End If
                RxpoiAv.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Av and Avc boxes also accept a slash. They do no conversion on Enter and only pass focus on.
    ''' </summary>
    Private Sub RxpodAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpodAv.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxpodAvc.Focus()
            End If
        End If
    End Sub

    Private Sub RxpoiAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpoiAv.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxpoiAvc.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter here ends the od sequence and jumps to RxpoiEsf, which starts the oi sequence:
    ''' RxpoiEsf, RxpoiCyl, RxpoiEje, RxpoiAv, RxpoiAvc.
    ''' </summary>
    Private Sub RxpodAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpodAvc.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxpoiEsf.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' From RxpoiAvc, focus continues through RxpaoAv and RxpaoAvc to RxpDp.
    ''' </summary>
    Private Sub RxpoiAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpoiAvc.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxpaoAv.Focus()
            End If
        End If
    End Sub

    Private Sub RxpaoAv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpaoAv.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxpaoAvc.Focus()
            End If
        End If
    End Sub

    Private Sub RxpaoAvc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpaoAvc.KeyPress
        If InStr(1, "0123456789/+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxpDp.Focus()
            End If
        End If
    End Sub

    Private Sub RxpDp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpDp.KeyPress
        ' RxpDp and RxpAlt accept both signs and do no conversion.
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                ' Enter goes to RxpAlt, which then moves on to RxpAdd.
                RxpAlt.Focus()
            End If
        End If
    End Sub

    Private Sub RxpAlt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpAlt.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxpAdd.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' RxpAdd accepts a plus sign but no minus. On Enter it follows the same Medidasrx and resrx
    ''' rule as RxpoiEsf and the Cyl boxes. Otherwise it leaves the Rxp sequence for KerodHori.
    ''' </summary>
    Private Sub RxpAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxpAdd.KeyPress
        If InStr(1, "0123456789+." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxpAdd.Text.Trim <> String.Empty Then
                    Call Medidasrx(RxpAdd.Text.Trim)
                    If resrx = 1 Then
                        RxpAdd.SelectionStart = 0
                        RxpAdd.SelectionLength = RxpAdd.TextLength
                        RxpAdd.Focus()
                    Else
                        KerodHori.Focus()
                    End If
                Else
                    KerodHori.Focus()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of these handlers only reruns Vali. Vali therefore runs on every keystroke and every
    ''' assignment that changes one of these boxes, including the assignments Vali itself makes.
    ''' </summary>
    Private Sub RxpodEsf_TextChanged(sender As Object, e As EventArgs) Handles RxpodEsf.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpoiEsf_TextChanged(sender As Object, e As EventArgs) Handles RxpoiEsf.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpodCyl_TextChanged(sender As Object, e As EventArgs) Handles RxpodCyl.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpoiCyl_TextChanged(sender As Object, e As EventArgs) Handles RxpoiCyl.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpodEje_TextChanged(sender As Object, e As EventArgs) Handles RxpodEje.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpoiEje_TextChanged(sender As Object, e As EventArgs) Handles RxpoiEje.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpodAv_TextChanged(sender As Object, e As EventArgs) Handles RxpodAv.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpodAvc_TextChanged(sender As Object, e As EventArgs) Handles RxpodAvc.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpoiAv_TextChanged(sender As Object, e As EventArgs) Handles RxpoiAv.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpoiAvc_TextChanged(sender As Object, e As EventArgs) Handles RxpoiAvc.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpDp_TextChanged(sender As Object, e As EventArgs) Handles RxpDp.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpAlt_TextChanged(sender As Object, e As EventArgs) Handles RxpAlt.TextChanged
        Call Vali()
    End Sub

    Private Sub RxpAdd_TextChanged(sender As Object, e As EventArgs) Handles RxpAdd.TextChanged
        Call Vali()
    End Sub

    ''' <summary>
    ''' Keeps the Rxp and Rxf groups in step with the Rxt group. The two checks are separate Ifs
    ''' built with non-short-circuit And and Or, so every listed field is read on each call.
    ''' </summary>
    Private Sub Vali()
        If (RxtodEsf.Text.Trim Is String.Empty And RxtoiEsf.Text.Trim Is String.Empty And RxtodCyl.Text.Trim Is String.Empty And RxtoiCyl.Text.Trim Is String.Empty And RxtodEje.Text.Trim Is String.Empty And RxtoiEje.Text.Trim Is String.Empty And
            RxtodAv.Text.Trim Is String.Empty And RxtoiAv.Text.Trim Is String.Empty And RxtDp.Text.Trim Is String.Empty And RxtAlt.Text.Trim Is String.Empty And RxtAdd.Text.Trim Is String.Empty) Then
            ' With all eleven Rxt boxes empty, Blanco runs and the eleven listed Rxp boxes are
            ' cleared. RxpodAvc, RxpoiAvc, RxpaoAv and RxpaoAvc are left as they are. Clearing a
            ' box that still holds text raises its TextChanged, which re-enters Vali before this
            ' list finishes.
            Call Blanco()
            RxpodEsf.Clear()
            RxpoiEsf.Clear()
            RxpodCyl.Clear()
            RxpoiCyl.Clear()
            RxpodEje.Clear()
            RxpoiEje.Clear()
            RxpodAv.Clear()
            RxpoiAv.Clear()
            RxpDp.Clear()
            RxpAlt.Clear()
            RxpAdd.Clear()
            ' Focus goes back to RxtodEsf, so entry restarts in the Rxt group.
            RxtodEsf.Focus()
        End If
        ' A lone dash counts as empty here. If RxtodEsf holds - and every other Rxt box is empty,
        ' the first block is skipped and this test is false, so nothing is copied; if RxtodEsf
        ' holds -1.00, this test is true. The copy only runs while grpRxFi is disabled, so once
        ' that group is enabled Vali no longer overwrites its boxes.
        If ((RxtodEsf.Text.Trim <> String.Empty And RxtodEsf.Text.Trim <> "-") Or (RxtoiEsf.Text.Trim <> String.Empty And RxtoiEsf.Text.Trim <> "-") Or (RxtodCyl.Text.Trim <> String.Empty And RxtodCyl.Text.Trim <> "-") Or (RxtoiCyl.Text.Trim <> String.Empty And RxtoiCyl.Text.Trim <> "-") Or (RxtodEje.Text.Trim <> String.Empty And RxtodEje.Text.Trim <> "-") Or (RxtoiEje.Text.Trim <> String.Empty And RxtoiEje.Text.Trim <> "-") Or
                (RxtodAv.Text.Trim <> String.Empty And RxtodAv.Text.Trim <> "-") Or (RxtoiAv.Text.Trim <> String.Empty And RxtoiAv.Text.Trim <> "-") Or (RxtDp.Text.Trim <> String.Empty And RxtDp.Text.Trim <> "-") Or (RxtAlt.Text.Trim <> String.Empty And RxtAlt.Text.Trim <> "-") Or (RxtAdd.Text.Trim <> String.Empty And RxtAdd.Text.Trim <> "-")) And grpRxFi.Enabled = False Then
            ' Values are trimmed as they are copied. The Avc and pao boxes are not copied.
            RxfodEsf.Text = RxpodEsf.Text.Trim
            RxfoiEsf.Text = RxpoiEsf.Text.Trim
            RxfodCyl.Text = RxpodCyl.Text.Trim
            RxfoiCyl.Text = RxpoiCyl.Text.Trim
            RxfodEje.Text = RxpodEje.Text.Trim
            RxfoiEje.Text = RxpoiEje.Text.Trim
            RxfodAv.Text = RxpodAv.Text.Trim
            RxfoiAv.Text = RxpoiAv.Text.Trim
            RxfDp.Text = RxpDp.Text.Trim
            RxfAlt.Text = RxpAlt.Text.Trim
            RxfAdd.Text = RxpAdd.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' Enter moves through the Kero boxes in the order KerodHori, KerodVerti, KerodEje, KerodCyl,
    ''' KeroiHori, KeroiVerti, KeroiEje, KeroiCyl.
    ''' </summary>
    Private Sub KerodHori_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KerodHori.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                KerodVerti.Focus()
            End If
        End If
    End Sub

    Private Sub KeroiHori_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KeroiHori.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                KeroiVerti.Focus()
            End If
        End If
    End Sub

    Private Sub KerodVerti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KerodVerti.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                KerodEje.Focus()
            End If
        End If
    End Sub

    Private Sub KeroiVerti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KeroiVerti.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                KeroiEje.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same 0° and Ojitos rule as the Rxp Eje boxes, with KerodCyl as the next box.
    ''' </summary>
    Private Sub KerodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KerodEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True

                If KerodEje.Text.Trim <> "0°" Then
                    KerodEje.Text = Ojitos(KerodEje.Text.Trim)
                End If
                KerodCyl.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the oi side, with KeroiCyl as the next box.
    ''' </summary>
    Private Sub KeroiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KeroiEje.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True

                If KeroiEje.Text.Trim <> "0°" Then
                    KeroiEje.Text = Ojitos(KeroiEje.Text.Trim)
                End If

                KeroiCyl.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Kero Cyl boxes take no plus sign. Enter crosses to the oi side at KeroiHori.
    ''' </summary>
    Private Sub KerodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KerodCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True

                KeroiHori.Focus()

            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the last box of the numeric sequence. SelectTab(3) switches tablero to its fourth
    ''' page, counted from zero, before TxtTrata gets focus.
    ''' </summary>
    Private Sub KeroiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles KeroiCyl.KeyPress
        If InStr(1, "0123456789-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                tablero.SelectTab(3)
                TxtTrata.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking runs Diagnosticar. Unchecking resets LblCieOd and LblCieOi to a dash and empties
    ''' TxtDiagod, TxtDiagoi and TxtTrata. The ElseIf test is always true when it is reached, so it
    ''' acts as a plain Else.
    ''' </summary>
    Private Sub ChkDiagnos_Click(sender As Object, e As EventArgs) Handles ChkDiagnos.Click

        If ChkDiagnos.Checked = True Then
            Call Diagnosticar()
        ElseIf ChkDiagnos.Checked = False Then
            LblCieOd.Text = "-"
            LblCieOi.Text = "-"
            TxtDiagod.Clear()
            TxtDiagoi.Clear()
            TxtTrata.Clear()
        End If
    End Sub

    ''' <summary>
    ''' These boxes accept any character. Enter only moves focus along TxtDiagod, TxtDiagoi,
    ''' TxtTrata and TxtExamen.
    ''' </summary>
    Private Sub TxtDiagod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDiagod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDiagoi.Focus()
        End If
    End Sub

    Private Sub TxtDiagoi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDiagoi.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTrata.Focus()
        End If
    End Sub

    Private Sub TxtTrata_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTrata.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtExamen.Focus()
        End If
    End Sub

    ''' <summary>
    ''' From TxtExamen on, each box upper-cases characters as they are typed. Text that arrives
    ''' without a KeyPress, such as a paste, keeps its case.
    ''' </summary>
    Private Sub TxtExamen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtExamen.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtVisioncro.Focus()
        End If
    End Sub

    Private Sub TxtVisioncro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVisioncro.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtMotil.Focus()
        End If
    End Sub

    Private Sub TxtMotil_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMotil.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTest.Focus()
        End If
    End Sub

    Private Sub TxtTest_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTest.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPpc.Focus()
        End If
    End Sub

    Private Sub TxtPpc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPpc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtOftal.Focus()
        End If
    End Sub

    Private Sub TxtOftal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOftal.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtObser.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter at the end of the text sequence lands on BtnRecomendar.
    ''' </summary>
    Private Sub TxtObser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtObser.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnRecomendar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' opcionimg changes only when the option ends up checked, so clicking the option that is
    ''' already selected writes the same value again.
    ''' </summary>
    Private Sub OptImgsi_Click(sender As Object, e As EventArgs) Handles OptImgsi.Click
        If OptImgsi.Checked = True Then
            opcionimg = "PENDIENTE"
        End If
    End Sub

    Private Sub OptImgno_Click(sender As Object, e As EventArgs) Handles OptImgno.Click
        If OptImgno.Checked = True Then
            opcionimg = "NO SOLICITA"
        End If
    End Sub

    ''' <summary>
    ''' The next date is three months from now, written with the full month name of the current
    ''' culture. DateAdd keeps the day where it can and otherwise uses the month's last day, so 30
    ''' November gives 28 or 29 February. When a date was already shown, Clear first disables the
    ''' two buttons through TxtProxima_TextChanged, and the new text enables them again.
    ''' </summary>
    Private Sub OptTres_Click(sender As Object, e As EventArgs) Handles OptTres.Click
        TxtProxima.Clear()
        TxtProxima.Text = Format(DateAdd(DateInterval.Month, 3, Now), "d MMMM yyyy")
        opcitime = "TRES MESES"
    End Sub

    ''' <summary>
    ''' Same as OptTres with six months; from 31 August the date becomes 28 or 29 February.
    ''' </summary>
    Private Sub OptSeis_Click(sender As Object, e As EventArgs) Handles OptSeis.Click
        TxtProxima.Clear()
        TxtProxima.Text = Format(DateAdd(DateInterval.Month, 6, Now), "d MMMM yyyy")
        opcitime = "SEIS MESES"
    End Sub

    ''' <summary>
    ''' Same with nine months; from 31 May the date becomes 28 or 29 February.
    ''' </summary>
    Private Sub OptNueve_Click(sender As Object, e As EventArgs) Handles OptNueve.Click
        TxtProxima.Clear()
        TxtProxima.Text = Format(DateAdd(DateInterval.Month, 9, Now), "d MMMM yyyy")
        opcitime = "NUEVE MESES"
    End Sub

    ''' <summary>
    ''' Same with twelve months; from 29 February the date becomes 28 February of the next year.
    ''' </summary>
    Private Sub OptDoce_Click(sender As Object, e As EventArgs) Handles OptDoce.Click
        TxtProxima.Clear()
        TxtProxima.Text = Format(DateAdd(DateInterval.Month, 12, Now), "d MMMM yyyy")
        opcitime = "DOCE MESES"
    End Sub

    ''' <summary>
    ''' BtnRegistrar and BtnMensaje are enabled only while TxtProxima holds non-blank text;
    ''' whitespace alone keeps them disabled.
    ''' </summary>
    Private Sub TxtProxima_TextChanged(sender As Object, e As EventArgs) Handles TxtProxima.TextChanged
        If TxtProxima.Text.Trim <> String.Empty Then
            BtnRegistrar.Enabled = True
            BtnMensaje.Enabled = True
        Else
            BtnRegistrar.Enabled = False
            BtnMensaje.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other boxes, the Ktm boxes do not name the next box. Enter is replaced by a sent
    ''' Tab keystroke, so the next control comes from the form's tab order.
    ''' </summary>
    Private Sub TxtKtmpd1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpd1d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter and Tab step as TxtKtmpd1d.
    ''' </summary>
    Private Sub TxtKtmpd1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmpd1i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The cb and dim boxes below use the same filter and Tab step, with plus, minus and dot
    ''' allowed.
    ''' </summary>
    Private Sub TxtKtmcb1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmcb1d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    Private Sub TxtKtmcb1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmcb1i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    Private Sub TxtKtmdim1d_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdim1d.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    Private Sub TxtKtmdim1i_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKtmdim1i.KeyPress
        If InStr(1, "0123456789+-." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

End Class
