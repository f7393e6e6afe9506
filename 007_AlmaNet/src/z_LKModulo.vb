Option Explicit On

Imports System.Runtime.InteropServices
Imports System

Module z_LKModulo

#Region " API "
	' The forms drag their borderless window with user32's ReleaseCapture and SendMessage
	' (WM_SYSCOMMAND, MOUSE_MOVE); user32 is not there on Mono, so the move is done here: the form
	' follows the mouse until the left button is let go.
	Private Moviendo As Boolean

	Public Sub ReleaseCapture()
	End Sub

	Public Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
		Dim Forma As Form = TryCast(Control.FromHandle(hWnd), Form)
		If Moviendo OrElse Forma Is Nothing OrElse wMsg <> WM_SYSCOMMAND OrElse wParam <> MOUSE_MOVE Then Exit Sub
		Dim Raton As Point = Cursor.Position, Sitio As Point = Forma.Location
		Moviendo = True
		Do While Control.MouseButtons = MouseButtons.Left
			Forma.Location = New Point(Sitio.X + Cursor.Position.X - Raton.X, Sitio.Y + Cursor.Position.Y - Raton.Y)
			Application.DoEvents()
			Threading.Thread.Sleep(10)
		Loop
		Moviendo = False
	End Sub

	Public Const WM_SYSCOMMAND As Integer = &H112S
	''' <summary>
	''' Sent with WM_SYSCOMMAND after ReleaseCapture so the window is dragged by the mouse.
	''' </summary>
	Public Const MOUSE_MOVE As Integer = &HF012&
#End Region

	Public Direc As String = ""
	Public Comun As String = ""
	Public DirEx As String = ""
	Public NamEM As String = ""

#Region " Modulos Ok "
    Public Function DatNumeric(ByVal Number_alfa As String) As Double

        Dim Number As Double = 0

        On Error Resume Next
        Number = 0
        ' CDbl follows the current culture, and text it cannot convert leaves Number at 0.
        Number = CDbl(Number_alfa)

        Return Number

    End Function
#End Region
End Module
