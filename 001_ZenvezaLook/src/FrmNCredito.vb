' Holds the state of a Windows Forms window and its disposal. It declares three designer controls
' and many form-level fields that any code in the class can share: SQL Server commands, readers
' and adapters, mail objects, and strings, integers and decimals. The constructor calls
' InitializeComponent, so controls exist before other code runs. Dispose frees the designer's
' component container and then the base form.
Imports System.Net.Mail
Imports RestSharp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmNCredito
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events. Friend exposes
    ''' them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents TxtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Dim textfactura As String
    ''' <summary>
    ''' The command is created once per form and reused, while reader fields stay Nothing until
    ''' something assigns them.
    ''' </summary>
    Dim cmdfactura As New SqlClient.SqlCommand
    Dim lectorfactu As SqlClient.SqlDataReader
    Dim capcedus As String
    Dim facadp As New SqlClient.SqlDataAdapter
    Dim actadp As New SqlClient.SqlDataAdapter
    Dim cmdelectro As New SqlClient.SqlCommand
    Dim lectorelectro As SqlClient.SqlDataReader
    ''' <summary>
    ''' Each As applies to the names before it, so tipobuscar through capfecha are String, secu is
    ''' Integer and codenorepeat is String.
    ''' </summary>
    Dim tipobuscar, numfactu, keyaccess, capfecha As String, secu As Integer, codenorepeat As String
    Dim cantirepeat, conficantidad As Integer
    Dim capcoderepeat As String
    ''' <summary>
    ''' These are mixed types: sumvalrepear and costoconfir are Decimal, and numfilaconfi is
    ''' Integer.
    ''' </summary>
    Dim sumvalrepear As Decimal, numfilaconfi As Integer, costoconfir As Decimal

    Dim comercial As String
    Dim razonsocial As String
    Dim ruc As String
    Dim ambiente As String
    Dim emision As String
    Dim documento As String
    Dim serie As String
    Dim codelectro As String
    Dim fpagos As String
    Dim estable As String
    Dim codnumeri As String
    Dim secuencia As String
    Dim notificar As String
    'notificar por correo electronico
    Dim e_mail As New MailMessage()
    Dim keysri, pdfPath As String
    Dim xmlPath As String
    ''' <summary>
    ''' ReadOnly fixes only the reference, so the client's settings can still be changed after
    ''' construction.
    ''' </summary>
    Private ReadOnly Smtp_Server As New SmtpClient
    Dim docpdfxml As SqlClient.SqlCommand
    Dim lectorpdfxml As SqlClient.SqlDataReader
    Dim resmens As MsgBoxResult
    Dim newmail As String
    Dim textmail As String
    Dim cmdmail As New SqlClient.SqlCommand
    Dim lectormail As SqlClient.SqlDataReader
    Dim capmail As String
    Dim capcodepacy As String
    Dim puntoemis As String
    Dim direccion As String
    Dim contribu As String
    Dim contable As String
    Dim clave As String
    Dim textelectro As String
    Dim capturuc As String
    Dim subto As String
    Dim descu As String
    Dim basef As String
    Dim iva As String
    Dim totfac As String
    Dim capcatecrt As String
    Dim capmesfactu As Decimal
    Dim basefv As Decimal
    Dim ivav As Decimal
    Dim totfacv As Decimal
    Dim loginombres As Integer
    ''' <summary>
    ''' Every name in this list and the next two is String, because each list ends in As String.
    ''' </summary>
    Dim capcodepacyele, firmaelectro, keyfirma, logotipo As String
    Dim factuxml, plantimail, facfirmaxml, valixsd, facautori, facrecha, facride As String
    Dim urlenvia, urlautori, credusr, credkey, pagos As String
    Dim secuvalo As Integer
    Dim capnombres As String
    Dim optpacynew As Integer
    Dim acceso As String
    Dim fechafacmodif As String
    ''' <summary>
    ''' Each New creates its own instance. The DataView shows no rows until a table is assigned to
    ''' it.
    ''' </summary>
    Private ReadOnly facset As New DataSet, factable As New DataView
    Private ReadOnly actset As New DataSet, acttable As New DataView
    Dim obj As Object
    Dim facturaXml As Object
    Dim textcmbruc As String
    Dim cmdcmbruc As SqlClient.SqlCommand
    Dim lectorcmbruc As SqlClient.SqlDataReader
    Dim newruccli As String
    Dim textacceso As String
    Dim cmdacceso As New SqlClient.SqlCommand
    Dim lectorbasacceso As SqlClient.SqlDataReader
    ''' <summary>
    ''' These two sets hold five strings each and have matching name stems.
    ''' </summary>
    Dim fctpacientep, fctrucp, fctdirep, fcttelefp, fctmailp As String
    Dim fctpaciente, fctruc, fctdire, fcttelef, fctmail As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, the managed container is left untouched. AndAlso skips the
            ' Nothing check in that case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
