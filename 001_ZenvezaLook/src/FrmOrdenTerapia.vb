' Declares a Windows Forms window with its text boxes, list boxes, buttons, labels, picture boxes
' and a date picker. It also holds private fields that the class's other members share for SQL
' Server queries and for turning stored bytes into an image. The constructor runs
' InitializeComponent first, and Dispose releases the designer's component container before
' handing off to the base form. The command, reader and stream fields live as long as the form, so
' any member that uses them sees whatever state the previous use left behind.
Imports System.Data.SqlClient
Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOrdenTerapia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents control fields are Nothing until InitializeComponent assigns them, so it must run
    ''' before any other constructor code touches a control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the base form's resources are still released.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), because
            ' during finalization other managed objects may already be gone; the Nothing check
            ' covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler in the class that names one of these controls in a Handles
    ''' clause attach automatically, and assigning a different control to the field moves that
    ''' wiring to the new control.
    ''' </summary>
    Friend WithEvents RiOi As System.Windows.Forms.TextBox
    Friend WithEvents RiOd As System.Windows.Forms.TextBox
    Friend WithEvents OiOi As System.Windows.Forms.TextBox
    Friend WithEvents OiOd As System.Windows.Forms.TextBox
    Friend WithEvents RtOi As System.Windows.Forms.TextBox
    Friend WithEvents RtOd As System.Windows.Forms.TextBox
    Friend WithEvents OsOi As System.Windows.Forms.TextBox
    Friend WithEvents OsOd As System.Windows.Forms.TextBox
    Friend WithEvents RsOi As System.Windows.Forms.TextBox
    Friend WithEvents RsOd As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LblFecul As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents AgdOic As System.Windows.Forms.TextBox
    Friend WithEvents AgdOdc As System.Windows.Forms.TextBox
    Friend WithEvents AgdOi As System.Windows.Forms.TextBox
    Friend WithEvents AgdOd As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents BtnRegistrar As System.Windows.Forms.Button
    Friend WithEvents DtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents BtnReghisto As System.Windows.Forms.Button
    Friend WithEvents TxtProgre As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents DsvOie As System.Windows.Forms.TextBox
    Friend WithEvents DsvOde As System.Windows.Forms.TextBox
    Friend WithEvents DsvOib As System.Windows.Forms.TextBox
    Friend WithEvents DsvOdb As System.Windows.Forms.TextBox
    Friend WithEvents DsvOim As System.Windows.Forms.TextBox
    Friend WithEvents DsvOdm As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents AgvOic As System.Windows.Forms.TextBox
    Friend WithEvents AgvOdc As System.Windows.Forms.TextBox
    Friend WithEvents AgvOil As System.Windows.Forms.TextBox
    Friend WithEvents AgvOdl As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LstTera As System.Windows.Forms.ListBox
    Friend WithEvents TxtCoter As System.Windows.Forms.TextBox
    Friend WithEvents LstObj As System.Windows.Forms.ListBox
    Friend WithEvents LstEtap As System.Windows.Forms.ListBox
    Friend WithEvents LstMater As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtTerapia As System.Windows.Forms.TextBox
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents LstTercasa As System.Windows.Forms.ListBox
    Friend WithEvents BtnBuscli As System.Windows.Forms.Button
    Friend WithEvents TxtCoter2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCoter3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtDetap As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents LstProce As System.Windows.Forms.ListBox
    Friend WithEvents LstDema As System.Windows.Forms.ListBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TxtMaterial As System.Windows.Forms.TextBox
    Friend WithEvents TxtDemanda As System.Windows.Forms.TextBox
    Friend WithEvents TxtEjer As System.Windows.Forms.TextBox

    Private texterapia As String
    ''' <summary>
    ''' Each use replaces this field with a new command, so no text or parameters carry over from
    ''' one use to the next.
    ''' </summary>
    Dim cmdterapia As New SqlCommand
    ''' <summary>
    ''' A SqlDataReader keeps its connection busy until it is closed, so without Multiple Active
    ''' Result Sets a second reader on the same connection fails while this one is still open.
    ''' </summary>
    Dim lectorterapia As SqlDataReader
    ''' <summary>
    ''' Starts as Nothing, so wrapping it in a MemoryStream before it has been filled raises
    ''' ArgumentNullException.
    ''' </summary>
    Private imageBuffer As Byte()
    ''' <summary>
    ''' If a picture is built from this stream with Image.FromStream, GDI+ keeps reading from it, so
    ''' the stream must stay open and unchanged while that image is shown. Each new picture gets a
    ''' new stream, after the previous image and stream are disposed.
    ''' </summary>
    Dim ms As New MemoryStream
    Private textbusima As String
    ''' <summary>
    ''' The field initializer runs once per form instance, so this same command object is reused:
    ''' its CommandText, Connection and Parameters stay as the last use left them unless reset, and
    ''' parameters added on each use accumulate in the collection.
    ''' </summary>
    Dim cmdimagen As New SqlCommand
    ''' <summary>
    ''' The same one-open-reader-per-connection rule applies here, and it applies across both
    ''' readers if they share a connection.
    ''' </summary>
    Dim lectorimagen As SqlDataReader
    ''' <summary>
    ''' This Integer starts at 0, and the String fields above and below start as Nothing, until some
    ''' member assigns them.
    ''' </summary>
    Private capterap As Integer
    Private caphistera As String
End Class
