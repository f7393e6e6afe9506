''' <summary>
''' Form that looks up a frame by code, shows its price with tax, and saves the discounted net price
''' through a stored procedure.
''' </summary>
Public Class FrmProdArmDesto


    REM ********************  SECCION  DE DECLARACION DE VARIABLES LOCALES
    Dim textarmadesto As String
    Dim cmdarmdesto As New SqlClient.SqlCommand
    Dim lectorarmdesto As SqlClient.SqlDataReader
    Dim porce As Integer
    Dim valprec As Decimal
    Dim valnprec As Decimal
    Dim nupreci As String
    Dim capcode As String

    Private Sub FrmProdArmDesto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        REM *************  CARGA DE DATOS AL INICIO DEL FORMULARIO
        Me.Text = Titulos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo
    End Sub

    ''' <summary>
    ''' Changing to update mode only moves focus; first-time mode looks up the code shown again.
    ''' </summary>
    Private Sub OptActu_Click(sender As Object, e As EventArgs) Handles OptActu.Click
        If OptActu.Checked = True Then
            REM ********  ENFOCA A BUSQUEDA DE ARMAZON
            TxtArmcod.Focus()
        End If
    End Sub

    Private Sub OptDesto_Click(sender As Object, e As EventArgs) Handles OptDesto.Click
        If OptDesto.Checked = True Then
            TxtArmcod_TextChanged(TxtArmcod, EventArgs.Empty)
            REM ********  ENFOCA A BUSQUEDA DE ARMAZON
            TxtArmcod.Focus()
        End If
    End Sub

    Private Sub TxtArmcod_GotFocus(sender As Object, e As EventArgs) Handles TxtArmcod.Click, TxtArmcod.GotFocus
        REM **************  SELECCION DE TEXTO
        TxtArmcod.SelectionStart = 0
        ' Selects the whole code on click or focus, so the next entry replaces it instead of
        ' appending.
        TxtArmcod.SelectionLength = TxtArmcod.TextLength
    End Sub

    Private Sub TxtArmcod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtArmcod.KeyPress
        REM ***************  VALIDA EL INGRESO DEL CODIGO DE ARMAZON
        e.KeyChar = UCase(e.KeyChar)
        ' Only letters, digits, hyphen, space, backspace (8) and Enter (13) are allowed; any other
        ' key is swallowed.
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ1234567890- " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Numeros()
            e.KeyChar = ""
            e.Handled = True
        End If
    End Sub

    Private Sub TxtArmcod_TextChanged(sender As Object, e As EventArgs) Handles TxtArmcod.TextChanged
        REM **************  CONTROL POR CAMBIO DE TEXTO
        If TxtArmcod.Text.Trim = String.Empty Then
            REM *****  GRUPOS DE CAJAS DESHABILITADAS
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
            REM  *******   LIMPIEZA DE TEXTOS
            TxtMarca.Clear()
            TxtModel.Clear()
            TxtMater.Clear()
            TxtGrupo.Clear()
            TxtPrecio.Text = "0,00"
            TxtNprecio.Text = "0,00"
            btnCambiar.Enabled = False

        ElseIf TxtArmcod.Text.Trim <> String.Empty Then
            Try
                REM *******************  CONEXION CON EL SERVIDOR
                Wikonex()
                REM ******  LIMPIEZA DE VARIABLES 
                capcode = String.Empty
                REM ***********  INICIO DE LIMPIEZA DE VARIABLES
                textarmadesto = String.Empty
                REM *******    BUSCA CODIGO EN LA TABLA DE DESCUENTOS
                textarmadesto = "SELECT prdcoded FROM dbo.tbdsProduDesto WHERE " & _
                                "prdcoded=@prdcode"
                REM ******  LIMPIEZA DE CAPSULA LECTORA
                cmdarmdesto = Nothing
                REM ******  CARGA DE DATOS 
                cmdarmdesto = New SqlClient.SqlCommand(textarmadesto, mainframe)
                cmdarmdesto.Parameters.AddWithValue("@prdcode", TxtArmcod.Text.Trim)
                REM ****************  CAPSULA LECTORA
                lectorarmdesto = cmdarmdesto.ExecuteReader
                While lectorarmdesto.Read
                    capcode = lectorarmdesto.Item("prdcoded")
                End While
                REM ************** CIERRRE DEL LECTORARMDESTO
                lectorarmdesto.Close()
                REM ***********  CONTROL SI YA SE APLICO EL DESCUENTO
                If capcode <> String.Empty And OptDesto.Checked = True Then
                    REM ***********  MENSAJE DE CODIGO YA FUE INGRESADO EN EXCEPCION
                    CodEscu()
                    REM ************  LIMPIEZA DE VARIABLES
                    TxtArmcod.Clear()
                    REM ************  ENFOQUE DE VARIABLES
                    TxtArmcod.Focus()

                Else
                    REM *****      LIMPIEZA DE HISTORIAL DE SEARCH
                    textarmadesto = String.Empty
                    TxtMarca.Clear()
                    TxtModel.Clear()
                    TxtMater.Clear()
                    TxtGrupo.Clear()
                    TxtPrecio.Text = "0,00"
                    TxtNprecio.Text = "0,00"
                    REM *********   BUSCA DATOS DEL ARMAZON PARA CONTROL INICIAL PARA EL DESCUENTO PRIMER NIVEL
                    textarmadesto = "SELECT prdgrupo, prdmar, prdmode, prdmater FROM dbo.tbdsProductos WHERE " & _
                                    "prdcode=@prdcode AND prdcate<>'ARMESTUCHE'"
                    REM ******  LIMPIEZA DE CAPSULA LECTORA
                    cmdarmdesto = Nothing
                    REM ******  CARGA DE DATOS 
                    cmdarmdesto = New SqlClient.SqlCommand(textarmadesto, mainframe)
                    cmdarmdesto.Parameters.AddWithValue("@prdcode", TxtArmcod.Text.Trim)
                    REM ****************  CAPSULA LECTORA
                    lectorarmdesto = cmdarmdesto.ExecuteReader
                    While lectorarmdesto.Read
                        TxtModel.Text = lectorarmdesto.Item("prdmode")
                        TxtMarca.Text = lectorarmdesto.Item("prdmar")
                        TxtMater.Text = lectorarmdesto.Item("prdmater")
                        ' With no matching row, these boxes stay empty.
                        TxtGrupo.Text = lectorarmdesto.Item("prdgrupo")
                    End While
                    REM ************** CIERRRE DEL LECTORARMDESTO
                    lectorarmdesto.Close()

                    REM *****      LIMPIEZA DE HISTORIAL DE SEARCH
                    textarmadesto = String.Empty
                    REM *********   BUSQUEDA DE PRECIO DE VENTA PARA ADICIONARLE EL IVA
                    textarmadesto = "SELECT prdvpreven from dbo.tbdsProdCostos WHERE prdvcode=@prdcode " & _
                                    "AND prdvcate<>'ARMESTUCHE'"
                    REM ******  LIMPIEZA DE CAPSULA LECTORA
                    cmdarmdesto = Nothing
                    REM ******  CARGA DE DATOS 
                    cmdarmdesto = New SqlClient.SqlCommand(textarmadesto, mainframe)
                    cmdarmdesto.Parameters.AddWithValue("@prdcode", TxtArmcod.Text.Trim)
                    REM ****************  CAPSULA LECTORA
                    lectorarmdesto = cmdarmdesto.ExecuteReader
                    While lectorarmdesto.Read
                        ' The stored sale price has no tax; 1.12 adds it for display. Example:
                        ' 100,00 becomes 112,00. If several rows match, the last one read wins.
                        TxtPrecio.Text = Normalizar(lectorarmdesto.Item("prdvpreven") * 1.12)
                    End While
                    REM ************** CIERRRE DEL LECTORARMDESTO
                    lectorarmdesto.Close()

                    REM ******************  VALIDA SI EL PRECIO DE VENTA NO ES 0.00
                    If TxtPrecio.Text.Trim <> "0,00" Then
                        REM *****  GRUPOS DE CAJAS HABILITADAS
                        GroupBox2.Enabled = True
                        GroupBox3.Enabled = True
                        REM *******  CALCULO DEL DESCUENTO
                        Calculardesto()

                    ElseIf TxtPrecio.Text.Trim = "0,00" Then
                        REM *****  GRUPOS DE CAJAS DESHABILITADAS
                        GroupBox2.Enabled = False
                        GroupBox3.Enabled = False
                        btnCambiar.Enabled = False
                        REM  **********  ENFOCA A BUSQUEDA DE ARMAZON
                        TxtArmcod.Focus()
                    End If
                End If
                REM ********** SERVIDOR SIN CONEXÓN
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                If IsDBNull(mainframe) Then
                Else
                    Wikclose()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The list is DropDownList, so the text is empty only while nothing is selected.
    ''' </summary>
    Private Sub CmbDesto_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbDesto.SelectedValueChanged
        REM *************  VALIDA EL CAMBIO EN EL PORCENTAJE DE DESCUENTO
        If CmbDesto.Text.Trim <> String.Empty Then
            REM ***************  CALCULO DE DESCUENTO A APLICAR
            Calculardesto()

        ElseIf CmbDesto.Text.Trim Is String.Empty Then
            REM *****  TEXTOS VACIOS SI ESTA SIN PORCENTAJE DE DESCUENTO
            TxtNprecio.Text = "0,00"
            REM ********  DESHABILITAR BOTON DE APLICAR DESCUENTO
            btnCambiar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless there is a price with tax and a chosen rate. On success it enables and
    ''' focuses the change button.
    ''' </summary>
    Private Sub Calculardesto()
        REM **************  CALCULA EL DESCUENTO CORRESPONDIENTE
        If TxtPrecio.Text.Trim <> "0,00" And CmbDesto.Text.Trim <> String.Empty Then
            REM **********  REINICIO DE VARIABLES 
            porce = 0
            valprec = 0
            valnprec = 0
            REM ************ CALCULOS DE PORCENTAJE DESCUENTO Y NUEVO PRECIO
            porce = Integer.Parse(Mid(CmbDesto.Text.Trim, 1, 2))
            valprec = (Decimal.Parse(TxtPrecio.Text.Trim) * (porce / 100))
            ' Example: 112,00 at 35 % gives a 39,20 discount and a new price of 72,80.
            valnprec = Decimal.Parse(TxtPrecio.Text.Trim) - valprec
            REM **********   PRESENTACION DE NUEVO PRECIO
            TxtNprecio.Text = Normalizar(valnprec)
            REM ********  HABILITAR BOTON DE APLICAR DESCUENTO
            btnCambiar.Enabled = True
            REM ***********  ENFOQUE DE POSICION EN BOTON APLICAR DESCUENTO
            btnCambiar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Disabled first so a second click cannot submit twice; it comes back only when Calculardesto
    ''' runs for the next code.
    ''' </summary>
    Private Sub BtnCambiar_Click(sender As Object, e As EventArgs) Handles btnCambiar.Click
        REM *******************  DESHABILITACION DEL BOTON DE CAMBIO DE PRECIO
        btnCambiar.Enabled = False
        REM *************  INICIO DE PROCESO DE APLICACION DE DESCUENTO
        Try
            REM *******************  INICIO DE CONEXION CON EL SERVIDOR
            Wikonex()

            REM *********************  SE ELIMINA EL IVA PARA RECALCULARLO MAS ADELANTE CON EL PORCENTAJE
            nupreci = String.Empty
            ' Takes the tax back out before saving, so the stored price is net. Example: 72,80 /
            ' 1.12 = 65,00.
            nupreci = Normalizar(Decimal.Parse(TxtNprecio.Text.Trim) / 1.12)
            REM *************** LIMPIEZA DE CAPSULA LECTORA COMANDOS SQL
            cmdarmdesto = Nothing
            REM ********************** VERIFICAR SI ES PRIMERA VEZ O ACTUALIZACION DE PRECIO
            If OptDesto.Checked = True Then
                REM ****************  PRIMERA VEZ
                cmdarmdesto = New SqlClient.SqlCommand("sp_produdesto", mainframe)

            ElseIf OptActu.Checked = True Then
                REM ******************* ACTUALIZACIÓN
                cmdarmdesto = New SqlClient.SqlCommand("sp_produdestoact", mainframe)
            End If

            cmdarmdesto.CommandType = Data.CommandType.StoredProcedure
            With cmdarmdesto.Parameters
                REM ******************  SE INGRESA LOS DATOS NECESARIOS PARA EL INGRESO ORIGINAL
                .AddWithValue("@prdcated", "ARMAZONES")
                .AddWithValue("@prdcoded", TxtArmcod.Text.Trim)
                ' Brand text is saved with the rate appended. For example, brand X at 25 % is
                ' stored as "X -25 % Dscto.".
                .AddWithValue("@prdmard", TxtMarca.Text.Trim & " -" & CmbDesto.Text.Trim & " Dscto.")
                .AddWithValue("@prdpred", Decimal.Parse(nupreci))
            End With
            cmdarmdesto.ExecuteNonQuery()

        Catch ex As Exception
            REM ***************  SEGUNDA VALIDACION SI NO EXISTE CONEXION CON EL SERVIDOR 
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) Then
            Else
                REM ****************  CERRAR CONEXION CON EL SERVIDOR
                Wikclose()
            End If
        End Try
        REM *********** LIMPIEZA Y ENFOQUE DE BUSQUEDA
        TxtArmcod.Clear()
        ' Clearing the code fires TextChanged, which empties the fields, resets both prices to
        ' "0,00" and disables the groups and the button.
        TxtArmcod.Focus()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        REM **************  CERRAR EL FORMULARIO
        Me.Close()
    End Sub

End Class
