Option Explicit On

Imports System.Runtime.InteropServices
Imports System

Module z_LKModulo

#Region " API "
	<DllImport("user32.DLL", EntryPoint:="ReleaseCapture")> Public Sub ReleaseCapture()
	End Sub

	<DllImport("user32.DLL", EntryPoint:="SendMessage")> Public Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
	End Sub

	Public Const WM_SYSCOMMAND As Integer = &H112S
	''' <summary>
	''' Sent with WM_SYSCOMMAND after ReleaseCapture so the window is dragged by the mouse.
	''' </summary>
	Public Const MOUSE_MOVE As Integer = &HF012&
#End Region

	Public Direc As String = ""
	Public Comun As String = ""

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
