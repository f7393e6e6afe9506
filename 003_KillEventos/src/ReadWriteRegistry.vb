Imports Microsoft.Win32

''' <summary>
''' Per-user settings in HKCU\SOFTWARE\TELROLIA\Contanet_Gestion\&lt;section&gt;, the layout of
''' JalviRen.RegEdit. The section defaults to "Settings".
''' </summary>
Public Class ReadWriteRegistry

    Private Const RutaRegistro As String = "SOFTWARE\TELROLIA\Contanet_Gestion\"

    ''' <summary>
    ''' Returns Defecto when the key or value is missing or the registry cannot be read.
    ''' </summary>
    Public Function ReadRegistro(ByVal Clave As String, Optional ByVal Defecto As String = "", Optional ByVal Seccion As String = "") As String
        If Trim(Seccion) < " " Then Seccion = "Settings"
        ReadRegistro = Defecto
        Try
            Dim rk As RegistryKey = Registry.CurrentUser.OpenSubKey(RutaRegistro & Seccion)
            If rk IsNot Nothing Then
                Dim Valor As Object = rk.GetValue(Clave)
                If Valor IsNot Nothing Then ReadRegistro = Valor.ToString
                rk.Close()
            End If
        Catch ex As Exception
        End Try
    End Function

    Public Sub WriteRegistro(ByVal Clave As String, ByVal Valor As String, Optional ByVal Seccion As String = "")
        If Trim(Seccion) < " " Then Seccion = "Settings"
        Dim rk As RegistryKey = Registry.CurrentUser.CreateSubKey(RutaRegistro & Seccion)
        rk.SetValue(Clave, Valor)
        rk.Close()
    End Sub

End Class
