<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProdRepuestos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdRepuestos))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.BtnRepsalir = New System.Windows.Forms.Button()
        Me.BtnRepaceptar = New System.Windows.Forms.Button()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.PictureBox45 = New System.Windows.Forms.PictureBox()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.TxtRepprecio = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtRepnombre = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtRepcode = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LblTitulo = New System.Windows.Forms.Label()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(475, 134)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(237, 40)
        Me.Label11.TabIndex = 98
        Me.Label11.Text = "REPUESTOS"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(49, 120)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(124, 73)
        Me.PictureBox5.TabIndex = 97
        Me.PictureBox5.TabStop = False
        '
        'BtnRepsalir
        '
        Me.BtnRepsalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepsalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRepsalir.Image = CType(resources.GetObject("BtnRepsalir.Image"), System.Drawing.Image)
        Me.BtnRepsalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepsalir.Location = New System.Drawing.Point(562, 514)
        Me.BtnRepsalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRepsalir.Name = "BtnRepsalir"
        Me.BtnRepsalir.Size = New System.Drawing.Size(173, 34)
        Me.BtnRepsalir.TabIndex = 4
        Me.BtnRepsalir.Text = "Salir"
        Me.BtnRepsalir.UseVisualStyleBackColor = True
        '
        'BtnRepaceptar
        '
        Me.BtnRepaceptar.Enabled = False
        Me.BtnRepaceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepaceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRepaceptar.Image = CType(resources.GetObject("BtnRepaceptar.Image"), System.Drawing.Image)
        Me.BtnRepaceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepaceptar.Location = New System.Drawing.Point(381, 514)
        Me.BtnRepaceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRepaceptar.Name = "BtnRepaceptar"
        Me.BtnRepaceptar.Size = New System.Drawing.Size(173, 34)
        Me.BtnRepaceptar.TabIndex = 3
        Me.BtnRepaceptar.Text = "Registrar"
        Me.BtnRepaceptar.UseVisualStyleBackColor = True
        '
        'PictureBox41
        '
        Me.PictureBox41.BackgroundImage = CType(resources.GetObject("PictureBox41.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox41.Location = New System.Drawing.Point(784, 147)
        Me.PictureBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(484, 395)
        Me.PictureBox41.TabIndex = 96
        Me.PictureBox41.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox7.Controls.Add(Me.PictureBox42)
        Me.GroupBox7.Controls.Add(Me.PictureBox45)
        Me.GroupBox7.Controls.Add(Me.PictureBox46)
        Me.GroupBox7.Controls.Add(Me.TxtRepprecio)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.TxtRepnombre)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.TxtRepcode)
        Me.GroupBox7.Controls.Add(Me.Label45)
        Me.GroupBox7.Location = New System.Drawing.Point(49, 201)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(686, 289)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Detalles del Producto"
        '
        'PictureBox42
        '
        Me.PictureBox42.BackgroundImage = CType(resources.GetObject("PictureBox42.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox42.Location = New System.Drawing.Point(14, 150)
        Me.PictureBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox42.TabIndex = 65
        Me.PictureBox42.TabStop = False
        '
        'PictureBox45
        '
        Me.PictureBox45.BackgroundImage = CType(resources.GetObject("PictureBox45.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox45.Location = New System.Drawing.Point(14, 108)
        Me.PictureBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox45.TabIndex = 61
        Me.PictureBox45.TabStop = False
        '
        'PictureBox46
        '
        Me.PictureBox46.BackgroundImage = CType(resources.GetObject("PictureBox46.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox46.Location = New System.Drawing.Point(14, 65)
        Me.PictureBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox46.TabIndex = 60
        Me.PictureBox46.TabStop = False
        '
        'TxtRepprecio
        '
        Me.TxtRepprecio.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepprecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtRepprecio.Location = New System.Drawing.Point(178, 146)
        Me.TxtRepprecio.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRepprecio.MaxLength = 6
        Me.TxtRepprecio.Name = "TxtRepprecio"
        Me.TxtRepprecio.Size = New System.Drawing.Size(105, 30)
        Me.TxtRepprecio.TabIndex = 2
        Me.TxtRepprecio.Text = "0,00"
        Me.TxtRepprecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(47, 151)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(101, 20)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "P. Venta :"
        '
        'TxtRepnombre
        '
        Me.TxtRepnombre.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepnombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtRepnombre.Location = New System.Drawing.Point(178, 108)
        Me.TxtRepnombre.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRepnombre.MaxLength = 50
        Me.TxtRepnombre.Name = "TxtRepnombre"
        Me.TxtRepnombre.ReadOnly = True
        Me.TxtRepnombre.Size = New System.Drawing.Size(439, 30)
        Me.TxtRepnombre.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(47, 109)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(123, 20)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "REPUESTO :"
        '
        'TxtRepcode
        '
        Me.TxtRepcode.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtRepcode.Location = New System.Drawing.Point(298, 61)
        Me.TxtRepcode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRepcode.MaxLength = 10
        Me.TxtRepcode.Name = "TxtRepcode"
        Me.TxtRepcode.Size = New System.Drawing.Size(211, 30)
        Me.TxtRepcode.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(47, 66)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(210, 20)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "CODIGO PRINCIPAL :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(202, 134)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(262, 40)
        Me.Label46.TabIndex = 95
        Me.Label46.Text = "CATEGORIA :"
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
        Me.LblTitulo.TabIndex = 99
        Me.LblTitulo.Text = "NUEVOS PRODUCTOS"
        '
        'FrmProdRepuestos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1292, 617)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.BtnRepsalir)
        Me.Controls.Add(Me.BtnRepaceptar)
        Me.Controls.Add(Me.PictureBox41)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label46)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdRepuestos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label11 As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents BtnRepsalir As Button
    Friend WithEvents BtnRepaceptar As Button
    Friend WithEvents PictureBox41 As PictureBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents PictureBox42 As PictureBox
    Friend WithEvents PictureBox45 As PictureBox
    Friend WithEvents PictureBox46 As PictureBox
    Friend WithEvents TxtRepprecio As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents TxtRepnombre As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents TxtRepcode As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents LblTitulo As Label
End Class
