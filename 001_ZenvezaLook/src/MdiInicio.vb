' Runs a two-step sign-in window backed by SQL Server. An employee code typed in TxtInicio goes to
' the stored procedure sp_imagen, which returns a photo name, display name and gender; a match
' shows the photo and unlocks TxtFinal. Enter in TxtFinal stores an encrypted form of that entry
' in Etiqueta and enables BtnSistema. The click checks that entry against the code, reads the role
' from dbo.tbdsEmpresa, and hides menus on MdiPrincipal for that role before showing it. The
' fields images, genero and medium, plus Etiqueta's text, carry data between the handlers, so they
' must fire in that order.
Imports System.Data.SqlClient
Imports System.IO

Public Class MdiInicio

    'Declarar Objetos Universales ---------------
    ' - Comandos
    Dim cmdimages As New SqlCommand
    ' - Variables
    Dim images, verfal, genero As String
    ''' <summary>
    ''' Command, reader and result for the role lookup in BtnSistema_Click; cargousr stays empty
    ''' when no row matches.
    ''' </summary>
    Dim cmdcargo As SqlCommand
    Dim lectorcargo As SqlDataReader
    Dim cargousr As String
    '------------------------------------------------

    Private Sub MdiInicio_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Cabecera Ventana
        Me.Text = Titulos() & Titulodos()
        'Asignar Icono
        Me.Icon = My.Resources.logo
        ' Cleared so no display name exists until a sp_imagen lookup fills it.
        medium = String.Empty
    End Sub

    Private Sub TxtInicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtInicio.KeyPress
        'Forzar a que lo que se ingrese sean letras en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        ' Accepted keys are uppercase letters including Ñ, digits, Backspace and Enter (&HD is
        ' 13). For example 'a' is first turned into 'A' and passes, while '-' is not in the set
        ' and is swallowed.
        Dim letras As String = "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ1234567890" & ChrW(Keys.Back) & ChrW(&HD)
        ' InStr is 1-based and returns 0 when the character is absent from the set.
        If InStr(1, letras, e.KeyChar) = 0 Then
            e.Handled = True
            Exit Sub
        Else
            ' Enter starts the lookup; marking it handled keeps the key from reaching the text
            ' box.
            If e.KeyChar = ChrW(13) Then
                e.Handled = True
                ' Output sizes cap the returned text at 10, 50 and 10 characters.
                Dim obtenerFoto As New SqlParameter("@codeimag", SqlDbType.VarChar, 10)
                Dim obtenerNomis As New SqlParameter("@codenomis", SqlDbType.VarChar, 50)
                Dim obtenerGenero As New SqlParameter("@codegene", SqlDbType.VarChar, 10)
                Try
                    'Abrir Conección
                    Wikonex()
                    'Limpiar Objetos de ejecución
                    cmdimages = Nothing
                    'Asignar valores al comando de ejecución
                    cmdimages = New SqlCommand("sp_imagen", mainframe)
                    cmdimages.CommandType = CommandType.StoredProcedure
                    ' Datos de sentencia sql
                    cmdimages.Parameters.AddWithValue("@codechief", TxtInicio.Text.Trim())
                    'Datos de Retorno
                    obtenerFoto.Direction = ParameterDirection.Output
                    obtenerNomis.Direction = ParameterDirection.Output
                    obtenerGenero.Direction = ParameterDirection.Output
                    'Mostrar los datos recuperados
                    cmdimages.Parameters.Add(obtenerFoto)
                    cmdimages.Parameters.Add(obtenerNomis)
                    cmdimages.Parameters.Add(obtenerGenero)
                    'Ejecutar el comando de ejecución
                    cmdimages.ExecuteNonQuery()
                    'Devolver Resultados
                    images = obtenerFoto.Value.ToString()
                    medium = obtenerNomis.Value.ToString()
                    genero = obtenerGenero.Value.ToString()
                    If images.Trim <> String.Empty Then
                        ' The photo name gets ".jpg" appended, so a returned "E001" loads
                        ' pathfotosemploy & "E001.jpg".
                        CambiarFoto(pathfotosemploy & images.Trim & ".jpg")
                        TxtFinal.ReadOnly = False
                        Me.Etiqueta.Clear()
                        Me.TxtFinal.Clear()
                        TxtFinal.Focus()
                    ElseIf images.Trim Is String.Empty Then
                        Noempleado() 'Msgbox de alerta de ingreso no autorizado
                        CambiarFoto(pathfotosemploy & "Locker.png")
                        TxtInicio.Clear()
                        Me.Etiqueta.Clear()
                        TxtFinal.Clear()
                        TxtFinal.ReadOnly = True
                        TxtInicio.Focus()
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                Finally
                    ' Runs whether or not the lookup failed, so the connection opened by Wikonex
                    ' is closed either way.
                    If (Not (IsDBNull(mainframe))) Then
                        Wikclose()
                    End If
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Locks both boxes so neither the code nor the second entry can change between Enter and the
    ''' button click.
    ''' </summary>
    Private Sub TxtFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFinal.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            TxtFinal.ReadOnly = True
            TxtInicio.ReadOnly = True
            Me.Etiqueta.Clear()
            Me.Etiqueta.Text = TxtFinal.Text.Trim()
            ' Etiqueta ends up holding only the encrypted text; BtnSistema_Click reads it from
            ' there.
            Me.Etiqueta.Text = Encriptar(Me.Etiqueta.Text.Trim())
            Me.BtnSistema.Enabled = True
            Me.BtnSistema.Focus()
        End If
    End Sub

    Private Sub BtnSistema_Click(sender As Object, e As EventArgs) Handles BtnSistema.Click
        ' Disabled first so a second click cannot repeat the login; it is enabled again by pressing
        ' Enter in TxtFinal, or when reading the role fails.
        Me.BtnSistema.Enabled = False
        Dim file As String()
        verfal = String.Empty
        ' The credential check: Keyuser applied to the encrypted second entry must give back
        ' exactly the code typed in TxtInicio.
        verfal = Keyuser(Me.Etiqueta.Text.Trim())
        If verfal.Trim() = TxtInicio.Text.Trim() Then
            Try
                'Abrir Conección
                Wikonex()
                cargosusuarios = String.Empty
                cargousr = String.Empty
                cargosusuarios = "SELECT empcrg FROM dbo.tbdsEmpresa WHERE emplog=@emplog"
                ' Limpiar Objetos de ejecución
                cmdcargo = Nothing
                cmdcargo = New SqlCommand(cargosusuarios, mainframe)
                cmdcargo.Parameters.AddWithValue("@emplog", TxtInicio.Text.Trim())
                lectorcargo = cmdcargo.ExecuteReader()
                ' If several rows match, the last one read wins.
                While lectorcargo.Read()
                    cargousr = lectorcargo("empcrg")
                End While
                lectorcargo.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
                Me.BtnSistema.Enabled = True
                Exit Sub
            Finally
                'Cerrar Conección
                If (Not (IsDBNull(mainframe))) Then
                    Wikclose()
                End If
            End Try
            ' The greeting appears only when a role was found, and only for the two gender values
            ' tested; any other value shows no message.
            If cargousr.Trim <> String.Empty Then
                If genero.Trim() = "Femenino" Then
                    MsgBox("Bienvenida al Sistema " & medium.Trim(), MsgBoxStyle.Information, Titulos() & " - Informa")
                ElseIf genero.Trim() = "Masculino" Then
                    MsgBox("Bienvenido al Sistema " & medium.Trim(), MsgBoxStyle.Information, Titulos() & " - Informa")
                End If
                'Limpieza de Cajas de Texto
                TxtInicio.Clear()
                'Cajas de Texto
                TxtFinal.Clear()
                'Contenedor Etiqueta
                Me.Etiqueta.Clear()
            End If
            'Niveles de Seguridad (Opcionales)
            If cargousr.Trim <> "Administrador" Then
                With MdiPrincipal
                    ' Control de Visibilidad de Menús
                    .MnuEmploy.Visible = False
                    .sbmProveenew.Visible = False
                    .MnuLcontacto.Visible = False
                    .MnuLentes.Visible = False
                    .MnuLlectura.Visible = False
                    .MnuRepuesto.Visible = False
                    .MnuServicios.Visible = False
                    .mnuVarios.Visible = False
                    .ExámenesToolStripMenuItem.Visible = False
                    'Control de Visibilidad de Botones
                    .ToolStripButton4.Visible = False
                    .ToolStripButton7.Visible = False
                    .MnuBuyemploy.Visible = False
                    .MnuProvee.Visible = False
                    'Mensaje Logeo
                    .ToolStripButton6.Visible = True
                    .ToolStripStatusLabel2.Text = medium.Trim()
                    .ToolStripMenuItem1.Visible = False
                    .sbmProvepagar.Visible = False
                    .ToolStripButton11.Visible = False
                    .ToolStripMenuItem11.Visible = False

                    .ReiniciarToolStripMenuItem.Visible = False
                    .ToolStripMenuItem21.Visible = False
                    .ToolStripMenuItem23.Visible = False
                    .ToolStripMenuItem33.Visible = False

                End With
            End If
            ' An Optómetra also passed the block above, so these settings override it; for example
            ' ToolStripButton4 is hidden there and shown again here, and ToolStripMenuItem11
            ' becomes visible.
            If cargousr.Trim() = "Optómetra" Then
                With MdiPrincipal
                    ' Control de Visibilidad de Menús
                    .MnuEmploy.Visible = False
                    .MnuAgenda.Visible = False
                    .MnuProvee.Visible = False
                    .MnuEmploy.Visible = False
                    .MnuAdela.Visible = False
                    .MnuBuyemploy.Visible = False
                    .ToolStripMenuItem20.Visible = False
                    .MnuProvee.Visible = False
                    .ToolStripMenuItem21.Visible = False
                    .ProductosToolStripMenuItem.Visible = False
                    .OrdenDeTrabajoToolStripMenuItem.Visible = False
                    .ConsultarToolStripMenuItem.Visible = False
                    .ReportesToolStripMenuItem.Visible = False
                    .ToolStripButton2.Visible = False
                    .ToolStripButton3.Visible = False
                    .ToolStripButton1.Visible = False
                    .ToolStripButton9.Visible = False
                    .ToolStripButton8.Visible = False
                    .ToolStripButton6.Visible = False
                    .NewToolStripButton.Visible = False

                    'Control de Visibilidad de Botones
                    .ToolStripButton4.Visible = True
                    .ToolStripButton7.Visible = True
                    .ToolStripMenuItem7.Visible = False
                    .ToolStripMenuItem8.Visible = False
                    .ToolStripMenuItem9.Visible = False
                    .ToolStripButton10.Visible = False
                    .NewToolStripButton.Visible = True
                    .ToolStripButton12.Visible = False
                    .ToolStripButton11.Visible = False
                    .ToolStripButton13.Visible = False
                    .LentesToolStripMenuItem.Visible = False

                    'Mensaje Logeo
                    .ToolStripStatusLabel2.Text = medium.Trim()
                    .sbmProvepagar.Visible = False
                    .ToolStripButton11.Visible = False
                    .ToolStripMenuItem11.Visible = True

                    .ReiniciarToolStripMenuItem.Visible = False
                    .ToolStripMenuItem21.Visible = False
                    .ToolStripMenuItem23.Visible = False
                    .ToolStripMenuItem33.Visible = False
                    .ToolStripButton14.Visible = False
                End With
            End If
            Try
                ' Conectar y Desbloquear Movimientos
                Wikonex()
                ' Runs for every successful credential check, whatever the role, through the
                ' shared cmdauxiliar command.
                cmdauxiliar = New SqlCommand("sp_turndele", mainframe)
                cmdauxiliar.CommandType = CommandType.StoredProcedure
                cmdauxiliar.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Wikclose()
            Finally
                'Cerrar Conección
                If (Not (IsDBNull(mainframe))) Then
                    Wikclose()
                End If
            End Try

            ' Every branch loads the same ADMIN.jpg from Raiz(), so role and gender do not change
            ' the background.
            If cargousr.Trim() = "Administrador" Then
                MdiPrincipal.BackgroundImage = Image.FromFile(Raiz() & "ADMIN.jpg")
            ElseIf (cargousr.Trim() <> "Administrador" And genero.Trim() = "Femenino") Then
                MdiPrincipal.BackgroundImage = Image.FromFile(Raiz() & "ADMIN.jpg")
            ElseIf cargousr.Trim() <> "Administrador" And genero.Trim() = "Masculino" Then
                MdiPrincipal.BackgroundImage = Image.FromFile(Raiz() & "ADMIN.jpg")
            Else
                MdiPrincipal.BackgroundImage = Image.FromFile(Raiz() & "ADMIN.jpg")
            End If
            MdiPrincipal.Show()
            ' Elimina Archivos Temporales
            file = Directory.GetFiles(ElectronicaMail())
            If file.Length > 0 Then
                For Each f As String In file
                    My.Computer.FileSystem.DeleteFile(f)
                Next
            End If
            ' Hidden rather than closed, so this form and its fields stay alive while MdiPrincipal
            ' runs.
            Me.Hide()
        Else
            ' Failed check: the locker image is shown, all boxes are cleared, and TxtInicio is
            ' unlocked again after TxtFinal's handler locked it.
            Noempleado() 'Msgbox de alerta de ingreso no autorizado
            CambiarFoto(pathfotosemploy & "Locker.png")
            Me.Etiqueta.Clear()
            TxtFinal.Clear()
            TxtInicio.Clear()
            TxtInicio.ReadOnly = False
            TxtInicio.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The new image is loaded before the old one is disposed, so Espejo never holds a disposed
    ''' image. If loading throws, the old picture stays. Disposing also releases the file handle
    ''' Image.FromFile keeps on the previous picture.
    ''' </summary>
    Private Sub CambiarFoto(ruta As String)
        Dim anterior As Image = Me.Espejo.BackgroundImage
        Me.Espejo.BackgroundImage = Image.FromFile(ruta)
        If anterior IsNot Nothing Then anterior.Dispose()
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        ' Ends the whole application, not just this form, because MdiPrincipal may not be open
        ' yet.
        Application.Exit()
    End Sub

End Class
