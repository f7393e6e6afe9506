<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFactuVisor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFactuVisor))
        Me.VisorPdf = New AxAcroPDFLib.AxAcroPDF()
        Me.TxtVerfactura = New System.Windows.Forms.TextBox()
        CType(Me.VisorPdf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VisorPdf
        '
        Me.VisorPdf.Enabled = True
        Me.VisorPdf.Location = New System.Drawing.Point(12, 12)
        Me.VisorPdf.Name = "VisorPdf"
        Me.VisorPdf.OcxState = CType(resources.GetObject("VisorPdf.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VisorPdf.Size = New System.Drawing.Size(942, 651)
        Me.VisorPdf.TabIndex = 0
        '
        'TxtVerfactura
        '
        Me.TxtVerfactura.Location = New System.Drawing.Point(392, 641)
        Me.TxtVerfactura.Name = "TxtVerfactura"
        Me.TxtVerfactura.Size = New System.Drawing.Size(47, 22)
        Me.TxtVerfactura.TabIndex = 1
        Me.TxtVerfactura.Visible = False
        '
        'FrmFactuVisor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1453, 675)
        Me.Controls.Add(Me.TxtVerfactura)
        Me.Controls.Add(Me.VisorPdf)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFactuVisor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.VisorPdf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VisorPdf As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents TxtVerfactura As TextBox
End Class
