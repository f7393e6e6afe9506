' Loads a patient's recommended lenses per eye, resets the order form for a new entry, and
' switches the form between vision types. Lentercomendadox runs up to three queries on the shared
' mainframe connection and lectorexamen reader: the recommended lens code, that lens's product row
' with its price, and the list of additions with their sale prices. Results go both to the eye's
' text boxes and to form-level variables that later pricing code reads. Nuevo clears those
' variables, combo boxes and tab fields back to empty. The vision option handlers set tipmedi and
' decide whether the addition fields can be edited.
Imports RestSharp
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmOrdenPresu
    Inherits Form
#Region "PROCEDIMIENTO DE RECALC"
    Private Sub Lentercomendadox(paciente As String, historya As String, ladoeye As String, vista As String)
        Try
            ' Wikonex is called before any command is built on mainframe; the Finally block calls
            ' Wikclose.
            Wikonex()
            textexamen = String.Empty
            coderecox = String.Empty
            ' Looks up the recommended lens code for the patient, history and eye, using
            ' parameters instead of concatenated values.
            textexamen = "SELECT ltrlcode FROM dbo.tbdsLenteRecL WHERE ltrlcodepa=@paciente AND ltrlnhisto=@historia AND ltrlojo=@ojo"
            cmdexamen = Nothing
            cmdexamen = New SqlCommand(textexamen, mainframe)
            cmdexamen.Parameters.AddWithValue("@paciente", paciente)
            cmdexamen.Parameters.AddWithValue("@historia", historya)
            cmdexamen.Parameters.AddWithValue("@ojo", ladoeye)
            lectorexamen = cmdexamen.ExecuteReader
            ' If several rows match, the last one read wins; if none match, coderecox stays empty
            ' and the product lookup below is skipped, but the additions query still runs.
            While lectorexamen.Read
                coderecox = lectorexamen.Item("ltrlcode")
            End While
            lectorexamen.Close()
            'SI ES DIFERENTE DE STRING VACIA ENTONCES VISION LEJANA
            If Not coderecox.Trim = String.Empty Then
                textexamen = Nothing
                ' The product row is joined to its value table on the lens code so the price
                ' arrives in the same row as the description fields.
                textexamen = "SELECT p.lencode, p.lendise, p.lenmater, p.lencolorA, p.lencolorB, p.lencolorC, p.lenprotA, p.lenprotB, p.lentipo, p.lenclase, p.lenaltu, p.lenmarkA, p.lennombre, v.valprecio
                              FROM dbo.tbdsProduLentes p INNER JOIN dbo.tbdsProLenValo v ON p.lencode=v.valcode WHERE p.lencode=@codigo"
                cmdexamen = Nothing
                cmdexamen = New SqlCommand(textexamen, mainframe)
                cmdexamen.Parameters.AddWithValue("@codigo", coderecox.Trim)
                lectorexamen = cmdexamen.ExecuteReader
                ' Only the first row for the code is used.
                lectorexamen.Read()
                If ladoeye = "Derecho" Then
                    recdisedr = lectorexamen.Item("lendise")
                    'SI ES MONOFOCAL ARMA UNA CADENA, SI ES BIFOCAL O PROGRESIVO LE AGREGA EL TIPO DE MATERIAL
                    If recdisedr.Trim = "MONOFOCALES" Then
                        ' Example output shape: "MONOFOCALES - mater - colorA - colorB - colorC -
                        ' protA - protB $ price ", where price is valprecio times porcevaliva
                        ' after Normalizar.
                        TxtLenderN.Text = lectorexamen.Item("lendise") & " - " & lectorexamen.Item("lenmater") & " - " & lectorexamen.Item("lencolorA") & " - " & lectorexamen.Item("lencolorB") & " - " & lectorexamen.Item("lencolorC") & " - " & lectorexamen.Item("lenprotA") & " - " & lectorexamen.Item("lenprotB") & " $ " & Normalizar(lectorexamen.Item("valprecio") * porcevaliva) & " "
                    ElseIf recdisedr.Trim = "BIFOCALES" Then
                        TxtLenderN.Text = lectorexamen.Item("lendise") & " - " & lectorexamen.Item("lenmater") & " - " & lectorexamen.Item("lencolorA") & " - " & lectorexamen.Item("lencolorB") & " - " & lectorexamen.Item("lencolorC") & " - " & lectorexamen.Item("lentipo") & " - " & lectorexamen.Item("lenprotA") & " - " & lectorexamen.Item("lenprotB") & " $ " & Normalizar(lectorexamen.Item("valprecio") * porcevaliva) & " "
                    ElseIf recdisedr.Trim = "PROGRESIVOS" Then
                        TxtLenderN.Text = lectorexamen.Item("lendise") & " - " & lectorexamen.Item("lenmater") & " - " & lectorexamen.Item("lencolorA") & " - " & lectorexamen.Item("lencolorB") & " - " & lectorexamen.Item("lencolorC") & " - " & lectorexamen.Item("lenclase") & " - " & lectorexamen.Item("lenprotA") & " - " & lectorexamen.Item("lenprotB") & " - " & lectorexamen.Item("lenaltu") & " - " & lectorexamen.Item("lenmarkA") & " - " & lectorexamen.Item("lennombre") & " - " & " $ " & Normalizar(lectorexamen.Item("valprecio") * porcevaliva) & " "
                    End If
                    'RECOMENDACION LENTE LEJOS OJO DERECHO 
                    TxtProt1der.Text = lectorexamen.Item("lenprotA")
                    TxtProt2der.Text = lectorexamen.Item("lenprotB")
                    'VARIABLES GLOBALES PARA OJO DERECHO LEJOS
                    codederlejos = lectorexamen.Item("lencode")
                    recmaterdr = lectorexamen.Item("lenmater")
                    reccolordr = lectorexamen.Item("lencolorA")
                    recprotdr = lectorexamen.Item("lenprotA")
                    ' The stored price uses the same calculation as the displayed text, e.g.
                    ' valprecio 100 and porcevaliva 1.12 give 112 before Normalizar.
                    codederpre = Normalizar(lectorexamen.Item("valprecio") * porcevaliva)

                    ' The shared rec* fields are overwritten by whichever eye is processed, so
                    ' after a right then left call they hold the left lens values.
                    recdise = recdisedr.Trim
                    recmater = recmaterdr.Trim
                    reccolor = reccolordr.Trim
                    recprot = recprotdr.Trim

                ElseIf ladoeye = "Izquierdo" Then
                    ' Mirrors the right eye branch, writing to the left eye's controls and
                    ' variables.
                    recdiseir = lectorexamen.Item("lendise")
                    If recdiseir.Trim = "MONOFOCALES" Then
                        TxtLenIzqN.Text = lectorexamen.Item("lendise") & " - " & lectorexamen.Item("lenmater") & " - " & lectorexamen.Item("lencolorA") & " - " & lectorexamen.Item("lencolorB") & " - " & lectorexamen.Item("lencolorC") & " - " & lectorexamen.Item("lenprotA") & " - " & lectorexamen.Item("lenprotB") & " $ " & Normalizar(lectorexamen.Item("valprecio") * porcevaliva) & " "
                    ElseIf recdiseir.Trim = "BIFOCALES" Then
                        TxtLenIzqN.Text = lectorexamen.Item("lendise") & " - " & lectorexamen.Item("lenmater") & " - " & lectorexamen.Item("lencolorA") & " - " & lectorexamen.Item("lencolorB") & " - " & lectorexamen.Item("lencolorC") & " - " & lectorexamen.Item("lentipo") & " - " & lectorexamen.Item("lenprotA") & " - " & lectorexamen.Item("lenprotB") & " $ " & Normalizar(lectorexamen.Item("valprecio") * porcevaliva) & " "
                    ElseIf recdiseir.Trim = "PROGRESIVOS" Then
                        TxtLenIzqN.Text = lectorexamen.Item("lendise") & " - " & lectorexamen.Item("lenmater") & " - " & lectorexamen.Item("lencolorA") & " - " & lectorexamen.Item("lencolorB") & " - " & lectorexamen.Item("lencolorC") & " - " & lectorexamen.Item("lenclase") & " - " & lectorexamen.Item("lenprotA") & " - " & lectorexamen.Item("lenprotB") & " - " & lectorexamen.Item("lenaltu") & " - " & lectorexamen.Item("lenmarkA") & " - " & lectorexamen.Item("lennombre") & " - " & " $ " & Normalizar(lectorexamen.Item("valprecio") * porcevaliva) & " "
                    End If
                    'RECOMENDACION LENTE LEJOS OJO IZQUIERDO
                    TxtProt1izq.Text = lectorexamen.Item("lenprotA")
                    TxtProt2izq.Text = lectorexamen.Item("lenprotB")
                    'VARIABLES GLOBALES PARA OJO IZQUIERDO LEJOS
                    codeizqlejos = lectorexamen.Item("lencode")
                    recmaterir = lectorexamen.Item("lenmater")
                    reccolorir = lectorexamen.Item("lencolorA")
                    recprotir = lectorexamen.Item("lenprotA")
                    codeizqpre = Normalizar(lectorexamen.Item("valprecio") * porcevaliva)

                    ' Same overwrite of the shared rec* fields as in the right eye branch.
                    recdise = recdiseir.Trim
                    recmater = recmaterir.Trim
                    reccolor = reccolorir.Trim
                    recprot = recprotir.Trim
                End If
                lectorexamen.Close()
            End If
            'RECOMENDACION DE LA RECETA LABORATORIO + ADICION ADICIONAL 
            textexamen = String.Empty
            ' Each matching row is one addition for the eye, joined to its description and its
            ' cost row on ltrlacode.
            textexamen = "SELECT p.ltrlacode, a.adsprod, c.prdvpreven FROM dbo.tbdsLenteRecA p INNER JOIN dbo.tbdsProLenAdi a ON p.ltrlacode=a.adscode 
                          INNER JOIN dbo.tbdsProdCostos c ON p.ltrlacode=c.prdvcode WHERE ltrlacodepa=@paciente AND ltrlanhisto=@historia AND ltrlaojo=@ojo"
            cmdexamen = Nothing
            cmdexamen = New SqlCommand(textexamen, mainframe)
            cmdexamen.Parameters.AddWithValue("@paciente", paciente)
            cmdexamen.Parameters.AddWithValue("@historia", historya)
            cmdexamen.Parameters.AddWithValue("@ojo", ladoeye)
            lectorexamen = cmdexamen.ExecuteReader
            ' Rows are read only for a recognised eye; otherwise the reader is closed without
            ' reading.
            If ladoeye = "Derecho" Then
                While lectorexamen.Read
                    ' Appends "code:description*" for each row to the existing trimmed text, e.g.
                    ' two rows give "A1:X*A2:Y*", so repeated calls keep adding to what is already
                    ' there.
                    TxtAdider.Text = TxtAdider.Text.Trim & lectorexamen.Item("ltrlacode") & ":" & lectorexamen.Item("adsprod") & "*"
                    ' Prices are added to the running total with += rather than assigned, so the
                    ' total grows across calls until something else resets it.
                    precioderrec += Normalizar(lectorexamen.Item("prdvpreven"))
                End While
            ElseIf ladoeye = "Izquierdo" Then
                While lectorexamen.Read
                    TxtAdiizq.Text = TxtAdiizq.Text.Trim & lectorexamen.Item("ltrlacode") & ":" & lectorexamen.Item("adsprod") & "*"
                    precioizqrec += Normalizar(lectorexamen.Item("prdvpreven"))
                End While
            End If
            lectorexamen.Close()
        Catch ex As Exception
            ' Any failure in the three queries is shown to the user and the procedure stops at
            ' that point, leaving fields set so far in place.
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' Runs on both the success and the error path whenever mainframe is not DBNull.
            If Not IsDBNull(mainframe) Then Wikclose()
        End Try
    End Sub
#End Region
#Region "PROCEDIMIENTO NUEVO REG"
    ''' <summary>
    ''' Returns the form to a blank order: prices to zero, alternativa to 1, every frame tab text
    ''' box, f* and rec* variable and combo list cleared, before the sale table is reloaded.
    ''' </summary>
    Private Sub Nuevo()
        'VARIABLES DE PRECIOS
        precios = 0.0
        alternativa = 1
        'CONTROLES EN DURO DE ESTA FORMA TABS DE MONTURA
        Ftextdise.Clear()
        Ftextmater.Clear()
        Ftextcolora.Clear()
        Ftextprota.Clear()
        Ftextindice.Clear()
        Ftextsubdise.Clear()
        Ftextclase.Clear()
        Ftextcolorb.Clear()
        Ftextprotb.Clear()
        Ftextprove.Clear()
        Ftexttipo.Clear()
        Ftextcolorc.Clear()
        Ftextcondi.Clear()
        Ftextmarca.Clear()
        Ftextnombre.Clear()
        Ftextaltu.Clear()
        Ftextaltus.Clear()
        Ftextdiame.Clear()
        'VARIABLES INFORMACION DE LA TABLAS
        fextdise = String.Empty
        fextmater = String.Empty
        fextcolora = String.Empty
        fextprota = String.Empty
        fextindice = String.Empty
        fextsubdise = String.Empty
        fextclase = String.Empty
        fextcolorb = String.Empty
        fextprotb = String.Empty
        fextprove = String.Empty
        fexttipo = String.Empty
        fextcolorc = String.Empty
        fextcondi = String.Empty
        fextmarca = String.Empty
        fextnombre = String.Empty
        fextaltu = String.Empty
        fextaltus = String.Empty
        fextdiame = String.Empty
        'TXT DE DIFERENCIAS Y PRECIOS TABLA RECOMENDACION
        recadi = String.Empty
        reccode = String.Empty
        recdise = String.Empty
        recname = String.Empty
        recmater = String.Empty
        recindi = String.Empty
        reccolor = String.Empty
        reccolorb = String.Empty
        reccolorc = String.Empty
        recprot = String.Empty
        recprotb = String.Empty
        recalt = String.Empty
        recmark = String.Empty
        recsubdi = String.Empty
        recclase = String.Empty
        recprov = String.Empty
        rectipo = String.Empty
        reccondi = String.Empty
        recprec = String.Empty
        'TABS MONTURA
        CmbDise.Items.Clear()
        CmbMater.Items.Clear()
        CmbColA.Items.Clear()
        CmbProA.Items.Clear()
        CmbIndice.Items.Clear()
        CmbTipo.Items.Clear()
        CmbSubdise.Items.Clear()
        CmbClase.Items.Clear()
        CmbColB.Items.Clear()
        CmbProB.Items.Clear()
        CmbNombre.Items.Clear()
        CmbMarca.Items.Clear()
        CmbProve.Items.Clear()
        CmbCon.Items.Clear()
        CmbColC.Items.Clear()
        CmbAltu.Items.Clear()
        CmbDiame.Items.Clear()
        tipodcatega = String.Empty
        'DESMARCAR ITEMS
        For i As Integer = 0 To CmbAdicion2.Items.Count - 1
            CmbAdicion2.SetItemChecked(i, False)
        Next
        ' The types grid is unbound so no rows from the previous order remain shown.
        DtgvTipos.DataSource = Nothing
        ' Reloads tbdsVentaLente in SyvonoDataSet through the table adapter after the reset.
        TbdsVentaLenteTableAdapter.Fill(SyvonoDataSet.tbdsVentaLente)
    End Sub
#End Region
#Region "OPCIONES DE VISION"
    ''' <summary>
    ''' Handles both Click and CheckedChanged, so it also runs when the checked state changes in
    ''' code; near vision enables both addition fields.
    ''' </summary>
    Private Sub OptCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCerca.Click, OptCerca.CheckedChanged
        tipmedi = "Visión Cercana"
        grpOjoDer.Enabled = True
        RxfAdd.Enabled = True
        RxfAdd1.Enabled = True
        RxfodEsf.Focus()
    End Sub

    ''' <summary>
    ''' Far vision disables the addition fields, since tipmedi "Visión Lejana" takes no addition
    ''' input here.
    ''' </summary>
    Private Sub OptVlejos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVlejos.Click, OptVlejos.CheckedChanged
        tipmedi = "Visión Lejana"
        grpOjoDer.Enabled = True
        RxfAdd.Enabled = False
        RxfAdd1.Enabled = False
        RxfodEsf.Focus()
    End Sub

    ''' <summary>
    ''' Multifocal, like near vision, enables both addition fields.
    ''' </summary>
    Private Sub OptMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMulti.Click, OptMulti.CheckedChanged
        tipmedi = "Multifocal"
        grpOjoDer.Enabled = True
        RxfAdd.Enabled = True
        RxfAdd1.Enabled = True
        RxfodEsf.Focus()
    End Sub

    ''' <summary>
    ''' Contact lens only moves focus to the first sphere field; tipmedi and the enabled states keep
    ''' their previous values.
    ''' </summary>
    Private Sub OptLconta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptLconta.Click, OptLconta.CheckedChanged
        RxfodEsf.Focus()
    End Sub
#End Region
#Region "OPCIONES LABEL"
    Private Sub LblPre1_TextChanged(sender As Object, e As EventArgs) Handles LblPre1.TextChanged
        ' The label is compared as formatted text, so "12,50" enables BtnOpc1 while "0,00",
        ' including with surrounding spaces, disables it.
        If Not LblPre1.Text.Trim = "0,00" Then
            BtnOpc1.Enabled = True
        Else
            BtnOpc1.Enabled = False
        End If
    End Sub
#End Region

End Class
