Imports System.Data.SqlClient

Partial Public Class FrmProdLentes
    Inherits System.Windows.Forms.Form

#Region "Registros  Diseño Condición Marcas"

    Private Sub TxtTipo_TextChanged(sender As Object, e As EventArgs) Handles TxtTipo.TextChanged
        If (Not TxtTipo.Text.Trim = String.Empty) Then
            BtnTipo.Enabled = True
        Else
            BtnTipo.Enabled = False
        End If
    End Sub

    Private Sub BtnDiseno_Click(sender As Object, e As EventArgs) Handles BtnDiseno.Click
        BtnDiseno.Enabled = False
        Try
            'iniciamos la conexion
            Wikonex()

            'eliminamos el comando 
            cmdlentes = Nothing

            'definimos el objeto comando
            cmdlentes = New SqlCommand("sp_lencat", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure

            'definimos la coleccion de parametros
            With cmdlentes.Parameters
                .AddWithValue("@lenctg", TxtDiseno.Text.Trim)
                .AddWithValue("@sglctg", "pdso")
            End With

            'ejecutamos
            cmdlentes.ExecuteNonQuery()

            'limpiamos
            TxtDiseno.Clear()

            'limpiamos combo
            CmbDiseno.Items.Clear()

            'actualizamos el combo 
            Actualizadesing()

            'regresamos el foco al combo 
            CmbDiseno.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub


    Private Sub BtnSubdise_Click(sender As Object, e As EventArgs) Handles BtnSubdise.Click
        BtnSubdise.Enabled = False
        Try
            'iniciamos la conexion
            Wikonex()

            'eliminamos el comando 
            cmdlentes = Nothing

            'definimos el objeto comando
            cmdlentes = New SqlCommand("sp_lencat", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure

            'definimos la coleccion de parametros
            With cmdlentes.Parameters
                .AddWithValue("@lenctg", TxtSubdise.Text.Trim)
                .AddWithValue("@sglctg", "sdso")
            End With

            'ejecutamos
            cmdlentes.ExecuteNonQuery()

            'limpiamos
            TxtSubdise.Clear()

            'limpiamos combo
            CmbSubdise.Items.Clear()

            'actualizamos el combo 
            Actualizadesing()

            'regresamos el foco al combo 
            CmbSubdise.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnTipo_Click(sender As Object, e As EventArgs) Handles BtnTipo.Click
        BtnTipo.Enabled = False
        Try
            'iniciamos la conexion
            Wikonex()

            'eliminamos el comando 
            cmdlentes = Nothing

            'definimos el objeto comando
            cmdlentes = New SqlCommand("sp_lencat", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure

            'definimos la coleccion de parametros
            With cmdlentes.Parameters
                .AddWithValue("@lenctg", TxtTipo.Text.Trim)
                .AddWithValue("@sglctg", "tdso")
            End With

            'ejecutamos
            cmdlentes.ExecuteNonQuery()

            'limpiamos
            TxtTipo.Clear()

            'limpiamos combo
            CmbTipo.Items.Clear()

            'actualizamos el combo 
            Actualizadesing()

            'regresamos el foco al combo 
            CmbTipo.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub Actualizadesing()
        'AGREGAMOS LOS DATOS A COMBO DISENO
        Try
            Wikonex()

            textlentes = String.Empty

            'limpiamos combo
            CmbDiseno.Items.Clear()

            'la cadena de consula
            textlentes = "SELECT lenctg, sglctg FROM dbo.tbdsProLenCat WHERE sglctg='pdso' ORDER BY lenctg"

            'asignamos el comando 
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(textlentes, mainframe)

            'asignamos el lector 
            lectorlente = cmdlentes.ExecuteReader

            While lectorlente.Read
                CmbDiseno.Items.Add(lectorlente("lenctg"))
            End While

            lectorlente.Close()

            'AGREGAMOS LOS DATOS A COMBO SUBDISENO
            textlentes = String.Empty

            'limpiamos combo
            CmbSubdise.Items.Clear()

            'la cadena de consula
            textlentes = "SELECT lenctg, sglctg FROM dbo.tbdsProLenCat WHERE sglctg='sdso' ORDER BY lenctg"

            'asignamos el comando 
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(textlentes, mainframe)

            'asignamos el lector 
            lectorlente = cmdlentes.ExecuteReader

            While lectorlente.Read
                CmbSubdise.Items.Add(lectorlente("lenctg"))
            End While

            lectorlente.Close()


            'AGREGAMOS LOS DATOS A COMBO TIPO
            textlentes = String.Empty

            'limpiamos combo
            CmbTipo.Items.Clear()

            'la cadena de consula
            textlentes = "SELECT lenctg, sglctg FROM dbo.tbdsProLenCat WHERE sglctg='tdso' ORDER BY lenctg"

            'asignamos el comando 
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(textlentes, mainframe)

            'asignamos el lector 
            lectorlente = cmdlentes.ExecuteReader

            While lectorlente.Read
                CmbTipo.Items.Add(lectorlente("lenctg"))
            End While

            lectorlente.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub CmbCondi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCondi.SelectedIndexChanged
        'ACTIVAMOS PASO TRES
        If (Not CmbCondi.Text.Trim = String.Empty) Then

            'actualizamos las marcas 
            Actualizarmarks()

            'verificamos los tallados
            If CmbCondi.Text.Trim = "TALLADOS" Then
                grpTalla.Enabled = True
            Else
                grpTalla.Enabled = False
            End If

            'flujo
            CmbMarcaA.Enabled = True
            TxtMarcaA.ReadOnly = False
            CmbMarcaA.Focus()
        End If
    End Sub

    Private Sub CmbMarcaA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMarcaA.SelectedIndexChanged
        'ACTIVAMOS AUTOMATICAMENTE PASO CUATRO 
        If (Not CmbMarcaA.Text.Trim = String.Empty) And (Not CmbDiseno.Text.Trim = "L. CONTACTO") Then
            'actiamos marca b
            CmbMarcaB.Enabled = True
            TxtMarcaB.ReadOnly = False

            'activamos nombre
            TxtNombre.ReadOnly = False

            'activamos material 
            CmbMaterial.Enabled = True
            txtMaterial.ReadOnly = False

            'actualizamos los materiales 
            Actualizarmater()

            'cargamos los colores 
            Actualizarcolores()

            'enviamos el cursor al nombre
            TxtNombre.Focus()

            'verificamos si hay marca a
        ElseIf (Not CmbMarcaA.Text.Trim = String.Empty) And CmbDiseno.Text.Trim = "L. CONTACTO" Then
            'desactivamos la marca dos 
            CmbMarcaB.Enabled = False
            TxtMarcaB.ReadOnly = True
            'desactivamos el material
            CmbMaterial.Enabled = False
            txtMaterial.ReadOnly = True

            'activamos nombre
            TxtNombre.ReadOnly = False
            'enviamos el cursor 
            TxtNombre.Focus()
        End If
    End Sub

    Private Sub CmbMarcaB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMarcaB.SelectedIndexChanged
        'ACTIVAMOS EL NOMBRE
        If (Not CmbMarcaB.Text.Trim = String.Empty) Then
            TxtNombre.Focus()
        End If
    End Sub

    Private Sub TxtMarcaA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMarcaA.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        'si no es letra, espacio o borrar retroceso, lo bloquea
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnMarcaA.Focus()
            End If
        End If
    End Sub

    Private Sub TxtMarcaB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtMarcaB.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        'si no es letra, espacio o borrar retroceso, lo bloquea
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnMarcaB.Focus()
            End If
        End If
    End Sub

    Private Sub TxtMarcaA_TextChanged(sender As Object, e As EventArgs) Handles TxtMarcaA.TextChanged
        If (Not TxtMarcaA.Text.Trim = String.Empty) Then
            BtnMarcaA.Enabled = True
        Else
            BtnMarcaA.Enabled = False
        End If
    End Sub

    Private Sub TxtMarcaB_TextChanged(sender As Object, e As EventArgs) Handles TxtMarcaB.TextChanged
        If (Not TxtMarcaB.Text.Trim = String.Empty) Then
            BtnMarcaB.Enabled = True
        Else
            BtnMarcaB.Enabled = False
        End If
    End Sub

    Private Sub BtnMarcaA_Click(sender As Object, e As EventArgs) Handles BtnMarcaA.Click
        BtnMarcaA.Enabled = False
        Try
            'iniciamos la conexion
            Wikonex()

            'eliminamos el comando 
            cmdlentes = Nothing

            'definimos el objeto comando
            cmdlentes = New SqlCommand("sp_lenmrk", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure

            'definimos la coleccion de parametros
            With cmdlentes.Parameters
                .AddWithValue("@nommrk", TxtMarcaA.Text.Trim)
                .AddWithValue("@sglmrk", "mrkA")
            End With

            'ejecutamos
            cmdlentes.ExecuteNonQuery()

            'limpiamos
            TxtMarcaA.Clear()

            'actualizamos el combo 
            Actualizarmarks()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub BtnMarcaB_Click(sender As Object, e As EventArgs) Handles BtnMarcaB.Click
        BtnMarcaB.Enabled = False
        Try
            'iniciamos la conexion
            Wikonex()

            'eliminamos el comando 
            cmdlentes = Nothing

            'definimos el objeto comando
            cmdlentes = New SqlCommand("sp_lenmrk", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure

            'definimos la coleccion de parametros
            With cmdlentes.Parameters
                .AddWithValue("@nommrk", TxtMarcaB.Text.Trim)
                .AddWithValue("@sglmrk", "mrkB")
            End With

            'ejecutamos
            cmdlentes.ExecuteNonQuery()

            'limpiamos
            TxtMarcaB.Clear()

            'actualizamos el combo 
            Actualizarmarks()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub Actualizarmarks()
        'Actualizamos las marcas 
        Try
            Wikonex()

            textlentes = Nothing

            'seleccionamos las marcas 
            textlentes = "SELECT nommrk,sglmrk FROM dbo.tbdsProLenMrk WHERE sglmrk='mrkA' ORDER BY nommrk"

            'asignamos el comando 
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(textlentes, mainframe)

            'asignamos el lector 
            lectorlente = cmdlentes.ExecuteReader

            CmbMarcaA.Items.Clear()
            While lectorlente.Read
                CmbMarcaA.Items.Add(lectorlente("nommrk"))
            End While

            lectorlente.Close()

            'seleccionamos las marcas  B
            textlentes = Nothing
            textlentes = "SELECT nommrk,sglmrk FROM dbo.tbdsProLenMrk WHERE sglmrk='mrkB' ORDER BY nommrk"

            'asignamos el comando 
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(textlentes, mainframe)

            'asignamos el lector 
            lectorlente = cmdlentes.ExecuteReader

            CmbMarcaB.Items.Clear()
            While lectorlente.Read
                CmbMarcaB.Items.Add(lectorlente("nommrk"))
            End While

            lectorlente.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

#End Region

#Region "Nombre Materiales"

    Private Sub TxtNombre_GotFocus(sender As Object, e As EventArgs) Handles TxtNombre.GotFocus, TxtNombre.Click
        TxtNombre.SelectionStart = 0
        TxtNombre.SelectionLength = TxtNombre.TextLength
    End Sub

    Private Sub TxtNombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNombre.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            CmbMaterial.Focus()
        End If
    End Sub

    Private Sub TxtNombre_TextChanged(sender As Object, e As EventArgs) Handles TxtNombre.TextChanged
        'VERIFICAMOS SI TIENE DATOS
        If (Not TxtNombre.Text.Trim = String.Empty) Then
            'ACTIVAMOS EL MATERIAL
            CmbMaterial.Enabled = True

            'activamos la grupo de medidas 
            grpMedidas.Enabled = True

            'activamos el grupo adicion 
            If CmbDiseno.Text.Trim = "MONOFOCALES" Then
                grpAdd.Enabled = False
                grpCanti.Enabled = False
            Else
                grpAdd.Enabled = True
                grpCanti.Enabled = False
            End If

            'activamos el grupo talla
            If CmbCondi.Text.Trim = "TALLADOS" Then
                grpTalla.Enabled = True
            Else
                grpTalla.Enabled = False
            End If

            'Activamos Cantidad y limpiamos los grupos no necesarios 
            If CmbDiseno.Text.Trim = "L. CONTACTO" Then
                grpCanti.Enabled = True
                CmbColorA.Enabled = True
                grpTalla.Enabled = False
                grpIndice.Enabled = False
                grpAltu.Enabled = False
                grpPrisma.Enabled = False
                Actualizarcolores()
            End If

            'activamos el cuadro de texto 
            txtMaterial.ReadOnly = False

            'DESACTIVAMOS EL MATERIAL 
        Else
            CmbMaterial.Enabled = False

            'desactivamos el grupo medidas 
            grpMedidas.Enabled = False
            'desactivamos la caja de texto 
            txtMaterial.ReadOnly = True
        End If
    End Sub

    Private Sub CmbMaterial_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbMaterial.SelectedIndexChanged
        'ACTIVAR PASO DIAMETRO
        If (Not CmbMaterial.Text.Trim = String.Empty) Then
            TxtDiame.ReadOnly = False
            CmbClase.Enabled = True
            TxtClase.ReadOnly = False

            'Activamos los colores 
            CmbColorA.Enabled = True
            TxtColorA.ReadOnly = False
            'cargamos los colores 
            Actualizarcolores()

            'enviamos el cursor al texto
            TxtDiame.Focus()
        End If
    End Sub

    Private Sub TxtMaterial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMaterial.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        'si no es letra, numero, espacio o borrar retroceso, lo bloquea
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ39- " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnMaterial.Focus()
            End If
        End If
    End Sub

    Private Sub TxtMaterial_TextChanged(sender As Object, e As EventArgs) Handles txtMaterial.TextChanged
        If (Not txtMaterial.Text.Trim = String.Empty) Then
            BtnMaterial.Enabled = True
        Else
            BtnMaterial.Enabled = False
        End If
    End Sub

    Private Sub BtnMaterial_Click(sender As Object, e As EventArgs) Handles BtnMaterial.Click
        BtnMaterial.Enabled = False
        Try
            'iniciamos la conexion
            Wikonex()

            'eliminamos el comando 
            cmdlentes = Nothing

            'definimos el objeto comando
            cmdlentes = New SqlCommand("sp_lencat", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure

            'definimos la coleccion de parametros
            With cmdlentes.Parameters
                .AddWithValue("@lenctg", txtMaterial.Text.Trim)
                .AddWithValue("@sglctg", "mtr")
            End With

            'ejecutamos
            cmdlentes.ExecuteNonQuery()

            'limpiamos
            txtMaterial.Clear()

            'actualizamos el combo 
            Actualizarmater()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub

    Private Sub Actualizarmater()
        'LLENAMOS EL COMBO DE MATERIALES
        Try
            Wikonex()

            textlentes = Nothing

            textlentes = "SELECT lenctg, sglctg FROM dbo.tbdsProLenCat WHERE sglctg='mtr' ORDER BY lenctg"


            'asignamos el comando 
            cmdlentes = Nothing
            cmdlentes = New SqlCommand(textlentes, mainframe)

            'asignamos el lector 
            lectorlente = cmdlentes.ExecuteReader
            CmbMaterial.Items.Clear()

            While lectorlente.Read
                CmbMaterial.Items.Add(lectorlente("lenctg"))
            End While
            lectorlente.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub


#End Region

#Region "Medidas"

    Private Sub TxtDiame_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDiame.KeyPress
        'si no es numero, o borrar retroceso, lo bloquea
        If InStr(1, "0123456789/" & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                CmbClase.Focus()
            End If
        End If
    End Sub
    Private Sub CmbClase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbClase.SelectedIndexChanged
        'ENVIAMOS EL CURSOR A COLOR A
        If (Not CmbClase.Text.Trim = String.Empty) Then
            CmbColorA.Focus()
        End If
    End Sub

    Private Sub TxtClase_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtClase.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        'si no es letra, espacio o borrar retroceso, lo bloquea
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnClase.Focus()
            End If
        End If
    End Sub

    Private Sub TxtClase_TextChanged(sender As Object, e As EventArgs) Handles TxtClase.TextChanged
        If (Not TxtClase.Text.Trim = String.Empty) Then
            BtnClase.Enabled = True
        Else
            BtnClase.Enabled = False
        End If
    End Sub

    Private Sub BtnClase_Click(sender As Object, e As EventArgs) Handles BtnClase.Click
        BtnClase.Enabled = False
        Try
            'iniciamos la conexion
            Wikonex()

            'eliminamos el comando 
            cmdlentes = Nothing

            'definimos el objeto comando
            cmdlentes = New SqlCommand("sp_lencat", mainframe)
            cmdlentes.CommandType = CommandType.StoredProcedure

            'definimos la coleccion de parametros
            With cmdlentes.Parameters
                .AddWithValue("@lenctg", TxtClase.Text.Trim)
                .AddWithValue("@sglctg", "clse")
            End With

            'ejecutamos
            cmdlentes.ExecuteNonQuery()

            'limpiamos
            TxtClase.Clear()

            'actualizamos el combo 
            Actualizarcolores()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Wikclose()

        Finally
            If Not IsDBNull(mainframe) Then
                Wikclose()
            End If
        End Try
    End Sub
#End Region

#Region "Colores"

    Private Sub CmbColorA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColorA.SelectedIndexChanged
        'ACTIVAMOS COLOR B Y C Y LOS PROTEX

        If (Not CmbColorA.Text.Trim = String.Empty) And (Not CmbDiseno.Text.Trim = "L. CONTACTO") Then
            CmbColorB.Enabled = True
            TxtColorB.ReadOnly = False
            CmbColorC.Enabled = True
            TxtColorC.ReadOnly = False
            CmbProtexA.Enabled = True
            TxtProtexA.ReadOnly = False
            TxtDias.ReadOnly = False


            'actualizamos los protex 
            Actualizarprotex()
            'enviamos el cursor 
            CmbProtexA.Focus()

        ElseIf (Not CmbColorA.Text.Trim = String.Empty) And CmbDiseno.Text.Trim = "L. CONTACTO" Then
            'DESACTIVAR COLOR B
            CmbColorB.Enabled = False
            TxtColorB.ReadOnly = True
            CmbColorC.Enabled = False
            TxtColorC.ReadOnly = True
            CmbProtexA.Enabled = False
            TxtProtexA.ReadOnly = True
            CmbProtexB.Enabled = False
        End If

    End Sub

    Private Sub CmbColorB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColorB.SelectedIndexChanged
        If (Not CmbColorB.Text.Trim = String.Empty) Then
            CmbProtexA.Focus()
        End If
    End Sub

    Private Sub CmbColorC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbColorC.SelectedIndexChanged

        If (Not CmbColorC.Text.Trim = String.Empty) Then
            CmbProtexA.Focus()

        End If
    End Sub

    Private Sub TxtColorA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtColorA.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        'si no es letra, numero, espacio o borrar retroceso, lo bloquea
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ123 " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnColorA.Focus()
            End If
        End If
    End Sub

    Private Sub TxtColorA_TextChanged(sender As Object, e As EventArgs) Handles TxtColorA.TextChanged
        If (Not TxtColorA.Text.Trim = String.Empty) Then
            BtnColorA.Enabled = True
        Else
            BtnColorA.Enabled = False
        End If
    End Sub

    Private Sub TxtColorB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtColorB.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        'si no es letra, numero, espacio o borrar retroceso, lo bloquea
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ123 " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnColorB.Focus()
            End If
        End If
    End Sub

    Private Sub TxtColorB_TextChanged(sender As Object, e As EventArgs) Handles TxtColorB.TextChanged
        If (Not TxtColorB.Text.Trim = String.Empty) Then
            BtnColorB.Enabled = True
        Else
            BtnColorB.Enabled = False
        End If
    End Sub

    Private Sub TxtColorC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtColorC.KeyPress
        ' convierte las minusculas en mayusculas
        e.KeyChar = UCase(e.KeyChar)
        'si no es letra, parentesis, espacio o borrar retroceso, lo bloquea
        If InStr(1, "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ() " & ChrW(Keys.Back) & ChrW(Keys.Enter), e.KeyChar) = 0 Then
            e.Handled = True
        Else
            If e.KeyChar = Chr(13) Then
                e.Handled = True
                BtnColorC.Focus()
            End If
        End If
    End Sub

    Private Sub TxtColorC_TextChanged(sender As Object, e As EventArgs) Handles TxtColorC.TextChanged
        If (Not TxtColorC.Text.Trim = String.Empty) Then
            BtnColorC.Enabled = True
        Else
            BtnColorC.Enabled = False
        End If
    End Sub
#End Region

End Class
