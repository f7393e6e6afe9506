Imports System.Data.SqlClient
Partial Public Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    Private Sub BtnLenteDer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLenteDer.Click

        ' A plus-cylinder prescription is rewritten into minus-cylinder form in the right-eye
        ' boxes first, so Buscarlente and the later steps read the transposed values rather than
        ' what the user typed.
        If Mid(RxfodCyl.Text.Trim, 1, 1) = "+" Then
            Transformar("DERECHO", RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, RxfodEje.Text.Trim)
        End If
        Nuevo()
        ' Llenarmedidas only queries when alternativa is 0, so this resets it and enables the grid
        ' filter.
        alternativa = 0
        BtnLenteDer.Enabled = False
        BtnSelDer.Enabled = False
        BtnNolender.Enabled = False
        BtnSalir.Enabled = True
        TxtLenderN.Clear()
        TxtProt1der.Clear()
        TxtProt2der.Clear()
        TxtAdider.Clear()
        TxtLenIzqN.Clear()
        TxtLenderN.Visible = True
        TxtLender.Visible = False
        GroupBox2.Enabled = True
        ' Cargarlunas adds the @tipoluna parameter only when lenterecomen is 1 or 2, so this must
        ' be set before it is called.
        lenterecomen = 1

        ' The design list depends on the prescription type and the contact-lens option. Near or
        ' far vision gives single-vision lenses. Multifocal or "Lejana y Cercana" gives bifocal
        ' and progressive. With the contact-lens option checked, both cases are replaced by "L.
        ' CONTACTO".
        If (tipmedi.Trim = "Visión Cercana" Or tipmedi.Trim = "Visión Lejana") And OptLconta.Checked = False Then
            CmbDise.Items.Clear()
            CmbDise.Items.Add("MONOFOCALES")
        ElseIf (tipmedi.Trim = "Multifocal" Or tipmedi.Trim = "Lejana y Cercana") And OptLconta.Checked = False Then
            CmbDise.Items.Clear()
            CmbDise.Items.Add("BIFOCALES")
            CmbDise.Items.Add("PROGRESIVOS")
        End If


        If (tipmedi.Trim = "Visión Cercana" Or tipmedi.Trim = "Visión Lejana") And OptLconta.Checked = True Then
            CmbDise.Items.Clear()
            CmbDise.Items.Add("L. CONTACTO")
        ElseIf (tipmedi.Trim = "Multifocal" Or tipmedi.Trim = "Lejana y Cercana") And OptLconta.Checked = True Then
            CmbDise.Items.Clear()
            CmbDise.Items.Add("L. CONTACTO")
        End If

        ' Near and far vision search with "-" as the addition. Multifocal passes the real
        ' addition. "Lejana y Cercana" makes no search call here.
        If tipmedi.Trim = "Visión Lejana" Or tipmedi.Trim = "Visión Cercana" Then
            Buscarlente(RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, "-")
        ElseIf tipmedi.Trim = "Multifocal" Then
            Buscarlente(RxfodEsf.Text.Trim, RxfodCyl.Text.Trim, RxfAdd.Text.Trim)
        End If

        ' A dash is sent as prism "0". Otherwise the trimmed prism text is passed through as it
        ' stands.
        If RxfodValp.Text.Trim = "-" Or RxfodValp.Text.Trim Is String.Empty Then
            mediprisma = "0"
        Else
            mediprisma = RxfodValp.Text.Trim

        End If

        Cargarlunas()

        ' For any type other than Multifocal, selecting index 0 moves the combo from no selection
        ' to its first item. That raises CmbDise_SelectedIndexChanged, which fills the material
        ' and colour lists and runs the search. Multifocal leaves the choice between bifocal and
        ' progressive to the user.
        If tipmedi.Trim <> "Multifocal" Then CmbDise.SelectedIndex = 0
        Cargacombos()
        ' These corridor sizes are loaded after Cargacombos, so they are what CmbAltu offers.
        With Me.CmbAltu.Items
            .Clear()
            .Add("CORREDOR PEQ.")
            .Add("CORREDOR MED.")
            .Add("CORREDOR GRA.")
        End With

    End Sub

    ''' <summary>
    ''' Transposes a plus-cylinder prescription and writes the result to the right or left eye
    ''' boxes. The new sphere is sphere plus cylinder, the cylinder's sign is flipped, and the axis
    ''' is turned by 90 degrees. Example: sphere "+1.00", cylinder "+0.50", axis "30°" gives sphere
    ''' 1.50, shown with a "+", cylinder -0.50, and axis 120°.
    ''' </summary>
    Private Sub Transformar(ByVal lado As String, ByVal esfera As String, ByVal cylindro As String, ByVal eje As String)
        newesf = 0
        newcyl = 0
        neweje = 0

        ' A leading "+" is cut off with Mid, keeping up to five characters, before the text goes
        ' through Puntos2 and Decimal.Parse. A minus sign is left in place.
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

        newesf += newcyl
        newcyl *= -1
        ' The axis text is assumed to end in one unit character, the degree sign, which is dropped
        ' by keeping all but the last character. An empty axis would give a negative length to
        ' Mid.
        neweje = Len(eje.Trim)
        neweje = Mid(eje.Trim, 1, neweje - 1)

        ' Rotating the axis by 90 keeps it within 0 to 180. For example, 30 becomes 120, 150
        ' becomes 60, and exactly 90 becomes 0.
        If neweje < 90 Then
            neweje += 90
        ElseIf neweje > 90 Then
            neweje -= 90
        ElseIf neweje = 90 Then
            neweje = 0

        End If

        If lado.Trim = "DERECHO" Then

            ' Positive spheres get an explicit "+". Zero is written as "+0.00". Negative values
            ' already carry their sign from Puntos.
            If newesf > 0 Then
                RxfodEsf.Text = "+" & Puntos(Normalizar(newesf))

            ElseIf newesf < 0 Then
                RxfodEsf.Text = Puntos(Normalizar(newesf))

            ElseIf newesf = 0 Then
                RxfodEsf.Text = "+0.00"

            End If

            RxfodCyl.Text = Puntos(Normalizar(newcyl))
            RxfodEje.Text = neweje & "°"

        ElseIf lado.Trim = "IZQUIERDO" Then

            If newesf > 0 Then
                RxfoiEsf.Text = "+" & Puntos(Normalizar(newesf))

            ElseIf newesf < 0 Then
                RxfoiEsf.Text = Puntos(Normalizar(newesf))

            ElseIf newesf = 0 Then
                RxfoiEsf.Text = "+0.00"

            End If

            RxfoiCyl.Text = Puntos(Normalizar(newcyl))
            RxfoiEje.Text = neweje & "°"

        End If

    End Sub

    ''' <summary>
    ''' Runs the stored procedure with the seller, sphere, cylinder, addition and prism values.
    ''' Type, size and condition parameters are added according to the prescription type and the
    ''' contact-lens option. It then refills the tbdsVentaLente table in the dataset, so the form
    ''' sees what the procedure left there.
    ''' </summary>
    Private Sub Cargarlunas()
        Dim esferadeci As Integer = 0

        Try
            Wikonex()
            medcmd = Nothing
            medcmd = New SqlCommand("sp_findlunassss", mainframe) With {.CommandType = CommandType.StoredProcedure}

            With medcmd.Parameters
                .AddWithValue("@vendedor", TxtUsrp.Text.Trim)
                .AddWithValue("@valoresf", medesfera.Trim)
                .AddWithValue("@valorcyl", medcylindro.Trim)
                .AddWithValue("@valoradd", mediadd.Trim)
                .AddWithValue("@valorprisma", mediprisma.Trim)

                ' For spectacle lenses, every prescription type sends its own name, the stored
                ' size, and condition "0". The branches differ only in the tipmedi value they
                ' test.
                If (lenterecomen = 1 Or lenterecomen = 2) And tipmedi.Trim = "Visión Cercana" And OptLconta.Checked = False Then
                    .AddWithValue("@tipoluna", tipmedi.Trim)
                    .AddWithValue("@valortalla", medtalla.Trim)
                    .AddWithValue("@valorcondi", "0")
                ElseIf (lenterecomen = 1 Or lenterecomen = 2) And tipmedi.Trim = "Visión Lejana" And OptLconta.Checked = False Then
                    .AddWithValue("@tipoluna", tipmedi.Trim)
                    .AddWithValue("@valortalla", medtalla.Trim)
                    .AddWithValue("@valorcondi", "0")
                End If

                If (lenterecomen = 1 Or lenterecomen = 2) And tipmedi.Trim = "Multifocal" And OptLconta.Checked = False Then
                    .AddWithValue("@tipoluna", tipmedi.Trim)
                    .AddWithValue("@valortalla", medtalla.Trim)
                    .AddWithValue("@valorcondi", "0")
                End If

                ' With the contact-lens option checked, the type is sent as "L.Contacto". Size and
                ' condition are added further down, from the cylinder, addition and sphere.
                If (lenterecomen = 1 Or lenterecomen = 2) And tipmedi.Trim = "Visión Cercana" And OptLconta.Checked = True Then
                    .AddWithValue("@tipoluna", "L.Contacto")
                ElseIf (lenterecomen = 1 Or lenterecomen = 2) And tipmedi.Trim = "Visión Lejana" And OptLconta.Checked = True Then
                    .AddWithValue("@tipoluna", "L.Contacto")
                End If

                If (lenterecomen = 1 Or lenterecomen = 2) And tipmedi.Trim = "Multifocal" And OptLconta.Checked = True Then
                    .AddWithValue("@tipoluna", "L.Contacto")
                End If

                If medcylindro.Trim = "0.00" And mediadd.Trim = "0.00" And OptLconta.Checked = True Then

                    ' The condition comes from the last two digits of the sphere. Quarter steps
                    ' such as "-2.25" or "-2.75" send condition "0". Whole and half steps such as
                    ' "-2.00" or "-2.50" send condition "1". Any other ending adds neither
                    ' parameter.
                    esferadeci = Integer.Parse(Microsoft.VisualBasic.Right(medesfera.Trim, 2))

                    If esferadeci = 25 Or esferadeci = 75 Then
                        .AddWithValue("@valorcondi", "0")
                        .AddWithValue("@valortalla", "0")
                    ElseIf esferadeci = 0 Or esferadeci = 50 Then
                        .AddWithValue("@valorcondi", "1")
                        .AddWithValue("@valortalla", "0")
                    End If

                ElseIf medcylindro.Trim <> "0.00" And mediadd.Trim = "0.00" And OptLconta.Checked = True Then

                    ' Only these cylinders, from -0.75 to -5.75 in steps of 0.50, are searched for
                    ' contact lenses.
                    If medcylindro.Trim = "-0.75" Or medcylindro.Trim = "-1.25" Or medcylindro.Trim = "-1.75" Or medcylindro.Trim = "-2.25" Or medcylindro.Trim = "-2.75" Or medcylindro.Trim = "-3.25" Or medcylindro.Trim = "-3.75" Or
                        medcylindro.Trim = "-4.25" Or medcylindro.Trim = "-4.75" Or medcylindro.Trim = "-5.25" Or medcylindro.Trim = "-5.75" Then

                        esferadeci = Integer.Parse(Microsoft.VisualBasic.Right(medesfera.Trim, 2))

                        If esferadeci = 25 Or esferadeci = 75 Then
                            .AddWithValue("@valorcondi", "0")
                            .AddWithValue("@valortalla", "0")
                        ElseIf esferadeci = 0 Or esferadeci = 50 Then
                            .AddWithValue("@valorcondi", "1")
                            .AddWithValue("@valortalla", "0")
                        End If
                    Else
                        ' Any other cylinder shows Rangolconta and disables the filter panel. It
                        ' then returns before the procedure runs. The Finally block still closes
                        ' the connection.
                        Rangolconta()
                        GroupBox2.Enabled = False
                        Return
                    End If

                ElseIf medcylindro.Trim = "0.00" And mediadd.Trim <> "0.00" And OptLconta.Checked = True Then

                    esferadeci = Integer.Parse(Microsoft.VisualBasic.Right(medesfera.Trim, 2))
                    If esferadeci = 25 Or esferadeci = 75 Then
                        .AddWithValue("@valorcondi", "0")
                        .AddWithValue("@valortalla", "0")
                    ElseIf esferadeci = 0 Or esferadeci = 50 Then
                        .AddWithValue("@valorcondi", "1")
                        .AddWithValue("@valortalla", "0")
                    End If

                ElseIf medcylindro.Trim <> "0.00" And mediadd.Trim <> "0.00" And OptLconta.Checked = True Then

                    esferadeci = Integer.Parse(Microsoft.VisualBasic.Right(medesfera.Trim, 2))

                    If esferadeci = 25 Or esferadeci = 75 Then
                        .AddWithValue("@valorcondi", "0")
                        .AddWithValue("@valortalla", "0")
                    ElseIf esferadeci = 0 Or esferadeci = 50 Then
                        .AddWithValue("@valorcondi", "1")
                        .AddWithValue("@valortalla", "0")
                    End If

                End If

            End With


            ' The procedure is run for its side effects only. Its result is read through the table
            ' adapter refill on the next line.
            medcmd.ExecuteNonQuery()
            Me.TbdsVentaLenteTableAdapter.Fill(Me.SyvonoDataSet.tbdsVentaLente)

            medcmd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the lens grid from tbdsVentaLente using the WHERE text in TxtBuscar, limited to the
    ''' current seller.
    ''' </summary>
    Private Sub Llenarmedidas()
        If alternativa = 0 Then
            Try
                Wikonex()
                DtgvTipos.DataSource = Nothing
                textlentes = String.Empty

                textlentes = "SELECT * FROM dbo.tbdsVentaLente WHERE " & TxtBuscar.Text.Trim & " And lenvende=@vendedor"

                nomprodadp = Nothing
                nomprodadp = New SqlDataAdapter(textlentes, mainframe)
                nomprodadp.SelectCommand.Parameters.AddWithValue("@vendedor", TxtUsrp.Text.Trim)
                ' Each filter box holds a condition text, such as "lendise=@Ftextdise", and its
                ' Tag holds the value. A parameter named "@" plus the box name is added only for
                ' boxes with text, which matches the placeholders those conditions use. For
                ' example, Tag "PROGRESIVOS" binds to @Ftextdise.
                For Each filtro As TextBox In {Ftextdise, Ftextmater, Ftextcolora, Ftextprota, Ftextindice, Ftextsubdise, Ftextclase, Ftextcolorb, Ftextprotb, Ftextprove, Ftexttipo, Ftextcolorc, Ftextcondi, Ftextmarca, Ftextnombre, Ftextaltu, Ftextaltus, Ftextdiame}
                    If filtro.Text.Trim <> String.Empty Then nomprodadp.SelectCommand.Parameters.AddWithValue("@" & filtro.Name, filtro.Tag)
                Next
                nomprodtable = New DataTable
                nomprodadp.Fill(nomprodtable)


                DtgvTipos.DataSource = nomprodtable

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then Wikclose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' An empty selection, for example right after the item list is cleared, does nothing.
    ''' </summary>
    Private Sub CmbDise_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDise.SelectedIndexChanged
        If CmbDise.Text.Trim <> String.Empty Then
            Ftextdise.Clear()

            ' The material and colour lists are reloaded for the new design before the design
            ' filter is set and the search runs.
            Grilla()

            ' The value goes in the Tag and the condition text in the box. Llenarmedidas reads
            ' them in this form when it binds parameters.
            Ftextdise.Tag = CmbDise.Text.Trim
            Ftextdise.Text = "lendise=@Ftextdise"

            Buscando()
        End If
    End Sub
    ''' <summary>
    ''' Refills the material and colour combos with the distinct values from tbdsVentaLente.
    ''' </summary>
    Private Sub Grilla()
        Try
            Wikonex()
            textparametro = String.Empty
            CmbMater.Items.Clear()

            ' With no recommended material, the materials offered are those of the selected
            ' design. With one, the list is narrowed to that material alone, if present. The
            ' material query does not filter by seller.
            If recmater.Trim Is String.Empty Then

                textparametro = "SELECT DISTINCT lenmater FROM dbo.tbdsVentaLente WHERE lendise=@valor ORDER BY lenmater"

            Else

                textparametro = "SELECT DISTINCT lenmater FROM dbo.tbdsVentaLente WHERE lenmater=@valor ORDER BY lenmater"

            End If
            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            If recmater.Trim Is String.Empty Then
                cmdparam.Parameters.AddWithValue("@valor", CmbDise.Text.Trim)
            Else
                cmdparam.Parameters.AddWithValue("@valor", recmater.Trim)
            End If

            lectorparam = cmdparam.ExecuteReader

            Do While lectorparam.Read
                CmbMater.Items.Add(lectorparam("lenmater"))
            Loop
            lectorparam.Close()

            textparametro = String.Empty
            CmbColA.Items.Clear()

            ' Colours follow the same rule with reccolor, but also limited to the current seller.
            If reccolor.Trim Is String.Empty Then

                textparametro = "SELECT DISTINCT lencolorA FROM dbo.tbdsVentaLente WHERE lendise=@valor AND (lenvende=@vendedor) ORDER BY lencolorA"

            Else

                textparametro = "SELECT DISTINCT lencolorA FROM dbo.tbdsVentaLente WHERE lencolorA=@valor AND (lenvende=@vendedor) ORDER BY lencolorA"

            End If

            cmdparam = Nothing
            cmdparam = New SqlCommand(textparametro, mainframe)
            If reccolor.Trim Is String.Empty Then
                cmdparam.Parameters.AddWithValue("@valor", CmbDise.Text.Trim)
            Else
                cmdparam.Parameters.AddWithValue("@valor", reccolor.Trim)
            End If
            cmdparam.Parameters.AddWithValue("@vendedor", TxtUsrp.Text.Trim)

            lectorparam = cmdparam.ExecuteReader

            Do While lectorparam.Read
                CmbColA.Items.Add(lectorparam("lencolorA"))
            Loop
            ' Each reader is closed before the next command, since both run on the same
            ' connection.
            lectorparam.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub
End Class
