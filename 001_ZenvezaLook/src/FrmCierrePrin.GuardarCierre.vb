' Clicking BtnSalir saves a cash closing through stored procedures on the mainframe connection,
' after Wikonex is called. First one header row goes to sp_cierreprin. Then each of the four user
' slots whose label is not "-" gets a row in sp_cierreperso and a row in sp_cierreconcil, and
' Regisfalta also records any cash shortfall through sp_regfalta. All the closing calls reuse the
' cierrecmd field and run one after another, so an exception stops every call that has not yet
' run. Ingresos and Me.Close follow only when all of them succeed.
Imports System.Data.SqlClient

Partial Public Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        ' The button is disabled first so a second click cannot start another save while the
        ' procedures are still running.
        BtnSalir.Enabled = False
        Try
            Wikonex()
            cierrecmd = Nothing
            ' Each range value is cut only when its trimmed text starts with the expected letter.
            ' Mid is 1-based, so Mid(x, 5, 5) drops the first four characters and keeps the next
            ' five. For example, "OABC12345" becomes "12345". A value that is already cut and
            ' starts with a digit is left alone. The prefix test trims the value but the cut does
            ' not, so the value should have no leading spaces.
            If Mid(rgodtini.Trim, 1, 1) = "O" Then
                rgodtini = Mid(rgodtini, 5, 5)
            End If

            If Mid(rgodtfin.Trim, 1, 1) = "O" Then
                rgodtfin = Mid(rgodtfin, 5, 5)
            End If

            If Mid(rgcmpini.Trim, 1, 1) = "C" Then
                rgcmpini = Mid(rgcmpini, 5, 5)
            End If

            If Mid(rgcmpfin.Trim, 1, 1) = "C" Then
                rgcmpfin = Mid(rgcmpfin, 5, 5)
            End If

            ' The V-prefixed values keep four characters after the first four.
            If Mid(rgvdtini.Trim, 1, 1) = "V" Then
                rgvdtini = Mid(rgvdtini, 5, 4)
            End If

            If Mid(rgvdtfin.Trim, 1, 1) = "V" Then
                rgvdtfin = Mid(rgvdtfin, 5, 4)
            End If

            ' The crt values keep only three characters. They are stored in their own variables,
            ' so sharing the "C" prefix with the cmp values does not mix the two.
            If Mid(rgcrtini.Trim, 1, 1) = "C" Then
                rgcrtini = Mid(rgcrtini, 5, 3)
            End If

            If Mid(rgcrtfin.Trim, 1, 1) = "C" Then
                rgcrtfin = Mid(rgcrtfin, 5, 3)
            End If

            ' Every Decimal.Parse below runs while the parameters are being built, before
            ' ExecuteNonQuery. A blank box or a box that does not parse in the current culture
            ' throws here, the Catch shows the message, and nothing has been written yet.
            cierrecmd = New SqlCommand("sp_cierreprin", mainframe)
            cierrecmd.CommandType = CommandType.StoredProcedure
            With cierrecmd.Parameters
                .AddWithValue("@cienum", LblNumcie.Text.Trim)
                ' The closing date comes from the client clock at save time. The time is taken
                ' separately, as text, from Label12.
                .AddWithValue("@ciefec", Now)
                .AddWithValue("@ciehora", Label12.Text.Trim)
                .AddWithValue("@cieodtini", rgodtini.Trim)
                .AddWithValue("@cieodtfin", rgodtfin.Trim)
                .AddWithValue("@ciecmpini", rgcmpini.Trim)
                .AddWithValue("@ciecmpfin", rgcmpfin.Trim)
                .AddWithValue("@cievdtini", rgvdtini.Trim)
                .AddWithValue("@cievdtfin", rgvdtfin.Trim)
                .AddWithValue("@ciecrtini", rgcrtini.Trim)
                .AddWithValue("@ciecrtfin", rgcrtfin.Trim)
                .AddWithValue("@cieloted", TxtLote.Text.Trim)
                ' Each amount is parsed from the textbox and then passed through Puntos before it
                ' is sent, which gives it the same treatment as all the other money parameters.
                .AddWithValue("@cievloted", Puntos(Decimal.Parse(Txtvlote.Text.Trim)))
                .AddWithValue("@cielotem", TxtLotem.Text.Trim)
                .AddWithValue("@cievlotem", Puntos(Decimal.Parse(Txtvlotem.Text.Trim)))
                .AddWithValue("@cietlote", Puntos(Decimal.Parse(TxtValote.Text.Trim)))
                .AddWithValue("@cieingre", Puntos(Decimal.Parse(TxtIngresos.Text.Trim)))
                .AddWithValue("@cieegre", Puntos(Decimal.Parse(TxtEgresos.Text.Trim)))
                .AddWithValue("@cieusr", capcode.Trim)
                ' The deposit fields get fixed placeholders ("-", "-", 0) at closing time. Only
                ' the observation text from TxtObser reaches @ciedepobs.
                .AddWithValue("@ciedep", "-")
                .AddWithValue("@ciedepfec", "-")
                .AddWithValue("@ciedepval", 0)
                .AddWithValue("@ciedepobs", TxtObser.Text.Trim)
                .AddWithValue("@cieloted2", TxtLote2.Text.Trim)
                .AddWithValue("@cievloted2", Puntos(Decimal.Parse(Txtvlote2.Text.Trim)))
            End With
            ' The header row is written before any per-user row. If a later user block fails, the
            ' header has already executed and the remaining calls do not run.
            cierrecmd.ExecuteNonQuery()

            ' A user label of "-" marks an empty slot, and that slot's two procedures are skipped.
            ' The same per-user block repeats for slots 2, 3 and 4 with their own controls.
            If LblUsr1.Text.Trim <> "-" Then

                cierrecmd = New SqlCommand("sp_cierreperso", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciepnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciepusr", LblUsr1.Text.Trim)
                    .AddWithValue("@ciepodt", Puntos(Decimal.Parse(TxtOdtusr1.Text.Trim)))
                    .AddWithValue("@ciepcmp", Puntos(Decimal.Parse(TxtCmpusr1.Text.Trim)))
                    .AddWithValue("@ciepvdt", Puntos(Decimal.Parse(TxtVdtusr1.Text.Trim)))
                    .AddWithValue("@ciepcrt", Puntos(Decimal.Parse(TxtCrtusr1.Text.Trim)))
                    .AddWithValue("@ciepgst", Puntos(Decimal.Parse(TxtGstusr1.Text.Trim)))
                    .AddWithValue("@ciepadel", Puntos(Decimal.Parse(TxtAdeusr1.Text.Trim)))
                    ' COMPLETO is chosen when the label reads "0,00" or any other text that parses
                    ' to zero. A negative value means the cash was short and a positive one means
                    ' it was over. Each branch sets falta, sobra and obs together.
                    If LblFinUsr1.Text.Trim = "0,00" OrElse Decimal.Parse(LblFinUsr1.Text.Trim) = 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "COMPLETO")
                    ElseIf Decimal.Parse(LblFinUsr1.Text.Trim) < 0 Then
                        ' A shortfall is sent as the negative value itself. For example, a label
                        ' of "-15,50" gives falta -15.50 after Puntos and obs "FALTANTE: $-15,50".
                        .AddWithValue("@ciepfalta", Puntos(Decimal.Parse(LblFinUsr1.Text.Trim)))
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "FALTANTE: $" & LblFinUsr1.Text.Trim)
                        ' Regisfalta runs before this user's sp_cierreperso call executes, so the
                        ' shortfall record is written first. The label text is passed where
                        ' Regisfalta expects a Decimal, so it is converted implicitly with the
                        ' current culture.
                        Regisfalta(LblUsr1.Text.Trim, LblFinUsr1.Text.Trim)
                    ElseIf Decimal.Parse(LblFinUsr1.Text.Trim) > 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", Puntos(Decimal.Parse(LblFinUsr1.Text.Trim)))
                        .AddWithValue("@ciepobs", "SOBRANTE: $" & LblFinUsr1.Text.Trim)
                    End If

                End With
                cierrecmd.ExecuteNonQuery()

                ' The reconciliation row stores the per-user split by payment type from four
                ' textboxes. Every user gets the same lote numbers from TxtLote and TxtLotem;
                ' TxtLote2 is sent only in the header.
                cierrecmd = New SqlCommand("sp_cierreconcil", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciecnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciecusr", LblUsr1.Text.Trim)
                    .AddWithValue("@ciecefe", Puntos(Decimal.Parse(TxtEfeUsr1.Text.Trim)))
                    .AddWithValue("@ciecche", Puntos(Decimal.Parse(TxtChqusr1.Text.Trim)))
                    .AddWithValue("@ciectar", Puntos(Decimal.Parse(TxtTrjusr1.Text.Trim)))
                    .AddWithValue("@ciectra", Puntos(Decimal.Parse(TxtTrausr1.Text.Trim)))
                    .AddWithValue("@cieclote", TxtLote.Text.Trim)
                    .AddWithValue("@cieclotem", TxtLotem.Text.Trim)
                End With
                ' The reconciliation for slot 1 is finished before slot 2 starts. The four slots
                ' are always processed in order, 1 to 4.
                cierrecmd.ExecuteNonQuery()
            End If


            ' Slot 2 follows the same pattern as slot 1, built from the controls with the suffix
            ' 2.
            If LblUsr2.Text.Trim <> "-" Then

                cierrecmd = New SqlCommand("sp_cierreperso", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciepnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciepusr", LblUsr2.Text.Trim)
                    .AddWithValue("@ciepodt", Puntos(Decimal.Parse(TxtOdtusr2.Text.Trim)))
                    .AddWithValue("@ciepcmp", Puntos(Decimal.Parse(TxtCmpusr2.Text.Trim)))
                    .AddWithValue("@ciepvdt", Puntos(Decimal.Parse(TxtVdtusr2.Text.Trim)))
                    .AddWithValue("@ciepcrt", Puntos(Decimal.Parse(TxtCrtusr2.Text.Trim)))
                    .AddWithValue("@ciepgst", Puntos(Decimal.Parse(TxtGstusr2.Text.Trim)))
                    .AddWithValue("@ciepadel", Puntos(Decimal.Parse(TxtAdeusr2.Text.Trim)))
                    ' The three-way split on the final balance works the same as in slot 1. Only a
                    ' shortfall triggers Regisfalta.
                    If LblFinUsr2.Text.Trim = "0,00" OrElse Decimal.Parse(LblFinUsr2.Text.Trim) = 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "COMPLETO")
                    ElseIf Decimal.Parse(LblFinUsr2.Text.Trim) < 0 Then
                        .AddWithValue("@ciepfalta", Puntos(Decimal.Parse(LblFinUsr2.Text.Trim)))
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "FALTANTE: $" & LblFinUsr2.Text.Trim)
                        Regisfalta(LblUsr2.Text.Trim, LblFinUsr2.Text.Trim)
                    ElseIf Decimal.Parse(LblFinUsr2.Text.Trim) > 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", Puntos(Decimal.Parse(LblFinUsr2.Text.Trim)))
                        .AddWithValue("@ciepobs", "SOBRANTE: $" & LblFinUsr2.Text.Trim)
                    End If
                End With
                cierrecmd.ExecuteNonQuery()

                cierrecmd = New SqlCommand("sp_cierreconcil", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciecnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciecusr", LblUsr2.Text.Trim)
                    .AddWithValue("@ciecefe", Puntos(Decimal.Parse(TxtEfeUsr2.Text.Trim)))
                    .AddWithValue("@ciecche", Puntos(Decimal.Parse(TxtChqusr2.Text.Trim)))
                    .AddWithValue("@ciectar", Puntos(Decimal.Parse(TxtTrjusr2.Text.Trim)))
                    .AddWithValue("@ciectra", Puntos(Decimal.Parse(TxtTrausr2.Text.Trim)))
                    .AddWithValue("@cieclote", TxtLote.Text.Trim)
                    .AddWithValue("@cieclotem", TxtLotem.Text.Trim)
                End With
                cierrecmd.ExecuteNonQuery()
            End If

            ' Slot 3 follows the same pattern, built from the controls with the suffix 3.
            If LblUsr3.Text.Trim <> "-" Then

                cierrecmd = New SqlCommand("sp_cierreperso", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciepnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciepusr", LblUsr3.Text.Trim)
                    .AddWithValue("@ciepodt", Puntos(Decimal.Parse(TxtOdtusr3.Text.Trim)))
                    .AddWithValue("@ciepcmp", Puntos(Decimal.Parse(TxtCmpusr3.Text.Trim)))
                    .AddWithValue("@ciepvdt", Puntos(Decimal.Parse(TxtVdtusr3.Text.Trim)))
                    .AddWithValue("@ciepcrt", Puntos(Decimal.Parse(TxtCrtusr3.Text.Trim)))
                    .AddWithValue("@ciepgst", Puntos(Decimal.Parse(TxtGstusr3.Text.Trim)))
                    .AddWithValue("@ciepadel", Puntos(Decimal.Parse(TxtAdeusr3.Text.Trim)))
                    ' A balance of zero gives COMPLETO, a negative one gives FALTANTE plus a
                    ' Regisfalta call, and a positive one gives SOBRANTE.
                    If LblFinUsr3.Text.Trim = "0,00" OrElse Decimal.Parse(LblFinUsr3.Text.Trim) = 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "COMPLETO")
                    ElseIf Decimal.Parse(LblFinUsr3.Text.Trim) < 0 Then
                        .AddWithValue("@ciepfalta", Puntos(Decimal.Parse(LblFinUsr3.Text.Trim)))
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "FALTANTE: $" & LblFinUsr3.Text.Trim)
                        Regisfalta(LblUsr3.Text.Trim, LblFinUsr3.Text.Trim)
                    ElseIf Decimal.Parse(LblFinUsr3.Text.Trim) > 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", Puntos(Decimal.Parse(LblFinUsr3.Text.Trim)))
                        .AddWithValue("@ciepobs", "SOBRANTE: $" & LblFinUsr3.Text.Trim)
                    End If
                End With
                cierrecmd.ExecuteNonQuery()

                cierrecmd = New SqlCommand("sp_cierreconcil", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciecnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciecusr", LblUsr3.Text.Trim)
                    .AddWithValue("@ciecefe", Puntos(Decimal.Parse(TxtEfeUsr3.Text.Trim)))
                    .AddWithValue("@ciecche", Puntos(Decimal.Parse(TxtChqusr3.Text.Trim)))
                    .AddWithValue("@ciectar", Puntos(Decimal.Parse(TxtTrjusr3.Text.Trim)))
                    .AddWithValue("@ciectra", Puntos(Decimal.Parse(TxtTrausr3.Text.Trim)))
                    .AddWithValue("@cieclote", TxtLote.Text.Trim)
                    .AddWithValue("@cieclotem", TxtLotem.Text.Trim)
                End With
                cierrecmd.ExecuteNonQuery()

            End If

            ' Slot 4 is the last user slot. Its rows are written only after slots 1 to 3 have
            ' succeeded or been skipped.
            If LblUsr4.Text.Trim <> "-" Then

                cierrecmd = New SqlCommand("sp_cierreperso", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciepnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciepusr", LblUsr4.Text.Trim)
                    .AddWithValue("@ciepodt", Puntos(Decimal.Parse(TxtOdtusr4.Text.Trim)))
                    .AddWithValue("@ciepcmp", Puntos(Decimal.Parse(TxtCmpusr4.Text.Trim)))
                    .AddWithValue("@ciepvdt", Puntos(Decimal.Parse(TxtVdtusr4.Text.Trim)))
                    .AddWithValue("@ciepcrt", Puntos(Decimal.Parse(TxtCrtusr4.Text.Trim)))
                    .AddWithValue("@ciepgst", Puntos(Decimal.Parse(TxtGstusr4.Text.Trim)))
                    .AddWithValue("@ciepadel", Puntos(Decimal.Parse(TxtAdeusr4.Text.Trim)))
                    ' The balance rule is the same as in the other slots. It is parsed again on
                    ' each test, so a non-numeric label throws before this user's rows are
                    ' written.
                    If LblFinUsr4.Text.Trim = "0,00" OrElse Decimal.Parse(LblFinUsr4.Text.Trim) = 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "COMPLETO")
                    ElseIf Decimal.Parse(LblFinUsr4.Text.Trim) < 0 Then
                        .AddWithValue("@ciepfalta", Puntos(Decimal.Parse(LblFinUsr4.Text.Trim)))
                        .AddWithValue("@ciepsobra", 0)
                        .AddWithValue("@ciepobs", "FALTANTE: $" & LblFinUsr4.Text.Trim)
                        Regisfalta(LblUsr4.Text.Trim, LblFinUsr4.Text.Trim)
                    ElseIf Decimal.Parse(LblFinUsr4.Text.Trim) > 0 Then
                        .AddWithValue("@ciepfalta", 0)
                        .AddWithValue("@ciepsobra", Puntos(Decimal.Parse(LblFinUsr4.Text.Trim)))
                        .AddWithValue("@ciepobs", "SOBRANTE: $" & LblFinUsr4.Text.Trim)
                    End If
                End With
                cierrecmd.ExecuteNonQuery()

                cierrecmd = New SqlCommand("sp_cierreconcil", mainframe)
                cierrecmd.CommandType = CommandType.StoredProcedure
                With cierrecmd.Parameters
                    .AddWithValue("@ciecnum", LblNumcie.Text.Trim)
                    .AddWithValue("@ciecusr", LblUsr4.Text.Trim)
                    .AddWithValue("@ciecefe", Puntos(Decimal.Parse(TxtEfeUsr4.Text.Trim)))
                    .AddWithValue("@ciecche", Puntos(Decimal.Parse(TxtChqusr4.Text.Trim)))
                    .AddWithValue("@ciectar", Puntos(Decimal.Parse(TxtTrjusr4.Text.Trim)))
                    .AddWithValue("@ciectra", Puntos(Decimal.Parse(TxtTrausr4.Text.Trim)))
                    .AddWithValue("@cieclote", TxtLote.Text.Trim)
                    .AddWithValue("@cieclotem", TxtLotem.Text.Trim)
                End With
                cierrecmd.ExecuteNonQuery()

            End If

            ' Ingresos is called only after every header and user row has executed without an
            ' exception.
            Ingresos()

            ' The form closes only on full success. After an error it stays open, so the message
            ' can be read.
            Me.Close()

        Catch ex As Exception
            ' The exception text is shown as it is.
            MessageBox.Show(ex.Message)
            ' The Finally block below also runs after this Catch, so on the failure path Wikclose
            ' is reached from both places.
            Wikclose()
        Finally
            ' IsDBNull is true only for DBNull.Value. Since mainframe is the connection object
            ' passed to each SqlCommand, this test passes and Wikclose runs after both success and
            ' failure.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Records one shortfall for a user through sp_regfalta, using its own cmdfalta field rather
    ''' than cierrecmd. It runs on mainframe while the closing is in progress.
    ''' </summary>
    Sub Regisfalta(ByVal usuario As String, ByVal faltante As Decimal)
        cmdfalta = Nothing
        ' Callers pass the balance as a negative number, and flipping the sign stores the
        ' shortfall as a positive amount. For example, -15.50 becomes 15.50.
        faltante = faltante * -1
        cmdfalta = New SqlCommand("sp_regfalta", mainframe)
        cmdfalta.CommandType = CommandType.StoredProcedure
        With cmdfalta.Parameters
            .AddWithValue("@usuario", usuario.Trim)
            ' The shortfall is stamped with the client clock at the moment it is registered. That
            ' moment is slightly after the header's @ciefec value.
            .AddWithValue("@fecha", Date.Now)
            .AddWithValue("@faltante", Puntos(faltante))
        End With
        ' This runs before the caller's own sp_cierreperso call. If it throws, the exception
        ' reaches the caller's Catch, and that user's closing row is not written.
        cmdfalta.ExecuteNonQuery()
    End Sub

End Class
