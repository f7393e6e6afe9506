' Declares the fields of the designer-marked form class FrmOrdenPresu: grid text columns exposed
' with WithEvents, and class-level strings, decimals, integers and SQL data readers that the
' form's methods can share between calls. None of these fields has an initializer, so the strings
' and readers start as Nothing and the numeric fields start at zero for each new form instance.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets the form's methods attach handlers to these columns with Handles clauses,
    ''' and Friend makes each column reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents LenprotADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenprotBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenprecioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenaltuDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenmarkADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LendiseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LensubdiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LentipoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenclaseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LendiameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LencolorCDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LencodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenprovDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LencondiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lenid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenindiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenvendeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LenaltudDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "declaraciones"

#Region "declaracion de VARIABLES"

    ''' <summary>
    ''' A class-level Dim is Private, so these strings live as long as the form instance and keep
    ''' whatever value the last method call left in them.
    ''' </summary>
    Dim tipodcatega As String
    Dim capnombrelen As String
    Dim codederlejos, codeizqlejos As String
    Dim codederpre, codeizqpre As String
    Dim prote As String
    Dim mesf, mcyl As String
    Dim recdisedr, recmaterdr, reccolordr, recprotdr As String
    Dim recdiseir, recmaterir, reccolorir, recprotir As String
    Dim codeadicion As String
    Dim lentefinal, addfinal As String
    Dim capcatelenfinal, capladolenfinal As String
    Dim coderecox As String
    Dim textbodega As String
    ''' <summary>
    ''' A SqlDataReader held in a field keeps its connection busy until the reader is closed, so
    ''' each reader here must be closed before that connection runs another command.
    ''' </summary>
    Dim lectorbode As SqlDataReader
    Dim buscadicional As String
    Dim lectoradicion As SqlDataReader
    Dim textlenfinal As String
    Dim lectorlentefinal As SqlDataReader
    Dim textadiid As String
    Dim lectoradiid As SqlDataReader
    ''' <summary>
    ''' These ReadOnly fields can be assigned only in a declaration or in a constructor of this
    ''' class, and none has an initializer.
    ''' </summary>
    Private ReadOnly textllenarmedida As String
    Private ReadOnly rango As Decimal
    Private ReadOnly diseno As String

#End Region


#Region "Declaracion de VALORES y de VARIABLES INTEGER"

    ''' <summary>
    ''' Decimal gives exact base-10 arithmetic for these values, and each one starts at zero.
    ''' </summary>
    Dim cantisda As Decimal
    Dim pvpm, pvpn As Decimal
    Dim precios As Decimal
    Dim precioadicion As Decimal
    Dim valadprisma As Decimal
    Dim valorfinal As Decimal
    Dim preciolenfinal As Decimal
    Dim precioderrec As Decimal
    Dim precioizqrec As Decimal
    Dim precioadiz As Decimal
    Dim newesf, newcyl, neweje As Decimal
    Dim alternativa As Integer
    Dim stobode As Integer
    Dim codeder, codeizq As String
    Dim textadcion As String
    Dim lectoradiciones As SqlDataReader
    Dim capcodeadicion As String

#End Region

#End Region

End Class
