Imports System.Data.SqlClient

Partial Public Class FrmProdLenMody
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Private ReadOnly setlentes As New DataSet, nomprodset As New DataSet
    Dim tablelentes As New DataTable
    Dim nomprodadp As New SqlDataAdapter
    Dim nomprodtable As New DataTable
    Dim adplentes As New SqlDataAdapter

    Dim cmdcondi As New SqlCommand

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only on explicit disposal, not from the finalizer; components may be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form still releases its resources even if disposing
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
