''' <summary>
''' Configuración de las conexiones (004, 008, 009): muestra y guarda las claves de la sección
''' GBSetup del fichero de parámetros del programa, en la carpeta de datos de la empresa. Cada caja
''' lleva en su Tag el nombre de la clave.
''' </summary>
Public Class FrConfig

    Private Fichero As String = ""

    Private Sub FrConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cada programa de conexión lee su propio fichero de parámetros.
        Select Case GetType(FrConfig).Assembly.GetName().Name
            Case "ConnectWelmeza" : Fichero = "ConectaClient.xml"
            Case "ConnetGB" : Fichero = "GBConecta.xml"
            Case "ConnetTelvovik" : Fichero = "TelvovikConecta.xml"
        End Select
        Fichero = z_LKModulo.Direc & "\" & Fichero

        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Then c.Text = XML_Modul.XML_Read(Fichero, "GBSetup", c.Tag)
        Next
    End Sub

    Private Sub Bot_AcePTar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bot_AcePTar.Click
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Then XML_Modul.XML_Save(Fichero, "GBSetup", c.Tag, Trim(c.Text))
        Next
        Me.Close()
    End Sub

    Private Sub BotCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCancelar.Click
        Me.Close()
    End Sub
End Class
