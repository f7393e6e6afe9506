<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdLentelec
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdLentelec))
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BtnLenlsalir = New System.Windows.Forms.Button()
        Me.BtnLenlaceptar = New System.Windows.Forms.Button()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbLenlprove = New System.Windows.Forms.ComboBox()
        Me.BtnLenlmarca = New System.Windows.Forms.Button()
        Me.CmbLenlmarca = New System.Windows.Forms.ComboBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.TxtLenlprecio = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtLenlmini = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtLenlmarca = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtLenldise = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtLenlcode = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.OptSsal = New System.Windows.Forms.RadioButton()
        Me.OptPrin = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(473, 111)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(400, 40)
        Me.Label29.TabIndex = 84
        Me.Label29.Text = "LENTES DE LECTURA"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(49, 120)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(124, 73)
        Me.PictureBox3.TabIndex = 83
        Me.PictureBox3.TabStop = False
        '
        'BtnLenlsalir
        '
        Me.BtnLenlsalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLenlsalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLenlsalir.Image = CType(resources.GetObject("BtnLenlsalir.Image"), System.Drawing.Image)
        Me.BtnLenlsalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLenlsalir.Location = New System.Drawing.Point(562, 514)
        Me.BtnLenlsalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLenlsalir.Name = "BtnLenlsalir"
        Me.BtnLenlsalir.Size = New System.Drawing.Size(173, 34)
        Me.BtnLenlsalir.TabIndex = 9
        Me.BtnLenlsalir.Text = "Salir"
        Me.BtnLenlsalir.UseVisualStyleBackColor = True
        '
        'BtnLenlaceptar
        '
        Me.BtnLenlaceptar.Enabled = False
        Me.BtnLenlaceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLenlaceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLenlaceptar.Image = CType(resources.GetObject("BtnLenlaceptar.Image"), System.Drawing.Image)
        Me.BtnLenlaceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLenlaceptar.Location = New System.Drawing.Point(381, 514)
        Me.BtnLenlaceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLenlaceptar.Name = "BtnLenlaceptar"
        Me.BtnLenlaceptar.Size = New System.Drawing.Size(173, 34)
        Me.BtnLenlaceptar.TabIndex = 8
        Me.BtnLenlaceptar.Text = "Registrar"
        Me.BtnLenlaceptar.UseVisualStyleBackColor = True
        '
        'PictureBox22
        '
        Me.PictureBox22.BackgroundImage = CType(resources.GetObject("PictureBox22.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox22.Location = New System.Drawing.Point(803, 201)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(465, 336)
        Me.PictureBox22.TabIndex = 82
        Me.PictureBox22.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtCantidad)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.CmbLenlprove)
        Me.GroupBox3.Controls.Add(Me.BtnLenlmarca)
        Me.GroupBox3.Controls.Add(Me.CmbLenlmarca)
        Me.GroupBox3.Controls.Add(Me.PictureBox23)
        Me.GroupBox3.Controls.Add(Me.PictureBox24)
        Me.GroupBox3.Controls.Add(Me.PictureBox26)
        Me.GroupBox3.Controls.Add(Me.PictureBox27)
        Me.GroupBox3.Controls.Add(Me.PictureBox28)
        Me.GroupBox3.Controls.Add(Me.TxtLenlprecio)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.TxtLenlmini)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.TxtLenlmarca)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.TxtLenldise)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.TxtLenlcode)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(49, 201)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(686, 289)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detalles del Producto"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCantidad.Location = New System.Drawing.Point(600, 166)
        Me.TxtCantidad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCantidad.MaxLength = 6
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(73, 30)
        Me.TxtCantidad.TabIndex = 77
        Me.TxtCantidad.Text = "1"
        Me.TxtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(476, 171)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 20)
        Me.Label11.TabIndex = 78
        Me.Label11.Text = "Cantidad"
        '
        'CmbLenlprove
        '
        Me.CmbLenlprove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLenlprove.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbLenlprove.FormattingEnabled = True
        Me.CmbLenlprove.Location = New System.Drawing.Point(193, 166)
        Me.CmbLenlprove.Name = "CmbLenlprove"
        Me.CmbLenlprove.Size = New System.Drawing.Size(255, 31)
        Me.CmbLenlprove.TabIndex = 5
        '
        'BtnLenlmarca
        '
        Me.BtnLenlmarca.Enabled = False
        Me.BtnLenlmarca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLenlmarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLenlmarca.Image = CType(resources.GetObject("BtnLenlmarca.Image"), System.Drawing.Image)
        Me.BtnLenlmarca.Location = New System.Drawing.Point(640, 128)
        Me.BtnLenlmarca.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLenlmarca.Name = "BtnLenlmarca"
        Me.BtnLenlmarca.Size = New System.Drawing.Size(33, 31)
        Me.BtnLenlmarca.TabIndex = 4
        Me.BtnLenlmarca.UseVisualStyleBackColor = True
        '
        'CmbLenlmarca
        '
        Me.CmbLenlmarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLenlmarca.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbLenlmarca.FormattingEnabled = True
        Me.CmbLenlmarca.Location = New System.Drawing.Point(161, 128)
        Me.CmbLenlmarca.Name = "CmbLenlmarca"
        Me.CmbLenlmarca.Size = New System.Drawing.Size(257, 31)
        Me.CmbLenlmarca.TabIndex = 2
        '
        'PictureBox23
        '
        Me.PictureBox23.BackgroundImage = CType(resources.GetObject("PictureBox23.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox23.Location = New System.Drawing.Point(14, 230)
        Me.PictureBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox23.TabIndex = 65
        Me.PictureBox23.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackgroundImage = CType(resources.GetObject("PictureBox24.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox24.Location = New System.Drawing.Point(14, 170)
        Me.PictureBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox24.TabIndex = 64
        Me.PictureBox24.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackgroundImage = CType(resources.GetObject("PictureBox26.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox26.Location = New System.Drawing.Point(14, 132)
        Me.PictureBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox26.TabIndex = 62
        Me.PictureBox26.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackgroundImage = CType(resources.GetObject("PictureBox27.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox27.Location = New System.Drawing.Point(14, 94)
        Me.PictureBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox27.TabIndex = 61
        Me.PictureBox27.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackgroundImage = CType(resources.GetObject("PictureBox28.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox28.Location = New System.Drawing.Point(14, 56)
        Me.PictureBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox28.TabIndex = 60
        Me.PictureBox28.TabStop = False
        '
        'TxtLenlprecio
        '
        Me.TxtLenlprecio.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenlprecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLenlprecio.Location = New System.Drawing.Point(161, 226)
        Me.TxtLenlprecio.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenlprecio.MaxLength = 6
        Me.TxtLenlprecio.Name = "TxtLenlprecio"
        Me.TxtLenlprecio.Size = New System.Drawing.Size(105, 30)
        Me.TxtLenlprecio.TabIndex = 6
        Me.TxtLenlprecio.Text = "0,00"
        Me.TxtLenlprecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(47, 231)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 20)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "P. Venta :"
        '
        'TxtLenlmini
        '
        Me.TxtLenlmini.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenlmini.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLenlmini.Location = New System.Drawing.Point(404, 226)
        Me.TxtLenlmini.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenlmini.MaxLength = 6
        Me.TxtLenlmini.Name = "TxtLenlmini"
        Me.TxtLenlmini.Size = New System.Drawing.Size(105, 30)
        Me.TxtLenlmini.TabIndex = 7
        Me.TxtLenlmini.Text = "0,00"
        Me.TxtLenlmini.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(279, 231)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 20)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "P. Mínimo :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(47, 171)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(139, 20)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "PROVEEDOR :"
        '
        'TxtLenlmarca
        '
        Me.TxtLenlmarca.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenlmarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLenlmarca.Location = New System.Drawing.Point(425, 128)
        Me.TxtLenlmarca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenlmarca.MaxLength = 30
        Me.TxtLenlmarca.Name = "TxtLenlmarca"
        Me.TxtLenlmarca.Size = New System.Drawing.Size(207, 30)
        Me.TxtLenlmarca.TabIndex = 3
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(47, 133)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 20)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "MARCA :"
        '
        'TxtLenldise
        '
        Me.TxtLenldise.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenldise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLenldise.Location = New System.Drawing.Point(161, 90)
        Me.TxtLenldise.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenldise.MaxLength = 50
        Me.TxtLenldise.Name = "TxtLenldise"
        Me.TxtLenldise.ReadOnly = True
        Me.TxtLenldise.Size = New System.Drawing.Size(512, 30)
        Me.TxtLenldise.TabIndex = 1
        Me.TxtLenldise.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(47, 95)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 20)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "DISEÑO :"
        '
        'TxtLenlcode
        '
        Me.TxtLenlcode.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenlcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLenlcode.Location = New System.Drawing.Point(298, 52)
        Me.TxtLenlcode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenlcode.MaxLength = 10
        Me.TxtLenlcode.Name = "TxtLenlcode"
        Me.TxtLenlcode.Size = New System.Drawing.Size(211, 30)
        Me.TxtLenlcode.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(47, 57)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(210, 20)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "CODIGO PRINCIPAL :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(203, 111)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(262, 40)
        Me.Label28.TabIndex = 81
        Me.Label28.Text = "CATEGORIA :"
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
        Me.LblTitulo.TabIndex = 85
        Me.LblTitulo.Text = "NUEVOS PRODUCTOS"
        '
        'OptSsal
        '
        Me.OptSsal.AutoSize = True
        Me.OptSsal.BackColor = System.Drawing.Color.Transparent
        Me.OptSsal.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSsal.ForeColor = System.Drawing.Color.Teal
        Me.OptSsal.Location = New System.Drawing.Point(663, 161)
        Me.OptSsal.Name = "OptSsal"
        Me.OptSsal.Size = New System.Drawing.Size(143, 32)
        Me.OptSsal.TabIndex = 88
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
        Me.OptPrin.Location = New System.Drawing.Point(490, 161)
        Me.OptPrin.Name = "OptPrin"
        Me.OptPrin.Size = New System.Drawing.Size(146, 32)
        Me.OptPrin.TabIndex = 87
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
        Me.Label12.Location = New System.Drawing.Point(204, 157)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(146, 36)
        Me.Label12.TabIndex = 86
        Me.Label12.Text = "LOCAL :"
        '
        'FrmProdLentelec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1303, 606)
        Me.Controls.Add(Me.OptSsal)
        Me.Controls.Add(Me.OptPrin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.BtnLenlsalir)
        Me.Controls.Add(Me.BtnLenlaceptar)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label28)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdLentelec"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnLenlsalir As System.Windows.Forms.Button
    Friend WithEvents BtnLenlaceptar As System.Windows.Forms.Button
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbLenlprove As System.Windows.Forms.ComboBox
    Friend WithEvents BtnLenlmarca As System.Windows.Forms.Button
    Friend WithEvents CmbLenlmarca As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtLenlprecio As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtLenlmini As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtLenlmarca As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtLenldise As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtLenlcode As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents TxtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents OptSsal As System.Windows.Forms.RadioButton
    Friend WithEvents OptPrin As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
