Partial Class FrmFactura
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFactura))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblEmployer = New System.Windows.Forms.Label()
        Me.TxtPass = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFecha = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtFacturar = New System.Windows.Forms.TextBox()
        Me.LblCabFactura = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnVenta = New System.Windows.Forms.Button()
        Me.TxtVenta = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BtnOrden = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TxtOrden = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnPaciente = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtDtotal = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtDabo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TxtDodt = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DtgvDetalle = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtAusr = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtAfecha = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.txtAodt = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.DtgvLista = New System.Windows.Forms.DataGridView()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtNombres = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.TxtTelef = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.TxtFecha = New System.Windows.Forms.TextBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.TxtDire = New System.Windows.Forms.TextBox()
        Me.lblCondi = New System.Windows.Forms.Label()
        Me.TxtDocum = New System.Windows.Forms.TextBox()
        Me.BtnFactura = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CmbPagos = New System.Windows.Forms.ComboBox()
        Me.chkSeguro = New System.Windows.Forms.CheckBox()
        Me.BtnFacElec = New System.Windows.Forms.Button()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.BtnNomfactu = New System.Windows.Forms.Button()
        Me.TxtEmpresa = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtgvLista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(25, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(350, 49)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "FACTURACION"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.LblEmployer)
        Me.GroupBox1.Controls.Add(Me.TxtPass)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(50, 127)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(421, 73)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Acceso"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(7, 46)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 51
        Me.PictureBox2.TabStop = False
        '
        'LblEmployer
        '
        Me.LblEmployer.BackColor = System.Drawing.Color.Transparent
        Me.LblEmployer.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmployer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblEmployer.Location = New System.Drawing.Point(37, 46)
        Me.LblEmployer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEmployer.Name = "LblEmployer"
        Me.LblEmployer.Size = New System.Drawing.Size(391, 25)
        Me.LblEmployer.TabIndex = 54
        Me.LblEmployer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPass
        '
        Me.TxtPass.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtPass.Location = New System.Drawing.Point(211, 15)
        Me.TxtPass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPass.MaxLength = 25
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtPass.Size = New System.Drawing.Size(193, 24)
        Me.TxtPass.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(16, 18)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 18)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "CLAVE DE ACCESO :"
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.BackColor = System.Drawing.Color.Transparent
        Me.lblFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFecha.Location = New System.Drawing.Point(509, 169)
        Me.lblFecha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(0, 18)
        Me.lblFecha.TabIndex = 63
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(509, 134)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(206, 25)
        Me.Label29.TabIndex = 61
        Me.Label29.Text = "Nº DE FACTURA :"
        '
        'TxtFacturar
        '
        Me.TxtFacturar.BackColor = System.Drawing.Color.White
        Me.TxtFacturar.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TxtFacturar.Location = New System.Drawing.Point(852, 130)
        Me.TxtFacturar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFacturar.MaxLength = 6
        Me.TxtFacturar.Name = "TxtFacturar"
        Me.TxtFacturar.ReadOnly = True
        Me.TxtFacturar.Size = New System.Drawing.Size(148, 32)
        Me.TxtFacturar.TabIndex = 1
        Me.TxtFacturar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblCabFactura
        '
        Me.LblCabFactura.AutoSize = True
        Me.LblCabFactura.BackColor = System.Drawing.Color.Transparent
        Me.LblCabFactura.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCabFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCabFactura.Location = New System.Drawing.Point(721, 134)
        Me.LblCabFactura.Name = "LblCabFactura"
        Me.LblCabFactura.Size = New System.Drawing.Size(0, 25)
        Me.LblCabFactura.TabIndex = 66
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.BtnVenta)
        Me.GroupBox3.Controls.Add(Me.TxtVenta)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.BtnOrden)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.TxtOrden)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.BtnPaciente)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.TxtPaciente)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Location = New System.Drawing.Point(34, 205)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(1224, 89)
        Me.GroupBox3.TabIndex = 67
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Búsqueda del Paciente"
        '
        'BtnVenta
        '
        Me.BtnVenta.Enabled = False
        Me.BtnVenta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVenta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnVenta.Image = CType(resources.GetObject("BtnVenta.Image"), System.Drawing.Image)
        Me.BtnVenta.Location = New System.Drawing.Point(1175, 49)
        Me.BtnVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVenta.Name = "BtnVenta"
        Me.BtnVenta.Size = New System.Drawing.Size(32, 30)
        Me.BtnVenta.TabIndex = 8
        Me.BtnVenta.UseVisualStyleBackColor = True
        '
        'TxtVenta
        '
        Me.TxtVenta.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVenta.Location = New System.Drawing.Point(1051, 51)
        Me.TxtVenta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVenta.Name = "TxtVenta"
        Me.TxtVenta.Size = New System.Drawing.Size(117, 26)
        Me.TxtVenta.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(831, 55)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(206, 18)
        Me.Label18.TabIndex = 59
        Me.Label18.Text = "NUMERO DE LA VENTA :"
        '
        'BtnOrden
        '
        Me.BtnOrden.Enabled = False
        Me.BtnOrden.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOrden.Image = CType(resources.GetObject("BtnOrden.Image"), System.Drawing.Image)
        Me.BtnOrden.Location = New System.Drawing.Point(671, 49)
        Me.BtnOrden.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOrden.Name = "BtnOrden"
        Me.BtnOrden.Size = New System.Drawing.Size(32, 30)
        Me.BtnOrden.TabIndex = 6
        Me.BtnOrden.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(21, 53)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 55
        Me.PictureBox3.TabStop = False
        '
        'TxtOrden
        '
        Me.TxtOrden.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrden.Location = New System.Drawing.Point(547, 51)
        Me.TxtOrden.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOrden.Name = "TxtOrden"
        Me.TxtOrden.Size = New System.Drawing.Size(117, 26)
        Me.TxtOrden.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(53, 55)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 18)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "DIGITE EL NUMERO DE LA ORDEN DE TRABAJO :"
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Enabled = False
        Me.BtnPaciente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPaciente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPaciente.Image = CType(resources.GetObject("BtnPaciente.Image"), System.Drawing.Image)
        Me.BtnPaciente.Location = New System.Drawing.Point(1175, 15)
        Me.BtnPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(32, 30)
        Me.BtnPaciente.TabIndex = 4
        Me.BtnPaciente.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(21, 18)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'TxtPaciente
        '
        Me.TxtPaciente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(547, 17)
        Me.TxtPaciente.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.Size = New System.Drawing.Size(621, 26)
        Me.TxtPaciente.TabIndex = 3
        Me.TxtPaciente.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(53, 21)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(450, 18)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "DIGITE LOS APELLIDOS Y NOMBRES DEL PACIENTE :"
        '
        'TxtDtotal
        '
        Me.TxtDtotal.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtotal.Location = New System.Drawing.Point(1160, 404)
        Me.TxtDtotal.Name = "TxtDtotal"
        Me.TxtDtotal.ReadOnly = True
        Me.TxtDtotal.Size = New System.Drawing.Size(124, 28)
        Me.TxtDtotal.TabIndex = 272
        Me.TxtDtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(943, 409)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(176, 18)
        Me.Label8.TabIndex = 269
        Me.Label8.Text = "SALDO DE LA ODT. :"
        '
        'TxtDabo
        '
        Me.TxtDabo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDabo.Location = New System.Drawing.Point(1160, 371)
        Me.TxtDabo.Name = "TxtDabo"
        Me.TxtDabo.ReadOnly = True
        Me.TxtDabo.Size = New System.Drawing.Size(124, 28)
        Me.TxtDabo.TabIndex = 273
        Me.TxtDabo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(943, 376)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(167, 18)
        Me.Label9.TabIndex = 270
        Me.Label9.Text = "VALOR ABONADO :"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(911, 407)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 266
        Me.PictureBox6.TabStop = False
        '
        'TxtDodt
        '
        Me.TxtDodt.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDodt.Location = New System.Drawing.Point(1160, 339)
        Me.TxtDodt.Name = "TxtDodt"
        Me.TxtDodt.ReadOnly = True
        Me.TxtDodt.Size = New System.Drawing.Size(124, 28)
        Me.TxtDodt.TabIndex = 274
        Me.TxtDodt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(911, 374)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 267
        Me.PictureBox7.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(943, 344)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 18)
        Me.Label10.TabIndex = 271
        Me.Label10.Text = "VALOR DE LA ODT. :"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(911, 342)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox8.TabIndex = 268
        Me.PictureBox8.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Teal
        Me.Label7.Location = New System.Drawing.Point(426, 311)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(337, 18)
        Me.Label7.TabIndex = 265
        Me.Label7.Text = "DETALLE DE PRODUCTOS DE LA ORDEN"
        '
        'DtgvDetalle
        '
        Me.DtgvDetalle.AllowUserToAddRows = False
        Me.DtgvDetalle.AllowUserToDeleteRows = False
        Me.DtgvDetalle.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvDetalle.Location = New System.Drawing.Point(298, 339)
        Me.DtgvDetalle.Name = "DtgvDetalle"
        Me.DtgvDetalle.RowHeadersWidth = 51
        Me.DtgvDetalle.RowTemplate.Height = 24
        Me.DtgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvDetalle.Size = New System.Drawing.Size(592, 193)
        Me.DtgvDetalle.TabIndex = 264
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(48, 311)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(198, 18)
        Me.Label6.TabIndex = 263
        Me.Label6.Text = "ORDENES DE TRABAJO"
        '
        'TxtAusr
        '
        Me.TxtAusr.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAusr.Location = New System.Drawing.Point(152, 520)
        Me.TxtAusr.Name = "TxtAusr"
        Me.TxtAusr.ReadOnly = True
        Me.TxtAusr.Size = New System.Drawing.Size(121, 28)
        Me.TxtAusr.TabIndex = 262
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(47, 525)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 18)
        Me.Label5.TabIndex = 259
        Me.Label5.Text = "USUARIO :"
        '
        'TxtAfecha
        '
        Me.TxtAfecha.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAfecha.Location = New System.Drawing.Point(135, 486)
        Me.TxtAfecha.Name = "TxtAfecha"
        Me.TxtAfecha.ReadOnly = True
        Me.TxtAfecha.Size = New System.Drawing.Size(138, 28)
        Me.TxtAfecha.TabIndex = 261
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(47, 491)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 18)
        Me.Label11.TabIndex = 258
        Me.Label11.Text = "FECHA :"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(14, 523)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 255
        Me.PictureBox5.TabStop = False
        '
        'txtAodt
        '
        Me.txtAodt.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAodt.Location = New System.Drawing.Point(135, 486)
        Me.txtAodt.Name = "txtAodt"
        Me.txtAodt.ReadOnly = True
        Me.txtAodt.Size = New System.Drawing.Size(138, 28)
        Me.txtAodt.TabIndex = 260
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(14, 489)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox4.TabIndex = 254
        Me.PictureBox4.TabStop = False
        '
        'DtgvLista
        '
        Me.DtgvLista.AllowUserToAddRows = False
        Me.DtgvLista.AllowUserToDeleteRows = False
        Me.DtgvLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvLista.Location = New System.Drawing.Point(32, 339)
        Me.DtgvLista.Name = "DtgvLista"
        Me.DtgvLista.ReadOnly = True
        Me.DtgvLista.RowHeadersWidth = 51
        Me.DtgvLista.RowTemplate.Height = 24
        Me.DtgvLista.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvLista.Size = New System.Drawing.Size(230, 138)
        Me.DtgvLista.TabIndex = 253
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Teal
        Me.Label13.Location = New System.Drawing.Point(947, 311)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(311, 18)
        Me.Label13.TabIndex = 275
        Me.Label13.Text = "DETALLE DE VALORES DE LA ORDEN"
        '
        'TxtNombres
        '
        Me.TxtNombres.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombres.Location = New System.Drawing.Point(261, 559)
        Me.TxtNombres.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNombres.MaxLength = 100
        Me.TxtNombres.Name = "TxtNombres"
        Me.TxtNombres.ReadOnly = True
        Me.TxtNombres.Size = New System.Drawing.Size(437, 26)
        Me.TxtNombres.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(47, 563)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(198, 18)
        Me.Label14.TabIndex = 278
        Me.Label14.Text = "NOMBRE Y APELLIDO :"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Location = New System.Drawing.Point(14, 561)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox10.TabIndex = 277
        Me.PictureBox10.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(918, 563)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 18)
        Me.Label15.TabIndex = 281
        Me.Label15.Text = "Nº Cédula/R.U.C. :"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(886, 561)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 280
        Me.PictureBox11.TabStop = False
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(1104, 559)
        Me.TxtRuc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtRuc.MaxLength = 13
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.ReadOnly = True
        Me.TxtRuc.Size = New System.Drawing.Size(152, 26)
        Me.TxtRuc.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(46, 635)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 18)
        Me.Label16.TabIndex = 287
        Me.Label16.Text = "Telef. :"
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(14, 633)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox12.TabIndex = 286
        Me.PictureBox12.TabStop = False
        '
        'TxtTelef
        '
        Me.TxtTelef.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelef.Location = New System.Drawing.Point(122, 631)
        Me.TxtTelef.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTelef.MaxLength = 12
        Me.TxtTelef.Name = "TxtTelef"
        Me.TxtTelef.ReadOnly = True
        Me.TxtTelef.Size = New System.Drawing.Size(144, 26)
        Me.TxtTelef.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(325, 635)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(123, 18)
        Me.Label17.TabIndex = 284
        Me.Label17.Text = "Fecha Actual :"
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.Location = New System.Drawing.Point(293, 633)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox13.TabIndex = 283
        Me.PictureBox13.TabStop = False
        '
        'TxtFecha
        '
        Me.TxtFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecha.Location = New System.Drawing.Point(463, 631)
        Me.TxtFecha.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.Size = New System.Drawing.Size(112, 26)
        Me.TxtFecha.TabIndex = 12
        Me.TxtFecha.Text = "2019/12/31"
        Me.TxtFecha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1140, 642)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(144, 33)
        Me.BtnSalir.TabIndex = 15
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(46, 599)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 18)
        Me.Label19.TabIndex = 290
        Me.Label19.Text = "DIRECCION :"
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.Location = New System.Drawing.Point(14, 597)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox14.TabIndex = 289
        Me.PictureBox14.TabStop = False
        '
        'TxtDire
        '
        Me.TxtDire.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDire.Location = New System.Drawing.Point(184, 595)
        Me.TxtDire.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDire.MaxLength = 100
        Me.TxtDire.Name = "TxtDire"
        Me.TxtDire.ReadOnly = True
        Me.TxtDire.Size = New System.Drawing.Size(458, 26)
        Me.TxtDire.TabIndex = 11
        '
        'lblCondi
        '
        Me.lblCondi.BackColor = System.Drawing.Color.Transparent
        Me.lblCondi.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCondi.Location = New System.Drawing.Point(911, 438)
        Me.lblCondi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCondi.Name = "lblCondi"
        Me.lblCondi.Size = New System.Drawing.Size(373, 35)
        Me.lblCondi.TabIndex = 291
        Me.lblCondi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCondi.Visible = False
        '
        'TxtDocum
        '
        Me.TxtDocum.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDocum.Location = New System.Drawing.Point(1094, 11)
        Me.TxtDocum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDocum.Name = "TxtDocum"
        Me.TxtDocum.Size = New System.Drawing.Size(117, 26)
        Me.TxtDocum.TabIndex = 292
        Me.TxtDocum.Visible = False
        '
        'BtnFactura
        '
        Me.BtnFactura.Enabled = False
        Me.BtnFactura.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFactura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnFactura.Image = CType(resources.GetObject("BtnFactura.Image"), System.Drawing.Image)
        Me.BtnFactura.Location = New System.Drawing.Point(1006, 131)
        Me.BtnFactura.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnFactura.Name = "BtnFactura"
        Me.BtnFactura.Size = New System.Drawing.Size(32, 30)
        Me.BtnFactura.TabIndex = 293
        Me.BtnFactura.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(742, 599)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 18)
        Me.Label12.TabIndex = 296
        Me.Label12.Text = "Correo Electrónico :"
        '
        'TxtMail
        '
        Me.TxtMail.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(930, 595)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMail.MaxLength = 50
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.ReadOnly = True
        Me.TxtMail.Size = New System.Drawing.Size(326, 26)
        Me.TxtMail.TabIndex = 295
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(713, 597)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox9.TabIndex = 297
        Me.PictureBox9.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Teal
        Me.Label20.Location = New System.Drawing.Point(975, 482)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(266, 18)
        Me.Label20.TabIndex = 298
        Me.Label20.Text = "DETALLE DE FORMAS DE PAGO"
        '
        'CmbPagos
        '
        Me.CmbPagos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPagos.FormattingEnabled = True
        Me.CmbPagos.Items.AddRange(New Object() {"01 - EFECTIVO", "16 - TARJETA DE DEBITO", "17 - DINERO ELECTRONICO", "19 - TARJETA DE CREDITO", "20 - OTROS"})
        Me.CmbPagos.Location = New System.Drawing.Point(923, 509)
        Me.CmbPagos.Name = "CmbPagos"
        Me.CmbPagos.Size = New System.Drawing.Size(334, 24)
        Me.CmbPagos.TabIndex = 299
        '
        'chkSeguro
        '
        Me.chkSeguro.AutoSize = True
        Me.chkSeguro.BackColor = System.Drawing.Color.Transparent
        Me.chkSeguro.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkSeguro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkSeguro.Location = New System.Drawing.Point(1052, 178)
        Me.chkSeguro.Name = "chkSeguro"
        Me.chkSeguro.Size = New System.Drawing.Size(206, 22)
        Me.chkSeguro.TabIndex = 300
        Me.chkSeguro.Text = "Factura para Seguros"
        Me.chkSeguro.UseVisualStyleBackColor = False
        Me.chkSeguro.Visible = False
        '
        'BtnFacElec
        '
        Me.BtnFacElec.Enabled = False
        Me.BtnFacElec.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFacElec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnFacElec.Image = CType(resources.GetObject("BtnFacElec.Image"), System.Drawing.Image)
        Me.BtnFacElec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFacElec.Location = New System.Drawing.Point(946, 642)
        Me.BtnFacElec.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnFacElec.Name = "BtnFacElec"
        Me.BtnFacElec.Size = New System.Drawing.Size(185, 33)
        Me.BtnFacElec.TabIndex = 301
        Me.BtnFacElec.Text = "Facturar "
        Me.BtnFacElec.UseVisualStyleBackColor = True
        '
        'BtnModificar
        '
        Me.BtnModificar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnModificar.Image = CType(resources.GetObject("BtnModificar.Image"), System.Drawing.Image)
        Me.BtnModificar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnModificar.Location = New System.Drawing.Point(753, 642)
        Me.BtnModificar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(185, 33)
        Me.BtnModificar.TabIndex = 302
        Me.BtnModificar.Text = "Mdificar"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'BtnNomfactu
        '
        Me.BtnNomfactu.Enabled = False
        Me.BtnNomfactu.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNomfactu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNomfactu.Image = CType(resources.GetObject("BtnNomfactu.Image"), System.Drawing.Image)
        Me.BtnNomfactu.Location = New System.Drawing.Point(705, 559)
        Me.BtnNomfactu.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNomfactu.Name = "BtnNomfactu"
        Me.BtnNomfactu.Size = New System.Drawing.Size(32, 26)
        Me.BtnNomfactu.TabIndex = 303
        Me.BtnNomfactu.UseVisualStyleBackColor = True
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.Location = New System.Drawing.Point(974, 13)
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.Size = New System.Drawing.Size(114, 22)
        Me.TxtEmpresa.TabIndex = 304
        Me.TxtEmpresa.Visible = False
        '
        'FrmFactura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1309, 720)
        Me.Controls.Add(Me.TxtEmpresa)
        Me.Controls.Add(Me.BtnNomfactu)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.BtnFacElec)
        Me.Controls.Add(Me.chkSeguro)
        Me.Controls.Add(Me.CmbPagos)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtMail)
        Me.Controls.Add(Me.BtnFactura)
        Me.Controls.Add(Me.TxtDocum)
        Me.Controls.Add(Me.lblCondi)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.TxtDire)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.TxtTelef)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.TxtFecha)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.TxtRuc)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.TxtNombres)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtDtotal)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtDabo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.TxtDodt)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DtgvDetalle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtAusr)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtAfecha)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.txtAodt)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.DtgvLista)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LblCabFactura)
        Me.Controls.Add(Me.TxtFacturar)
        Me.Controls.Add(Me.lblFecha)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFactura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtgvLista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
