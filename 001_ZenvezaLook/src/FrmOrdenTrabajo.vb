' Declares the control references and private state of a designer-generated Windows Forms form, as
' one part of a partial class. Every member in the other parts reads and writes these same fields,
' so their values persist between event handlers for the life of the form.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in other parts of this class attach handlers through Handles
    ''' clauses, and assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents optPrin As RadioButton
    Friend WithEvents TxttEfectivo As TextBox

#Region "Declaraciones"

    ' Variables globales
    Private opcexout As Integer
    Private capfila As Integer
    Private sumidias As Integer
    Private valporce As Integer
    Private nopacys As Integer
    Private exaanter As Integer
    Private auxcanti As Integer
    Private diacum As Integer
    Private mescum As Integer
    Private diactu As Integer
    Private mesactu As Integer
    ''' <summary>
    ''' An unassigned Date field holds the minimum Date value, so code must not mistake that default
    ''' for a real date.
    ''' </summary>
    Private cumple As Date
    Private descumple As Integer
    Private soloarmazon As Integer
    Private numanterior As Integer
    Private numifila As Integer
    Private exaexterno As Integer

    ''' <summary>
    ''' Decimal keeps amounts in base ten, so a sum such as 0.1 + 0.2 equals 0.3 exactly, unlike
    ''' Double.
    ''' </summary>
    Private cantigrilla As Decimal
    Private precgrilla As Decimal
    Private premingrilla As Decimal
    Private precnewgrilla As Decimal
    Private descugrilla As Decimal

    Private fpagos As String
    Private newprecio As Decimal
    Private newtotal As Decimal
    Private newsubto As Decimal
    Private newdescu As Decimal
    Private captotis As Decimal
    Private captotdif As Decimal
    Private precioprod As Decimal

    Private newesf As Decimal
    Private newcyl As Decimal
    Private neweje As Decimal
    Private esflejosod As String
    Private esflejosoi As String

    ''' <summary>
    ''' ReadOnly fields can be set only in their declaration or in a constructor of this class. None
    ''' has an initializer here, so unless a constructor assigns them, they keep their defaults: 0,
    ''' Nothing, or Chr(0) for the Char.
    ''' </summary>
    Private ReadOnly capvaleje As Integer
    Private ReadOnly newcanti As Integer
    Private ReadOnly capvalcyl As Decimal
    Private ReadOnly validar As TextBox
    Private ReadOnly caracter As Char
    Private ReadOnly capsigcyl As String

    Private ReadOnly filagrilla As Integer
    Private usrconve As String
    Private ReadOnly categrilla As String
    Private ReadOnly medidm As Decimal
    Private ReadOnly valistockactu As Integer
    Private capcodprise As String
    Private diadomingo As String
    Private codgrilla As String
    Private mensaje As String
    Private mesapacy As String
    Private capestado As String
    Private newprecios As String
    Private newtotals As String
    Private newsubtos As String
    Private newdescus As String
    Private newprecmay As String
    Private newdesto As String
    Private newcantigrilla As String

    Private ordtipo As String
    Private vinculo As String
    Private saldo As String
    Private snarma As String
    Private autoriza As String
    Private capcate As String
    Private estaodt As String
    Private condiodt As String
    Private capcates As String
    Private lado As String
    Private vrproducto As String
    Private capordentra As String
    Private caparmazon As String

    Private textusuario As String
    ''' <summary>
    ''' A SqlDataReader kept in a field stays open across calls until it is closed. While open, it
    ''' holds its connection, which cannot run another command unless multiple active result sets
    ''' are enabled.
    ''' </summary>
    Private lectorusuario As SqlDataReader
    Private capusuario As Integer
    ''' <summary>
    ''' A SqlParameter can belong to only one parameter collection at a time.
    ''' </summary>
    Private caporden As SqlParameter

    Private texthistorial As String
    Private lectorhistorial As SqlDataReader
    Private texttraspa As String
    Private lectortraspaso As SqlDataReader
    Private captraspaso As String

    Private auxtraspa As String
    Private textconfinal As String
    Private lectorconfinal As SqlDataReader

    Private capcodekardex As String
    Private capcodelado As String
    Private capcodeprodus As String


    Private Texto As String

    ''' <summary>
    ''' These Date fields also start at the minimum Date value until they are assigned.
    ''' </summary>
    Private validardia As Date
    Private currentime As Date
    Private optlocal As String

    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until one is assigned, and indexing
    ''' it before then throws NullReferenceException.
    ''' </summary>
    Private decimalito() As String
    Private sep As Char
    Private archivo As String

    Private capcategocrt As String
    Private capstockactual As Integer
    Private capcateactual As String
    Private capmarcactual As String
    Private capcodeactual As String
    Private logespe As Integer
    Private ventarmazon As Integer
    Private veritemsdet As Decimal
    Private vertotalbase As Decimal
    Private capstock As Integer
    Private valicantimarca As Integer
    Private capmarka As String

#End Region
End Class
