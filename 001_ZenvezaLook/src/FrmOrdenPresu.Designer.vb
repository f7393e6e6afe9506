Partial Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private nomprodadp As New System.Data.SqlClient.SqlDataAdapter
    Private nomprodtable As New System.Data.DataTable
    Private cmdbode As New System.Data.SqlClient.SqlCommand
    Private cmdadicion As New System.Data.SqlClient.SqlCommand
    Private cmdlenfinal As New System.Data.SqlClient.SqlCommand
    Private cmdadiid As New SqlClient.SqlCommand
    Private cmdadiciones As New SqlClient.SqlCommand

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
