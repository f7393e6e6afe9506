' Declares the controls and per-instance working fields of a Windows Forms window as a partial
' class. The constructor builds the window by calling InitializeComponent. When the form is
' disposed with disposing set to True, the designer's component container is disposed. The base
' form's cleanup runs afterwards in every case.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports RestSharp
Imports System.Diagnostics
Imports LibreriaFacturacionElectronica.Clases_auxiliares

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmProdLentes
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class handle these controls' events through Handles clauses,
    ''' and Friend exposes the controls to the rest of the assembly.
    ''' </summary>
    Friend WithEvents CmbMarcaA As ComboBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents TxtMarcaA As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents BtnClase As Button
    Friend WithEvents CmbClase As ComboBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents TxtClase As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents BtnMarcaB As Button
    Friend WithEvents CmbMarcaB As ComboBox
    Friend WithEvents TxtMarcaB As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents CmbCondi As ComboBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents Label36 As Label
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents grpMedidas As GroupBox
    Friend WithEvents TxtCosto As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents TxtAltn As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents grpCanti As GroupBox
    Friend WithEvents TxtCanti As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents CmbProtexH As ComboBox
    Friend WithEvents CmbProtexG As ComboBox
    Friend WithEvents CmbProtexF As ComboBox
    Friend WithEvents CmbProtexE As ComboBox
    Friend WithEvents CmbProtexD As ComboBox
    Friend WithEvents CmbProtexC As ComboBox
    Friend WithEvents CmbProtexJ As ComboBox
    Friend WithEvents CmbProtexI As ComboBox
    Friend WithEvents TxtColores As TextBox

    ''' <summary>
    ''' These String fields start as Nothing, and the Integer and Decimal ones start at 0, until
    ''' code assigns them; each form instance keeps its own copy for its lifetime.
    ''' </summary>
    Dim codprov As String
    Dim coddis As String
    Dim codmat As String
    Dim codcol As String
    Dim codprot As String
    Dim codprot2 As String
    Dim nomindice As String
    Dim findcodelen As String
    Dim seekcodelen As String
    Dim secucodelen As Integer
    Dim nomis As String
    Dim sqlcoslen As String
    Dim sqlprelen As String
    Dim sqlprelenmi As String
    Dim signos As String
    Dim tipodise As String
    Dim colsiva As Decimal
    Dim prlsiva As Decimal
    Dim milsiva As Decimal

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose, where disposing is
            ' True, and only if a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
