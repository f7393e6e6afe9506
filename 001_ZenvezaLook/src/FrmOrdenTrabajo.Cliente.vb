' Looks up a client by ID number in the database, fills the contact boxes, filters keystrokes in
' several text boxes, and turns far-vision prescriptions into near-vision ones. Eye values flow
' from the Rxf* text boxes through Transformar and OptVca_Click back into those same boxes, and
' Cargacercanos then copies them into the mp* fields. State is shared through form fields such as
' newesf, capvalesf, esflejosod, codipacy, nopacys and acrom, not through parameters or return
' values. Each query expects mdlConexion.Wikonex to open the shared mainframe connection before
' the command runs and Wikclose to close it afterwards.
Imports System.Data.SqlClient

Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites one eye's prescription with the cylinder sign flipped and writes it back into that
    ''' side's boxes. For example, sphere "+1.00", cylinder "+0.50" and axis "180°" become sphere
    ''' 1.50 with a "+" prefix, cylinder -0.50 and axis 90°.
    ''' </summary>
    Private Sub Transformar(ByVal lado As String, ByVal esfera As String, ByVal cylindro As String, ByVal eje As String)
        newesf = 0.0
        newcyl = 0.0
        neweje = 0.0

        ' A leading "+" is cut off before parsing. Decimal.Parse raises an exception on text it
        ' cannot read, and nothing in this method catches it.
        If Mid(esfera.Trim, 1, 1) = "+" Then
            esfera = Mid(esfera, 2, 5)
            newesf = Decimal.Parse(Puntos2(esfera.Trim))
        Else
            newesf = Decimal.Parse(Puntos2(esfera.Trim))
        End If

        If Mid(cylindro.Trim, 1, 1) = "+" Then
            cylindro = Mid(cylindro, 2, 5)
            newcyl = Decimal.Parse(Puntos2(cylindro.Trim))
        Else
            newcyl = Decimal.Parse(Puntos2(cylindro.Trim))
        End If

        'Suma de esferas y cylindros
        newesf += newcyl
        ' The new sphere is the sum of sphere and cylinder, and the cylinder keeps its size with
        ' the sign reversed. For example, -2.00 with +1.00 gives sphere -1.00 and cylinder -1.00.
        newcyl *= -1

        'Manejo de Ejes
        neweje = CDec(Len(eje.Trim))
        neweje = CDec(Mid(eje.Trim, 1, neweje - 1))

        ' Turns the axis by 90: 45 becomes 135, 180 becomes 90 and 90 becomes 0. Values above 180
        ' are not limited, so 200 becomes 110.
        If neweje < 90 Then
            neweje += 90
        ElseIf neweje > 90 Then
            neweje -= 90
        ElseIf neweje = 90 Then
            neweje = 0.0
        End If

        'Sumo los valores angulares para colocarlos en cada lado
        If lado.Trim = "DERECHO" Then
            'Escribiendo nuevos cambios
            If newesf > 0.0 Then
                ' A positive sphere gets an explicit "+", a zero sphere is written as "+0.00", and
                ' a negative sphere gets only the formatted value.
                RxfodEsf.Text = "+" + Puntos(Normalizar(newesf))
            ElseIf newesf < 0.0 Then
                RxfodEsf.Text = Puntos(Normalizar(newesf))
            ElseIf newesf = 0.0 Then
                RxfodEsf.Text = "+0.00"
            End If
            ' Only the boxes of the named side change. Any other lado value leaves the form as it
            ' was, although newesf, newcyl and neweje still hold the computed values.
            RxfodCyl.Text = Puntos(Normalizar(newcyl))
            RxfodEje.Text = neweje & "°"
        ElseIf lado.Trim = "IZQUIERDO" Then
            If newesf > 0.0 Then
                RxfoiEsf.Text = "+" + Puntos(Normalizar(newesf))
            ElseIf newesf < 0.0 Then
                RxfoiEsf.Text = Puntos(Normalizar(newesf))
            ElseIf newesf = 0.0 Then
                RxfoiEsf.Text = "+0.00"
            End If
            RxfoiCyl.Text = Puntos(Normalizar(newcyl))
            RxfoiEje.Text = neweje & "°"
        End If
    End Sub

    Private Sub Cargalejanosymulti()
        mpodesf = RxfodEsf.Text.Trim
        mpodcyl = RxfodCyl.Text.Trim
        mpodeje = RxfodEje.Text.Trim
        mpodav = RxfodAv.Text.Trim
        mpodavc = RxfodAvc.Text.Trim
        mpoiesf = RxfoiEsf.Text.Trim
        mpoicyl = RxfoiCyl.Text.Trim
        mpoieje = RxfoiEje.Text.Trim
        mpoiav = RxfoiAv.Text.Trim
        mpoiavc = RxfoiAvc.Text.Trim
        mpadd = RxfAdd.Text.Trim

        mpodvalp = RxfodValp.Text.Trim
        mpodejep = RxfodEjep.Text.Trim
        mpodbasep = RxfodBasep.Text.Trim
        mpoivalp = RxfoiValp.Text.Trim
        mpoiejep = RxfoiEjep.Text.Trim
        mpoibasep = RxfoiBasep.Text.Trim

        ' Differs from Cargacercanos only in the two recommendation boxes it reads: TxtLenrecder
        ' and TxtLenrecizq here, the boxes ending in "c" there.
        recomlender = TxtLenrecder.Text.Trim
        recomlenizq = TxtLenrecizq.Text.Trim
    End Sub

    ''' <summary>
    ''' Converts both eyes to near vision by adding the shared addition (RxfAdd) to each sphere,
    ''' after flipping any plus cylinder with Transformar. It then snapshots the boxes and opens the
    ''' near-vision options.
    ''' </summary>
    Private Sub OptVca_Click(sender As Object, e As EventArgs) Handles OptVca.Click
        ' The near values are worked out only while the near-vision box is checked and the
        ' recommendation label is empty, "-", near, or far and near.
        If OptVca.Checked = True And (LblTipvis.Text.Trim = "Rec.: Visión Cercana" Or LblTipvis.Text.Trim = "Rec.: Lejana y Cercana" Or LblTipvis.Text.Trim = "Rec.: -" Or LblTipvis.Text.Trim = String.Empty) Then
            ' When the label reads "Lejana y Cercana" and OptVla is unchecked, tipmedi keeps
            ' whatever value it already had.
            If LblTipvis.Text.Trim Is String.Empty Or LblTipvis.Text.Trim = "Rec.: -" Or LblTipvis.Text.Trim = "Rec.: Visión Cercana" Then
                tipmedi = "Visión Cercana"
            End If

            ' Having both boxes checked takes precedence over the near-only value set just above.
            If OptVca.Checked = True And OptVla.Checked = True Then
                tipmedi = "Lejana y Cercana"
            End If

            capmedesf = String.Empty
            capmedadd = String.Empty
            capsigesf = String.Empty
            capsigadd = String.Empty
            newsigmed = String.Empty
            newmed = String.Empty

            capvalesf = 0.0
            capvaladd = 0.0
            newvalo = 0.0

            ' Runs first so that the sphere read below already contains the flipped cylinder.
            If Mid(RxfodCyl.Text.Trim, 1, 1) = "+" Then
                Transformar("DERECHO", RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, RxfodEje.Text.Trim)
            End If

            If Mid(RxfoiCyl.Text.Trim, 1, 1) = "+" Then
                Transformar("IZQUIERDO", RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, RxfoiEje.Text.Trim)
            End If

            ' The far spheres are kept so that unchecking the box puts them back.
            esflejosod = RxfodEsf.Text
            esflejosoi = RxfoiEsf.Text

            'Ojo derecho
            capvalesf = Decimal.Parse(Puntos2(RxfodEsf.Text.Trim))
            capvaladd = Decimal.Parse(Puntos2(RxfAdd.Text.Trim))

            capvalesf += capvaladd
            If capvalesf > 0.0 Then
                capsigesf = "+" + Puntos(Normalizar(CStr(capvalesf)))
            Else
                capsigesf = Puntos(Normalizar(CStr(capvalesf)))
            End If

            ' The sphere box now holds the near value until the box is unchecked.
            RxfodEsf.Text = capsigesf

            'Ojo izquierdo
            capvalesf = Decimal.Parse(Puntos2(RxfoiEsf.Text.Trim))
            capvaladd = Decimal.Parse(Puntos2(RxfAdd.Text.Trim))

            capvalesf += capvaladd
            If capvalesf > 0.0 Then
                capsigesf = "+" + Puntos(Normalizar(CStr(capvalesf)))
            Else
                capsigesf = Puntos(Normalizar(CStr(capvalesf)))
            End If
            RxfoiEsf.Text = capsigesf


            ' Runs after both near spheres are written, so mpodesf and mpoiesf capture the near
            ' values.
            Cargacercanos()

            GroupBox7.Enabled = True
            Label22.Enabled = True
            OptArmN.Enabled = True
            OptArmS.Enabled = True
            GroupBox8.Enabled = False
            GroupBox10.Enabled = True
        Else
            ' This branch also runs when the box is checked but the label shows another
            ' recommendation. esflejosod is cleared on every pass here, so a later uncheck then
            ' restores nothing. esflejosoi is not cleared, but restoring depends only on
            ' esflejosod.
            If OptVca.Checked = False And esflejosod <> String.Empty Then
                RxfodEsf.Text = esflejosod
                RxfoiEsf.Text = esflejosoi
            End If
            esflejosod = String.Empty
        End If
    End Sub

    Private Sub Cargacercanos()
        mpodesf = RxfodEsf.Text.Trim
        mpodcyl = RxfodCyl.Text.Trim
        mpodeje = RxfodEje.Text.Trim
        mpodav = RxfodAv.Text.Trim
        mpodavc = RxfodAvc.Text.Trim
        mpoiesf = RxfoiEsf.Text.Trim
        mpoicyl = RxfoiCyl.Text.Trim
        mpoieje = RxfoiEje.Text.Trim
        mpoiav = RxfoiAv.Text.Trim
        mpoiavc = RxfoiAvc.Text.Trim
        mpadd = RxfAdd.Text.Trim

        mpodvalp = RxfodValp.Text.Trim
        mpodejep = RxfodEjep.Text.Trim
        mpodbasep = RxfodBasep.Text.Trim
        mpoivalp = RxfoiValp.Text.Trim
        mpoiejep = RxfoiEjep.Text.Trim
        mpoibasep = RxfoiBasep.Text.Trim

        recomlender = TxtLenrecderc.Text.Trim
        recomlenizq = TxtLenrecizqc.Text.Trim
    End Sub

    ''' <summary>
    ''' Uppercases the key and accepts only letters, digits, backspace (Chr(8)) and Enter (Chr(13)).
    ''' Any other key calls Numeros and is blanked.
    ''' </summary>
    Private Sub TxtCedula_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCedula.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim IsWrite As Int32
        IsWrite = InStr(1, "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789" & Chr(8) & Chr(13), e.KeyChar)

        If IsWrite = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            ' Valicliente runs before TxtPaciente is cleared, so its order branch still sees the
            ' earlier patient text.
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                GroupBox3.Enabled = False
                Call Valicliente()
                TxtPaciente.Clear()
                TxtCliente.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Looks up the client automatically only while TxtCelu is empty and the ID reaches exactly ten
    ''' characters. Once a lookup fills TxtCelu (for example with "-"), later edits no longer
    ''' trigger it. Pressing Enter still does, so a ten-character ID can be looked up twice.
    ''' </summary>
    Private Sub TxtCedula_TextChanged(sender As Object, e As EventArgs) Handles TxtCedula.TextChanged
        If TxtCelu.Text.Trim Is String.Empty Then
            GroupBox3.Enabled = True
            If Len(TxtCedula.Text.Trim) = 10 Then
                Call Valicliente()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of three cases: the consumer ID "9999999999", an order with no patient text, or
    ''' anything else, which only disables GroupBox7.
    ''' </summary>
    Private Sub Valicliente()
        If TxtCedula.Text.Trim = "9999999999" Then
            Try
                Call mdlConexion.Wikonex()
                textconfinal = String.Empty
                ' The result of Read is not checked. If no row exists, Item raises an exception,
                ' which the Catch shows in a message box.
                textconfinal = "SELECT pctcod FROM dbo.tbdsPacientes WHERE pctced='9999999999'"
                cmdconfinal = Nothing
                cmdconfinal = New SqlCommand(textconfinal, mainframe)
                lectorconfinal = cmdconfinal.ExecuteReader

                lectorconfinal.Read()
                codipacy = lectorconfinal.Item("pctcod")
                lectorconfinal.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call mdlConexion.Wikclose()
            Finally
                ' mainframe is a connection, not DBNull, so Wikclose runs here on every path, and
                ' on failure it runs after the Catch has already called it.
                If Not IsDBNull(mainframe) Then
                    Call mdlConexion.Wikclose()
                End If
            End Try
            ' GroupBox7 is disabled here and enabled again further down this branch, so it ends up
            ' enabled.
            GroupBox7.Enabled = False
            TxtCliente.Text = "CONSUMIDOR FINAL"
            TxtCliente.ReadOnly = True
            TxtPaciente.ReadOnly = True
            nopacys = 1
            OptVenta.Checked = True
            acrom = "VDT"
            Label65.Visible = True
            TxtCliente.Visible = True

            ' Placeholder contact data for the consumer ID; only the city comes from Localcity.
            TxtDire.Text = "-"
            TxtTelef.Text = "-"
            TxtCelu.Text = "-"
            TxtCity.Text = Localcity()
            TxtLutraba.Text = "-"
            TxtOcupa.Text = "-"
            TxtProfe.Text = "-"

            PictureBox4.Visible = False
            Label4.Visible = False
            TxtFecnac.Visible = False

            PictureBox5.Visible = False
            Label5.Visible = False
            TxtEdad.Visible = False

            GroupBox7.Enabled = True
            GroupBox8.Enabled = True
            GroupBox10.Enabled = True

            BtnProductos.Enabled = True

            Label22.Enabled = False
            OptArmN.Enabled = False
            OptArmS.Enabled = False
            Exit Sub
        ElseIf OptOrden.Checked = True And TxtPaciente.Text.Trim Is String.Empty Then
            TxtCliente.Visible = True
            Label65.Visible = True

            PictureBox4.Visible = False
            Label4.Visible = False
            TxtFecnac.Visible = False

            PictureBox5.Visible = False
            Label5.Visible = False
            TxtEdad.Visible = False

            GroupBox7.Enabled = True
            GroupBox8.Enabled = True
            GroupBox10.Enabled = True

            BtnProductos.Enabled = True

            Label22.Enabled = False
            OptArmN.Enabled = False
            OptArmS.Enabled = False

            OptVenta.Checked = True
            acrom = "VDT"
            nopacys = 1

            Try
                Call mdlConexion.Wikonex()
                textpaciente = String.Empty
                ' The ID goes in as a parameter. When several rows match, the last row read wins.
                ' A DBNull column assigned to Text raises an exception, which the Catch below
                ' handles.
                textpaciente = "SELECT * FROM dbo.tbdsPacientes WHERE pctced=@pctced"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@pctced", TxtCedula.Text.Trim)
                TxtCliente.Clear()
                lectorpaciente = cmdpaciente.ExecuteReader
                While lectorpaciente.Read
                    TxtCliente.Text = lectorpaciente.Item("pctalia")
                    TxtDire.Text = lectorpaciente.Item("pctdir")
                    TxtCity.Text = lectorpaciente.Item("pctciu")
                    TxtTelef.Text = lectorpaciente.Item("pcttela")
                    TxtCelu.Text = lectorpaciente.Item("pcttelc")
                    codipacy = lectorpaciente.Item("pctcod")
                End While
                lectorpaciente.Close()
                ' When no patient matches, codipacy falls back to the text in TxtUsuario.
                If TxtCliente.Text.Trim Is String.Empty Then
                    codipacy = TxtUsuario.Text.Trim
                    nopacys = 1
                    TxtCliente.Focus()
                End If

                ' The same ID is looked up in tbdsClientes. Any match there overwrites the patient
                ' values and sets codipacy to TxtUsuario, so a client record replaces the patient
                ' code.
                textpaciente = String.Empty
                textpaciente = "SELECT * FROM dbo.tbdsClientes WHERE vtaced=@vtaced"
                cmdpaciente = Nothing
                cmdpaciente = New SqlCommand(textpaciente, mainframe)
                cmdpaciente.Parameters.AddWithValue("@vtaced", TxtCedula.Text.Trim)
                lectorpaciente = cmdpaciente.ExecuteReader
                While lectorpaciente.Read
                    TxtCliente.Text = lectorpaciente.Item("vtacli")
                    TxtDire.Text = lectorpaciente.Item("vtadir")
                    TxtCity.Text = lectorpaciente.Item("vtacity")
                    TxtTelef.Text = lectorpaciente.Item("vtafonoa")
                    TxtCelu.Text = lectorpaciente.Item("vtafonob")
                    codipacy = TxtUsuario.Text.Trim
                End While
                lectorpaciente.Close()
                ' TxtCliente is not cleared between the two queries, so it is empty here only when
                ' neither table matched.
                If TxtCliente.Text.Trim Is String.Empty Then
                    codipacy = TxtUsuario.Text.Trim
                    nopacys = 1
                    TxtCliente.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Call mdlConexion.Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Call mdlConexion.Wikclose()
                End If
            End Try
        Else
            GroupBox7.Enabled = False
        End If
        TxtCliente.Focus()
    End Sub

    ''' <summary>
    ''' Uppercases the input, and Enter moves focus to the address box without inserting a
    ''' character.
    ''' </summary>
    Private Sub TxtCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCliente.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtDire.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as TxtCliente, with Enter moving to the city box.
    ''' </summary>
    Private Sub TxtDire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDire.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCity.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter is suppressed, but focus stays in the city box.
    ''' </summary>
    Private Sub TxtCity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCity.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Accepts digits only. On Enter, non-empty text is reformatted by Telefono using the city, and
    ''' focus moves to the cell phone box.
    ''' </summary>
    Private Sub TxtTelef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTelef.KeyPress
        Dim IsWrite As Int32
        IsWrite = InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar)
        If IsWrite = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If TxtTelef.Text <> String.Empty Then
                    TxtTelef.Text = Telefono(TxtTelef.Text, TxtCity.Text)
                End If
                TxtCelu.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the landline box, with Enter moving focus to TxtOptica.
    ''' </summary>
    Private Sub TxtCelu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCelu.KeyPress
        Dim IsWrite As Int32
        IsWrite = InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar)
        If IsWrite = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If TxtCelu.Text <> String.Empty Then
                    TxtCelu.Text = Telefono(TxtCelu.Text, TxtCity.Text)
                End If
                TxtOptica.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For cells in "Column1", paints the normal cell first and then draws an icon 3 pixels in from
    ''' the top-left corner.
    ''' </summary>
    Private Sub DtgvProductos_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DtgvProductos.CellPainting
        If e.ColumnIndex >= 0 AndAlso DtgvProductos.Columns(e.ColumnIndex).Name = "Column1" AndAlso e.RowIndex >= 0 Then
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)

            ' A new Icon is built from iconosi and disposed on each paint of each cell.
            Dim icono As New Icon(iconosi)

            e.Graphics.DrawIcon(icono, e.CellBounds.Left + 3, e.CellBounds.Top + 3)
            ' Resizes the row to the icon height plus 10 and the column to the icon width plus 20.
            DtgvProductos.Rows(e.RowIndex).Height = icono.Height + 10
            DtgvProductos.Columns(e.ColumnIndex).Width = icono.Width + 20
            icono.Dispose()

            ' Marks the event handled so the grid does not repaint the cell over the icon.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole quantity on focus or click, so typing replaces it.
    ''' </summary>
    Private Sub TxtCanti_GotFocus(sender As Object, e As EventArgs) Handles TxtCanti.GotFocus, TxtCanti.Click
        TxtCanti.SelectionStart = 0
        TxtCanti.SelectionLength = TxtCanti.TextLength
    End Sub

    ''' <summary>
    ''' Accepts digits, backspace and Enter only. Enter moves focus to the product box.
    ''' </summary>
    Private Sub TxtCanti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCanti.KeyPress
        Dim IsWrite As Int32
        IsWrite = InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar)
        If IsWrite = 0 Then
            Call Numeros()
            e.KeyChar = ""
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                TxtProducto.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing the box puts back "0", selected, so the next digit replaces it. Setting Text raises
    ''' TextChanged again, but the text is no longer empty, so it does not repeat.
    ''' </summary>
    Private Sub TxtCanti_TextChanged(sender As Object, e As EventArgs) Handles TxtCanti.TextChanged
        If TxtCanti.Text.Trim Is String.Empty Then
            TxtCanti.Text = "0"
            TxtCanti.SelectionStart = 0
            TxtCanti.SelectionLength = TxtCanti.TextLength
            TxtCanti.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Selects all product text on focus so the next search replaces it.
    ''' </summary>
    Private Sub TxtProducto_GotFocus(sender As Object, e As EventArgs) Handles TxtProducto.GotFocus
        TxtProducto.SelectionStart = 0
        TxtProducto.SelectionLength = TxtProducto.TextLength
    End Sub
End Class
