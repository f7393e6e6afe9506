' Holds the designer half of an invoicing form: the imports, the WithEvents control fields, and
' the private state kept on each form instance so that any method of the class can reach it. The
' fields carry SQL commands, readers and adapters, mail and SMTP objects, DataSets and DataViews,
' and many string and numeric values, all living as long as the form does. Dispose releases the
' designer's component container before the base form, and the constructor builds the controls
' through InitializeComponent.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports LibreriaFacturacionElectronica
Imports System.Security.Cryptography.X509Certificates
Imports CrystalDecisions.Shared
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmFactura
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing a component throws, so the
        ' base form's resources are still released.
        Try
            ' Components are released only on an explicit Dispose, when disposing is True, because
            ' on the finalizer path they may already be collected. The Nothing check covers the
            ' case where the designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach handlers with Handles clauses. These fields stay Nothing
    ''' until InitializeComponent assigns the controls.
    ''' </summary>
    Friend WithEvents TxtDocum As TextBox
    Friend WithEvents BtnFactura As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtMail As TextBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Label20 As Label
    Friend WithEvents CmbPagos As ComboBox
    Friend WithEvents chkSeguro As CheckBox
    Friend WithEvents BtnFacElec As Button
    Friend WithEvents BtnModificar As Button
    Friend WithEvents BtnNomfactu As Button
    Friend WithEvents TxtEmpresa As TextBox

    Private textfactura As String
    ''' <summary>
    ''' Objects created with New here exist from construction, one set per form, and are reused
    ''' across calls instead of being built on each call.
    ''' </summary>
    Private cmdfactura As New SqlCommand
    ''' <summary>
    ''' A SqlDataReader keeps its connection busy until it is closed. Unless multiple active result
    ''' sets are enabled, each reader must be closed before another command runs on the same
    ''' connection.
    ''' </summary>
    Private lectorfactu As SqlDataReader
    Private capcedus As String
    Private facadp As New SqlDataAdapter
    Private actadp As New SqlDataAdapter
    Private cmdelectro As New SqlCommand
    Private lectorelectro As SqlDataReader
    Private tipobuscar As String
    Private numfactu As String
    Private keyaccess As String
    Private capfecha As String
    Private secu As Integer
    Private codenorepeat As String
    Private cantirepeat As Integer
    Private conficantidad As Integer
    Private capcoderepeat As String
    Private sumvalrepear As Decimal
    Private numfilaconfi As Integer
    Private costoconfir As Decimal
    Private comercial As String
    Private razonsocial As String
    Private ruc As String
    Private ambiente As String
    Private emision As String
    Private documento As String
    Private serie As String
    Private codelectro As String
    Private fpagos As String
    Private estable As String
    Private codnumeri As String
    Private secuencia As String
    Private notificar As String
    ''' <summary>
    ''' Enviafactura replaces this message with a new one for each invoice and disposes it after the
    ''' send attempt, so recipients and attachments do not carry over to the next invoice.
    ''' </summary>
    Private e_mail As New MailMessage
    Private keysri As String
    Private pdfPath As String
    Private xmlPath As String
    ''' <summary>
    ''' ReadOnly fixes the SmtpClient reference for the form's lifetime, but its settings can still
    ''' be changed.
    ''' </summary>
    ReadOnly Smtp_Server As New SmtpClient
    Private docpdfxml As SqlCommand
    Private lectorpdfxml As SqlDataReader
    Private newpacys As String
    Private capascii As Integer
    Private resmens As Microsoft.VisualBasic.MsgBoxResult
    Private newmail As String
    Private textmail As String
    Private cmdmail As New SqlCommand
    Private lectormail As SqlDataReader
    Private capmail As String
    Private capcodepacy As String
    Private puntoemis As String
    Private direccion As String
    Private contribu As String
    Private contable As String
    Private clave As String
    Private textelectro As String
    Private capturuc As String
    Private subto As String
    Private descu As String
    Private basef As String
    Private iva As String
    Private totfac As String
    Private capcatecrt As String
    ''' <summary>
    ''' Decimal keeps fractional values exact, unlike Double, so repeated sums do not drift through
    ''' binary rounding.
    ''' </summary>
    Private capmesfactu As Decimal
    Private basefv As Decimal
    Private ivav As Decimal
    Private totfacv As Decimal
    Private loginombres As Integer
    Private capcodepacyele As String
    Private firmaelectro As String
    Private keyfirma As String
    Private logotipo As String
    Private factuxml As String
    Private plantimail As String
    Private facfirmaxml As String
    Private valixsd As String
    Private facautori As String
    Private facrecha As String
    Private facride As String
    Private urlenvia As String
    Private urlautori As String
    Private credusr As String
    Private credkey As String
    Private pagos As String
    Private secuvalo As Integer
    Private capnombres As String
    Private optpacynew As Integer
    ''' <summary>
    ''' ReadOnly only prevents these references from being reassigned. The tables and filters inside
    ''' these DataSets and DataViews can still be filled and changed.
    ''' </summary>
    Private ReadOnly facset As New DataSet
    Private ReadOnly factable As New DataView
    Private ReadOnly actset As New DataSet
    Private ReadOnly acttable As New DataView
    ''' <summary>
    ''' Because these are typed As Object, they are late-bound: member calls on them are resolved at
    ''' run time and fail then, not at compile time.
    ''' </summary>
    Private obj As Object
    Private facturaXml As Object
    Private textcmbruc As String
    Private cmdcmbruc As SqlCommand
    Private lectorcmbruc As SqlDataReader
    Private newruccli As String
    Private filecopypdf As Integer
    Private textacceso As String
    Private cmdacceso As SqlCommand
    Private lectorbasacceso As SqlDataReader
    Private acceso As String

    Private fctpacientep As String
    Private fctrucp As String
    Private fctdirep As String
    Private fcttelefp As String
    Private fctmailp As String

    Private fctpaciente As String
    Private fctruc As String
    Private fctdire As String
    Private fcttelef As String
    Private fctmail As String

    ''' <summary>
    ''' InitializeComponent must run first so the control fields are set before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
