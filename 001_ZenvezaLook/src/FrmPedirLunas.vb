' Form holding SQL command objects and a file number as fields; its constructor builds the
' designer controls, and Dispose releases the component list before the base form.
Imports System.Data.SqlClient
Imports Zenveza.Pedir.Zenveza.Compras

Partial Public Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private ReadOnly cmdbodega As New SqlCommand
    ''' <summary>
    ''' FreeFile runs once per instance, at construction, and returns the next unused file number.
    ''' </summary>
    Private ReadOnly Apunt As Integer = FreeFile()
    Private cmdbode As New SqlCommand
    Private cmdregulastok As New SqlCommand
    Private cmdespejo As New SqlCommand
    Private cmdcambios As New SqlCommand
    Private cmdodtpacy As New SqlCommand

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if disposing the component list
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
