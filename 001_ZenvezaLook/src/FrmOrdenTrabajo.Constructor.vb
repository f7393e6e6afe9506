' Defines the form's constructor, its disposal, and form-level SqlCommand and file-number fields
' that every member of the partial class shares.
Imports LibreriaFacturacionElectronica
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Drawing.Printing

Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    Dim cmdusuario As New System.Data.SqlClient.SqlCommand
    Dim cmddetalle As New System.Data.SqlClient.SqlCommand
    Dim cmdstockdown As New System.Data.SqlClient.SqlCommand
    Dim cmdhistorial As New System.Data.SqlClient.SqlCommand
    Dim cmdtraspaso As New System.Data.SqlClient.SqlCommand
    Dim cmdconfinal As New System.Data.SqlClient.SqlCommand
    Dim cmdkardex As New System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' FreeFile returns the next unused legacy VB file number; as a field initializer it runs once
    ''' per form instance, so this number stays fixed for the form's lifetime.
    ''' </summary>
    Private ReadOnly Apunt As Integer = FreeFile()

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True, meaning an explicit Dispose
            ' call rather than finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
