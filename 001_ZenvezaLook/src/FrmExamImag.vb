Imports System.Data.Sql
Imports System.Data.SqlClient
Partial Public Class FrmExamImag
    ''' <summary>
    ''' Image.FromFile keeps the file named by presentaimagen locked until the image is disposed on
    ''' close.
    ''' </summary>
    Private Sub FrmExamImag_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImage = Image.FromFile(presentaimagen)
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub FrmExamImag_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dim img As Image = Me.BackgroundImage
        ' Detach before disposing so the form never paints a disposed image.
        Me.BackgroundImage = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub

End Class
