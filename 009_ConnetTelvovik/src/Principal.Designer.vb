<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
  Inherits System.Windows.Forms.Form

  'Descartar invalidaciones de formulario para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.BotTransFerir = New System.Windows.Forms.Button()
        Me.BotCancelar = New System.Windows.Forms.Button()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BofConf = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblEmp = New System.Windows.Forms.Label()
        Me.ClDfecha = New System.Windows.Forms.MaskedTextBox()
        Me.ClHFEcha = New System.Windows.Forms.MaskedTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Opt_Telvovik = New System.Windows.Forms.RadioButton()
        Me.Opt_Propios = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BotTransFerir
        '
        Me.BotTransFerir.BackColor = System.Drawing.Color.DodgerBlue
        Me.BotTransFerir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BotTransFerir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotTransFerir.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotTransFerir.ForeColor = System.Drawing.Color.White
        Me.BotTransFerir.Location = New System.Drawing.Point(20, 274)
        Me.BotTransFerir.Name = "BotTransFerir"
        Me.BotTransFerir.Size = New System.Drawing.Size(380, 36)
        Me.BotTransFerir.TabIndex = 3
        Me.BotTransFerir.Text = "Transferir"
        Me.BotTransFerir.UseVisualStyleBackColor = False
        '
        'BotCancelar
        '
        Me.BotCancelar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BotCancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BotCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BotCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotCancelar.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotCancelar.ForeColor = System.Drawing.Color.Gray
        Me.BotCancelar.Location = New System.Drawing.Point(406, 274)
        Me.BotCancelar.Name = "BotCancelar"
        Me.BotCancelar.Size = New System.Drawing.Size(128, 36)
        Me.BotCancelar.TabIndex = 4
        Me.BotCancelar.Text = "Cancelar"
        Me.BotCancelar.UseVisualStyleBackColor = False
        '
        'Barra
        '
        Me.Barra.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Barra.Location = New System.Drawing.Point(20, 252)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(514, 16)
        Me.Barra.TabIndex = 4
        Me.Barra.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(17, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Desde Fecha"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(17, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Hasta Fecha"
        '
        'BofConf
        '
        Me.BofConf.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BofConf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BofConf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BofConf.ForeColor = System.Drawing.Color.DarkGray
        Me.BofConf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BofConf.Location = New System.Drawing.Point(20, -1)
        Me.BofConf.Name = "BofConf"
        Me.BofConf.Size = New System.Drawing.Size(91, 21)
        Me.BofConf.TabIndex = 12
        Me.BofConf.Text = "Configuración"
        Me.BofConf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BofConf.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DarkGray
        Me.Button1.Location = New System.Drawing.Point(512, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 28)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lblEmp
        '
        Me.lblEmp.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmp.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblEmp.Location = New System.Drawing.Point(16, 23)
        Me.lblEmp.Name = "lblEmp"
        Me.lblEmp.Size = New System.Drawing.Size(273, 68)
        Me.lblEmp.TabIndex = 14
        Me.lblEmp.Text = "Connect@"
        '
        'ClDfecha
        '
        Me.ClDfecha.BackColor = System.Drawing.Color.Gainsboro
        Me.ClDfecha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ClDfecha.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClDfecha.Location = New System.Drawing.Point(113, 123)
        Me.ClDfecha.Mask = "00/00/00"
        Me.ClDfecha.Name = "ClDfecha"
        Me.ClDfecha.Size = New System.Drawing.Size(56, 17)
        Me.ClDfecha.TabIndex = 1
        '
        'ClHFEcha
        '
        Me.ClHFEcha.BackColor = System.Drawing.Color.Gainsboro
        Me.ClHFEcha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ClHFEcha.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClHFEcha.Location = New System.Drawing.Point(113, 159)
        Me.ClHFEcha.Mask = "00/00/00"
        Me.ClHFEcha.Name = "ClHFEcha"
        Me.ClHFEcha.Size = New System.Drawing.Size(56, 17)
        Me.ClHFEcha.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(295, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(211, 79)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'Opt_Telvovik
        '
        Me.Opt_Telvovik.AutoSize = True
        Me.Opt_Telvovik.Checked = True
        Me.Opt_Telvovik.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Telvovik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Telvovik.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Opt_Telvovik.Location = New System.Drawing.Point(352, 123)
        Me.Opt_Telvovik.Name = "Opt_Telvovik"
        Me.Opt_Telvovik.Size = New System.Drawing.Size(170, 18)
        Me.Opt_Telvovik.TabIndex = 16
        Me.Opt_Telvovik.TabStop = True
        Me.Opt_Telvovik.Text = "Clientes Alimentos Ejemplo"
        Me.Opt_Telvovik.UseVisualStyleBackColor = True
        '
        'Opt_Propios
        '
        Me.Opt_Propios.AutoSize = True
        Me.Opt_Propios.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Propios.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Propios.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Opt_Propios.Location = New System.Drawing.Point(352, 159)
        Me.Opt_Propios.Name = "Opt_Propios"
        Me.Opt_Propios.Size = New System.Drawing.Size(109, 18)
        Me.Opt_Propios.TabIndex = 17
        Me.Opt_Propios.Text = "Clientes Propios"
        Me.Opt_Propios.UseVisualStyleBackColor = True
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(546, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.Opt_Propios)
        Me.Controls.Add(Me.Opt_Telvovik)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ClHFEcha)
        Me.Controls.Add(Me.ClDfecha)
        Me.Controls.Add(Me.lblEmp)
        Me.Controls.Add(Me.BofConf)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.BotCancelar)
        Me.Controls.Add(Me.BotTransFerir)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Connect@ Alimentos Ejemplo"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
  Friend WithEvents BotTransFerir As System.Windows.Forms.Button
  Friend WithEvents BotCancelar As System.Windows.Forms.Button
  Friend WithEvents Barra As System.Windows.Forms.ProgressBar
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents BofConf As System.Windows.Forms.Button
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents lblEmp As System.Windows.Forms.Label
  Friend WithEvents ClDfecha As System.Windows.Forms.MaskedTextBox
  Friend WithEvents ClHFEcha As System.Windows.Forms.MaskedTextBox
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents Opt_Telvovik As System.Windows.Forms.RadioButton
  Friend WithEvents Opt_Propios As System.Windows.Forms.RadioButton

End Class
