' Keeps ten measurement boxes (RsOd to RiOd and RsOi to RiOi) from ever being blank, limits which
' keys reach them unchanged, and moves focus through them on Enter until it reaches the progress
' note TxtProgre. Enter in the note enables BtnReghisto. Clicking it runs the sp_actualtera stored
' procedure on mainframe, passing the trimmed text of these boxes and other form fields. On
' success it copies four values into display boxes, calls Modificado and switches the tab control
' to its second page. The click relies on the shared mainframe and cmdterapia members, with
' Wikonex called before the command and Wikclose afterwards.
Imports System.Data.SqlClient
Partial Public Class FrmOrdenTerapia
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' A cleared box gets "*" back. Setting Text raises TextChanged again, but the text is no
    ''' longer blank, so that second pass does nothing. The placeholder is then selected, so the
    ''' next keystroke replaces it.
    ''' </summary>
    Private Sub RtOd_TextChanged(sender As Object, e As System.EventArgs) Handles RtOd.TextChanged
        If RtOd.Text.Trim Is String.Empty Then
            RtOd.Text = "*"
            RtOd.SelectionStart = 0
            RtOd.SelectionLength = RtOd.TextLength
            RtOd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Handles both focus and mouse clicks, so the whole value is selected either way and typing
    ''' overwrites it.
    ''' </summary>
    Private Sub OiOd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles OiOd.GotFocus, OiOd.Click
        OiOd.SelectionStart = 0
        OiOd.SelectionLength = OiOd.TextLength
    End Sub

    Private Sub OiOd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OiOd.KeyPress
        ' InStr returns 0 for any key that is not plus, minus, backspace or carriage return, and
        ' that includes digits. Every such key goes through Numeros and has its KeyChar
        ' overwritten. For example, "+" is found at position 1, so it passes through untouched.
        If InStr(1, "+-" & vbBack & vbCr, CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            ' Enter is marked handled so the box does not process it. Focus then moves along a
            ' fixed chain: OiOd, RiOd, RsOi, OsOi, RtOi, OiOi, RiOi, TxtProgre.
            If e.KeyChar = Chr(13) Then
                e.Handled = True : RiOd.Focus()
            End If
        End If
    End Sub

    Private Sub OiOd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OiOd.TextChanged
        ' Same placeholder rule as RtOd. Without it, an emptied box would send an empty string to
        ' the procedure.
        If OiOd.Text.Trim Is String.Empty Then
            OiOd.Text = "*"
            OiOd.SelectionStart = 0
            OiOd.SelectionLength = OiOd.TextLength
            OiOd.Focus()
        End If
    End Sub

    Private Sub RiOd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RiOd.GotFocus, RiOd.Click
        RiOd.SelectionStart = 0
        RiOd.SelectionLength = RiOd.TextLength
    End Sub

    Private Sub RiOd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RiOd.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                ' This step crosses from the Od group to the Oi group.
                e.Handled = True : RsOi.Focus()
            End If
        End If
    End Sub

    Private Sub RiOd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RiOd.TextChanged
        If RiOd.Text.Trim Is String.Empty Then
            RiOd.Text = "*"
            RiOd.SelectionStart = 0
            RiOd.SelectionLength = RiOd.TextLength
            RiOd.Focus()
        End If
    End Sub

    Private Sub RsOi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RsOi.GotFocus, RsOi.Click
        RsOi.SelectionStart = 0
        RsOi.SelectionLength = RsOi.TextLength
    End Sub

    Private Sub RsOi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RsOi.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True : OsOi.Focus()
            End If
        End If
    End Sub

    Private Sub RsOi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RsOi.TextChanged
        If RsOi.Text.Trim Is String.Empty Then
            RsOi.Text = "*"
            RsOi.SelectionStart = 0
            RsOi.SelectionLength = RsOi.TextLength
            RsOi.Focus()
        End If
    End Sub

    Private Sub OsOi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles OsOi.GotFocus, OsOi.Click
        OsOi.SelectionStart = 0
        OsOi.SelectionLength = OsOi.TextLength
    End Sub

    Private Sub OsOi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OsOi.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True : RtOi.Focus()
            End If
        End If
    End Sub

    Private Sub OsOi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OsOi.TextChanged
        If OsOi.Text.Trim Is String.Empty Then
            OsOi.Text = "*"
            OsOi.SelectionStart = 0
            OsOi.SelectionLength = OsOi.TextLength
            OsOi.Focus()
        End If
    End Sub

    Private Sub RtOi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RtOi.GotFocus, RtOi.Click
        RtOi.SelectionStart = 0
        RtOi.SelectionLength = RtOi.TextLength
    End Sub

    Private Sub RtOi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RtOi.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True : OiOi.Focus()
            End If
        End If
    End Sub

    Private Sub RtOi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RtOi.TextChanged
        If RtOi.Text.Trim Is String.Empty Then
            RtOi.Text = "*"
            RtOi.SelectionStart = 0
            RtOi.SelectionLength = RtOi.TextLength
            RtOi.Focus()
        End If
    End Sub

    Private Sub OiOi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles OiOi.GotFocus, OiOi.Click
        OiOi.SelectionStart = 0
        OiOi.SelectionLength = OiOi.TextLength
    End Sub

    Private Sub OiOi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OiOi.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True : RiOi.Focus()
            End If
        End If
    End Sub

    Private Sub OiOi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OiOi.TextChanged
        If OiOi.Text.Trim Is String.Empty Then
            OiOi.Text = "*"
            OiOi.SelectionStart = 0
            OiOi.SelectionLength = OiOi.TextLength
            OiOi.Focus()
        End If
    End Sub

    Private Sub RiOi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RiOi.GotFocus, RiOi.Click
        RiOi.SelectionStart = 0
        RiOi.SelectionLength = RiOi.TextLength
    End Sub

    Private Sub RiOi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RiOi.KeyPress
        If InStr(1, "+-" & vbBack & vbCr, CStr(e.KeyChar)) = 0 Then
            Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                ' The last measurement box hands focus to the progress note instead of another
                ' box.
                e.Handled = True : TxtProgre.Focus()
            End If
        End If
    End Sub

    Private Sub RiOi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RiOi.TextChanged
        If RiOi.Text.Trim Is String.Empty Then
            RiOi.Text = "*"
            RiOi.SelectionStart = 0
            RiOi.SelectionLength = RiOi.TextLength
            RiOi.Focus()
        End If
    End Sub

    Private Sub TxtProgre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtProgre.KeyPress
        ' UCase is applied to the single character before the box receives it, so the note is
        ' stored in upper case.
        e.KeyChar = UCase(e.KeyChar) 'Ayuda a escribir en mayúsculas

        ' Comparing against ChrW(Keys.Enter) matches the carriage return that the measurement
        ' boxes test with Chr(13).
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True 'Al ejecutar, retiene el salto a una línea. Con esto, si presiona enter no salta una tercera línea
            ' In this file, this is the only place the register button is enabled. The click
            ' handler disables it first, so each new submission needs another Enter in the note.
            BtnReghisto.Enabled = True
            BtnReghisto.Focus()
        End If
    End Sub

    Private Sub BtnReghisto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReghisto.Click

        ' Disabling before any database work stops a second click from starting another call while
        ' this one is still running.
        BtnReghisto.Enabled = False
        Try

            Wikonex()
            ' PARA REPORTES ALFA Y BETAS
            cmdterapia = Nothing
            ' A fresh command replaces cmdterapia on each click and is built on mainframe after
            ' Wikonex has run.
            cmdterapia = New SqlCommand("sp_actualtera", mainframe)
            cmdterapia.CommandType = CommandType.StoredProcedure
            With cmdterapia.Parameters
                .AddWithValue("@trpcode", caphistera.Trim)
                .AddWithValue("@trppaci", TxtPaciente.Text.Trim)
                ' Now is the local clock at the moment of the click, not a date taken from the
                ' form.
                .AddWithValue("@trpfecx", Now)
                .AddWithValue("@agvodvl", AgvOdl.Text.Trim)
                .AddWithValue("@agvoivl", AgvOil.Text.Trim)
                .AddWithValue("@agvodvc", AgvOdc.Text.Trim)
                .AddWithValue("@agvoivc", AgvOic.Text.Trim)

                .AddWithValue("@dsvodmed", DsvOdm.Text.Trim)
                .AddWithValue("@dsvodeje", DsvOde.Text.Trim)
                .AddWithValue("@dsvodbase", DsvOdb.Text.Trim)

                .AddWithValue("@dsvoimed", DsvOim.Text.Trim)
                .AddWithValue("@dsvoieje", DsvOie.Text.Trim)
                .AddWithValue("@dsvoibase", DsvOib.Text.Trim)

                ' Boxes still holding the "*" placeholder are sent as "*", not as empty values.
                .AddWithValue("@rsod", RsOd.Text.Trim)
                .AddWithValue("@osod", OsOd.Text.Trim)
                .AddWithValue("@rtod", RtOd.Text.Trim)
                .AddWithValue("@oiod", OiOd.Text.Trim)
                .AddWithValue("@riod", RiOd.Text.Trim)

                .AddWithValue("@rsoi", RsOi.Text.Trim)
                .AddWithValue("@osoi", OsOi.Text.Trim)
                .AddWithValue("@rtoi", RtOi.Text.Trim)
                .AddWithValue("@oioi", OiOi.Text.Trim)
                .AddWithValue("@rioi", RiOi.Text.Trim)

                .AddWithValue("@trpprog", TxtProgre.Text.Trim)

            End With
            ' The returned row count is ignored. Success is judged only by whether the call
            ' throws.
            cmdterapia.ExecuteNonQuery()


            ' These copies run only when the procedure did not throw, since an exception jumps
            ' straight to Catch. The display boxes then mirror what was just sent.
            AgdOd.Text = AgvOdl.Text.Trim
            AgdOi.Text = AgvOil.Text.Trim
            AgdOdc.Text = AgvOdc.Text.Trim
            AgdOic.Text = AgvOic.Text.Trim


            Modificado()

            ' SelectTab takes a zero-based index, so 1 is the second tab page.
            tablero.SelectTab(1)

        Catch ex As Exception

            ' On failure the message is shown and the button stays disabled until Enter is pressed
            ' again in the note.
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally

            ' Finally runs on both paths. After an error, Wikclose is therefore reached once in
            ' Catch and again here.
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If

        End Try

    End Sub

End Class
