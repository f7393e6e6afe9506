' Declares the form's designer-managed partial class with two text boxes and class-level SQL,
' string, integer and Decimal fields that live as long as the form, so every method of the class
' shares them.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these text boxes.
    ''' </summary>
    Friend WithEvents TxtLote2 As TextBox
    Friend WithEvents Txtvlote2 As TextBox

    Dim capodtfin As Integer
    Dim textcapodt As String
    ''' <summary>
    ''' SqlCommand and SqlDataReader fields are grouped with a text field, as with cmdvender and
    ''' cmdtotfactu below.
    ''' </summary>
    Dim cmdodtfin As SqlCommand
    Dim lectorodtfin As SqlDataReader
    Dim capodtini As String
    Dim capodtfinal As String
    Dim b100 As Decimal
    Dim b50 As Decimal
    Dim b20 As Decimal
    Dim b10 As Decimal
    Dim b5 As Decimal
    Dim b2 As Decimal
    Dim b1 As Decimal
    ''' <summary>
    ''' ReadOnly fields can be set only at declaration or in a constructor.
    ''' </summary>
    ReadOnly totbi As Decimal
    ReadOnly totmo As Decimal
    Dim m1 As Decimal
    Dim m50 As Decimal
    Dim m25 As Decimal
    Dim m10 As Decimal
    Dim m5 As Decimal
    Dim m01 As Decimal
    Dim dife1 As Decimal
    Dim dife2 As Decimal
    Dim dife3 As Decimal
    Dim dife4 As Decimal
    Dim usuario As Integer
    Dim auxiventa As Integer
    Dim rgodtini As String
    Dim rgodtfin As String
    Dim rgcmpini As String
    Dim rgcmpfin As String
    Dim rgvdtini As String
    Dim rgvdtfin As String
    Dim rgcrtini As String
    Dim rgcrtfin As String
    Dim tiporepor As String
    Dim Total As Decimal
    Dim efecto As Decimal
    Dim tarjeto As Decimal
    Dim nfila As Integer
    ''' <summary>
    ''' cmdfalta has no reader field of its own.
    ''' </summary>
    Dim cmdfalta As SqlCommand
    Dim capfechac As String
    Dim textvender As String
    Dim cmdvender As SqlCommand
    Dim lectorvender As SqlDataReader
    Dim texttotfactu As String
    Dim cmdtotfactu As SqlCommand
    Dim lectortotfactu As SqlDataReader
End Class
