Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private ReadOnly histoset As DataSet = New DataSet
    Private ReadOnly histotable As DataView = New DataView
    Private cmdhistorial As SqlClient.SqlCommand = New SqlClient.SqlCommand
    Private histoadp As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
