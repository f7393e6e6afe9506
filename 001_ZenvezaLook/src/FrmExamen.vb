' Declares part of a Windows Forms form: designer-created picture, label and button controls, plus
' form-level fields for text, number and date values and an open SqlDataReader.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmExamen
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LblAtendio As Label
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Label108 As Label
    Friend WithEvents BtnTerapia As Button

    ''' <summary>
    ''' Being ReadOnly, these three dates can be set only where declared or in a constructor of this
    ''' class, and otherwise keep DateTime's default value.
    ''' </summary>
    Private ReadOnly fecha1 As DateTime
    Private ReadOnly fecha2 As DateTime
    Private ReadOnly fecha3 As DateTime

    Dim alerta As String
    Dim autoref As String
    Dim lados As String
    Dim codehispacy As String
    Dim codehisnum As String
    Dim capnumhistogen As String
    Dim capesfs As String
    Dim signorx As String
    Dim capaddrec As String
    Dim capcyls As String
    Dim capsigno As Char
    Dim fechanac As Date
    Dim capeje As Integer
    Dim capesfn As Double
    Dim capcyln As Double
    Dim captotrxod As Integer
    Dim captotrxoi As Integer
    Dim resrx As Integer

    Dim texthistorial As String
    ''' <summary>
    ''' While this reader is open, its connection cannot run another command unless multiple active
    ''' result sets are enabled, so it should be closed once reading finishes.
    ''' </summary>
    Dim lectorhistorial As SqlDataReader
End Class
