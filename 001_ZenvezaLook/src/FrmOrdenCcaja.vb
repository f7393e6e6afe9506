' Windows Forms designer half of a cashier order form: it releases the designer's component
' container on disposal, declares the form's controls and per-window query, mail and total fields,
' and builds the controls through InitializeComponent in the constructor.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports System.Net.Mail
Imports RestSharp
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOrdenCcaja
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            ' When disposing is False, the components are left untouched.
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
    ''' WithEvents lets Handles clauses bind to these controls; each field stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents LblUsuario As Label
    Friend WithEvents LblOrden As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Column1 As DataGridViewCheckBoxColumn
    Friend WithEvents LblUsrautor As Label
    Friend WithEvents TxtKeyauthorized As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents LblSaldos As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtDiferencia As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents LblPagar As Label
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents Label17 As Label
    Friend WithEvents BtnPagar As Button
    Friend WithEvents TxtComprobante As TextBox
    Friend WithEvents TxtNtrans As TextBox
    Friend WithEvents Label85 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents TxtMail As TextBox

    ''' <summary>
    ''' Class-level Dim is Private in Visual Basic. These fields are not Shared, so this state is per
    ''' form instance and not shared between open cashier windows.
    ''' </summary>
    Dim odtcmpadp As New SqlDataAdapter
    Dim caporden As SqlParameter
    ''' <summary>
    ''' ReadOnly fixes only the reference, so this DataSet and DataView can still be filled and
    ''' changed.
    ''' </summary>
    ReadOnly odtcmpset As New DataSet
    ReadOnly odtcmptable As New DataView
    ReadOnly Smtp_Server As New SmtpClient
    ''' <summary>
    ''' ReadOnly fields can only be set in their declaration or a constructor, so unless that
    ''' happens, capcaja stays 0 and mailpacy stays Nothing.
    ''' </summary>
    ReadOnly capcaja As Integer
    ReadOnly mailpacy As String
    ''' <summary>
    ''' Names listed before one As share its type, so buscando is a String and the three before it
    ''' are Decimal.
    ''' </summary>
    Dim valorder, valtotal, valabono As Decimal, buscando As String
    Dim totales, recibo, nuevosaldo As Decimal, fpagos As String
    Dim captotis, captotdif As Decimal, valporce As Integer
    Dim ymailgarantias, ymailprogresivos As Integer
    Dim capsaldo As String
    Dim newfecharet As Date
    Dim e_mail As New MailMessage()
    Dim resmens As MsgBoxResult

    ''' <summary>
    ''' InitializeComponent runs first, so the controls exist before any other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
