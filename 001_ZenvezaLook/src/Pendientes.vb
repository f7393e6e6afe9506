' MARCADORES TEMPORALES, no son parte del programa: pantallas y miembros que los formularios llaman y
' que aún no están escritos (issues 10 a 13). Solo dejan compilar el programa: cada pantalla abre vacía
' y cada rutina no hace nada. Quien escriba el miembro real borra aquí su marcador.
Public Class FrmOrdenBarra
    Inherits Form
End Class
Public Class FrmOrdenRetCred
    Inherits Form
End Class
Partial Class FrmExamen
    Private Sub InitializeComponentPart2()
    End Sub
    Private Sub InitializeComponentPart3()
    End Sub
    Private Sub InitializeComponentPart4()
    End Sub
End Class
Partial Class FrmOrdenTrabajo
    Private Sub InitializeComponentPart3()
    End Sub
End Class
Partial Class FrmOrdenTerapia
    Private Sub InitializeComponent()
    End Sub
End Class
