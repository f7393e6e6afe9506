<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdVarios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdVarios))
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.BtnVarsalir = New System.Windows.Forms.Button()
        Me.BtnVaraceptar = New System.Windows.Forms.Button()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtVarmini = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.TxtVarprec = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtVarnom = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TxtVarcode = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.OptSsal = New System.Windows.Forms.RadioButton()
        Me.OptPrin = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(466, 110)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(163, 40)
        Me.Label42.TabIndex = 105
        Me.Label42.Text = "VARIOS"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.Location = New System.Drawing.Point(49, 120)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(124, 73)
        Me.PictureBox7.TabIndex = 104
        Me.PictureBox7.TabStop = False
        '
        'BtnVarsalir
        '
        Me.BtnVarsalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVarsalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnVarsalir.Image = CType(resources.GetObject("BtnVarsalir.Image"), System.Drawing.Image)
        Me.BtnVarsalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVarsalir.Location = New System.Drawing.Point(562, 514)
        Me.BtnVarsalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVarsalir.Name = "BtnVarsalir"
        Me.BtnVarsalir.Size = New System.Drawing.Size(173, 34)
        Me.BtnVarsalir.TabIndex = 4
        Me.BtnVarsalir.Text = "Salir"
        Me.BtnVarsalir.UseVisualStyleBackColor = True
        '
        'BtnVaraceptar
        '
        Me.BtnVaraceptar.Enabled = False
        Me.BtnVaraceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVaraceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnVaraceptar.Image = CType(resources.GetObject("BtnVaraceptar.Image"), System.Drawing.Image)
        Me.BtnVaraceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVaraceptar.Location = New System.Drawing.Point(381, 514)
        Me.BtnVaraceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVaraceptar.Name = "BtnVaraceptar"
        Me.BtnVaraceptar.Size = New System.Drawing.Size(173, 34)
        Me.BtnVaraceptar.TabIndex = 3
        Me.BtnVaraceptar.Text = "Registrar"
        Me.BtnVaraceptar.UseVisualStyleBackColor = True
        '
        'PictureBox47
        '
        Me.PictureBox47.BackgroundImage = CType(resources.GetObject("PictureBox47.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox47.Location = New System.Drawing.Point(784, 180)
        Me.PictureBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(484, 352)
        Me.PictureBox47.TabIndex = 103
        Me.PictureBox47.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.TxtCantidad)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.TxtVarmini)
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.PictureBox48)
        Me.GroupBox8.Controls.Add(Me.PictureBox49)
        Me.GroupBox8.Controls.Add(Me.PictureBox50)
        Me.GroupBox8.Controls.Add(Me.TxtVarprec)
        Me.GroupBox8.Controls.Add(Me.Label43)
        Me.GroupBox8.Controls.Add(Me.TxtVarnom)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.TxtVarcode)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(49, 201)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(686, 289)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Detalles del Producto"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCantidad.Location = New System.Drawing.Point(189, 164)
        Me.TxtCantidad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCantidad.MaxLength = 6
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(56, 30)
        Me.TxtCantidad.TabIndex = 79
        Me.TxtCantidad.Text = "1"
        Me.TxtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(48, 169)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 20)
        Me.Label11.TabIndex = 80
        Me.Label11.Text = "Cantidad"
        '
        'TxtVarmini
        '
        Me.TxtVarmini.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVarmini.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVarmini.Location = New System.Drawing.Point(480, 219)
        Me.TxtVarmini.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVarmini.MaxLength = 6
        Me.TxtVarmini.Name = "TxtVarmini"
        Me.TxtVarmini.Size = New System.Drawing.Size(73, 30)
        Me.TxtVarmini.TabIndex = 66
        Me.TxtVarmini.Text = "0,00"
        Me.TxtVarmini.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(356, 224)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 20)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "P. Mínimo :"
        '
        'PictureBox48
        '
        Me.PictureBox48.BackgroundImage = CType(resources.GetObject("PictureBox48.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox48.Location = New System.Drawing.Point(15, 223)
        Me.PictureBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox48.TabIndex = 65
        Me.PictureBox48.TabStop = False
        '
        'PictureBox49
        '
        Me.PictureBox49.BackgroundImage = CType(resources.GetObject("PictureBox49.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox49.Location = New System.Drawing.Point(15, 118)
        Me.PictureBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox49.TabIndex = 61
        Me.PictureBox49.TabStop = False
        '
        'PictureBox50
        '
        Me.PictureBox50.BackgroundImage = CType(resources.GetObject("PictureBox50.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox50.Location = New System.Drawing.Point(15, 77)
        Me.PictureBox50.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox50.TabIndex = 60
        Me.PictureBox50.TabStop = False
        '
        'TxtVarprec
        '
        Me.TxtVarprec.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVarprec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVarprec.Location = New System.Drawing.Point(189, 219)
        Me.TxtVarprec.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVarprec.MaxLength = 6
        Me.TxtVarprec.Name = "TxtVarprec"
        Me.TxtVarprec.Size = New System.Drawing.Size(105, 30)
        Me.TxtVarprec.TabIndex = 2
        Me.TxtVarprec.Text = "0,00"
        Me.TxtVarprec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(48, 224)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(101, 20)
        Me.Label43.TabIndex = 25
        Me.Label43.Text = "P. Venta :"
        '
        'TxtVarnom
        '
        Me.TxtVarnom.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVarnom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVarnom.Location = New System.Drawing.Point(189, 114)
        Me.TxtVarnom.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVarnom.MaxLength = 50
        Me.TxtVarnom.Name = "TxtVarnom"
        Me.TxtVarnom.ReadOnly = True
        Me.TxtVarnom.Size = New System.Drawing.Size(453, 30)
        Me.TxtVarnom.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(48, 119)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(104, 20)
        Me.Label47.TabIndex = 15
        Me.Label47.Text = "NOMBRE :"
        '
        'TxtVarcode
        '
        Me.TxtVarcode.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVarcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVarcode.Location = New System.Drawing.Point(299, 73)
        Me.TxtVarcode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVarcode.MaxLength = 30
        Me.TxtVarcode.Name = "TxtVarcode"
        Me.TxtVarcode.Size = New System.Drawing.Size(211, 30)
        Me.TxtVarcode.TabIndex = 0
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(48, 78)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(210, 20)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "CODIGO PRINCIPAL :"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(202, 110)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(262, 40)
        Me.Label52.TabIndex = 102
        Me.Label52.Text = "CATEGORIA :"
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.LblTitulo.Font = New System.Drawing.Font("Nasalization", 33.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.Maroon
        Me.LblTitulo.Location = New System.Drawing.Point(54, 48)
        Me.LblTitulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(535, 53)
        Me.LblTitulo.TabIndex = 106
        Me.LblTitulo.Text = "NUEVOS PRODUCTOS"
        '
        'OptSsal
        '
        Me.OptSsal.AutoSize = True
        Me.OptSsal.BackColor = System.Drawing.Color.Transparent
        Me.OptSsal.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSsal.ForeColor = System.Drawing.Color.Teal
        Me.OptSsal.Location = New System.Drawing.Point(590, 161)
        Me.OptSsal.Name = "OptSsal"
        Me.OptSsal.Size = New System.Drawing.Size(143, 32)
        Me.OptSsal.TabIndex = 109
        Me.OptSsal.TabStop = True
        Me.OptSsal.Text = "Sucursal"
        Me.OptSsal.UseVisualStyleBackColor = False
        '
        'OptPrin
        '
        Me.OptPrin.AutoSize = True
        Me.OptPrin.BackColor = System.Drawing.Color.Transparent
        Me.OptPrin.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPrin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptPrin.Location = New System.Drawing.Point(417, 161)
        Me.OptPrin.Name = "OptPrin"
        Me.OptPrin.Size = New System.Drawing.Size(146, 32)
        Me.OptPrin.TabIndex = 108
        Me.OptPrin.TabStop = True
        Me.OptPrin.Text = "Principal"
        Me.OptPrin.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(203, 157)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(146, 36)
        Me.Label12.TabIndex = 107
        Me.Label12.Text = "LOCAL :"
        '
        'FrmProdVarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1284, 601)
        Me.Controls.Add(Me.OptSsal)
        Me.Controls.Add(Me.OptPrin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.BtnVarsalir)
        Me.Controls.Add(Me.BtnVaraceptar)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label52)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdVarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnVarsalir As System.Windows.Forms.Button
    Friend WithEvents BtnVaraceptar As System.Windows.Forms.Button
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtVarprec As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TxtVarnom As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TxtVarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents TxtVarmini As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents OptSsal As System.Windows.Forms.RadioButton
    Friend WithEvents OptPrin As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
