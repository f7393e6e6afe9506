' Builds the lens-search filters and picks a lens for the left eye on the order and quote form.
' Each filter combo writes a parameterised condition into a paired Ftext box, with the value kept
' in that box's Tag, and each clear button blanks the combo, the box and the matching rec field. A
' click on a DtgvTipos row copies that row into the shared rec fields and builds a one-line lens
' description. The description goes to the right-eye or left-eye boxes according to lenterecomen.
' BtnLenteIzq_Click sets lenterecomen to 2 and rebuilds the combos from the prescription type and
' the previous selection.
Imports LibreriaFacturacionElectronica.MainFacturacion
Imports System.Data.SqlClient
Imports System.Resources
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic

Partial Public Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    'Particulares

#Region "LENTES"

    ''' <summary>
    ''' The condition names a parameter that matches the text box, and the trimmed value is kept in
    ''' Tag; a blank selection clears the box, which also drops its Tag, so no condition or value is
    ''' left.
    ''' </summary>
    Private Sub CmbProB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbProB.SelectedIndexChanged
        If Not CmbProB.Text.Trim = String.Empty Then
            Ftextprotb.Clear()
            Ftextprotb.Tag = CmbProB.Text.Trim
            Ftextprotb.Text = "lenprotB=@Ftextprotb"
        Else
            Ftextprotb.Clear()
        End If
    End Sub
    Private Sub CmbCon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCon.SelectedIndexChanged
        If Not CmbCon.Text.Trim = String.Empty Then
            Ftextcondi.Clear()
            Ftextcondi.Tag = CmbCon.Text.Trim
            Ftextcondi.Text = "lencondi=@Ftextcondi"
        Else
            Ftextcondi.Clear()
        End If
    End Sub

    Private Sub CmbMarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMarca.SelectedIndexChanged
        If Not CmbMarca.Text.Trim = String.Empty Then
            Ftextmarca.Clear()
            Ftextmarca.Tag = CmbMarca.Text.Trim
            Ftextmarca.Text = "lenmarkA=@Ftextmarca"
        Else
            Ftextmarca.Clear()
        End If
    End Sub
    Private Sub CmbNombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbNombre.SelectedIndexChanged
        If Not CmbNombre.Text.Trim = String.Empty Then
            Ftextnombre.Clear()
            Ftextnombre.Tag = CmbNombre.Text.Trim
            Ftextnombre.Text = "lennombre=@Ftextnombre"
        Else
            Ftextnombre.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Each Btn*_Click handler sets its combo to SelectedIndex -1, which shows no selection, and
    ''' clears the paired filter box; most also blank the rec field that DtgvTipos_CellClick fills.
    ''' </summary>
    Private Sub BtnDise_Click(sender As Object, e As EventArgs) Handles BtnDise.Click
        CmbDise.SelectedIndex = -1
        Ftextdise.Clear()
    End Sub

    Private Sub BtnSubdise_Click(sender As Object, e As EventArgs) Handles BtnSubdise.Click
        CmbSubdise.SelectedIndex = -1
        recsubdi = String.Empty
        Ftextsubdise.Clear()
    End Sub

    Private Sub BtnTipo_Click(sender As Object, e As EventArgs) Handles BtnTipo.Click
        CmbTipo.SelectedIndex = -1
        rectipo = String.Empty
        Ftexttipo.Clear()
    End Sub
    Private Sub BtnClase_Click(sender As Object, e As EventArgs) Handles BtnClase.Click
        CmbClase.SelectedIndex = -1
        recclase = String.Empty
        Ftextclase.Clear()
    End Sub
    ''' <summary>
    ''' Only the combo is reset here; no rec field or filter box is touched.
    ''' </summary>
    Private Sub BtnAdicion_Click(sender As Object, e As EventArgs) Handles BtnAdicion.Click
        CmbAdicion.SelectedIndex = -1
    End Sub

    Private Sub BtnMater_Click(sender As Object, e As EventArgs) Handles BtnMater.Click
        CmbMater.SelectedIndex = -1
        recmater = String.Empty
        Ftextmater.Clear()
    End Sub

    Private Sub BtnColA_Click(sender As Object, e As EventArgs) Handles BtnColA.Click
        CmbColA.SelectedIndex = -1
        reccolor = String.Empty
        Ftextcolora.Clear()
    End Sub

    Private Sub BtnColB_Click(sender As Object, e As EventArgs) Handles BtnColB.Click
        CmbColB.SelectedIndex = -1
        reccolorb = String.Empty
        Ftextcolorb.Clear()
    End Sub

    Private Sub BtnColC_Click(sender As Object, e As EventArgs) Handles BtnColC.Click
        CmbColC.SelectedIndex = -1
        reccolorc = String.Empty
        Ftextcolorc.Clear()
    End Sub

    Private Sub BtnProve_Click(sender As Object, e As EventArgs) Handles BtnProve.Click
        CmbProve.SelectedIndex = -1
        recprov = String.Empty
        Ftextprove.Clear()
    End Sub

    Private Sub BtnProA_Click(sender As Object, e As EventArgs) Handles BtnProA.Click
        CmbProA.SelectedIndex = -1
        recprot = String.Empty
        Ftextprota.Clear()
    End Sub

    Private Sub BtnProB_Click(sender As Object, e As EventArgs) Handles BtnProB.Click
        CmbProB.SelectedIndex = -1
        recprotb = String.Empty
        Ftextprotb.Clear()
    End Sub

    Private Sub BtnCon_Click(sender As Object, e As EventArgs) Handles BtnCon.Click
        CmbCon.SelectedIndex = -1
        reccondi = String.Empty
        Ftextcondi.Clear()
    End Sub

    Private Sub BtnIndice_Click(sender As Object, e As EventArgs) Handles BtnIndice.Click
        CmbIndice.SelectedIndex = -1
        recindi = String.Empty
        Ftextindice.Clear()
    End Sub

    Private Sub BtnMarca_Click(sender As Object, e As EventArgs) Handles BtnMarca.Click
        CmbMarca.SelectedIndex = -1
        recmark = String.Empty
        Ftextmarca.Clear()
    End Sub
    Private Sub BtnNombre_Click(sender As Object, e As EventArgs) Handles BtnNombre.Click
        CmbNombre.SelectedIndex = -1
        recname = String.Empty
        Ftextnombre.Clear()
    End Sub
    Private Sub BtnAltura_Click(sender As Object, e As EventArgs) Handles BtnAltura.Click
        CmbAltu.SelectedIndex = -1
        recalt = String.Empty
        Ftextaltu.Clear()
    End Sub
    Private Sub BtnDiame_Click(sender As Object, e As EventArgs) Handles BtnDiame.Click
        CmbDiame.SelectedIndex = -1
        Ftextdiame.Clear()
    End Sub

    ''' <summary>
    ''' Row index -1 is the header row, so header clicks are ignored; every other click replaces all
    ''' rec fields with the clicked row.
    ''' </summary>
    Private Sub DtgvTipos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DtgvTipos.CellClick
        If e.RowIndex > -1 Then
            ' The codes and the description are reset first so that nothing from an earlier
            ' selection survives when the new row leaves them unset.
            reccode = String.Empty
            recid = 0

            codederlejos = String.Empty
            codeizqlejos = String.Empty
            codederpre = String.Empty
            codeizqpre = String.Empty
            capnombrelen = String.Empty

            ' Cells are read by fixed column position, so the grid's column order must match these
            ' indexes (0 to 19).
            recdise = Trim(DtgvTipos.Rows(e.RowIndex).Cells(10).Value)

            recmater = Trim(DtgvTipos.Rows(e.RowIndex).Cells(1).Value)
            reccolor = Trim(DtgvTipos.Rows(e.RowIndex).Cells(3).Value)
            reccolorb = Trim(DtgvTipos.Rows(e.RowIndex).Cells(4).Value)
            reccolorc = Trim(DtgvTipos.Rows(e.RowIndex).Cells(15).Value)
            ' Decimal.Parse throws when column 7 holds text that is not a number; the parsed price
            ' is formatted by Normalizar below.
            recprec = Decimal.Parse(Trim(DtgvTipos.Rows(e.RowIndex).Cells(7).Value))
            recprot = Trim(DtgvTipos.Rows(e.RowIndex).Cells(5).Value)
            recprotb = Trim(DtgvTipos.Rows(e.RowIndex).Cells(6).Value)
            rectipo = Trim(DtgvTipos.Rows(e.RowIndex).Cells(12).Value)
            recalt = Trim(DtgvTipos.Rows(e.RowIndex).Cells(8).Value)
            recmark = Trim(DtgvTipos.Rows(e.RowIndex).Cells(9).Value)
            recname = Trim(DtgvTipos.Rows(e.RowIndex).Cells(0).Value)
            recclase = Trim(DtgvTipos.Rows(e.RowIndex).Cells(13).Value)
            reccode = Trim(DtgvTipos.Rows(e.RowIndex).Cells(16).Value)
            recindi = Trim(DtgvTipos.Rows(e.RowIndex).Cells(2).Value)
            recsubdi = Trim(DtgvTipos.Rows(e.RowIndex).Cells(11).Value)
            recprov = Trim(DtgvTipos.Rows(e.RowIndex).Cells(17).Value)
            reccondi = Trim(DtgvTipos.Rows(e.RowIndex).Cells(18).Value)

            ' The trimmed text of column 19 is converted to a number when it is assigned.
            recid = Trim(DtgvTipos.Rows(e.RowIndex).Cells(19).Value)


            ' The field order depends on the design; for example, MONOFOCALES puts rectipo after
            ' the two protections, while PROGRESIVOS puts recclase there and moves rectipo after
            ' recname. A design outside these four leaves capnombrelen empty.
            If CmbDise.Text.Trim = "MONOFOCALES" Then

                capnombrelen = recdise.Trim & " - " & recmater.Trim & " - " & reccolor.Trim & " - " & reccolorb.Trim & " - " & reccolorc.Trim & " - " & recprot.Trim & " - " & recprotb.Trim & " - " & rectipo.Trim & " - " & recalt.Trim &
                    " - " & recmark.Trim & " - " & recname.Trim & " - " & recclase.Trim & " - " & recindi.Trim & " - " & recsubdi.Trim & " - " & recprov.Trim & " - " & reccondi.Trim & " // $ " & Normalizar(recprec.Trim) & " "

            ElseIf CmbDise.Text.Trim = "BIFOCALES" Then

                capnombrelen = recdise.Trim & " - " & recmater.Trim & " - " & reccolor.Trim & " - " & reccolorb.Trim & " - " & reccolorc.Trim & " - " & rectipo.Trim & " - " & recprot.Trim & " - " & recprotb.Trim & " - " & recalt.Trim &
                    " - " & recmark.Trim & " - " & recname.Trim & " - " & recclase.Trim & " - " & recindi.Trim & " - " & recsubdi.Trim & " - " & recprov.Trim & " - " & reccondi.Trim & " -  // $ " & Normalizar(recprec.Trim) & " "

            ElseIf CmbDise.Text.Trim = "PROGRESIVOS" Then

                capnombrelen = recdise.Trim & " - " & recmater.Trim & " - " & reccolor.Trim & " - " & reccolorb.Trim & " - " & reccolorc.Trim & " - " & recclase.Trim & " - " & recprot.Trim & " - " & recprotb.Trim & " - " & recalt.Trim &
                    " - " & recmark.Trim & " - " & recname.Trim & " - " & rectipo.Trim & " - " & recindi.Trim & " - " & recsubdi.Trim & " - " & recprov.Trim & " - " & reccondi.Trim & " // $ " & Normalizar(recprec.Trim) & " "

            ElseIf CmbDise.Text.Trim = "L. CONTACTO" Then

                ' Contact lenses use only six fields, for example "L. CONTACTO - brand - name -
                ' type - supplier - condition // $ price ".
                capnombrelen = recdise.Trim & " - " & recmark.Trim & " - " & recname.Trim & " - " & rectipo.Trim & " - " & recprov.Trim & " - " & reccondi.Trim & " // $ " & Normalizar(recprec.Trim) & " "

            End If

            ' A value of 1 sends the selection to the right-eye boxes and a value of 2 to the
            ' left-eye boxes; any other value leaves both untouched.
            If lenterecomen = 1 Then

                ' Setting this text fires TxtLenderN_TextChanged, which enables BtnSelDer for any
                ' non-empty text; the reccode check below runs afterwards, so the row code decides
                ' the final state.
                TxtLenderN.Text = capnombrelen.Trim
                TxtProt1der.Text = recprot.Trim
                TxtProt2der.Text = recprotb.Trim
                TxtAdider.Clear()

                If reccode.Trim <> String.Empty Then
                    BtnSelDer.Enabled = True
                Else
                    BtnSelDer.Enabled = False
                End If

            ElseIf lenterecomen = 2 Then

                ' As on the right side, TxtLenIzqN_TextChanged fires first and the reccode check
                ' that follows overrides it.
                TxtLenIzqN.Text = capnombrelen.Trim
                TxtProt1izq.Text = recprot.Trim
                TxtProt2izq.Text = recprotb.Trim
                TxtAdiizq.Clear()

                If reccode.Trim <> String.Empty Then
                    BtnSelIzq.Enabled = True
                Else
                    BtnSelIzq.Enabled = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' The group box is disabled while the combos and lists are rebuilt and is enabled again on the
    ''' last line.
    ''' </summary>
    Private Sub BtnLenteIzq_Click(sender As Object, e As EventArgs) Handles BtnLenteIzq.Click
        GroupBox2.Enabled = False

        ' Transformar is called with the left eye's sphere, cylinder and axis only when the
        ' cylinder text starts with "+".
        If Mid(RxfoiCyl.Text.Trim, 1, 1) = "+" Then
            Transformar("IZQUIERDO", RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, RxfoiEje.Text.Trim)
        End If

        BtnLenteIzq.Enabled = False
        BtnSelIzq.Enabled = False
        BtnNolenizq.Enabled = False

        BtnSalir.Enabled = True

        ' The right-eye name box is cleared as well, along with the left-eye fields.
        TxtLenIzqN.Clear()
        TxtProt1izq.Clear()
        TxtProt2izq.Clear()
        TxtLenderN.Clear()
        TxtAdiizq.Clear()

        TxtLenIzqN.Visible = True
        TxtLenIzq.Visible = False

        ' From here on, grid clicks fill the left-eye boxes.
        lenterecomen = 2

        ' The design list depends on the prescription type: near or distance gives MONOFOCALES,
        ' while Multifocal or "Lejana y Cercana" gives BIFOCALES and PROGRESIVOS. When the
        ' contact-lens option is checked, the list is only L. CONTACTO.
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

        ' Distance prescriptions search with "-" as the addition, and Multifocal passes the RxfAdd
        ' value; "Visión Cercana" makes no call here.
        If tipmedi.Trim = "Visión Lejana" Or tipmedi.Trim = "Lejana y Cercana" Then
            Buscarlente(RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, "-")
        ElseIf tipmedi.Trim = "Multifocal" Then
            Buscarlente(RxfoiEsf.Text.Trim, RxfoiCyl.Text.Trim, RxfAdd.Text.Trim)
        End If

        ' A prism value of "-" is stored as "0", so mediprisma holds a number in that case.
        If RxfoiValp.Text.Trim = "-" Or RxfoiValp.Text.Trim Is String.Empty Then
            mediprisma = "0"
        Else
            mediprisma = RxfoiValp.Text.Trim
        End If

        Cargarlunas()

        ' The grid is emptied so that rows from the previous search cannot be clicked before new
        ' results load.
        DtgvTipos.DataSource = Nothing

        ' A non-empty recdise means a lens was chosen before, so the design, material and colour
        ' combos are preset to that choice.
        If recdise.Trim <> String.Empty Then
            CmbDise.SelectedItem = recdise.Trim
            CmbMater.SelectedItem = recmater.Trim
            CmbColA.SelectedItem = reccolor.Trim
            CmbColB.SelectedItem = reccolorb.Trim
            CmbColC.SelectedItem = reccolorc.Trim
        End If

        ' This block rebuilds the list without checking the contact-lens option, so it can replace
        ' L. CONTACTO with spectacle designs.
        If recdise.Trim Is String.Empty Then
            If tipmedi.Trim = "Visión Cercana" Or tipmedi.Trim = "Visión Lejana" Then
                CmbDise.Items.Clear()
                CmbDise.Items.Add("MONOFOCALES")
            ElseIf tipmedi.Trim = "Multifocal" Or tipmedi.Trim = "Lejana y Cercana" Then
                CmbDise.Items.Clear()
                CmbDise.Items.Add("BIFOCALES")
                CmbDise.Items.Add("PROGRESIVOS")
            End If
        End If

        ' This repeats the contact-lens check so that L. CONTACTO is restored if the block above
        ' replaced it.
        If (tipmedi.Trim = "Visión Cercana" Or tipmedi.Trim = "Visión Lejana") And OptLconta.Checked = True Then
            CmbDise.Items.Clear()
            CmbDise.Items.Add("L. CONTACTO")
        ElseIf (tipmedi.Trim = "Multifocal" Or tipmedi.Trim = "Lejana y Cercana") And OptLconta.Checked = True Then
            CmbDise.Items.Clear()
            CmbDise.Items.Add("L. CONTACTO")
        End If

        ' The first design is selected automatically, except for Multifocal, where the combo is
        ' left for the user to choose between the two designs.
        If Not tipmedi.Trim = "Multifocal" Then
            CmbDise.SelectedIndex = 0
        End If

        If CmbDise.Text.Trim = "BIFOCALES" Then
            ' "-" marks an unset field in the grid data, so it is never used to preset a combo.
            If rectipo.Trim <> "-" Then
                CmbTipo.SelectedItem = rectipo.Trim
            End If
        End If

        ' The height combo is refilled with three corridor sizes on every call.
        With CmbAltu.Items
            .Clear()
            .Add("CORREDOR PEQ.")
            .Add("CORREDOR MED.")
            .Add("CORREDOR GRA.")
        End With

        ' Brand, name, class and height are preset only for progressive lenses, skipping fields
        ' that hold "-".
        If CmbDise.Text.Trim = "PROGRESIVOS" Then
            If recmark.Trim <> "-" Then
                CmbMarca.SelectedItem = recmark.Trim
            End If
            If recname <> "-" Then
                CmbNombre.SelectedItem = recname.Trim
            End If
            If recclase.Trim <> "-" Then
                CmbClase.SelectedItem = recclase.Trim
            End If
            If recalt.Trim <> "-" Then
                CmbAltus.SelectedItem = recalt.Trim
            End If
        End If

        If recprot.Trim <> "-" Then
            CmbProA.SelectedItem = recprot.Trim
        End If

        If recprotb.Trim <> "-" Then
            CmbProB.SelectedItem = recprotb.Trim
        End If


        ' With no earlier selection the combos are loaded through Cargacombos; otherwise Buscando
        ' is run with the preset filters.
        If recdise.Trim Is String.Empty Then
            Cargacombos()
        Else
            Buscando()
        End If

        GroupBox2.Enabled = True
    End Sub
    ''' <summary>
    ''' The select button follows the name box, so it is enabled only while the box holds non-blank
    ''' text.
    ''' </summary>
    Private Sub TxtLenderN_TextChanged(sender As Object, e As EventArgs) Handles TxtLenderN.TextChanged
        If TxtLenderN.Text.Trim <> String.Empty Then
            BtnSelDer.Enabled = True
        Else
            BtnSelDer.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' This works like the right-eye handler, but for the left-eye name box and BtnSelIzq.
    ''' </summary>
    Private Sub TxtLenIzqN_TextChanged(sender As Object, e As EventArgs) Handles TxtLenIzqN.TextChanged
        If TxtLenIzqN.Text.Trim <> String.Empty Then
            BtnSelIzq.Enabled = True
        Else
            BtnSelIzq.Enabled = False
        End If
    End Sub

#End Region

End Class
