<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPerMensajes
    Inherits System.Windows.Forms.Form

    'Windows Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPerMensajes))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OptCumples = New System.Windows.Forms.RadioButton()
        Me.OptControl = New System.Windows.Forms.RadioButton()
        Me.TxtTexto = New System.Windows.Forms.TextBox()
        Me.BtnRegis = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 24.0!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                    Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(563, 37)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "MENSAJES PERSONALIZADOS"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.OptCumples)
        Me.GroupBox1.Controls.Add(Me.OptControl)
        Me.GroupBox1.Location = New System.Drawing.Point(265, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 66)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opciones"
        '
        'OptCumples
        '
        Me.OptCumples.AutoSize = True
        Me.OptCumples.BackColor = System.Drawing.Color.Transparent
        Me.OptCumples.Enabled = False
        Me.OptCumples.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCumples.Location = New System.Drawing.Point(263, 21)
        Me.OptCumples.Name = "OptCumples"
        Me.OptCumples.Size = New System.Drawing.Size(140, 28)
        Me.OptCumples.TabIndex = 7
        Me.OptCumples.TabStop = True
        Me.OptCumples.Text = "Cumpleaños"
        Me.OptCumples.UseVisualStyleBackColor = False
        '
        'OptControl
        '
        Me.OptControl.AutoSize = True
        Me.OptControl.BackColor = System.Drawing.Color.Transparent
        Me.OptControl.Enabled = False
        Me.OptControl.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptControl.Location = New System.Drawing.Point(56, 21)
        Me.OptControl.Name = "OptControl"
        Me.OptControl.Size = New System.Drawing.Size(151, 28)
        Me.OptControl.TabIndex = 6
        Me.OptControl.TabStop = True
        Me.OptControl.Text = "Control Anual"
        Me.OptControl.UseVisualStyleBackColor = False
        '
        'TxtTexto
        '
        Me.TxtTexto.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTexto.Location = New System.Drawing.Point(92, 215)
        Me.TxtTexto.MaxLength = 2000
        Me.TxtTexto.Multiline = True
        Me.TxtTexto.Name = "TxtTexto"
        Me.TxtTexto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTexto.Size = New System.Drawing.Size(779, 179)
        Me.TxtTexto.TabIndex = 6
        '
        'BtnRegis
        '
        Me.BtnRegis.Enabled = False
        Me.BtnRegis.Image = CType(resources.GetObject("BtnRegis.Image"), System.Drawing.Image)
        Me.BtnRegis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRegis.Location = New System.Drawing.Point(653, 417)
        Me.BtnRegis.Name = "BtnRegis"
        Me.BtnRegis.Size = New System.Drawing.Size(218, 48)
        Me.BtnRegis.TabIndex = 7
        Me.BtnRegis.Text = "Registrar / Actualizar"
        Me.BtnRegis.UseVisualStyleBackColor = True
        '
        'FrmPerMensajes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(949, 503)
        Me.Controls.Add(Me.BtnRegis)
        Me.Controls.Add(Me.TxtTexto)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPerMensajes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptCumples As System.Windows.Forms.RadioButton
    Friend WithEvents OptControl As System.Windows.Forms.RadioButton
    Friend WithEvents TxtTexto As System.Windows.Forms.TextBox
    Friend WithEvents BtnRegis As System.Windows.Forms.Button
End Class
