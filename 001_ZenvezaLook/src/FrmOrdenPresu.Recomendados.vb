' Handles the lens and frame steps of the order/quote form. Each eye's lens can be dropped through
' a stored procedure, and a recommended lens is checked against warehouse stock. A frame code is
' looked up with its prices, and clicking a price label adds that price to the frame price to give
' the total. Prescription boxes filter keystrokes and pass focus on Enter from the right eye's
' sphere, cylinder and axis to the left eye's, so the recommendation buttons read whatever was
' typed along that chain. BtnRecDer enables the left-side buttons, so the right eye is handled
' before the left. All queries use the shared mainframe connection and shared command and reader
' fields: Wikonex is called before each query and Wikclose after it, and each reader is closed
' before the next command runs.
Imports System.Data.SqlClient
Imports RestSharp
Imports Libreria_Facturacion_Electronica
Imports Libreria_Facturacion_Electronica.Facturar
Imports Libreria_Facturacion_Electronica.Enumeraciones

Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drops the right-eye lens. The right-lens selection button comes back, selection and exit are
    ''' locked, and the row is removed using the fixed side key "DERECHO" before the typed lens name
    ''' is cleared.
    ''' </summary>
    Private Sub BtnNolender_Click(sender As Object, e As EventArgs) Handles BtnNolender.Click
        BtnNolender.Enabled = False
        TxtLenderN.Visible = False
        BtnLenteDer.Enabled = True
        BtnSelDer.Enabled = False
        BtnSalir.Enabled = False
        Eliminarproducto("DERECHO")
        TxtLenderN.Clear()

    End Sub

    ''' <summary>
    ''' Left-eye counterpart of BtnNolender_Click. Here the side key comes from Buscarcodigo applied
    ''' to the left lens text, which is why that text is read before the Clear that follows.
    ''' </summary>
    Private Sub BtnNolenizq_Click(sender As Object, e As EventArgs) Handles BtnNolenizq.Click
        BtnNolenizq.Enabled = False
        buscamedi = Buscarcodigo(TxtLenIzqN.Text.Trim())
        Eliminarproducto(buscamedi.Trim())
        TxtLenIzqN.Clear()
        BtnLenteIzq.Enabled = True
        BtnSelIzq.Enabled = False
        BtnSalir.Enabled = False

    End Sub
    Public Sub Eliminarproducto(codigo As String)
        Try
            Wikonex()
            cmdproducto = Nothing
            cmdproducto = New SqlCommand("sp_salprodusdel", mainframe)
            cmdproducto.CommandType = CommandType.StoredProcedure
            With cmdproducto.Parameters
                .AddWithValue("@codigo", TxtUsrp.Text.Trim())
                .AddWithValue("@lado", codigo.Trim())

            End With
            cmdproducto.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            ' IsDBNull is true only for DBNull.Value, so with a connection object in mainframe
            ' this test passes and Wikclose runs on every path.
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any non-blank text works as a close signal. TxtCargardatos on the work-order form is set to
    ''' 1 (stored as the text "1") before this form closes.
    ''' </summary>
    Private Sub TxtSalir_TextChanged(sender As Object, e As EventArgs) Handles TxtSalir.TextChanged
        If TxtSalir.Text.Trim() <> String.Empty Then
            FrmOrdenTrabajo.TxtCargardatos.Text = 1
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every filter box follows this rule. While the search box is blank, the filter's text is
    ''' copied into it and Llenarmedidas refills the list. Once the search box holds text, any
    ''' further filter change runs Buscando instead.
    ''' </summary>
    Private Sub Ftextdise_TextChanged(sender As Object, e As EventArgs) Handles Ftextdise.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextdise.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextmater_TextChanged(sender As Object, e As EventArgs) Handles Ftextmater.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextmater.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextcolora_TextChanged(sender As Object, e As EventArgs) Handles Ftextcolora.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextcolora.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextprota_TextChanged(sender As Object, e As EventArgs) Handles Ftextprota.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextprota.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextindice_TextChanged(sender As Object, e As EventArgs) Handles Ftextindice.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextindice.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextsubdise_TextChanged(sender As Object, e As EventArgs) Handles Ftextsubdise.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextsubdise.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextclase_TextChanged(sender As Object, e As EventArgs) Handles Ftextclase.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextclase.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextcolorb_TextChanged(sender As Object, e As EventArgs) Handles Ftextcolorb.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextcolorb.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextaltu_TextChanged(sender As Object, e As EventArgs) Handles Ftextaltu.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextaltu.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextaltus_TextChanged(sender As Object, e As EventArgs) Handles Ftextaltus.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextaltus.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextdiame_TextChanged(sender As Object, e As EventArgs) Handles Ftextdiame.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextdiame.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextprotb_TextChanged(sender As Object, e As EventArgs) Handles Ftextprotb.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextprotb.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextprove_TextChanged(sender As Object, e As EventArgs) Handles Ftextprove.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextprove.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftexttipo_TextChanged(sender As Object, e As EventArgs) Handles Ftexttipo.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftexttipo.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextcolorc_TextChanged(sender As Object, e As EventArgs) Handles Ftextcolorc.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextcolorc.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextcondi_TextChanged(sender As Object, e As EventArgs) Handles Ftextcondi.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextcondi.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    Private Sub Ftextmarca_TextChanged(sender As Object, e As EventArgs) Handles Ftextmarca.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextmarca.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the name filter. Whichever filter changes first while the search box is blank
    ''' supplies the initial search text, and all later changes go through Buscando.
    ''' </summary>
    Private Sub Ftextnombre_TextChanged(sender As Object, e As EventArgs) Handles Ftextnombre.TextChanged
        If TxtBuscar.Text.Trim() Is String.Empty Then
            TxtBuscar.Text = Ftextnombre.Text.Trim()
            Llenarmedidas()
        Else
            Buscando()
        End If
    End Sub

    ''' <summary>
    ''' Upper-cases each typed character before the box receives it, so observations are entered in
    ''' capitals. KeyPress does not fire for pasted text, so pasted text keeps its case.
    ''' </summary>
    Private Sub TxtObserva_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtObserva.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Only the exact trimmed text "-:-*" is wiped, leaving the box empty. That text with any extra
    ''' characters around it is kept.
    ''' </summary>
    Private Sub TxtAdider_TextChanged(sender As Object, e As EventArgs) Handles TxtAdider.TextChanged
        If TxtAdider.Text.Trim() = "-:-*" Then
            TxtAdider.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Same wipe rule for the left addition box.
    ''' </summary>
    Private Sub TxtAdiizq_TextChanged(sender As Object, e As EventArgs) Handles TxtAdiizq.TextChanged
        If TxtAdiizq.Text.Trim() = "-:-*" Then
            TxtAdiizq.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole value on focus or click, so the next keystroke replaces it instead of
    ''' appending.
    ''' </summary>
    Private Sub RxfodValp_GotFocus(sender As Object, e As EventArgs) Handles RxfodValp.GotFocus, RxfodValp.Click
        RxfodValp.SelectionStart = 0
        RxfodValp.SelectionLength = RxfodValp.TextLength
    End Sub

    ''' <summary>
    ''' InStr returns 0 for any character outside digits, '.', Backspace and Enter. Such keys call
    ''' Numeros and are replaced by Chr(0), so nothing is inserted: 'a' is rejected, while '7'
    ''' passes. Enter is marked handled, so the box does not process it, and focus moves to
    ''' RxfodEjep.
    ''' </summary>
    Private Sub RxfodValp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodValp.KeyPress
        If InStr(1, "0123456789." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfodEjep.Focus()
            End If
        End If
    End Sub

    Private Sub RxfoiValp_GotFocus(sender As Object, e As EventArgs) Handles RxfoiValp.GotFocus, RxfoiValp.Click
        RxfoiValp.SelectionStart = 0
        RxfoiValp.SelectionLength = RxfoiValp.TextLength
    End Sub

    ''' <summary>
    ''' Left-eye value box with the same character filter; Enter moves to RxfoiEjep.
    ''' </summary>
    Private Sub RxfoiValp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiValp.KeyPress
        If InStr(1, "0123456789." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfoiEjep.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects all code text on focus, so a new frame code overwrites the old one. Unlike the
    ''' prescription boxes, this is not wired to Click.
    ''' </summary>
    Private Sub TxtCode_GotFocus(sender As Object, e As EventArgs) Handles TxtCode.GotFocus
        TxtCode.SelectionStart = 0
        TxtCode.SelectionLength = TxtCode.TextLength
    End Sub

    ''' <summary>
    ''' Right-eye recommendation. It locks the right-side selection buttons, allows dropping the
    ''' lens and exiting, then copies the right-eye recommendation fields into the shared rec*
    ''' fields that the stock check reads.
    ''' </summary>
    Private Sub BtnRecDer_Click(sender As Object, e As EventArgs) Handles BtnRecDer.Click
        BtnRecDer.Enabled = False
        BtnLenteDer.Enabled = False
        BtnSelDer.Enabled = False
        BtnNolender.Enabled = True
        BtnSalir.Enabled = True
        recdise = recdisedr.Trim()
        recmater = recmaterdr.Trim()
        reccolor = reccolordr.Trim()
        recprot = recprotdr.Trim()
        'MONOFOCALES
        'CR - 39
        'BLANCO
        'ANTIRREFLEJO
        '###################################################################################
        If recdise.Trim() = "MONOFOCALES" And
            recmater.Trim() = "CR-39" And
            reccolor.Trim() = "BLANCO" And
            (recprot.Trim() = "ANTIREFLEJO" Or
            recprot.Trim() = "SMART BLUE") Then
            ' Stock is checked only for single-vision CR-39 white lenses with ANTIREFLEJO or SMART
            ' BLUE protection. For any other combination lenbodeA keeps whatever value it already
            ' had. The working fields are reset first, so a query that returns no row leaves stock
            ' at 0.
            prote = String.Empty
            mesf = String.Empty
            mcyl = String.Empty
            textbodega = String.Empty
            stobode = 0
            Try
                Wikonex()
                prote = recprot.Trim()
                'VERIFICAR las condiciones decimales
                'primero para esfericos
                If RxfodEsf.Text.Trim() = "-" Or
                    RxfodEsf.Text.Trim() Is String.Empty Then
                    ' A blank or lone "-" sphere is looked up as "+0.00". Any other text, such as
                    ' "-1.25", is sent exactly as typed.
                    mesf = "+0.00"
                ElseIf RxfodEsf.Text.Trim() <> "-" Or
                        RxfodEsf.Text.Trim() <> String.Empty Then
                    mesf = RxfodEsf.Text.Trim()
                End If
                'segundo para cilindricos
                If RxfodCyl.Text.Trim() = "-" Or
                    RxfodCyl.Text.Trim() Is String.Empty Then
                    ' Cylinder uses the same rule with "-0.00" as its default, so an empty
                    ' prescription is looked up as sphere "+0.00" and cylinder "-0.00".
                    mcyl = "-0.00"
                ElseIf RxfodCyl.Text.Trim() <> "-" Or
                       RxfodCyl.Text.Trim() <> String.Empty Then
                    mcyl = RxfodCyl.Text.Trim()
                End If

                textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock " &
                         "FROM dbo.tbdsProLenBode " &
                         "WHERE bdgprot=@bdgprot AND " &
                         "bdgesf=@bdgesf AND " &
                         "bdgcyl=@bdgcyl"
                cmdbode = Nothing
                cmdbode = New SqlCommand(textbodega, mainframe)
                cmdbode.Parameters.AddWithValue("@bdgprot", prote.Trim())
                cmdbode.Parameters.AddWithValue("@bdgesf", mesf.Trim())
                cmdbode.Parameters.AddWithValue("@bdgcyl", mcyl.Trim())
                lectorbode = cmdbode.ExecuteReader()
                While lectorbode.Read
                    ' When several rows match, the loop keeps the stock of the last row read.
                    ' Integer.Parse throws on text that is not a whole number, which sends control
                    ' to the Catch and leaves lenbodeA unchanged.
                    stobode = Integer.Parse(lectorbode("bdgstock"))
                End While
                lectorbode.Close()
                'se pregunta comparando el protector prote
                If stobode > 0 Then
                    If prote.Trim() = "ANTIREFLEJO" Then
                        lenbodeA = "SI."
                    ElseIf prote.Trim() = "SMART BLUE" Then
                        lenbodeA = "SI*"
                    End If
                Else
                    lenbodeA = "NO"
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        End If

        '###################################################################################
        'Calcula la cantidad de adiciones en la receta del lente
        cantisda = 1
        If TxtAdider.Text.Trim() <> String.Empty Then
            For i = 1 To Len(TxtAdider.Text.Trim()) - 1
                If Mid(TxtAdider.Text.Trim(), i, 1) = "*" Then

                End If
            Next
        End If
        ' The left-side recommendation and lens buttons are enabled only here, after the right eye
        ' is processed, which enforces the right-then-left order.
        BtnRecIz.Enabled = True
        BtnLenteIzq.Enabled = True

    End Sub

    ''' <summary>
    ''' Left-eye mirror of BtnRecDer_Click. It reads the left recommendation fields and the
    ''' RxfoiEsf/RxfoiCyl boxes, writes lenbodeB, and enables no further buttons at the end.
    ''' </summary>
    Private Sub BtnRecIz_Click(sender As Object, e As EventArgs) Handles BtnRecIz.Click
        BtnRecIz.Enabled = False
        BtnLenteIzq.Enabled = False
        BtnSelIzq.Enabled = False
        BtnNolenizq.Enabled = True
        BtnSalir.Enabled = True
        recdise = recdiseir.Trim()
        recmater = recmaterir.Trim()
        reccolor = reccolorir.Trim()
        recprot = recprotir.Trim()
        'MONOFOCALES
        'CR - 39
        'BLANCO
        'ANTIRREFLEJO
        '###################################################################################
        If recdise.Trim() = "MONOFOCALES" And
            recmater.Trim() = "CR-39" And
            reccolor.Trim() = "BLANCO" And
            (recprot.Trim() = "ANTIREFLEJO" Or
            recprot.Trim() = "SMART BLUE") Then
            prote = String.Empty
            mesf = String.Empty
            mcyl = String.Empty
            textbodega = String.Empty
            stobode = 0
            Try
                Wikonex()
                prote = recprot.Trim()
                'VERIFICAR las condiciones decimales
                'primero para esfericos
                If RxfoiEsf.Text.Trim() = "-" Or
                    RxfoiEsf.Text.Trim() Is String.Empty Then
                    ' Blank or "-" left sphere becomes "+0.00", as on the right side.
                    mesf = "+0.00"
                ElseIf RxfoiEsf.Text.Trim() <> "-" Or
                        RxfoiEsf.Text.Trim() <> String.Empty Then
                    mesf = RxfoiEsf.Text.Trim()
                End If
                'segundo para cilindricos
                If RxfoiCyl.Text.Trim() = "-" Or
                    RxfoiCyl.Text.Trim() Is String.Empty Then
                    mcyl = "-0.00"
                ElseIf RxfoiCyl.Text.Trim() <> "-" Or
                       RxfoiCyl.Text.Trim() <> String.Empty Then
                    mcyl = RxfoiCyl.Text.Trim()
                End If

                textbodega = "SELECT bdgprot, bdgesf, bdgcyl, bdgstock " &
                         "FROM dbo.tbdsProLenBode " &
                         "WHERE bdgprot=@bdgprot AND " &
                         "bdgesf=@bdgesf AND " &
                         "bdgcyl=@bdgcyl"
                cmdbode = Nothing
                cmdbode = New SqlCommand(textbodega.Trim(), mainframe)
                cmdbode.Parameters.AddWithValue("@bdgprot", prote.Trim())
                cmdbode.Parameters.AddWithValue("@bdgesf", mesf.Trim())
                cmdbode.Parameters.AddWithValue("@bdgcyl", mcyl.Trim())
                lectorbode = cmdbode.ExecuteReader()
                While lectorbode.Read
                    ' Here stock is read with Val, which takes the leading number of the text and
                    ' gives 0 when there is none, so unreadable stock counts as no stock rather
                    ' than raising an error. CInt then rounds any fraction to a whole number.
                    stobode = CInt(Val(lectorbode("bdgstock")))
                End While
                lectorbode.Close()
                'se pregunta comparando el protector prote
                If stobode > 0 Then
                    If prote.Trim() = "ANTIREFLEJO" Then
                        lenbodeB = "SI."
                    ElseIf prote.Trim() = "SMART BLUE" Then
                        lenbodeB = "SI*"
                    End If
                Else
                    lenbodeB = "NO"
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        End If
        '###################################################################################

        cantisda = 1
        If TxtAdiizq.Text.Trim() <> String.Empty Then
            For i = 1 To Len(TxtAdiizq.Text.Trim()) - 1
                If Mid(TxtAdiizq.Text.Trim(), i, 1) = "*" Then

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Upper-cases code keystrokes, so the lookups in TxtCode_TextChanged receive capitals when the
    ''' code is typed.
    ''' </summary>
    Private Sub TxtCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCode.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' This runs on every character typed, so both queries run per keystroke, and a partial code
    ''' without a price row shows zero prices.
    ''' </summary>
    Private Sub TxtCode_TextChanged(sender As Object, e As EventArgs) Handles TxtCode.TextChanged
        ' Both prices are reset before each lookup, so a previous code's prices are never reused.
        pvpm = Nothing
        pvpn = 0

        If TxtCode.Text.Trim <> String.Empty Then
            Try
                Wikonex()
                textproducto = String.Empty
                ' ARMESTUCHE and CERTIFICADO products are excluded. If no row matches, TxtDescrip
                ' and TxtCodeId are left blank; with several rows the last one wins.
                textproducto = "SELECT p.prdId, p.prdcate, p.prdcode,  prdnomdis, p.prdmar " &
                                "FROM dbo.tbdsProductos p " &
                                "WHERE p.prdcode = @prdcode AND " & vbCrLf &
                                "                                p.prdcate<>'ARMESTUCHE' AND p.prdcate<>'CERTIFICADO'"
                cmdproducto = Nothing
                cmdproducto = New SqlCommand(textproducto, mainframe)
                cmdproducto.Parameters.AddWithValue("@prdcode", TxtCode.Text.Trim())
                lectorproducto = cmdproducto.ExecuteReader()
                TxtDescrip.Clear()
                TxtCodeId.Clear()
                While lectorproducto.Read
                    ' The description is the fixed prefix "ARMAZON " followed by the brand column,
                    ' and TxtCodeId receives the product id.
                    TxtDescrip.Text = "ARMAZON " & lectorproducto("prdmar")
                    TxtCodeId.Text = lectorproducto("prdId")
                End While
                lectorproducto.Close()
                'actualizar PVP
                textauxiliar = "SELECT prdvcode, prdvpreven, prdvpremin " &
                        "FROM dbo.tbdsProdCostos " &
                        "WHERE prdvcode LIKE @prdvcode + '%'"
                ' Prices come from a prefix match: typing "AB" matches any cost code that starts
                ' with AB. Only the first row the reader returns is used, and the query has no
                ' ORDER BY.
                cmdauxiliar = Nothing
                cmdauxiliar = New SqlCommand(textauxiliar, mainframe)
                cmdauxiliar.Parameters.AddWithValue("@prdvcode", TxtCode.Text.Trim())
                lectorauxiliar = cmdauxiliar.ExecuteReader
                ' When no price row matches, both prices stay at zero and are shown as such.
                If lectorauxiliar.Read() Then
                    pvpn = Decimal.Parse(lectorauxiliar("prdvpreven"))
                    pvpm = Decimal.Parse(lectorauxiliar("prdvpremin"))
                Else
                    pvpm = 0
                End If
                lectorauxiliar.Close()
                ' Both prices are multiplied by porcevaliva and passed through Normalizar. For
                ' example, a sale price of 10 with porcevaliva 1.12 becomes 11.2 before
                ' Normalizar, and TxtPvpN then shows Normalizar applied again to that result.
                pvpn = Normalizar(pvpn * porcevaliva)
                pvpm = Normalizar(pvpm * porcevaliva)
                TxtPvpN.Text = Normalizar(pvpn)
                TxtPvpM.Text = Normalizar(pvpm)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If Not IsDBNull(mainframe) Then
                    Wikclose()
                End If
            End Try
        Else
            ' Reached only for a blank code. Both price boxes show the literal "0,00", while
            ' TxtDescrip and TxtCodeId keep their previous contents.
            If TxtCode.Text.Trim() Is String.Empty Then
                TxtPvpN.Text = "0,00"
                TxtPvpM.Text = "0,00"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Total is the clicked price label plus the frame sale price in TxtPvpN; TxtPvpM is never
    ''' added. Both texts are parsed with Decimal.Parse under the current culture, so with comma
    ''' decimals "25,00" and "11,20" give 36.20, which goes through Normalizar into LblTotal.
    ''' </summary>
    Private Sub LblPre1_Click(sender As Object, e As EventArgs) Handles LblPre1.Click
        valorfinal = 0
        valorfinal = Decimal.Parse(LblPre1.Text.Trim()) + Decimal.Parse(TxtPvpN.Text.Trim())
        LblTotal.Text = Normalizar(valorfinal)
    End Sub

    ''' <summary>
    ''' Same total, using the second price label.
    ''' </summary>
    Private Sub LblPre2_Click(sender As Object, e As EventArgs) Handles LblPre2.Click
        valorfinal = 0
        valorfinal = Decimal.Parse(LblPre2.Text.Trim()) + Decimal.Parse(TxtPvpN.Text.Trim())
        LblTotal.Text = Normalizar(valorfinal)
    End Sub

    ''' <summary>
    ''' Same total, using the third price label.
    ''' </summary>
    Private Sub LblPre3_Click(sender As Object, e As EventArgs) Handles LblPre3.Click
        valorfinal = 0
        valorfinal = Decimal.Parse(LblPre3.Text.Trim()) + Decimal.Parse(TxtPvpN.Text.Trim())
        LblTotal.Text = Normalizar(valorfinal)
    End Sub

    ''' <summary>
    ''' Select-all for the right sphere, so a new value replaces the old one.
    ''' </summary>
    Private Sub RxfodEsf_GotFocus(sender As Object, e As EventArgs) Handles RxfodEsf.GotFocus, RxfodEsf.Click
        RxfodEsf.SelectionStart = 0
        RxfodEsf.SelectionLength = RxfodEsf.TextLength
    End Sub

    ''' <summary>
    ''' Sphere accepts '+' and '-' as well as digits and '.', so a value like "-2.50" can be typed.
    ''' Enter moves on to the right cylinder.
    ''' </summary>
    Private Sub RxfodEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEsf.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfodCyl.Focus()
            End If
        End If
    End Sub

    Private Sub RxfoiEsf_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEsf.GotFocus, RxfoiEsf.Click
        RxfoiEsf.SelectionStart = 0
        RxfoiEsf.SelectionLength = RxfoiEsf.TextLength
    End Sub

    ''' <summary>
    ''' Left sphere, same filter; Enter moves to the left cylinder.
    ''' </summary>
    Private Sub RxfoiEsf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEsf.KeyPress
        If InStr(1, "0123456789+-." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfoiCyl.Focus()
            End If
        End If
    End Sub

    Private Sub RxfodCyl_GotFocus(sender As Object, e As EventArgs) Handles RxfodCyl.GotFocus, RxfodCyl.Click
        RxfodCyl.SelectionStart = 0
        RxfodCyl.SelectionLength = RxfodCyl.TextLength
    End Sub

    ''' <summary>
    ''' Cylinder accepts the same characters as sphere; Enter moves to the right axis.
    ''' </summary>
    Private Sub RxfodCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodCyl.KeyPress
        If InStr(1, "0123456789-+." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfodEje.Focus()
            End If
        End If
    End Sub

    Private Sub RxfoiCyl_GotFocus(sender As Object, e As EventArgs) Handles RxfoiCyl.GotFocus, RxfoiCyl.Click
        RxfoiCyl.SelectionStart = 0
        RxfoiCyl.SelectionLength = RxfoiCyl.TextLength
    End Sub

    ''' <summary>
    ''' Left cylinder; Enter moves to the left axis.
    ''' </summary>
    Private Sub RxfoiCyl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiCyl.KeyPress
        If InStr(1, "0123456789-+." & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                RxfoiEje.Focus()
            End If
        End If
    End Sub

    Private Sub RxfodEje_GotFocus(sender As Object, e As EventArgs) Handles RxfodEje.GotFocus, RxfodEje.Click
        RxfodEje.SelectionStart = 0
        RxfodEje.SelectionLength = RxfodEje.TextLength
    End Sub

    ''' <summary>
    ''' Axis accepts digits only. On Enter the text goes through Ojitos unless it is already exactly
    ''' "0°". Focus then goes to the right addition box when that box is enabled, and otherwise
    ''' straight to the left sphere, continuing the entry chain.
    ''' </summary>
    Private Sub RxfodEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfodEje.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfodEje.Text.Trim <> "0°" Then
                    RxfodEje.Text = Ojitos(RxfodEje.Text.Trim)
                End If
                If RxfAdd.Enabled = True Then
                    RxfAdd.Focus()
                Else
                    RxfoiEsf.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub RxfoiEje_GotFocus(sender As Object, e As EventArgs) Handles RxfoiEje.GotFocus, RxfoiEje.Click
        RxfoiEje.SelectionStart = 0
        RxfoiEje.SelectionLength = RxfoiEje.TextLength
    End Sub

    ''' <summary>
    ''' Left axis, with the same Ojitos step. Enter then goes to RxfAdd1 if it is enabled, and
    ''' otherwise to BtnLenteDer, ending the prescription chain.
    ''' </summary>
    Private Sub RxfoiEje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RxfoiEje.KeyPress
        If InStr(1, "0123456789" & vbBack & vbCr, e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = Chr(0)
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                If RxfoiEje.Text.Trim <> "0°" Then
                    RxfoiEje.Text = Ojitos(RxfoiEje.Text.Trim)
                End If
                If RxfAdd1.Enabled = True Then
                    RxfAdd1.Focus()
                Else
                    BtnLenteDer.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Select-all on focus or click for the right addition box, matching the other prescription
    ''' fields.
    ''' </summary>
    Private Sub RxfAdd_GotFocus(sender As Object, e As EventArgs) Handles RxfAdd.GotFocus, RxfAdd.Click
        RxfAdd.SelectionStart = 0
        RxfAdd.SelectionLength = RxfAdd.TextLength
    End Sub

End Class
