Imports System.Data.SqlClient

Partial Public Class FrmProdLenMody
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextChanged fires on every keystroke, so each character typed in the code runs both queries.
    ''' A partial code usually matches no row. A blank or spaces-only code skips the lookup
    ''' entirely.
    ''' </summary>
    Private Sub TxtCode_TextChanged(sender As Object, e As EventArgs) Handles TxtCode.TextChanged
        ' When the code box is emptied, nothing below runs, so the limit and price boxes keep the
        ' values from the last code that matched instead of going blank. A code with inner spaces
        ' still queries, since only the ends are trimmed.
        If TxtCode.Text.Trim <> String.Empty Then
            ' Both queries share one Try, so a failure in the first query skips the second one.
            ' TxtCosto, TxtVenta and TxtMini then keep whatever they showed before.
            Try
                ' Wikonex is called before the commands are built on mainframe, and every exit
                ' path ends with Wikclose.
                Call Wikonex()
                ' textcondicion, cmdcondi and lectorcondi are form-level fields that Cargarlentes
                ' also uses. Each use here resets them before building its own query.
                textcondicion = String.Empty
                ' Each of the eleven columns read here is copied by name into its own box in the
                ' loop below. The order of columns in this SELECT therefore does not matter,
                ' unlike the grid query that Encabezados depends on.
                textcondicion = "SELECT medesflmi, medesflma, medesfcylmi, medesfcylma, medcylmi, medcylma, medaddlmi, medaddlma, medtlmi, medtlma, medpris
                                           FROM dbo.tbdsProLenMed
                                           WHERE medcode=@medcode"
                cmdcondi = Nothing
                ' A new SqlCommand is built for each query, so its Parameters collection starts
                ' empty and @medcode is added exactly once.
                cmdcondi = New SqlCommand(textcondicion, mainframe)
                ' The code travels as a parameter, not spliced into the SQL text, so a quote in
                ' the code needs no doubling here, unlike the filter strings built with Literal.
                ' AddWithValue types the parameter from the String, so medcode is compared as
                ' text.
                cmdcondi.Parameters.AddWithValue("@medcode", TxtCode.Text.Trim)
                ' The reader is read forward only. No other command may run on mainframe until it
                ' is closed after the loop.
                lectorcondi = cmdcondi.ExecuteReader()
                ' The boxes are cleared first, so if no row matches they stay empty. If several
                ' rows match, the last row read wins.
                TxtEsflmi.Text = String.Empty
                TxtEsflma.Text = String.Empty
                TxtEscylmi.Text = String.Empty
                TxtEscylma.Text = String.Empty
                TxtCylmi.Text = String.Empty
                TxtCylma.Text = String.Empty
                TxtAddlmi.Text = String.Empty
                TxtAddlma.Text = String.Empty
                TxtTlmi.Text = String.Empty
                TxtTlma.Text = String.Empty
                TxtPrisma.Text = String.Empty
                ' Read returns False at once when no row has this code, leaving every box blank
                ' after the clearing above. For example, typing "A", then "AB", then "ABC" blanks
                ' the boxes on each keystroke until some code matches.
                While lectorcondi.Read()
                    ' The Object-to-String conversion throws InvalidCastException on a DBNull
                    ' column. The Catch below reports it, and the remaining boxes stay
                    ' empty.
                    TxtEsflmi.Text = lectorcondi("medesflmi")
                    ' Each column value reaches Text through an implicit conversion to String that
                    ' uses the current culture. So a numeric limit such as -2.5 appears as "-2,5"
                    ' where the comma is the decimal separator.
                    TxtEsflma.Text = lectorcondi("medesflma")
                    TxtEscylmi.Text = lectorcondi("medesfcylmi")
                    TxtEscylma.Text = lectorcondi("medesfcylma")
                    TxtCylmi.Text = lectorcondi("medcylmi")
                    TxtCylma.Text = lectorcondi("medcylma")
                    TxtAddlmi.Text = lectorcondi("medaddlmi")
                    TxtAddlma.Text = lectorcondi("medaddlma")
                    TxtTlmi.Text = lectorcondi("medtlmi")
                    TxtTlma.Text = lectorcondi("medtlma")
                    TxtPrisma.Text = lectorcondi("medpris")
                End While
                ' This reader must be closed before the second ExecuteReader on the same
                ' connection. Without multiple active result sets, ADO.NET throws
                ' InvalidOperationException while a reader is still open.
                lectorcondi.Close()
                ' The second lookup uses the same trimmed code against tbdsProLenValo, a separate
                ' table. A code can therefore have limits but no prices, or prices but no limits,
                ' and the missing side stays blank.
                textcondicion = String.Empty
                textcondicion = "SELECT valcosto, valprecio, valmini FROM dbo.tbdsProLenValo WHERE valcode=@valcode"
                cmdcondi = Nothing
                cmdcondi = New SqlCommand(textcondicion, mainframe)
                ' The parameter follows the same pattern as @medcode, with a fresh command and a
                ' single value.
                cmdcondi.Parameters.AddWithValue("@valcode", TxtCode.Text.Trim)
                lectorcondi = cmdcondi.ExecuteReader()
                ' These three boxes show amounts with porcevaliva applied, not the raw stored
                ' columns. Code that saves them back must account for that.
                TxtCosto.Text = String.Empty
                ' TxtVenta and TxtMini are cleared together with TxtCosto, so a code with no price
                ' row shows three blank boxes.
                TxtVenta.Text = String.Empty
                TxtMini.Text = String.Empty
                ' As with the limits, a code that has several price rows ends up showing the last
                ' row read.
                While lectorcondi.Read()
                    ' The stored value is multiplied by porcevaliva before display. For example, a
                    ' cost of 100 with porcevaliva at 1.19 gives 119 before Normalizar. CStr and
                    ' Decimal.Parse both use the current culture, so the decimal separator
                    ' round-trips consistently.
                    TxtCosto.Text = Normalizar(Decimal.Parse(CStr(lectorcondi("valcosto") * porcevaliva)))
                    ' The sale price takes the same path as the cost: it is multiplied by
                    ' porcevaliva, turned into text, parsed back to Decimal and then passed to
                    ' Normalizar. TxtVenta therefore shows the stored valprecio unchanged only
                    ' when porcevaliva is 1.
                    TxtVenta.Text = Normalizar(Decimal.Parse(CStr(lectorcondi("valprecio") * porcevaliva)))
                    ' If this line throws, TxtCosto and TxtVenta already hold their new values
                    ' while TxtMini stays empty, and the Catch reports the error.
                    TxtMini.Text = Normalizar(Decimal.Parse(CStr(lectorcondi("valmini") * porcevaliva)))
                End While
                ' Closing the second reader is the last database step in the Try; after it, only
                ' Finally runs.
                lectorcondi.Close()
            Catch ex As Exception
                ' Only the message text is shown. Because the handler fires on every keystroke, a
                ' code that keeps failing shows a new message box for each character typed.
                MessageBox.Show(ex.Message)
                Call Wikclose()
            Finally
                ' IsDBNull is False for any connection object, including Nothing, so this always
                ' runs. After an exception Wikclose runs twice, once in Catch and once here, and
                ' must tolerate a second call.
                If Not IsDBNull(mainframe) Then Call Wikclose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Select-all on both Click and GotFocus, so typing replaces the whole value. Clicking an
    ''' already-focused box would otherwise only place the caret.
    ''' </summary>
    Private Sub TxtDise_GotFocus(sender As Object, e As EventArgs) Handles TxtDise.Click, TxtDise.GotFocus
        ' Selection runs from 0 to TextLength, so it covers the whole text. On an empty box both
        ' values are 0 and nothing is selected.
        TxtDise.SelectionStart = 0
        TxtDise.SelectionLength = TxtDise.TextLength
    End Sub

    ''' <summary>
    ''' These KeyPress filters act only on typed keys. Text set from code, like the values loaded
    ''' above, or pasted text is not checked.
    ''' </summary>
    Private Sub TxtDise_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDise.KeyPress
        ' The key is upper-cased before the check, so lowercase letters pass and are inserted in
        ' upper case. Ñ is accepted.
        e.KeyChar = UCase(e.KeyChar)
        ' InStr returns 0 when the key is not in the list. Backspace stays in the list so editing
        ' works. Carriage return stays in the list so it reaches the Enter branch instead of being
        ' rejected.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            ' Digits, accented letters other than Ñ, and all punctuation except the period and
            ' space land here and are dropped. Numeros is not called, unlike in the numeric boxes
            ' further down the form.
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            ' Setting Handled on Enter keeps the carriage return out of the box, so only the focus
            ' move below happens.
            e.Handled = True
            ' Enter walks a fixed chain: TxtDise, TxtMater, TxtColora, TxtProta, TxtIndi,
            ' TxtInlim, TxtTipo, TxtSubdi, TxtClase, TxtColorb, TxtProtb, TxtNombre, TxtMark,
            ' TxtProve, TxtCondi, TxtColorc, TxtValtu, TxtAltu, TxtDiam, the limit boxes,
            ' TxtNindi, TxtVindi, TxtPrisma, TxtDias and TxtCanti. A box inserted into this chain
            ' must be linked both in its own handler and in the handler before it.
            TxtMater.Focus()
        End If
    End Sub

    Private Sub TxtMater_GotFocus(sender As Object, e As EventArgs) Handles TxtMater.Click, TxtMater.GotFocus
        TxtMater.SelectionStart = 0
        TxtMater.SelectionLength = TxtMater.TextLength
    End Sub

    Private Sub TxtMater_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMater.KeyPress
        ' This uses the same upper-casing and letter list as TxtDise. The letter fields below
        ' repeat the pattern, and only the next focus target changes, except where a comment says
        ' otherwise.
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtColora.Focus()
        End If
    End Sub

    Private Sub TxtColora_GotFocus(sender As Object, e As EventArgs) Handles TxtColora.Click, TxtColora.GotFocus
        TxtColora.SelectionStart = 0
        TxtColora.SelectionLength = TxtColora.TextLength
    End Sub

    Private Sub TxtColora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtColora.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtProta.Focus()
        End If
    End Sub

    Private Sub TxtProta_GotFocus(sender As Object, e As EventArgs) Handles TxtProta.Click, TxtProta.GotFocus
        TxtProta.SelectionStart = 0
        TxtProta.SelectionLength = TxtProta.TextLength
    End Sub

    Private Sub TxtProta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProta.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtIndi.Focus()
        End If
    End Sub

    Private Sub TxtIndi_GotFocus(sender As Object, e As EventArgs) Handles TxtIndi.Click, TxtIndi.GotFocus
        TxtIndi.SelectionStart = 0
        TxtIndi.SelectionLength = TxtIndi.TextLength
    End Sub

    Private Sub TxtIndi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtIndi.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Unlike the other letter fields, this one accepts & instead of the period.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ& " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' From the index name, Enter moves to TxtInlim, its numeric partner, rather than to
            ' the next letter field.
            TxtInlim.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every change here is copied, trimmed, into TxtNindi, overwriting anything typed there.
    ''' </summary>
    Private Sub TxtIndi_TextChanged(sender As Object, e As EventArgs) Handles TxtIndi.TextChanged
        ' For example, typing "AR " here leaves "AR" in TxtNindi. Anything edited directly in
        ' TxtNindi lasts only until the next change in TxtIndi.
        TxtNindi.Text = TxtIndi.Text.Trim
    End Sub

    Private Sub TxtInlim_GotFocus(sender As Object, e As EventArgs) Handles TxtInlim.Click, TxtInlim.GotFocus
        TxtInlim.SelectionStart = 0
        TxtInlim.SelectionLength = TxtInlim.TextLength
    End Sub

    Private Sub TxtInlim_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtInlim.KeyPress
        ' Numeric fields reject a key differently from letter fields. They call Numeros and
        ' replace the key with Chr(0) instead of setting Handled.
        If InStr(1, "0123456789." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            ' A null character inserts nothing into the box, so the rejected key is dropped even
            ' though Handled stays False.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' After the numeric index value, Enter returns to the letter fields at TxtTipo.
            TxtTipo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every change here is copied, trimmed, into TxtVindi.
    ''' </summary>
    Private Sub TxtInlim_TextChanged(sender As Object, e As EventArgs) Handles TxtInlim.TextChanged
        ' Like the TxtIndi copy, this overwrites any direct edit in TxtVindi as soon as TxtInlim
        ' changes again.
        TxtVindi.Text = TxtInlim.Text.Trim
    End Sub

    Private Sub TxtTipo_GotFocus(sender As Object, e As EventArgs) Handles TxtTipo.Click, TxtTipo.GotFocus
        TxtTipo.SelectionStart = 0
        TxtTipo.SelectionLength = TxtTipo.TextLength
    End Sub

    Private Sub TxtTipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTipo.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtSubdi.Focus()
        End If
    End Sub

    Private Sub TxtSubdi_GotFocus(sender As Object, e As EventArgs) Handles TxtSubdi.Click, TxtSubdi.GotFocus
        TxtSubdi.SelectionStart = 0
        TxtSubdi.SelectionLength = TxtSubdi.TextLength
    End Sub

    Private Sub TxtSubdi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSubdi.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtClase.Focus()
        End If
    End Sub

    Private Sub TxtClase_GotFocus(sender As Object, e As EventArgs) Handles TxtClase.Click, TxtClase.GotFocus
        TxtClase.SelectionStart = 0
        TxtClase.SelectionLength = TxtClase.TextLength
    End Sub

    Private Sub TxtClase_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtClase.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Clase is the only letter field that also accepts digits.
        If InStr(1, "1234567890ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            ' A digit typed into TxtClase is kept, while the same key in any other letter field is
            ' dropped.
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtColorb.Focus()
        End If
    End Sub

    Private Sub TxtColorb_GotFocus(sender As Object, e As EventArgs) Handles TxtColorb.Click, TxtColorb.GotFocus
        TxtColorb.SelectionStart = 0
        TxtColorb.SelectionLength = TxtColorb.TextLength
    End Sub

    Private Sub TxtColorb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtColorb.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtProtb.Focus()
        End If
    End Sub

    Private Sub TxtProtb_GotFocus(sender As Object, e As EventArgs) Handles TxtProtb.Click, TxtProtb.GotFocus
        TxtProtb.SelectionStart = 0
        TxtProtb.SelectionLength = TxtProtb.TextLength
    End Sub

    Private Sub TxtProtb_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProtb.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtNombre.Focus()
        End If
    End Sub

    Private Sub TxtNombre_GotFocus(sender As Object, e As EventArgs) Handles TxtNombre.Click, TxtNombre.GotFocus
        TxtNombre.SelectionStart = 0
        TxtNombre.SelectionLength = TxtNombre.TextLength
    End Sub

    Private Sub TxtNombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNombre.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtMark.Focus()
        End If
    End Sub

    Private Sub TxtMark_GotFocus(sender As Object, e As EventArgs) Handles TxtMark.Click, TxtMark.GotFocus
        TxtMark.SelectionStart = 0
        TxtMark.SelectionLength = TxtMark.TextLength
    End Sub

    Private Sub TxtMark_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMark.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtProve.Focus()
        End If
    End Sub

    Private Sub TxtProve_GotFocus(sender As Object, e As EventArgs) Handles TxtProve.Click, TxtProve.GotFocus
        TxtProve.SelectionStart = 0
        TxtProve.SelectionLength = TxtProve.TextLength
    End Sub

    Private Sub TxtProve_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProve.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCondi.Focus()
        End If
    End Sub

    Private Sub TxtCondi_GotFocus(sender As Object, e As EventArgs) Handles TxtCondi.Click, TxtCondi.GotFocus
        TxtCondi.SelectionStart = 0
        TxtCondi.SelectionLength = TxtCondi.TextLength
    End Sub

    Private Sub TxtCondi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCondi.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtColorc.Focus()
        End If
    End Sub

    Private Sub TxtColorc_GotFocus(sender As Object, e As EventArgs) Handles TxtColorc.Click, TxtColorc.GotFocus
        TxtColorc.SelectionStart = 0
        TxtColorc.SelectionLength = TxtColorc.TextLength
    End Sub

    Private Sub TxtColorc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtColorc.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter from the last colour field moves into TxtValtu, the first of the numeric
            ' fields in the chain.
            TxtValtu.Focus()
        End If
    End Sub

    Private Sub TxtValtu_GotFocus(sender As Object, e As EventArgs) Handles TxtValtu.Click, TxtValtu.GotFocus
        TxtValtu.SelectionStart = 0
        TxtValtu.SelectionLength = TxtValtu.TextLength
    End Sub

    Private Sub TxtValtu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtValtu.KeyPress
        ' Whole numbers only. No decimal point or sign is accepted.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter from TxtValtu goes back to a letter field, TxtAltu, before moving on to
            ' TxtDiam.
            TxtAltu.Focus()
        End If
    End Sub

    Private Sub TxtAltu_GotFocus(sender As Object, e As EventArgs) Handles TxtAltu.Click, TxtAltu.GotFocus
        TxtAltu.SelectionStart = 0
        TxtAltu.SelectionLength = TxtAltu.TextLength
    End Sub

    Private Sub TxtAltu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAltu.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ. " & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDiam.Focus()
        End If
    End Sub

    Private Sub TxtDiam_GotFocus(sender As Object, e As EventArgs) Handles TxtDiam.Click, TxtDiam.GotFocus
        TxtDiam.SelectionStart = 0
        TxtDiam.SelectionLength = TxtDiam.TextLength
    End Sub

    Private Sub TxtDiam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDiam.KeyPress
        ' Digits only. A rejected key is dropped without calling Numeros.
        If InStr(1, "1234567890" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.Handled = True
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' From the diameter, Enter moves into TxtEsflmi, the first of the boxes the code
            ' lookup fills. The next ten boxes follow that query's column order, while TxtPrisma
            ' comes only after TxtNindi and TxtVindi.
            TxtEsflmi.Focus()
        End If
    End Sub

    Private Sub TxtEsflmi_GotFocus(sender As Object, e As EventArgs) Handles TxtEsflmi.GotFocus, TxtEsflmi.Click
        TxtEsflmi.SelectionStart = 0
        TxtEsflmi.SelectionLength = TxtEsflmi.TextLength
    End Sub

    Private Sub TxtEsflmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEsflmi.KeyPress
        ' Sphere and sphere-cylinder limits accept either sign and a decimal point. Nothing stops
        ' more than one sign or point from being typed.
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtEsflma.Focus()
        End If
    End Sub

    Private Sub TxtEsflma_GotFocus(sender As Object, e As EventArgs) Handles TxtEsflma.GotFocus, TxtEsflma.Click
        TxtEsflma.SelectionStart = 0
        TxtEsflma.SelectionLength = TxtEsflma.TextLength
    End Sub

    Private Sub TxtEsflma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEsflma.KeyPress
        ' The maximum sphere box accepts the same keys as the minimum, so either one can hold a
        ' signed decimal value.
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtEscylmi.Focus()
        End If
    End Sub

    Private Sub TxtEscylmi_GotFocus(sender As Object, e As EventArgs) Handles TxtEscylmi.Click, TxtEscylmi.GotFocus
        TxtEscylmi.SelectionStart = 0
        TxtEscylmi.SelectionLength = TxtEscylmi.TextLength
    End Sub

    Private Sub TxtEscylmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEscylmi.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtEscylma.Focus()
        End If
    End Sub

    Private Sub TxtEscylma_GotFocus(sender As Object, e As EventArgs) Handles TxtEscylma.Click, TxtEscylma.GotFocus
        TxtEscylma.SelectionStart = 0
        TxtEscylma.SelectionLength = TxtEscylma.TextLength
    End Sub

    Private Sub TxtEscylma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEscylma.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCylmi.Focus()
        End If
    End Sub

    Private Sub TxtCylmi_GotFocus(sender As Object, e As EventArgs) Handles TxtCylmi.Click, TxtCylmi.GotFocus
        TxtCylmi.SelectionStart = 0
        TxtCylmi.SelectionLength = TxtCylmi.TextLength
    End Sub

    Private Sub TxtCylmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCylmi.KeyPress
        ' The minimum accepts '-' but not '+', while the matching maximum accepts both.
        If InStr(1, "0123456789-." & vbBack & vbCr, e.KeyChar) = 0 Then
            ' TxtCylmi rejects '+', so a positive cylinder minimum can only be typed unsigned, for
            ' example "0.25" rather than "+0.25".
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCylma.Focus()
        End If
    End Sub

    Private Sub TxtCylma_GotFocus(sender As Object, e As EventArgs) Handles TxtCylma.Click, TxtCylma.GotFocus
        TxtCylma.SelectionStart = 0
        TxtCylma.SelectionLength = TxtCylma.TextLength
    End Sub

    Private Sub TxtCylma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCylma.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtAddlmi.Focus()
        End If
    End Sub

    Private Sub TxtAddlmi_GotFocus(sender As Object, e As EventArgs) Handles TxtAddlmi.Click, TxtAddlmi.GotFocus
        TxtAddlmi.SelectionStart = 0
        TxtAddlmi.SelectionLength = TxtAddlmi.TextLength
    End Sub

    Private Sub TxtAddlmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAddlmi.KeyPress
        ' The two add limits accept '+' but never '-'.
        If InStr(1, "0123456789+." & vbBack & vbCr, e.KeyChar) = 0 Then
            ' Both add limits share this key set, so "1.00" or "+1.00" can be typed here but
            ' "-1.00" cannot.
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtAddlma.Focus()
        End If
    End Sub

    Private Sub TxtAddlma_GotFocus(sender As Object, e As EventArgs) Handles TxtAddlma.Click, TxtAddlma.GotFocus
        TxtAddlma.SelectionStart = 0
        TxtAddlma.SelectionLength = TxtAddlma.TextLength
    End Sub

    Private Sub TxtAddlma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtAddlma.KeyPress
        If InStr(1, "0123456789+." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTlmi.Focus()
        End If
    End Sub

    Private Sub TxtTlmi_GotFocus(sender As Object, e As EventArgs) Handles TxtTlmi.Click, TxtTlmi.GotFocus
        TxtTlmi.SelectionStart = 0
        TxtTlmi.SelectionLength = TxtTlmi.TextLength
    End Sub

    Private Sub TxtTlmi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTlmi.KeyPress
        ' The two T limits accept the full signed set, the same keys as the sphere limits.
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtTlma.Focus()
        End If
    End Sub

    Private Sub TxtTlma_GotFocus(sender As Object, e As EventArgs) Handles TxtTlma.Click, TxtTlma.GotFocus
        TxtTlma.SelectionStart = 0
        TxtTlma.SelectionLength = TxtTlma.TextLength
    End Sub

    Private Sub TxtTlma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTlma.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' From the last limit box, Enter goes to TxtNindi and TxtVindi, the copies of TxtIndi
            ' and TxtInlim, and then to TxtPrisma.
            TxtNindi.Focus()
        End If
    End Sub

    Private Sub TxtNindi_GotFocus(sender As Object, e As EventArgs) Handles TxtNindi.Click, TxtNindi.GotFocus
        TxtNindi.SelectionStart = 0
        TxtNindi.SelectionLength = TxtNindi.TextLength
    End Sub

    Private Sub TxtNindi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNindi.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' This list has no Ñ, unlike TxtIndi. A Ñ copied in from TxtIndi stays, but it cannot be
        ' typed here directly.
        If InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ& " & vbBack & vbCr, e.KeyChar) = 0 Then
            ' A rejected key here is replaced by Chr(0) without calling Numeros. It is the only
            ' letter field that drops keys this way instead of setting Handled.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtVindi.Focus()
        End If
    End Sub

    Private Sub TxtVindi_GotFocus(sender As Object, e As EventArgs) Handles TxtVindi.Click, TxtVindi.GotFocus
        TxtVindi.SelectionStart = 0
        TxtVindi.SelectionLength = TxtVindi.TextLength
    End Sub

    Private Sub TxtVindi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVindi.KeyPress
        ' This uses the same digit-and-point set as TxtInlim, which also writes into this box on
        ' every change.
        If InStr(1, "0123456789." & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtPrisma.Focus()
        End If
    End Sub

    Private Sub TxtPrisma_GotFocus(sender As Object, e As EventArgs) Handles TxtPrisma.Click, TxtPrisma.GotFocus
        TxtPrisma.SelectionStart = 0
        TxtPrisma.SelectionLength = TxtPrisma.TextLength
    End Sub

    Private Sub TxtPrisma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPrisma.KeyPress
        ' Digits only, although this box is also filled from medpris by the lookup.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDias.Focus()
        End If
    End Sub

    Private Sub TxtDias_GotFocus(sender As Object, e As EventArgs) Handles TxtDias.Click, TxtDias.GotFocus
        TxtDias.SelectionStart = 0
        TxtDias.SelectionLength = TxtDias.TextLength
    End Sub

    Private Sub TxtDias_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDias.KeyPress
        ' Digits only. Enter moves on to TxtCanti.
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Call Numeros()
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter from TxtDias hands focus to TxtCanti, the last step of the chain.
            TxtCanti.Focus()
        End If
    End Sub

End Class
