<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFacturaProve
   Inherits System.Windows.Forms.Form

   'Form reemplaza a Dispose para limpiar la lista de componentes.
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

   'Requerido por el Diseñador de Windows Forms
   Private components As System.ComponentModel.IContainer

   'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
   'Se puede modificar usando el Diseñador de Windows Forms.  
   'No lo modifique con el editor de código.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturaProve))
      Me.Label1 = New System.Windows.Forms.Label()
      Me.GroupBox1 = New System.Windows.Forms.GroupBox()
      Me.CmbProve = New System.Windows.Forms.ComboBox()
      Me.Label3 = New System.Windows.Forms.Label()
      Me.PictureBox3 = New System.Windows.Forms.PictureBox()
      Me.BtnSalir = New System.Windows.Forms.Button()
      Me.BtnRegistra = New System.Windows.Forms.Button()
      Me.GroupBox3 = New System.Windows.Forms.GroupBox()
      Me.DtpFechaP = New System.Windows.Forms.DateTimePicker()
      Me.TxtSri = New System.Windows.Forms.TextBox()
      Me.Label12 = New System.Windows.Forms.Label()
      Me.PictureBox11 = New System.Windows.Forms.PictureBox()
      Me.TxtSecu = New System.Windows.Forms.TextBox()
      Me.Label10 = New System.Windows.Forms.Label()
      Me.PictureBox10 = New System.Windows.Forms.PictureBox()
      Me.TxtFactu = New System.Windows.Forms.TextBox()
      Me.Label9 = New System.Windows.Forms.Label()
      Me.PictureBox9 = New System.Windows.Forms.PictureBox()
      Me.Label8 = New System.Windows.Forms.Label()
      Me.PictureBox8 = New System.Windows.Forms.PictureBox()
      Me.TxtRuc = New System.Windows.Forms.TextBox()
      Me.Label7 = New System.Windows.Forms.Label()
      Me.PictureBox6 = New System.Windows.Forms.PictureBox()
      Me.GroupBox1.SuspendLayout()
      CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.GroupBox3.SuspendLayout()
      CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.Color.Transparent
      Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.Color.Maroon
      Me.Label1.Location = New System.Drawing.Point(6, 47)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(544, 49)
      Me.Label1.TabIndex = 5
      Me.Label1.Text = "FACTURA PROVEEDOR"
      '
      'GroupBox1
      '
      Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
      Me.GroupBox1.Controls.Add(Me.CmbProve)
      Me.GroupBox1.Controls.Add(Me.Label3)
      Me.GroupBox1.Controls.Add(Me.PictureBox3)
      Me.GroupBox1.Location = New System.Drawing.Point(31, 105)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(713, 55)
      Me.GroupBox1.TabIndex = 0
      Me.GroupBox1.TabStop = False
      Me.GroupBox1.Text = "Selección del Proveedor"
      '
      'CmbProve
      '
      Me.CmbProve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.CmbProve.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CmbProve.FormattingEnabled = True
      Me.CmbProve.Location = New System.Drawing.Point(304, 17)
      Me.CmbProve.Name = "CmbProve"
      Me.CmbProve.Size = New System.Drawing.Size(399, 27)
      Me.CmbProve.TabIndex = 1
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.BackColor = System.Drawing.Color.Transparent
      Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Label3.Location = New System.Drawing.Point(51, 21)
      Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(234, 18)
      Me.Label3.TabIndex = 58
      Me.Label3.Text = "SELECCIONE EL PROVEEDOR :"
      '
      'PictureBox3
      '
      Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
      Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
      Me.PictureBox3.Location = New System.Drawing.Point(24, 19)
      Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
      Me.PictureBox3.Name = "PictureBox3"
      Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
      Me.PictureBox3.TabIndex = 57
      Me.PictureBox3.TabStop = False
      '
      'BtnSalir
      '
      Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
      Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.BtnSalir.Location = New System.Drawing.Point(629, 435)
      Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
      Me.BtnSalir.Name = "BtnSalir"
      Me.BtnSalir.Size = New System.Drawing.Size(115, 29)
      Me.BtnSalir.TabIndex = 14
      Me.BtnSalir.Text = "Salir"
      Me.BtnSalir.UseVisualStyleBackColor = True
      '
      'BtnRegistra
      '
      Me.BtnRegistra.Enabled = False
      Me.BtnRegistra.Image = CType(resources.GetObject("BtnRegistra.Image"), System.Drawing.Image)
      Me.BtnRegistra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.BtnRegistra.Location = New System.Drawing.Point(518, 435)
      Me.BtnRegistra.Margin = New System.Windows.Forms.Padding(4)
      Me.BtnRegistra.Name = "BtnRegistra"
      Me.BtnRegistra.Size = New System.Drawing.Size(103, 29)
      Me.BtnRegistra.TabIndex = 13
      Me.BtnRegistra.Text = "Registrar"
      Me.BtnRegistra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      Me.BtnRegistra.UseVisualStyleBackColor = True
      '
      'GroupBox3
      '
      Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
      Me.GroupBox3.Controls.Add(Me.DtpFechaP)
      Me.GroupBox3.Controls.Add(Me.TxtSri)
      Me.GroupBox3.Controls.Add(Me.Label12)
      Me.GroupBox3.Controls.Add(Me.PictureBox11)
      Me.GroupBox3.Controls.Add(Me.TxtSecu)
      Me.GroupBox3.Controls.Add(Me.Label10)
      Me.GroupBox3.Controls.Add(Me.PictureBox10)
      Me.GroupBox3.Controls.Add(Me.TxtFactu)
      Me.GroupBox3.Controls.Add(Me.Label9)
      Me.GroupBox3.Controls.Add(Me.PictureBox9)
      Me.GroupBox3.Controls.Add(Me.Label8)
      Me.GroupBox3.Controls.Add(Me.PictureBox8)
      Me.GroupBox3.Controls.Add(Me.TxtRuc)
      Me.GroupBox3.Controls.Add(Me.Label7)
      Me.GroupBox3.Controls.Add(Me.PictureBox6)
      Me.GroupBox3.Location = New System.Drawing.Point(31, 187)
      Me.GroupBox3.Name = "GroupBox3"
      Me.GroupBox3.Size = New System.Drawing.Size(813, 230)
      Me.GroupBox3.TabIndex = 2
      Me.GroupBox3.TabStop = False
      Me.GroupBox3.Text = "Datos de la Factura"
      '
      'DtpFechaP
      '
      Me.DtpFechaP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.DtpFechaP.Location = New System.Drawing.Point(313, 67)
      Me.DtpFechaP.Name = "DtpFechaP"
      Me.DtpFechaP.Size = New System.Drawing.Size(494, 26)
      Me.DtpFechaP.TabIndex = 87
      '
      'TxtSri
      '
      Me.TxtSri.BackColor = System.Drawing.SystemColors.Window
      Me.TxtSri.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtSri.Location = New System.Drawing.Point(313, 179)
      Me.TxtSri.Margin = New System.Windows.Forms.Padding(4)
      Me.TxtSri.MaxLength = 10
      Me.TxtSri.Name = "TxtSri"
      Me.TxtSri.Size = New System.Drawing.Size(493, 30)
      Me.TxtSri.TabIndex = 7
      '
      'Label12
      '
      Me.Label12.AutoSize = True
      Me.Label12.BackColor = System.Drawing.Color.Transparent
      Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Label12.Location = New System.Drawing.Point(49, 185)
      Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
      Me.Label12.Name = "Label12"
      Me.Label12.Size = New System.Drawing.Size(214, 18)
      Me.Label12.TabIndex = 86
      Me.Label12.Text = "AUTORIZACION DEL S.R.I. :"
      '
      'PictureBox11
      '
      Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
      Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
      Me.PictureBox11.Location = New System.Drawing.Point(22, 183)
      Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
      Me.PictureBox11.Name = "PictureBox11"
      Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
      Me.PictureBox11.TabIndex = 85
      Me.PictureBox11.TabStop = False
      '
      'TxtSecu
      '
      Me.TxtSecu.BackColor = System.Drawing.SystemColors.Window
      Me.TxtSecu.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtSecu.Location = New System.Drawing.Point(313, 141)
      Me.TxtSecu.Margin = New System.Windows.Forms.Padding(4)
      Me.TxtSecu.MaxLength = 8
      Me.TxtSecu.Name = "TxtSecu"
      Me.TxtSecu.Size = New System.Drawing.Size(493, 30)
      Me.TxtSecu.TabIndex = 6
      Me.TxtSecu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'Label10
      '
      Me.Label10.AutoSize = True
      Me.Label10.BackColor = System.Drawing.Color.Transparent
      Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Label10.Location = New System.Drawing.Point(49, 147)
      Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
      Me.Label10.Name = "Label10"
      Me.Label10.Size = New System.Drawing.Size(131, 18)
      Me.Label10.TabIndex = 83
      Me.Label10.Text = "Nº SECUENCIA :"
      '
      'PictureBox10
      '
      Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
      Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
      Me.PictureBox10.Location = New System.Drawing.Point(22, 145)
      Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
      Me.PictureBox10.Name = "PictureBox10"
      Me.PictureBox10.Size = New System.Drawing.Size(25, 23)
      Me.PictureBox10.TabIndex = 82
      Me.PictureBox10.TabStop = False
      '
      'TxtFactu
      '
      Me.TxtFactu.BackColor = System.Drawing.SystemColors.Window
      Me.TxtFactu.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtFactu.Location = New System.Drawing.Point(313, 103)
      Me.TxtFactu.Margin = New System.Windows.Forms.Padding(4)
      Me.TxtFactu.MaxLength = 15
      Me.TxtFactu.Name = "TxtFactu"
      Me.TxtFactu.Size = New System.Drawing.Size(493, 30)
      Me.TxtFactu.TabIndex = 5
      '
      'Label9
      '
      Me.Label9.AutoSize = True
      Me.Label9.BackColor = System.Drawing.Color.Transparent
      Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Label9.Location = New System.Drawing.Point(49, 109)
      Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
      Me.Label9.Name = "Label9"
      Me.Label9.Size = New System.Drawing.Size(161, 18)
      Me.Label9.TabIndex = 80
      Me.Label9.Text = "Nº DE LA FACTURA :"
      '
      'PictureBox9
      '
      Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
      Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
      Me.PictureBox9.Location = New System.Drawing.Point(22, 107)
      Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
      Me.PictureBox9.Name = "PictureBox9"
      Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
      Me.PictureBox9.TabIndex = 79
      Me.PictureBox9.TabStop = False
      '
      'Label8
      '
      Me.Label8.AutoSize = True
      Me.Label8.BackColor = System.Drawing.Color.Transparent
      Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Label8.Location = New System.Drawing.Point(49, 71)
      Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.Size(165, 18)
      Me.Label8.TabIndex = 77
      Me.Label8.Text = "FECHA DE EMISION :"
      '
      'PictureBox8
      '
      Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
      Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
      Me.PictureBox8.Location = New System.Drawing.Point(22, 69)
      Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
      Me.PictureBox8.Name = "PictureBox8"
      Me.PictureBox8.Size = New System.Drawing.Size(25, 23)
      Me.PictureBox8.TabIndex = 76
      Me.PictureBox8.TabStop = False
      '
      'TxtRuc
      '
      Me.TxtRuc.BackColor = System.Drawing.SystemColors.Window
      Me.TxtRuc.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtRuc.Location = New System.Drawing.Point(313, 27)
      Me.TxtRuc.Margin = New System.Windows.Forms.Padding(4)
      Me.TxtRuc.MaxLength = 13
      Me.TxtRuc.Name = "TxtRuc"
      Me.TxtRuc.ReadOnly = True
      Me.TxtRuc.Size = New System.Drawing.Size(494, 30)
      Me.TxtRuc.TabIndex = 3
      Me.TxtRuc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      '
      'Label7
      '
      Me.Label7.AutoSize = True
      Me.Label7.BackColor = System.Drawing.Color.Transparent
      Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
      Me.Label7.Location = New System.Drawing.Point(49, 33)
      Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.Size(188, 18)
      Me.Label7.TabIndex = 60
      Me.Label7.Text = "Nº R.U.C. PROVEEDOR :"
      '
      'PictureBox6
      '
      Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
      Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
      Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
      Me.PictureBox6.Location = New System.Drawing.Point(22, 31)
      Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
      Me.PictureBox6.Name = "PictureBox6"
      Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
      Me.PictureBox6.TabIndex = 59
      Me.PictureBox6.TabStop = False
      '
      'FrmFacturaProve
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.White
      Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
      Me.ClientSize = New System.Drawing.Size(856, 504)
      Me.Controls.Add(Me.GroupBox3)
      Me.Controls.Add(Me.BtnSalir)
      Me.Controls.Add(Me.BtnRegistra)
      Me.Controls.Add(Me.GroupBox1)
      Me.Controls.Add(Me.Label1)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "FrmFacturaProve"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.GroupBox1.ResumeLayout(False)
      Me.GroupBox1.PerformLayout()
      CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
      Me.GroupBox3.ResumeLayout(False)
      Me.GroupBox3.PerformLayout()
      CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents Label1 As Label
   Friend WithEvents GroupBox1 As GroupBox
   Friend WithEvents CmbProve As ComboBox
   Friend WithEvents Label3 As Label
   Friend WithEvents PictureBox3 As PictureBox
   Friend WithEvents BtnSalir As Button
   Friend WithEvents BtnRegistra As Button
   Friend WithEvents GroupBox3 As GroupBox
   Friend WithEvents TxtSri As TextBox
   Friend WithEvents Label12 As Label
   Friend WithEvents PictureBox11 As PictureBox
   Friend WithEvents TxtSecu As TextBox
   Friend WithEvents Label10 As Label
   Friend WithEvents PictureBox10 As PictureBox
   Friend WithEvents TxtFactu As TextBox
   Friend WithEvents Label9 As Label
   Friend WithEvents PictureBox9 As PictureBox
   Friend WithEvents Label8 As Label
   Friend WithEvents PictureBox8 As PictureBox
   Friend WithEvents TxtRuc As TextBox
   Friend WithEvents Label7 As Label
   Friend WithEvents PictureBox6 As PictureBox
   Friend WithEvents DtpFechaP As DateTimePicker
End Class
