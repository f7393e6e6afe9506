' Edits or deletes one lens product, identified by the trimmed TxtCode, across three tables keyed
' by lencode, medcode and valcode. The quantity and amount boxes filter keystrokes, and Enter
' moves focus through TxtCanti, TxtCosto, TxtVenta, TxtMini and then BtnMody. BtnMody checks the
' required boxes and writes "-" or "0" into empty optional ones. It then derives the index text
' and the sign-stripped prescription limits, and runs three UPDATEs in that order. BtnEli asks for
' confirmation, runs three DELETEs for the same code and then empties the form through Nuevo.
' Every handler shares the form fields textcondicion, cmdcondi, responselen, capnumer and
' longinum, and the connection mainframe, opened by Wikonex and closed by Wikclose around each
' database step.
Imports System.Data.SqlClient

Partial Public Class FrmProdLenMody
    Inherits Form

    ''' <summary>
    ''' Click and GotFocus both select the whole contents, so a number typed after entering the box
    ''' replaces the old value instead of being added to it. The three amount boxes below do the
    ''' same.
    ''' </summary>
    Private Sub TxtCanti_GotFocus(sender As Object, e As EventArgs) Handles TxtCanti.Click, TxtCanti.GotFocus
        TxtCanti.SelectionStart = 0
        TxtCanti.SelectionLength = TxtCanti.TextLength()

    End Sub

    Private Sub TxtCanti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCanti.KeyPress
        ' Only digits, Backspace (Chr 8) and Enter (Chr 13) pass. Any other key calls Numeros and
        ' has its KeyChar overwritten. Unlike the three amount boxes, this box accepts no comma or
        ' period, so the quantity stays a whole number.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        End If
        ' This is a separate If, not an ElseIf, so it also sees a key the filter above let
        ' through. Marking Enter handled keeps it out of the box, and focus moves on to the next
        ' box in the Enter chain.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCosto.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same select-all behaviour as TxtCanti, so a new cost overwrites the previous one.
    ''' </summary>
    Private Sub TxtCosto_GotFocus(sender As Object, e As EventArgs) Handles TxtCosto.Click, TxtCosto.GotFocus
        TxtCosto.SelectionStart = 0
        TxtCosto.SelectionLength = TxtCosto.TextLength()

    End Sub

    Private Sub TxtCosto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCosto.KeyPress
        ' This is the same filter as TxtCanti's but with comma and period added. Those two keys
        ' pass here and are rewritten by the block below, so the box never keeps a period.
        If InStr(1, "0123456789,." & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtVenta.Focus()
        End If
        ' A typed period and a typed comma are handled the same way: the current text gets a comma
        ' appended (unless it already holds one, and then the key is dropped), so these amount
        ' boxes always use a comma as the decimal mark. SendKeys only
        ' queues the Backspace and End keys. They are processed after this handler returns and the
        ' key itself has reached the box.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtCosto.Text, ",") > 0 Then e.KeyChar = Chr(0)
        ' This runs only for a separator key that survived the previous line, which means the text
        ' has no comma yet. For example, with "12" in the box, capnumer holds "12", longinum is 2,
        ' Mid returns the whole text and the box becomes "12,". capnumer and longinum are form
        ' fields shared by all three amount boxes and are reset here so no text carries over to
        ' the next box.
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtCosto.Text
            longinum = Len(capnumer)
            TxtCosto.Clear()
            TxtCosto.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = Nothing
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Same select-all behaviour for the sale amount box.
    ''' </summary>
    Private Sub TxtVenta_GotFocus(sender As Object, e As EventArgs) Handles TxtVenta.Click, TxtVenta.GotFocus
        TxtVenta.SelectionStart = 0
        TxtVenta.SelectionLength = TxtVenta.TextLength()

    End Sub

    ''' <summary>
    ''' This filter matches TxtCosto's. Enter here moves on to TxtMini.
    ''' </summary>
    Private Sub TxtVenta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtVenta.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtMini.Focus()
        End If
        ' This is TxtCosto's rule applied to TxtVenta. Once the text holds a comma, a second
        ' period or comma is dropped, so "12,5" cannot turn into "12,5,".
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtVenta.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtVenta.Text
            longinum = Len(capnumer)
            TxtVenta.Clear()
            TxtVenta.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = Nothing
            capnumer = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Same select-all behaviour for the minimum amount box.
    ''' </summary>
    Private Sub TxtMini_GotFocus(sender As Object, e As EventArgs) Handles TxtMini.Click, TxtMini.GotFocus
        TxtMini.SelectionStart = 0
        TxtMini.SelectionLength = TxtMini.TextLength()

    End Sub

    Private Sub TxtMini_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMini.KeyPress
        ' This is the last box in the Enter chain. Enter here moves focus to BtnMody, so the whole
        ' form can be filled and saved from the keyboard.
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
        ElseIf e.KeyChar = Chr(13) Then
            e.Handled = True
            BtnMody.Focus()
        End If
        ' This repeats the single-comma rule of TxtCosto and TxtVenta for TxtMini.
        If (Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44) And InStr(TxtMini.Text, ",") > 0 Then e.KeyChar = Chr(0)
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtMini.Text
            longinum = Len(capnumer)
            TxtMini.Clear()
            TxtMini.Text = Mid(capnumer, 1, longinum) & ","
            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")
            longinum = Nothing
            capnumer = String.Empty
        End If
    End Sub

    Private Sub BtnEli_Click(sender As Object, e As EventArgs) Handles BtnEli.Click
        ' The button is disabled before the question and is not enabled again anywhere in this
        ' method. Answering No closes the form without deleting anything.
        BtnEli.Enabled = False
        responselen = MsgBox("SE VA A ELIMINAR UN CODIGO DE LENTE." & vbNewLine & "¿ESTA SEGURO DE ELIMINAR?", vbInformation + vbYesNo, Titulos & " - Informa")
        If responselen = MsgBoxResult.Yes Then
            Try
                ' Wikonex runs before any command is built, because every command below is created
                ' on the shared connection mainframe.
                Wikonex()
                textcondicion = String.Empty
                ' All three DELETEs use the trimmed TxtCode as their key, each in its own column
                ' (lencode, medcode, valcode), so the product row, its prescription-limit row and
                ' its price row go together. Each ExecuteNonQuery stands alone. If a later one
                ' throws, the earlier deletes have already run, and the Catch only shows the
                ' message.
                textcondicion = "DELETE FROM dbo.tbdsProduLentes WHERE lencode=@code"
                cmdcondi = Nothing
                cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
                cmdcondi.Parameters.AddWithValue("@code", TxtCode.Text.Trim)
                cmdcondi.ExecuteNonQuery()
                textcondicion = String.Empty
                textcondicion = "DELETE FROM dbo.tbdsProLenMed WHERE medcode=@code"
                cmdcondi = Nothing
                cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
                cmdcondi.Parameters.AddWithValue("@code", TxtCode.Text.Trim)
                cmdcondi.ExecuteNonQuery()
                textcondicion = String.Empty
                textcondicion = "DELETE FROM dbo.tbdsProLenValo WHERE valcode=@code"
                cmdcondi = Nothing
                cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
                cmdcondi.Parameters.AddWithValue("@code", TxtCode.Text.Trim)
                cmdcondi.ExecuteNonQuery()
                ' Modificado is reached only after all three deletes succeed. Nuevo then empties
                ' every box, combo and the grid, and clears TxtCode, so the deleted code cannot be
                ' saved again from stale fields.
                Modificado()
                Nuevo()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                ' The Finally block runs on both the success and the failure path, so Wikclose is
                ' reached either way.
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Both buttons are disabled once the required fields are filled. Answering No closes the form
    ''' without saving.
    ''' </summary>
    Private Sub BtnMody_Click(sender As Object, e As EventArgs) Handles BtnMody.Click
        responselen = MsgBox("LOS CAMBIOS A REALIZAR NO PODRAN REGRESAR A SU ESTADO ANTERIOR" & vbNewLine & "¿ESTA SEGURO DE MODIFICAR?", vbInformation + vbYesNo, Titulos & " - Informa")
        If responselen = MsgBoxResult.Yes Then
            ' The required boxes are TxtDise, TxtMater, TxtColora, TxtProve, TxtCondi, TxtCate,
            ' TxtCosto, TxtVenta and TxtMini. An empty one calls Blanco and leaves before any
            ' database work. Placeholders already written into earlier optional boxes stay visible
            ' after such an exit.
            If TxtDise.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            If TxtMater.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            If TxtColora.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            ' Optional descriptive boxes get "-" written into the box itself. The UPDATE then
            ' stores "-" rather than an empty string, and the index and prescription steps below
            ' can test for "-".
            If TxtProta.Text.Trim = String.Empty Then
                TxtProta.Text = "-"
            End If
            If TxtNindi.Text.Trim = String.Empty Then
                TxtNindi.Text = "-"
            End If
            If TxtVindi.Text.Trim = String.Empty Then
                TxtVindi.Text = "-"
            End If
            If TxtTipo.Text.Trim = String.Empty Then
                TxtTipo.Text = "-"
            End If
            If TxtSubdi.Text.Trim = String.Empty Then
                TxtSubdi.Text = "-"
            End If
            If TxtClase.Text.Trim = String.Empty Then
                TxtClase.Text = "-"
            End If
            If TxtColorb.Text.Trim = String.Empty Then
                TxtColorb.Text = "-"
            End If
            If TxtProtb.Text.Trim = String.Empty Then
                TxtProtb.Text = "-"
            End If
            If TxtNombre.Text.Trim = String.Empty Then
                TxtNombre.Text = "-"
            End If
            If TxtMark.Text.Trim = String.Empty Then
                TxtMark.Text = "-"
            End If
            If TxtProve.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            If TxtCondi.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            If TxtColorc.Text.Trim = String.Empty Then
                TxtColorc.Text = "-"
            End If
            If TxtAltu.Text.Trim = String.Empty Then
                TxtAltu.Text = "-"
            End If
            If TxtDiam.Text.Trim = String.Empty Then
                TxtDiam.Text = "-"
            End If
            If TxtCate.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            ' TxtIndice is derived only after the placeholders are in place. With TxtNindi "1.60"
            ' and TxtVindi "42" it becomes "1.60 / 42". If either box holds the "-" placeholder,
            ' the whole index is "- / -".
            If TxtNindi.Text.Trim <> "-" And TxtVindi.Text.Trim <> "-" Then
                TxtIndice.Text = TxtNindi.Text.Trim & " / " & TxtVindi.Text.Trim
            Else
                TxtIndice.Text = "- / -"
            End If
            'INICIANDO LAS CONDICIONES DE PRESCRIPCIONES-------------------------------------------------
            If TxtEsflmi.Text.Trim = String.Empty Then
                TxtEsflmi.Text = "-"
            End If
            If TxtEsflma.Text.Trim = String.Empty Then
                TxtEsflma.Text = "-"
            End If
            If TxtEscylmi.Text.Trim = String.Empty Then
                TxtEscylmi.Text = "-"
            End If
            If TxtEscylma.Text.Trim = String.Empty Then
                TxtEscylma.Text = "-"
            End If
            If TxtCylmi.Text.Trim = String.Empty Then
                TxtCylmi.Text = "-"
            End If
            If TxtCylma.Text.Trim = String.Empty Then
                TxtCylma.Text = "-"
            End If
            If TxtAddlmi.Text.Trim = String.Empty Then
                TxtAddlmi.Text = "-"
            End If
            If TxtAddlma.Text.Trim = String.Empty Then
                TxtAddlma.Text = "-"
            End If
            If TxtTlmi.Text.Trim = String.Empty Then
                TxtTlmi.Text = "-"
            End If
            If TxtTlma.Text.Trim = String.Empty Then
                TxtTlma.Text = "-"
            End If
            If TxtPrisma.Text.Trim = String.Empty Then
                TxtPrisma.Text = "-"
            End If
            ' Days and quantity default to "0" instead of "-", because they are counts rather than
            ' descriptive text.
            If TxtDias.Text.Trim = String.Empty Then
                TxtDias.Text = "0"
            End If
            If TxtCanti.Text.Trim = String.Empty Then
                TxtCanti.Text = "0"
            End If
            ' The three amount boxes have no placeholder. They are required because Decimal.Parse
            ' reads them later, and an empty string would fail there.
            If TxtCosto.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            If TxtVenta.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            If TxtMini.Text.Trim = String.Empty Then
                Blanco()
                Exit Sub
            End If
            ' The buttons are disabled only after every check has passed. An early exit above
            ' leaves them enabled.
            BtnMody.Enabled = False
            BtnEli.Enabled = False

            Try
                Wikonex()
                textcondicion = String.Empty
                ' This is the first of three UPDATEs, all keyed on the trimmed TxtCode. Each one
                ' takes effect on its own, so a failure in the second or third leaves this product
                ' row already changed.
                textcondicion = "UPDATE dbo.tbdsProduLentes SET lencate=@cate,
                                                                lenprov=@prov,
                                                                lendise=@dise,
                                                                lensubdi=@subdi,
                                                                lentipo=@tipo,
                                                                lencondi=@condi,
                                                                lenmarkA=@marka,
                                                                lennombre=@nombre,
                                                                lenmater=@mater,
                                                                lenclase=@clase,
                                                                lencolorA=@colora,
                                                                lencolorB=@colorb,
                                                                lencolorC=@colorc,
                                                                lenprotA=@prota,
                                                                lenprotB=@protb,
                                                                lendias=@dias,
                                                                lenindi=@indi,
                                                                leninlim=@inlim,
                                                                lenindice=@indice,
                                                                lenaltu=@altu,
                                                                lenaltud=@altud,
                                                                lendiame=@diame
                                  WHERE lencode=@code"
                cmdcondi = Nothing
                cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
                ' The parameters are plain trimmed box texts, so an optional box stores "-" and a
                ' required one stores exactly what was typed.
                cmdcondi.Parameters.AddWithValue("@cate", TxtCate.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@prov", TxtProve.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@dise", TxtDise.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@subdi", TxtSubdi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@tipo", TxtTipo.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@condi", TxtCondi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@marka", TxtMark.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@nombre", TxtNombre.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@mater", TxtMater.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@clase", TxtClase.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@colora", TxtColora.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@colorb", TxtColorb.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@colorc", TxtColorc.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@prota", TxtProta.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@protb", TxtProtb.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@dias", TxtDias.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@indi", TxtNindi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@inlim", TxtVindi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@indice", TxtIndice.Text.Trim)
                ' @altu takes TxtValtu while @altud takes TxtAltu, and @indi and @inlim take
                ' TxtNindi and TxtVindi. Keep these pairings when editing either the SQL or the
                ' parameter list.
                cmdcondi.Parameters.AddWithValue("@altu", TxtValtu.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@altud", TxtAltu.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@diame", TxtDiam.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@code", TxtCode.Text.Trim)
                cmdcondi.ExecuteNonQuery()
                ' The ten limit fields are shared form fields. They are reset so a value from an
                ' earlier save cannot leak into this one.
                esflmi = String.Empty
                esflma = String.Empty
                esfcylmi = String.Empty
                esfcylma = String.Empty
                cylmi = String.Empty
                cylma = String.Empty
                addlmi = String.Empty
                addlma = String.Empty
                tlmi = String.Empty
                tlma = String.Empty
                signos = String.Empty
                ' Each prescription limit is stored twice: as the raw text and as a copy for the
                ' columns ending in "n". A leading "+" is dropped and up to the next six
                ' characters are kept, trimmed, so "+2.50" gives "2.50". Any other text is kept as
                ' typed, so "-1.25" stays "-1.25". Only a lone "-" placeholder becomes 0. The nine
                ' blocks below repeat this for the other limits.
                signos = Mid(TxtEsflmi.Text.Trim, 1, 1)
                If signos = "+" Then
                    esflmi = Trim(Mid(TxtEsflmi.Text.Trim, 2, 6))
                Else
                    esflmi = TxtEsflmi.Text.Trim
                    If esflmi.Trim = "-" Then
                        esflmi = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtEsflma.Text.Trim, 1, 1)
                If signos = "+" Then
                    esflma = Trim(Mid(TxtEsflma.Text.Trim, 2, 6))
                Else
                    esflma = TxtEsflma.Text.Trim
                    If esflma.Trim = "-" Then
                        esflma = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtEscylmi.Text.Trim, 1, 1)
                If signos = "+" Then
                    esfcylmi = Trim(Mid(TxtEscylmi.Text.Trim, 2, 6))
                Else
                    esfcylmi = TxtEscylmi.Text.Trim
                    If esfcylmi.Trim = "-" Then
                        esfcylmi = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtEscylma.Text.Trim, 1, 1)
                If signos = "+" Then
                    esfcylma = Trim(Mid(TxtEscylma.Text.Trim, 2, 6))
                Else
                    esfcylma = TxtEscylma.Text.Trim
                    If esfcylma.Trim = "-" Then
                        esfcylma = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtCylmi.Text.Trim, 1, 1)
                If signos = "+" Then
                    cylmi = Trim(Mid(TxtCylmi.Text.Trim, 2, 6))
                Else
                    cylmi = TxtCylmi.Text.Trim
                    If cylmi.Trim = "-" Then
                        cylmi = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtCylma.Text.Trim, 1, 1)
                If signos = "+" Then
                    cylma = Trim(Mid(TxtCylma.Text.Trim, 2, 6))
                Else
                    cylma = TxtCylma.Text.Trim
                    If cylma.Trim = "-" Then
                        cylma = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtAddlmi.Text.Trim, 1, 1)
                If signos = "+" Then
                    addlmi = Trim(Mid(TxtAddlmi.Text.Trim, 2, 6))
                Else
                    addlmi = TxtAddlmi.Text.Trim
                    If addlmi.Trim = "-" Then
                        addlmi = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtAddlma.Text.Trim, 1, 1)
                If signos = "+" Then
                    addlma = Trim(Mid(TxtAddlma.Text.Trim, 2, 6))
                Else
                    addlma = TxtAddlma.Text.Trim
                    If addlma.Trim = "-" Then
                        addlma = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtTlmi.Text.Trim, 1, 1)
                If signos = "+" Then
                    tlmi = Trim(Mid(TxtTlmi.Text.Trim, 2, 6))
                Else
                    tlmi = TxtTlmi.Text.Trim
                    If tlmi.Trim = "-" Then
                        tlmi = 0
                    End If
                End If
                signos = String.Empty
                signos = Mid(TxtTlma.Text.Trim, 1, 1)
                If signos = "+" Then
                    tlma = Trim(Mid(TxtTlma.Text.Trim, 2, 6))
                Else
                    tlma = TxtTlma.Text.Trim
                    If tlma.Trim = "-" Then
                        tlma = 0
                    End If
                End If
                ' Prism gets no sign handling. The "-" placeholder becomes 0, and anything else is
                ' stored as typed.
                If TxtPrisma.Text.Trim = "-" Then
                    prisma = 0
                Else
                    prisma = TxtPrisma.Text.Trim
                    If prisma.Trim = "-" Then
                        prisma = 0
                    End If
                End If

                textcondicion = String.Empty
                ' Each raw box goes into the column with the matching name. The sign-stripped copy
                ' goes into the same name with a trailing "n", for example medesflmi and
                ' medesflmin.
                textcondicion = "UPDATE dbo.tbdsProLenMed SET medesflmi=@esflmi,
                                                              medesflma=@esflma,
                                                              medesflmin=@esflmin,
                                                              medesflman=@esflman,
                                                              medesfcylmi=@esfcylmi,
                                                              medesfcylma=@esfcylma,
                                                              medesfcylmin=@esfcylmin,
                                                              medesfcylman=@esfcylman,
                                                              medcylmi=@cylmi,
                                                              medcylma=@cylma,
                                                              medcylmin=@cylmin,
                                                              medcylman=@cylman,
                                                              medaddlmi=@addlmi,
                                                              medaddlma=@addlma,
                                                              medaddlmin=@addlmin,
                                                              medaddlman=@addlman,
                                                              medtlmi=@tlmi,
                                                              medtlma=@tlma,
                                                              medtlmin=@tlmin,
                                                              medtlman=@tlman,
                                                              medpris=@pris,
                                                              medprisn=@prisn
                                 WHERE medcode=@code"
                cmdcondi = Nothing
                cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
                cmdcondi.Parameters.AddWithValue("@esflmi", TxtEsflmi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@esflma", TxtEsflma.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@esflmin", esflmi)
                cmdcondi.Parameters.AddWithValue("@esflman", esflma)
                cmdcondi.Parameters.AddWithValue("@esfcylmi", TxtEscylmi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@esfcylma", TxtEscylma.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@esfcylmin", esfcylmi)
                cmdcondi.Parameters.AddWithValue("@esfcylman", esfcylma)
                cmdcondi.Parameters.AddWithValue("@cylmi", TxtCylmi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@cylma", TxtCylma.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@cylmin", cylmi)
                cmdcondi.Parameters.AddWithValue("@cylman", cylma)
                cmdcondi.Parameters.AddWithValue("@addlmi", TxtAddlmi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@addlma", TxtAddlma.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@addlmin", addlmi)
                cmdcondi.Parameters.AddWithValue("@addlman", addlma)
                cmdcondi.Parameters.AddWithValue("@tlmi", TxtTlmi.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@tlma", TxtTlma.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@tlmin", tlmi)
                cmdcondi.Parameters.AddWithValue("@tlman", tlma)
                cmdcondi.Parameters.AddWithValue("@pris", TxtPrisma.Text.Trim)
                cmdcondi.Parameters.AddWithValue("@prisn", prisma)
                cmdcondi.Parameters.AddWithValue("@code", TxtCode.Text.Trim)
                cmdcondi.ExecuteNonQuery()
                'TERMINADO LAS CONDICIONES DE PRESCRIPCIONES--------------------------------------------------------
                'EMPEZANDO CONDICION DE VALORES
                colsiva = 0
                prlsiva = 0
                milsiva = 0
                ' Each amount is divided by porcevaliva, so the table holds values without tax.
                ' For example, with a divisor of 1.12, an entry of 112 is stored as 100.
                ' The comma is swapped for the current culture's decimal separator before
                ' Decimal.Parse, so it is always read as the decimal mark. A box holding only a separator
                ' cannot be parsed, and the save ends in the Catch message.
                colsiva = Normalizar(Decimal.Parse(TxtCosto.Text.Trim.Replace(",", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) / porcevaliva)
                ' Sale and minimum amounts go through the same parse, divide and Normalizar steps
                ' as the cost. Because the box filters allow only digits and one comma, the only
                ' text Decimal.Parse can reject here is a lone separator.
                prlsiva = Normalizar(Decimal.Parse(TxtVenta.Text.Trim.Replace(",", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) / porcevaliva)
                milsiva = Normalizar(Decimal.Parse(TxtMini.Text.Trim.Replace(",", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) / porcevaliva)
                ' The SQL parameters receive what Puntos returns for each amount, not the Decimal
                ' values themselves.
                sqlcoslen = Puntos(colsiva)
                sqlprelen = Puntos(prlsiva)
                sqlprelenmi = Puntos(milsiva)
                textcondicion = String.Empty
                textcondicion = "UPDATE dbo.tbdsProLenValo SET valcosto=@costo,
                                                               valprecio=@precio,
                                                               valmini=@mini,
                                                               valaux=@aux 
                                 WHERE valcode=@code"
                cmdcondi = Nothing
                cmdcondi = New SqlClient.SqlCommand(textcondicion, mainframe)
                cmdcondi.Parameters.AddWithValue("@costo", sqlcoslen)
                cmdcondi.Parameters.AddWithValue("@precio", sqlprelen)
                cmdcondi.Parameters.AddWithValue("@mini", sqlprelenmi)
                ' @aux receives the same value as @mini, so valaux always matches valmini after a
                ' modification.
                cmdcondi.Parameters.AddWithValue("@aux", sqlprelenmi)
                cmdcondi.Parameters.AddWithValue("@code", TxtCode.Text.Trim)
                cmdcondi.ExecuteNonQuery()
                ' Modificado runs only after all three UPDATEs succeed. On success the buttons
                ' stay disabled. On failure the Catch enables them again, so the user can correct
                ' the data and retry.
                Modificado()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
                BtnMody.Enabled = True
                BtnEli.Enabled = True
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Nuevo returns the form to its empty state: every data box is cleared, including TxtCode,
    ''' each combo is set to no selection (-1), the grid loses its data source and the first tab is
    ''' selected. Only BtnEli calls it after a delete, so a modified record stays on screen.
    ''' </summary>
    Private Sub Nuevo()
        TxtDise.Clear()
        TxtMater.Clear()
        TxtColora.Clear()
        TxtProta.Clear()
        TxtIndice.Clear()
        TxtIndi.Clear()
        TxtInlim.Clear()
        TxtTipo.Clear()
        TxtSubdi.Clear()
        TxtClase.Clear()
        TxtColorb.Clear()
        TxtProtb.Clear()
        TxtNombre.Clear()
        TxtMark.Clear()
        TxtProve.Clear()
        TxtCondi.Clear()
        TxtColorc.Clear()
        TxtAltu.Clear()
        TxtValtu.Clear()
        TxtDiam.Clear()
        TxtCode.Clear()
        TxtEsflmi.Clear()
        TxtEsflma.Clear()
        TxtEscylmi.Clear()
        TxtEscylma.Clear()
        TxtCylmi.Clear()
        TxtCylma.Clear()
        TxtAddlmi.Clear()
        TxtAddlma.Clear()
        TxtTlmi.Clear()
        TxtTlma.Clear()
        TxtDias.Clear()
        TxtPrisma.Clear()
        TxtCanti.Clear()
        TxtCosto.Clear()
        TxtVenta.Clear()
        TxtMini.Clear()
        ' Setting SelectedIndex to -1 leaves each combo with no item chosen instead of its first
        ' entry.
        CmbDise.SelectedIndex = -1
        CmbMater.SelectedIndex = -1
        CmbColA.SelectedIndex = -1
        CmbProA.SelectedIndex = -1
        CmbIndice.SelectedIndex = -1
        CmbTipo.SelectedIndex = -1
        CmbSubdise.SelectedIndex = -1
        CmbClase.SelectedIndex = -1
        CmbColB.SelectedIndex = -1
        CmbProB.SelectedIndex = -1
        CmbNombre.SelectedIndex = -1
        CmbMarca.SelectedIndex = -1
        CmbProve.SelectedIndex = -1
        CmbCon.SelectedIndex = -1
        CmbColC.SelectedIndex = -1
        CmbAltu.SelectedIndex = -1
        CmbAltus.SelectedIndex = -1
        CmbDiame.SelectedIndex = -1
        ' Setting the data source to Nothing detaches the grid from its data, so it shows no rows
        ' until it is bound again.
        DtgvTipos.DataSource = Nothing
        tablero.SelectTab(0)
    End Sub

End Class
