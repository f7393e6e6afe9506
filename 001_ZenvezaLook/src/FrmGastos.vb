Imports System.Data.SqlClient

''' <summary>
''' Expense entry: the access code sets the user and today's available balance, then come the
''' document type, the detail and the amount, and Registrar saves through sp_gastos.
''' </summary>
Public Class FrmGastos

    Dim sigla As String
    Dim subto As Double
    Dim iva As Double
    Dim total As Double
    Dim poriva As Double
    Dim numsecuency As Integer

    Dim cmdgastos As New SqlClient.SqlCommand
    Dim sqlsubto As String
    Dim sqliva As String
    Dim sqltotal As String

    Dim textvalgas As String
    Dim cmdvalgas As New SqlClient.SqlCommand
    Dim lectorvalgas As SqlClient.SqlDataReader
    Dim valgas As Decimal
    Dim totgas As Decimal

    'INICIAMOS LA BASE DE DATOS y buscamos del valor del porcentaje del iva
    Private Sub FrmGastos_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated fires every time the form becomes active again, including after any message
        ' box it shows is closed. Each time, the IVA value and the sequence are re-read and
        ' TxtLocal and TxtRuc are overwritten with the company's name and RUC.
        Try
            Wikonex()

            'vaciamos la cadena de busqueda si tiene datos
            textauxiliar = String.Empty

            'CREAMOS LA CADENA DE BUSQUEDA
            textauxiliar = "SELECT xviva FROM dbo.tbdsCadenas"

            'Eliminamos el valor de la columna del comando si tiene datos
            cmdauxiliar = Nothing

            'pasando los datos de la cadena al comando
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            ' Only the first row is used; an empty table makes Item throw, and the Catch shows the
            ' message.
            lectorauxiliar.Read()

            porceiva = lectorauxiliar.Item("xviva")

            lectorauxiliar.Close()

            'vaciamos la cadena de busqueda si tiene datos
            textauxiliar = String.Empty

            'CREAMOS LA CADENA DE BUSQUEDA
            textauxiliar = "SELECT xgasto FROM dbo.tbdsCadenas"

            'Eliminamos el valor de la columna del comando si tiene datos
            cmdauxiliar = Nothing

            'pasando los datos de la cadena al comando
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            lectorauxiliar.Read()

            ' The next system document number is one past the stored value, for example 41 stored
            ' gives 42.
            numsecuency = lectorauxiliar.Item("xgasto") + 1

            lectorauxiliar.Close()

            'vaciamos la cadena de busqueda si tiene datos
            textauxiliar = String.Empty

            'CREAMOS LA CADENA DE BUSQUEDA
            textauxiliar = "SELECT empname, empruc FROM dbo.tbdsCompany"

            'Eliminamos el valor de la columna del comando si tiene datos
            cmdauxiliar = Nothing

            'pasando los datos de la cadena al comando
            cmdauxiliar = New SqlClient.SqlCommand(textauxiliar, mainframe)
            lectorauxiliar = cmdauxiliar.ExecuteReader

            lectorauxiliar.Read()

            TxtLocal.Text = lectorauxiliar.Item("empname")
            TxtRuc.Text = lectorauxiliar.Item("empruc")

            lectorauxiliar.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If

        End Try
    End Sub

    'PREPARAMOS OPCIONES AL CARGAR EL FORMULARIO
    Private Sub FrmGastos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Titulos()
        Me.BackgroundImage = Image.FromFile(Base())
        Me.Icon = My.Resources.logo

        MtcCalenda.TodayDate = Now()
        TxtFecha.Text = Now.ToString("yyyy/MM/dd")

        Calculoiva()

    End Sub

    'Identificamos al usuario
    Private Sub TxtUsr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtUsr.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True

            ' Codes shorter than five characters after trimming are ignored with no message.
            If Len(TxtUsr.Text.Trim) >= 5 Then
                ' Keyuser looks up the Encriptar result while the box keeps the typed code, so
                ' Enter again looks up the same code; it must return a non-empty name for the
                ' code to be accepted.
                lblUsuario.Text = Keyuser(Encriptar(TxtUsr.Text.Trim))

                If lblUsuario.Text <> String.Empty Then

                    ' Reset before summing so a second access code does not add to the previous
                    ' user's amounts.
                    valgas = 0
                    totgas = 0

                    'MODIFICAMOS EL CODIGO DE ACCESO SI SE HA EQUIVOCADO AL USUARIO AL ESCRIBIR
                    If lblUsuario.Text.Trim = "OPERADOR1" Then
                        lblUsuario.Text = "OPERADOR01"
                    End If

                    If lblUsuario.Text.Trim = "VENTASUNO" Or lblUsuario.Text.Trim = "VENTASDOS" Then
                        'impedimos que ponga el acceso aquellos usuarios que no tengan perfil administrativo
                        Call MdlMessage.Noempleado()
                        GroupBox1.Enabled = False
                        TxtUsr.Clear()
                        TxtUsr.Focus()
                        Exit Sub
                    End If

                    Try
                        'iniciamos la cadena de conexion con la base de datos
                        Wikonex()

                        'vaciamos la cadena de busqueda si tiene datos
                        textvalgas = String.Empty

                        'cargamos la cadena de busqueda
                        cmdvalgas = Nothing

                        ' Every payment order of this user dated today is summed; the date is
                        ' passed as a yyyy/MM/dd string.
                        textvalgas = "SELECT pgtotal FROM dbo.tbdsOrdPagoGen WHERE pgodtusr=@usr AND pgodtfec=@fec"

                        cmdvalgas = New SqlClient.SqlCommand(textvalgas, mainframe)
                        cmdvalgas.Parameters.AddWithValue("@usr", lblUsuario.Text.Trim)
                        cmdvalgas.Parameters.AddWithValue("@fec", Now.ToString("yyyy/MM/dd"))
                        lectorvalgas = cmdvalgas.ExecuteReader

                        While lectorvalgas.Read

                            valgas += Decimal.Parse(lectorvalgas.Item("pgtotal"))

                        End While

                        lectorvalgas.Close()

                        'buscamos los gastos realizados para obtener le monto realmente disponible
                        textvalgas = String.Empty
                        cmdvalgas = Nothing

                        ' Expenses this user already recorded today, subtracted from the orders
                        ' further down.
                        textvalgas = "SELECT gsttotal FROM dbo.tbdsGastos WHERE gstusr=@usr AND gstfecha=@fec"

                        cmdvalgas = New SqlClient.SqlCommand(textvalgas, mainframe)
                        cmdvalgas.Parameters.AddWithValue("@usr", lblUsuario.Text.Trim)
                        cmdvalgas.Parameters.AddWithValue("@fec", Now.ToString("yyyy/MM/dd"))
                        lectorvalgas = cmdvalgas.ExecuteReader

                        While lectorvalgas.Read

                            totgas += Decimal.Parse(lectorvalgas.Item("gsttotal"))

                        End While

                        lectorvalgas.Close()

                        ' With no payment orders today, valgas stays at zero and the expense is
                        ' blocked. Otherwise the available amount is orders minus expenses, for
                        ' example 100 - 35,50 = 64,50. A negative result still enables the
                        ' document options, and the check at save time then rejects any positive
                        ' total.
                        If valgas <> 0 Then

                            valgas = valgas - totgas

                            MsgBox("DISPONIBLE PARA REALIZAR EL GASTO ES: $ " & valgas, MsgBoxStyle.Information, Titulos() & " - Informa")
                            GroupBox1.Enabled = True
                        Else
                            MsgBox("NO SE PUEDE REALIZAR EL GASTO", MsgBoxStyle.Critical, Titulos() & " - Informa")
                            GroupBox1.Enabled = False
                        End If


                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Wikclose()
                    Finally
                        If IsDBNull(mainframe) = False Then
                            Wikclose()
                        End If

                    End Try

                Else
                    'impedimos que ponga el acceso aquellos usuarios que no tengan perfil administrativo
                    Call MdlMessage.Noempleado()
                    GroupBox1.Enabled = False
                    TxtUsr.Clear()
                    TxtUsr.Focus()

                End If

            End If

        End If
    End Sub

    'declaramos las siglas para el identificador de numeros
    Private Sub OptFactura_Click(sender As Object, e As EventArgs) Handles OptFactura.Click

        ' The detail group stays disabled until a number is typed and Enter is pressed in
        ' TxtNumero.
        If OptFactura.Checked = True Then
            GroupBox2.Enabled = False
            sigla = "Nº Fact.: "
            TxtNumero.Clear()
            TxtNumero.ReadOnly = False
            TxtNumero.Focus()
        End If

    End Sub

    'declaramos las siglas para el identificador de numeros
    Private Sub OptNota_Click(sender As Object, e As EventArgs) Handles OptNota.Click

        If OptNota.Checked = True Then
            GroupBox2.Enabled = False
            sigla = "Nº Nota: "
            TxtNumero.Clear()
            TxtNumero.ReadOnly = False
            TxtNumero.Focus()
        End If

    End Sub

    'declaramos las siglas para el identificador de numeros
    Private Sub OptSistema_Click(sender As Object, e As EventArgs) Handles OptSistema.Click

        ' System documents take the sequence number, so the number box is read-only and the detail
        ' group opens at once.
        If OptSistema.Checked Then

            TxtNumero.Clear()
            TxtNumero.ReadOnly = True
            TxtNumero.Text = numsecuency

            sigla = "Nº Sist.: "

            lblDocu.Text = sigla & TxtNumero.Text.Trim

            GroupBox2.Enabled = True

            If TxtSubto.Text.Trim <> "0,00" Then
                TxtSubto.Focus()
            Else
                CmbItems.Focus()
            End If

        End If

    End Sub

    'Se valida para que solo se puedan registrar numeros en el numero de documento y nos envia al siguiente procedimiento
    Private Sub TxtNumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNumero.KeyPress
        ' Replacing the key with Chr(0) drops it; Backspace and Enter still pass.
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call MdlMessage.Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            GroupBox2.Enabled = True
            lblDocu.Text = sigla & TxtNumero.Text.Trim

            TxtLocal.Focus()

        End If
    End Sub

    'Se valida que no se registren numeros en el local
    Private Sub TxtLocal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLocal.KeyPress
        ' Converted to upper case first so lower-case letters pass the upper-case list.
        e.KeyChar = UCase(e.KeyChar)

        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtRuc.Focus()
        End If
    End Sub

    'Se valida que solo permita numeros en el ruc
    Private Sub TxtRuc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRuc.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call MdlMessage.Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtItems.Focus()
        End If
    End Sub

    'Limpiamos los datos de la descripcion al seleccionar un item
    Private Sub CmbItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbItems.SelectedIndexChanged
        If CmbItems.Text.Trim <> String.Empty Then
            TxtItems.Clear()
            TxtItems.Focus()
        End If
    End Sub

    'Validamos la insercion de caracteres de acuerdo a lo permitido
    Private Sub TxtItems_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtItems.KeyPress
        e.KeyChar = UCase(e.KeyChar)

        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ1234567890.,: " & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            e.Handled = True
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtCanti.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Selecting all lets the next keystroke replace the whole quantity.
    ''' </summary>
    Private Sub TxtCanti_GotFocus(sender As Object, e As EventArgs) Handles TxtCanti.GotFocus, TxtCanti.Click
        TxtCanti.SelectionStart = 0
        TxtCanti.SelectionLength = TxtCanti.TextLength
    End Sub

    Private Sub TxtCanti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCanti.KeyPress
        If InStr(1, "0123456789" & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call MdlMessage.Numeros()
            e.KeyChar = Chr(0)
        End If

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            TxtSubto.Focus()
        End If

    End Sub

    Private Sub TxtCanti_TextChanged(sender As Object, e As EventArgs) Handles TxtCanti.TextChanged
        If TxtCanti.Text.Trim Is String.Empty Then
            TxtCanti.Text = "1"
            TxtSubto.Text = "0,00"

            TxtCanti.SelectionStart = 0
            TxtCanti.SelectionLength = TxtCanti.TextLength
            TxtCanti.Focus()

        End If
    End Sub

    Private Sub TxtSubto_GotFocus(sender As Object, e As EventArgs) Handles TxtSubto.GotFocus, TxtSubto.Click

        TxtSubto.SelectionStart = 0
        TxtSubto.SelectionLength = TxtSubto.TextLength

    End Sub

    'Validamos
    Private Sub TxtSubto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSubto.KeyPress
        If InStr(1, "0123456789.," & Chr(8) & Chr(13), e.KeyChar) = 0 Then
            Call MdlMessage.Numeros()
            e.KeyChar = Chr(0)
        Else

            If e.KeyChar = Chr(13) Then

                e.Handled = True
                TxtSubto.Text = Normalizar(TxtSubto.Text.Trim)

                ' IVA is only worked out for invoices; for sales notes and system documents the
                ' total is the subtotal.
                If OptFactura.Checked = True Then
                    Calcular()
                    BtnRegistra.Focus()
                Else

                    TxtTotal.Text = TxtSubto.Text.Trim
                    BtnRegistra.Focus()

                End If

            End If

        End If

        ' When a dot or comma is typed, the text is rebuilt with a comma at the end. Setting Text
        ' moves the caret to the start, so the typed key lands there, the queued Backspace deletes
        ' it and End moves the caret back. For "12" plus "." the box ends as "12,".
        If Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 44 Then
            capnumer = TxtSubto.Text
            longinum = Len(capnumer)
            TxtSubto.Clear()

            TxtSubto.Text = Mid(capnumer, 1, longinum) & ","

            SendKeys.Send("{BKSP}")
            SendKeys.Send("{END}")

            longinum = 0
            capnumer = String.Empty
        End If

    End Sub

    Private Sub TxtSubto_TextChanged(sender As Object, e As EventArgs) Handles TxtSubto.TextChanged
        If TxtSubto.Text.Trim Is String.Empty Then
            TxtIva.Text = "0,00"
            TxtTotal.Text = "0,00"
        End If
    End Sub

    Private Sub TxtTotal_TextChanged(sender As Object, e As EventArgs) Handles TxtTotal.TextChanged
        ' Registrar stays disabled while the total reads "0,00" or is empty.
        If TxtTotal.Text.Trim = "0,00" Or TxtTotal.Text.Trim Is String.Empty Then
            BtnRegistra.Enabled = False
        Else
            BtnRegistra.Enabled = True
        End If

    End Sub

    'Realizamos el calculo de subtotal, iva y total
    Public Sub Calcular()
        ' The total ends up as subto times porcevaliva. With porcevaliva at 1.12, a subtotal of
        ' 10,00 gives IVA 1,20 and a total of 11,20.
        poriva = porcevaliva - 1

        ' Decimal.Parse uses the current culture, so the comma-formatted amounts in these boxes
        ' only read as intended where the comma is the decimal separator.
        subto = Decimal.Parse(TxtSubto.Text.Trim)

        iva = subto * poriva
        TxtIva.Text = Normalizar(iva)

        total = subto + iva
        TxtTotal.Text = Normalizar(total)

    End Sub

    'Damos formato a la fecha que se registra
    Private Sub MtcCalenda_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MtcCalenda.DateChanged
        ' This writes the culture's short date format, unlike the yyyy/MM/dd set on load and by
        ' Nuevo. The saved date is whichever text was written last.
        TxtFecha.Text = MtcCalenda.SelectionStart.ToShortDateString
    End Sub

    Private Sub BtnRegistra_Click(sender As Object, e As EventArgs) Handles BtnRegistra.Click
        'implementamos las reglas de validacion para evitar ingresar documentos vacios o haya omision de datos
        If lblUsuario.Text.Trim Is String.Empty Then
            Call MdlMessage.Blanco()
            Exit Sub
        End If

        If TxtNumero.Text.Trim Is String.Empty Then
            Call MdlMessage.Blanco()
            Exit Sub
        End If

        If TxtLocal.Text.Trim Is String.Empty Then
            Call MdlMessage.Blanco()
            Exit Sub
        End If

        If TxtRuc.Text.Trim Is String.Empty Then
            TxtRuc.Text = "-"
        End If

        If CmbItems.Text.Trim Is String.Empty Then
            Call MdlMessage.Blanco()
            Exit Sub
        End If

        If TxtItems.Text.Trim Is String.Empty Then
            TxtItems.Text = CmbItems.Text.Trim
        End If

        ' The amounts are sent as the strings Puntos returns, not as decimals.
        sqlsubto = Puntos(Decimal.Parse(TxtSubto.Text.Trim))
        sqliva = Puntos(Decimal.Parse(TxtIva.Text.Trim))
        sqltotal = Puntos(Decimal.Parse(TxtTotal.Text.Trim))

        Try

            Wikonex()

            ' valgas holds the balance worked out when the access code was entered, less each
            ' expense saved since, so a later expense after Nuevo is checked against what is left.
            If Decimal.Parse(TxtTotal.Text.Trim) > Decimal.Parse(valgas) Then

                MsgBox("VALOR PARA REALIZAR EL GASTO EXCEDE SU DISPONIBILIDAD" & vbNewLine & vbNewLine & "EL SALDO DISPONIBLE: $ " & valgas, MsgBoxStyle.Critical, Titulos() & " - Informa")
                ' Leaving here still runs the Finally block, so the connection is closed.
                Exit Sub

            End If

            ' Everything is disabled once the checks above have passed, so a refused entry can be
            ' corrected and the same expense cannot be sent twice; after the save only Nuevo and
            ' Salir come back.
            BtnRegistra.Enabled = False
            BtnNuevo.Enabled = False
            BtnSalir.Enabled = False
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False

            'Eliminamos los datos de la cadena de conexion si tiene contenido
            cmdgastos = Nothing

            'comenzamos a crear el comando sql
            cmdgastos = New SqlCommand("sp_gastos", mainframe)

            'le damos opcion a sql de aceptar procedimientos almacendos
            cmdgastos.CommandType = CommandType.StoredProcedure

            'Insertamos los valores del command para insertar en la Base de Datos
            With cmdgastos.Parameters
                ' Holds the prefix plus the number, for example "Nº Fact.: 1234", and is saved as
                ' the document identifier.
                .AddWithValue("@gstdoc", lblDocu.Text.Trim)
                .AddWithValue("@gstusr", lblUsuario.Text.Trim)
                .AddWithValue("@gstfecha", TxtFecha.Text.Trim)
                .AddWithValue("@gstlocal", TxtLocal.Text.Trim)
                .AddWithValue("@gstruc", TxtRuc.Text.Trim)
                .AddWithValue("@gsttipo", CmbItems.Text.Trim)
                .AddWithValue("@gstdescrip", TxtItems.Text.Trim)
                .AddWithValue("@gstcanti", TxtCanti.Text.Trim)
                .AddWithValue("@gstsub", sqlsubto)
                .AddWithValue("@gstiva", sqliva)
                .AddWithValue("@gsttotal", sqltotal)
                ' Sent as read by the Activated handler, which reloads it each time the form is
                ' activated.
                .AddWithValue("@gstsecuency", numsecuency)
            End With

            cmdgastos.ExecuteNonQuery()
            valgas -= Decimal.Parse(TxtTotal.Text.Trim)

            MdlMessage.Ingresos()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()
        Finally
            If IsDBNull(mainframe) = False Then
                Wikclose()
            End If
        End Try

        BtnNuevo.Enabled = True
        BtnSalir.Enabled = True

        BtnSalir.Focus()

    End Sub

    'CREA UN NUEVO REGISTRO SI EL USUARIO SE EQUIVOCO O FUE GRABADO UN FORMULARIO PARA LUEGO INCLUIR OTRA FACTURA DISTINTA CON LOS MISMOS DATOS
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        Call Nuevo()
        TxtUsr.Focus()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Call Nuevo()
        Me.Close()

    End Sub

    Private Sub Nuevo()
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False

        TxtSubto.Text = "0,00"
        TxtIva.Text = "0,00"
        TxtTotal.Text = "0,00"
        TxtCanti.Text = "1"
        TxtItems.Clear()

        ' With no selection CmbItems.Text is empty, so its SelectedIndexChanged handler does
        ' nothing.
        CmbItems.SelectedIndex = -1

        TxtNumero.Clear()
        TxtNumero.ReadOnly = True

        OptFactura.Checked = False
        OptNota.Checked = False
        OptSistema.Checked = False

        lblDocu.Text = String.Empty

        MtcCalenda.TodayDate = Now()

        TxtFecha.Text = Now.ToString("yyyy/MM/dd")

        GroupBox1.Enabled = True

        TxtUsr.Clear()

    End Sub
End Class
