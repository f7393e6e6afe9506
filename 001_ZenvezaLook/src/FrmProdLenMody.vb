' Declares part of a Windows Forms form class: WithEvents text boxes, labels and group boxes, plus
' private fields holding text values, a SqlDataReader, a message-box result, decimal amounts and
' three SQL text strings. No methods are declared here, so these fields only keep state between
' calls made on one form instance.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdLenMody
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes each control reachable within the assembly and lets Handles clauses
    ''' bind to its events.
    ''' </summary>
    Friend WithEvents TxtCanti As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TxtDias As System.Windows.Forms.TextBox
    Friend WithEvents grpPrisma As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPrisma As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents grpIndice As System.Windows.Forms.GroupBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TxtNindi As System.Windows.Forms.TextBox
    Friend WithEvents TxtVindi As System.Windows.Forms.TextBox
    Friend WithEvents TxtCate As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TxtIndi As System.Windows.Forms.TextBox
    Friend WithEvents TxtInlim As System.Windows.Forms.TextBox
    Friend WithEvents TxtValtu As System.Windows.Forms.TextBox

    Private textcondicion As String

    ''' <summary>
    ''' By default an open SqlDataReader keeps its connection busy, so it must be closed before
    ''' another command runs on that connection.
    ''' </summary>
    Private lectorcondi As SqlDataReader

    Private responselen As MsgBoxResult

    ''' <summary>
    ''' These values are Strings, so any numeric comparison needs a conversion first.
    ''' </summary>
    Private esflmi As String
    Private esflma As String
    Private esfcylmi As String
    Private esfcylma As String
    Private cylmi As String
    Private cylma As String
    Private addlmi As String
    Private addlma As String
    Private tlmi As String
    Private tlma As String
    Private signos As String
    Private prisma As String

    ''' <summary>
    ''' Decimal stores values such as 0.1 exactly, without binary rounding.
    ''' </summary>
    Private colsiva As Decimal
    Private prlsiva As Decimal
    Private milsiva As Decimal

    Private sqlcoslen As String
    Private sqlprelen As String
    Private sqlprelenmi As String
End Class
