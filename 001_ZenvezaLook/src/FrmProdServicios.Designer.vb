<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdServicios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdServicios))
        Me.Label36 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.BtnSersalir = New System.Windows.Forms.Button()
        Me.BtnSeraceptar = New System.Windows.Forms.Button()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtDias = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSermini = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.TxtSerpre = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtServnom = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TxtServcode = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.LblTitulo = New System.Windows.Forms.Label()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(468, 134)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(613, 40)
        Me.Label36.TabIndex = 91
        Me.Label36.Text = "SERVICIOS COMPLEMENTARIOS"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Location = New System.Drawing.Point(49, 120)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(124, 73)
        Me.PictureBox6.TabIndex = 90
        Me.PictureBox6.TabStop = False
        '
        'BtnSersalir
        '
        Me.BtnSersalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSersalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSersalir.Image = CType(resources.GetObject("BtnSersalir.Image"), System.Drawing.Image)
        Me.BtnSersalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSersalir.Location = New System.Drawing.Point(562, 514)
        Me.BtnSersalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSersalir.Name = "BtnSersalir"
        Me.BtnSersalir.Size = New System.Drawing.Size(173, 34)
        Me.BtnSersalir.TabIndex = 6
        Me.BtnSersalir.Text = "Salir"
        Me.BtnSersalir.UseVisualStyleBackColor = True
        '
        'BtnSeraceptar
        '
        Me.BtnSeraceptar.Enabled = False
        Me.BtnSeraceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSeraceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSeraceptar.Image = CType(resources.GetObject("BtnSeraceptar.Image"), System.Drawing.Image)
        Me.BtnSeraceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSeraceptar.Location = New System.Drawing.Point(381, 514)
        Me.BtnSeraceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSeraceptar.Name = "BtnSeraceptar"
        Me.BtnSeraceptar.Size = New System.Drawing.Size(173, 34)
        Me.BtnSeraceptar.TabIndex = 5
        Me.BtnSeraceptar.Text = "Registrar"
        Me.BtnSeraceptar.UseVisualStyleBackColor = True
        '
        'PictureBox39
        '
        Me.PictureBox39.BackgroundImage = CType(resources.GetObject("PictureBox39.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox39.Location = New System.Drawing.Point(784, 180)
        Me.PictureBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(484, 357)
        Me.PictureBox39.TabIndex = 89
        Me.PictureBox39.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.PictureBox1)
        Me.GroupBox6.Controls.Add(Me.TxtDias)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.TxtSermini)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.PictureBox40)
        Me.GroupBox6.Controls.Add(Me.PictureBox43)
        Me.GroupBox6.Controls.Add(Me.PictureBox44)
        Me.GroupBox6.Controls.Add(Me.TxtSerpre)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.TxtServnom)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.TxtServcode)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Location = New System.Drawing.Point(49, 201)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(686, 289)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Detalles del Producto"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(18, 172)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 114
        Me.PictureBox1.TabStop = False
        '
        'TxtDias
        '
        Me.TxtDias.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtDias.Location = New System.Drawing.Point(195, 168)
        Me.TxtDias.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDias.MaxLength = 2
        Me.TxtDias.Name = "TxtDias"
        Me.TxtDias.Size = New System.Drawing.Size(36, 30)
        Me.TxtDias.TabIndex = 2
        Me.TxtDias.Text = "1"
        Me.TxtDias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(51, 173)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 20)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Dias Entrega :"
        '
        'TxtSermini
        '
        Me.TxtSermini.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSermini.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtSermini.Location = New System.Drawing.Point(449, 215)
        Me.TxtSermini.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSermini.MaxLength = 6
        Me.TxtSermini.Name = "TxtSermini"
        Me.TxtSermini.Size = New System.Drawing.Size(73, 30)
        Me.TxtSermini.TabIndex = 4
        Me.TxtSermini.Text = "0,00"
        Me.TxtSermini.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(325, 220)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 20)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "P. Mínimo :"
        '
        'PictureBox40
        '
        Me.PictureBox40.BackgroundImage = CType(resources.GetObject("PictureBox40.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox40.Location = New System.Drawing.Point(18, 219)
        Me.PictureBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox40.TabIndex = 65
        Me.PictureBox40.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.BackgroundImage = CType(resources.GetObject("PictureBox43.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox43.Location = New System.Drawing.Point(18, 129)
        Me.PictureBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox43.TabIndex = 61
        Me.PictureBox43.TabStop = False
        '
        'PictureBox44
        '
        Me.PictureBox44.BackgroundImage = CType(resources.GetObject("PictureBox44.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox44.Location = New System.Drawing.Point(18, 86)
        Me.PictureBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox44.TabIndex = 60
        Me.PictureBox44.TabStop = False
        '
        'TxtSerpre
        '
        Me.TxtSerpre.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerpre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtSerpre.Location = New System.Drawing.Point(185, 215)
        Me.TxtSerpre.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSerpre.MaxLength = 6
        Me.TxtSerpre.Name = "TxtSerpre"
        Me.TxtSerpre.Size = New System.Drawing.Size(105, 30)
        Me.TxtSerpre.TabIndex = 3
        Me.TxtSerpre.Text = "0,00"
        Me.TxtSerpre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(51, 220)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(101, 20)
        Me.Label37.TabIndex = 25
        Me.Label37.Text = "P. Venta :"
        '
        'TxtServnom
        '
        Me.TxtServnom.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtServnom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtServnom.Location = New System.Drawing.Point(185, 123)
        Me.TxtServnom.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtServnom.MaxLength = 50
        Me.TxtServnom.Name = "TxtServnom"
        Me.TxtServnom.ReadOnly = True
        Me.TxtServnom.Size = New System.Drawing.Size(439, 30)
        Me.TxtServnom.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(51, 130)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(116, 20)
        Me.Label48.TabIndex = 15
        Me.Label48.Text = "SERVICIO :"
        '
        'TxtServcode
        '
        Me.TxtServcode.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtServcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtServcode.Location = New System.Drawing.Point(302, 82)
        Me.TxtServcode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtServcode.MaxLength = 10
        Me.TxtServcode.Name = "TxtServcode"
        Me.TxtServcode.Size = New System.Drawing.Size(211, 30)
        Me.TxtServcode.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(51, 87)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(210, 20)
        Me.Label49.TabIndex = 13
        Me.Label49.Text = "CODIGO PRINCIPAL :"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(202, 134)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(262, 40)
        Me.Label50.TabIndex = 88
        Me.Label50.Text = "CATEGORIA :"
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
        Me.LblTitulo.TabIndex = 92
        Me.LblTitulo.Text = "NUEVOS PRODUCTOS"
        '
        'FrmProdServicios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1303, 606)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.BtnSersalir)
        Me.Controls.Add(Me.BtnSeraceptar)
        Me.Controls.Add(Me.PictureBox39)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label50)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdServicios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label36 As Label
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents BtnSersalir As Button
    Friend WithEvents BtnSeraceptar As Button
    Friend WithEvents PictureBox39 As PictureBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents PictureBox40 As PictureBox
    Friend WithEvents PictureBox43 As PictureBox
    Friend WithEvents PictureBox44 As PictureBox
    Friend WithEvents TxtSerpre As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents TxtServnom As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents TxtServcode As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents LblTitulo As Label
    Friend WithEvents TxtSermini As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TxtDias As TextBox
    Friend WithEvents Label1 As Label
End Class
