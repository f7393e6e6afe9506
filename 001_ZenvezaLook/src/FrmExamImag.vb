Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class FrmExamImag
    Private Sub FrmExamImag_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImage = Image.FromFile(presentaimagen)
        Me.Icon = My.Resources.logo
    End Sub

End Class
