<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdLenBode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdLenBode))
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtLimite = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtStok = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtCyl = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtEsf = New System.Windows.Forms.TextBox()
        Me.CmbProte = New System.Windows.Forms.ComboBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DtgvStock = New System.Windows.Forms.DataGridView()
        Me.BtnRegistra = New System.Windows.Forms.Button()
        Me.OptRegis = New System.Windows.Forms.RadioButton()
        Me.OptBuscar = New System.Windows.Forms.RadioButton()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.OptLentes = New System.Windows.Forms.RadioButton()
        Me.BtnRepo = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DtgvStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.LblTitulo.Font = New System.Drawing.Font("Nasalization", 25.8!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.Maroon
        Me.LblTitulo.Location = New System.Drawing.Point(13, 45)
        Me.LblTitulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(323, 40)
        Me.LblTitulo.TabIndex = 108
        Me.LblTitulo.Text = "LENTES BODEGA"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtLimite)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtStok)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtCyl)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TxtEsf)
        Me.GroupBox1.Controls.Add(Me.CmbProte)
        Me.GroupBox1.Controls.Add(Me.PictureBox25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(88, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(630, 129)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalle de los datos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(470, 75)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 16)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "LIMITE DE STOCK"
        '
        'TxtLimite
        '
        Me.TxtLimite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLimite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLimite.Location = New System.Drawing.Point(502, 95)
        Me.TxtLimite.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLimite.MaxLength = 1
        Me.TxtLimite.Name = "TxtLimite"
        Me.TxtLimite.ReadOnly = True
        Me.TxtLimite.Size = New System.Drawing.Size(62, 25)
        Me.TxtLimite.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(309, 75)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 16)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "STOCK ACTUAL"
        '
        'TxtStok
        '
        Me.TxtStok.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtStok.Location = New System.Drawing.Point(334, 95)
        Me.TxtStok.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtStok.MaxLength = 2
        Me.TxtStok.Name = "TxtStok"
        Me.TxtStok.ReadOnly = True
        Me.TxtStok.Size = New System.Drawing.Size(62, 25)
        Me.TxtStok.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(176, 75)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 16)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "CYLINDRO"
        '
        'TxtCyl
        '
        Me.TxtCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCyl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCyl.Location = New System.Drawing.Point(184, 95)
        Me.TxtCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCyl.MaxLength = 6
        Me.TxtCyl.Name = "TxtCyl"
        Me.TxtCyl.Size = New System.Drawing.Size(62, 25)
        Me.TxtCyl.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(64, 75)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 16)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "ESFERA"
        '
        'TxtEsf
        '
        Me.TxtEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEsf.Location = New System.Drawing.Point(64, 95)
        Me.TxtEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEsf.MaxLength = 6
        Me.TxtEsf.Name = "TxtEsf"
        Me.TxtEsf.Size = New System.Drawing.Size(62, 25)
        Me.TxtEsf.TabIndex = 2
        '
        'CmbProte
        '
        Me.CmbProte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProte.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProte.FormattingEnabled = True
        Me.CmbProte.Items.AddRange(New Object() {"ANTIREFLEJO", "SMART BLUE"})
        Me.CmbProte.Location = New System.Drawing.Point(241, 30)
        Me.CmbProte.Name = "CmbProte"
        Me.CmbProte.Size = New System.Drawing.Size(225, 29)
        Me.CmbProte.TabIndex = 1
        '
        'PictureBox25
        '
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox25.Location = New System.Drawing.Point(35, 33)
        Me.PictureBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox25.TabIndex = 67
        Me.PictureBox25.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(77, 34)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(146, 20)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "PROTECCION :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.DtgvStock)
        Me.GroupBox2.Location = New System.Drawing.Point(72, 285)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(655, 192)
        Me.GroupBox2.TabIndex = 110
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Stock Actual"
        '
        'DtgvStock
        '
        Me.DtgvStock.AllowUserToAddRows = False
        Me.DtgvStock.AllowUserToDeleteRows = False
        Me.DtgvStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvStock.Location = New System.Drawing.Point(6, 21)
        Me.DtgvStock.Name = "DtgvStock"
        Me.DtgvStock.ReadOnly = True
        Me.DtgvStock.RowHeadersWidth = 51
        Me.DtgvStock.RowTemplate.Height = 24
        Me.DtgvStock.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvStock.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvStock.Size = New System.Drawing.Size(640, 163)
        Me.DtgvStock.TabIndex = 0
        '
        'BtnRegistra
        '
        Me.BtnRegistra.Enabled = False
        Me.BtnRegistra.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegistra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRegistra.Image = CType(resources.GetObject("BtnRegistra.Image"), System.Drawing.Image)
        Me.BtnRegistra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRegistra.Location = New System.Drawing.Point(590, 484)
        Me.BtnRegistra.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRegistra.Name = "BtnRegistra"
        Me.BtnRegistra.Size = New System.Drawing.Size(128, 34)
        Me.BtnRegistra.TabIndex = 6
        Me.BtnRegistra.Text = "Registrar"
        Me.BtnRegistra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRegistra.UseVisualStyleBackColor = True
        '
        'OptRegis
        '
        Me.OptRegis.AutoSize = True
        Me.OptRegis.BackColor = System.Drawing.Color.Transparent
        Me.OptRegis.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptRegis.Location = New System.Drawing.Point(27, 102)
        Me.OptRegis.Name = "OptRegis"
        Me.OptRegis.Size = New System.Drawing.Size(188, 29)
        Me.OptRegis.TabIndex = 111
        Me.OptRegis.TabStop = True
        Me.OptRegis.Text = "Registrar Lente"
        Me.OptRegis.UseVisualStyleBackColor = False
        '
        'OptBuscar
        '
        Me.OptBuscar.AutoSize = True
        Me.OptBuscar.BackColor = System.Drawing.Color.Transparent
        Me.OptBuscar.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptBuscar.Location = New System.Drawing.Point(272, 102)
        Me.OptBuscar.Name = "OptBuscar"
        Me.OptBuscar.Size = New System.Drawing.Size(164, 29)
        Me.OptBuscar.TabIndex = 111
        Me.OptBuscar.TabStop = True
        Me.OptBuscar.Text = "Buscar Lente"
        Me.OptBuscar.UseVisualStyleBackColor = False
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Enabled = False
        Me.BtnBuscar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBuscar.Image = CType(resources.GetObject("BtnBuscar.Image"), System.Drawing.Image)
        Me.BtnBuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBuscar.Location = New System.Drawing.Point(590, 484)
        Me.BtnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(128, 34)
        Me.BtnBuscar.TabIndex = 112
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnBuscar.UseVisualStyleBackColor = True
        Me.BtnBuscar.Visible = False
        '
        'OptLentes
        '
        Me.OptLentes.AutoSize = True
        Me.OptLentes.BackColor = System.Drawing.Color.Transparent
        Me.OptLentes.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptLentes.Location = New System.Drawing.Point(507, 102)
        Me.OptLentes.Name = "OptLentes"
        Me.OptLentes.Size = New System.Drawing.Size(211, 29)
        Me.OptLentes.TabIndex = 111
        Me.OptLentes.TabStop = True
        Me.OptLentes.Text = "Inventario Lentes"
        Me.OptLentes.UseVisualStyleBackColor = False
        '
        'BtnRepo
        '
        Me.BtnRepo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRepo.Image = CType(resources.GetObject("BtnRepo.Image"), System.Drawing.Image)
        Me.BtnRepo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRepo.Location = New System.Drawing.Point(437, 484)
        Me.BtnRepo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRepo.Name = "BtnRepo"
        Me.BtnRepo.Size = New System.Drawing.Size(137, 34)
        Me.BtnRepo.TabIndex = 113
        Me.BtnRepo.Text = "Reposición"
        Me.BtnRepo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRepo.UseVisualStyleBackColor = True
        '
        'FrmProdLenBode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(800, 551)
        Me.Controls.Add(Me.BtnRepo)
        Me.Controls.Add(Me.OptLentes)
        Me.Controls.Add(Me.OptBuscar)
        Me.Controls.Add(Me.OptRegis)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.BtnBuscar)
        Me.Controls.Add(Me.BtnRegistra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdLenBode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DtgvStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbProte As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtLimite As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtStok As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtCyl As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtEsf As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DtgvStock As System.Windows.Forms.DataGridView
    Friend WithEvents BtnRegistra As System.Windows.Forms.Button
    Friend WithEvents OptRegis As System.Windows.Forms.RadioButton
    Friend WithEvents OptBuscar As System.Windows.Forms.RadioButton
    Friend WithEvents BtnBuscar As System.Windows.Forms.Button
    Friend WithEvents OptLentes As System.Windows.Forms.RadioButton
    Friend WithEvents BtnRepo As System.Windows.Forms.Button
End Class
