Partial Class FrmOrdenCcaja
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenCcaja))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.LblNumorden = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblEmployer = New System.Windows.Forms.Label()
        Me.TxtPass = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TxtLote = New System.Windows.Forms.TextBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.OptDifiere = New System.Windows.Forms.CheckBox()
        Me.OptCorriente = New System.Windows.Forms.CheckBox()
        Me.TxtBancos = New System.Windows.Forms.TextBox()
        Me.BtnPagos = New System.Windows.Forms.Button()
        Me.TxtPagos = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.TxtDifiere = New System.Windows.Forms.TextBox()
        Me.OptData = New System.Windows.Forms.RadioButton()
        Me.OptMedia = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.TxtVoucher = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.TxtNcheque = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.TxtNtrans = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.ChkTarDeb = New System.Windows.Forms.RadioButton()
        Me.ChkEfectivo = New System.Windows.Forms.RadioButton()
        Me.ChkTarCred = New System.Windows.Forms.RadioButton()
        Me.CmbTransfer = New System.Windows.Forms.ComboBox()
        Me.ChkCheque = New System.Windows.Forms.RadioButton()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.BtnElimTransfer = New System.Windows.Forms.Button()
        Me.TxtTransfer = New System.Windows.Forms.TextBox()
        Me.BtnElimefec = New System.Windows.Forms.Button()
        Me.BtnElimtardeb = New System.Windows.Forms.Button()
        Me.BtnElimTarcred = New System.Windows.Forms.Button()
        Me.BtnElimche = New System.Windows.Forms.Button()
        Me.LblNches = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.TxtTarDeb = New System.Windows.Forms.TextBox()
        Me.TxtTarCred = New System.Windows.Forms.TextBox()
        Me.TxtCheque = New System.Windows.Forms.TextBox()
        Me.TxtEfectivo = New System.Windows.Forms.TextBox()
        Me.TxtRecibe = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DtgvOrdenes = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TxtValodt = New System.Windows.Forms.TextBox()
        Me.BtnCargadat = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.TxtCelpat = New System.Windows.Forms.TextBox()
        Me.TxtTelfpat = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtCitypat = New System.Windows.Forms.TextBox()
        Me.TxtDirpat = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TxtIdpacient = New System.Windows.Forms.TextBox()
        Me.TxtCedpat = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblPagar = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblPorce = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.TxtSaldo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtFindPatient = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnPaciente = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LblUsrautor = New System.Windows.Forms.Label()
        Me.TxtKeyauthorized = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.LblEstado = New System.Windows.Forms.Label()
        Me.LblEntrega = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ChkAutorizado = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.BtnPagar = New System.Windows.Forms.Button()
        Me.BtnPrinter = New System.Windows.Forms.Button()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.TxtUsuario = New System.Windows.Forms.TextBox()
        Me.tablero = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblSaldos = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.LblUsuario = New System.Windows.Forms.Label()
        Me.LblOrden = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.DtgvDetalles = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.BtnOdt = New System.Windows.Forms.Button()
        Me.TxtFindOdt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtDiferencia = New System.Windows.Forms.TextBox()
        Me.TxtComprobante = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DtgvOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.tablero.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DtgvDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(25, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(646, 49)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "COMPROBANTES DE CAJA"
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.Color.Transparent
        Me.LblFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblFecha.Location = New System.Drawing.Point(566, 152)
        Me.LblFecha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(0, 18)
        Me.LblFecha.TabIndex = 59
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNumorden
        '
        Me.LblNumorden.AutoSize = True
        Me.LblNumorden.BackColor = System.Drawing.Color.Transparent
        Me.LblNumorden.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumorden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblNumorden.Location = New System.Drawing.Point(911, 119)
        Me.LblNumorden.Name = "LblNumorden"
        Me.LblNumorden.Size = New System.Drawing.Size(0, 25)
        Me.LblNumorden.TabIndex = 58
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(566, 120)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(339, 25)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "Nº COMPROBANTE DE CAJA :"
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
        Me.LblEmployer.Location = New System.Drawing.Point(37, 45)
        Me.LblEmployer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEmployer.Name = "LblEmployer"
        Me.LblEmployer.Size = New System.Drawing.Size(391, 25)
        Me.LblEmployer.TabIndex = 54
        Me.LblEmployer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPass
        '
        Me.TxtPass.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtPass.Location = New System.Drawing.Point(210, 15)
        Me.TxtPass.MaxLength = 25
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtPass.Size = New System.Drawing.Size(194, 24)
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
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.LblEmployer)
        Me.GroupBox1.Controls.Add(Me.TxtPass)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(106, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(422, 73)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Acceso"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Controls.Add(Me.GroupBox11)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1005, 272)
        Me.GroupBox8.TabIndex = 60
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Formas de Pago"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.White
        Me.GroupBox12.Controls.Add(Me.TxtLote)
        Me.GroupBox12.Controls.Add(Me.PictureBox33)
        Me.GroupBox12.Controls.Add(Me.Label64)
        Me.GroupBox12.Controls.Add(Me.OptDifiere)
        Me.GroupBox12.Controls.Add(Me.OptCorriente)
        Me.GroupBox12.Controls.Add(Me.TxtBancos)
        Me.GroupBox12.Controls.Add(Me.BtnPagos)
        Me.GroupBox12.Controls.Add(Me.TxtPagos)
        Me.GroupBox12.Controls.Add(Me.Label37)
        Me.GroupBox12.Controls.Add(Me.PictureBox32)
        Me.GroupBox12.Controls.Add(Me.Label36)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.PictureBox27)
        Me.GroupBox12.Controls.Add(Me.TxtDifiere)
        Me.GroupBox12.Controls.Add(Me.OptData)
        Me.GroupBox12.Controls.Add(Me.OptMedia)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.PictureBox24)
        Me.GroupBox12.Controls.Add(Me.TxtVoucher)
        Me.GroupBox12.Controls.Add(Me.Label30)
        Me.GroupBox12.Controls.Add(Me.Label33)
        Me.GroupBox12.Controls.Add(Me.PictureBox25)
        Me.GroupBox12.Controls.Add(Me.TxtNcheque)
        Me.GroupBox12.Controls.Add(Me.Label32)
        Me.GroupBox12.Enabled = False
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox12.Location = New System.Drawing.Point(455, 21)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(535, 205)
        Me.GroupBox12.TabIndex = 12
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Detalle de Pago no Efectivo"
        '
        'TxtLote
        '
        Me.TxtLote.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLote.Location = New System.Drawing.Point(154, 91)
        Me.TxtLote.MaxLength = 7
        Me.TxtLote.Name = "TxtLote"
        Me.TxtLote.ReadOnly = True
        Me.TxtLote.Size = New System.Drawing.Size(81, 28)
        Me.TxtLote.TabIndex = 16
        Me.TxtLote.Text = "0"
        '
        'PictureBox33
        '
        Me.PictureBox33.BackgroundImage = CType(resources.GetObject("PictureBox33.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox33.Location = New System.Drawing.Point(21, 94)
        Me.PictureBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox33.TabIndex = 91
        Me.PictureBox33.TabStop = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Enabled = False
        Me.Label64.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(56, 96)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(82, 18)
        Me.Label64.TabIndex = 90
        Me.Label64.Text = "Nº Lote :"
        '
        'OptDifiere
        '
        Me.OptDifiere.AutoSize = True
        Me.OptDifiere.Enabled = False
        Me.OptDifiere.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.OptDifiere.ForeColor = System.Drawing.Color.Navy
        Me.OptDifiere.Location = New System.Drawing.Point(292, 128)
        Me.OptDifiere.Name = "OptDifiere"
        Me.OptDifiere.Size = New System.Drawing.Size(93, 22)
        Me.OptDifiere.TabIndex = 19
        Me.OptDifiere.Text = "Diferido"
        Me.OptDifiere.UseVisualStyleBackColor = True
        '
        'OptCorriente
        '
        Me.OptCorriente.AutoSize = True
        Me.OptCorriente.Enabled = False
        Me.OptCorriente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.OptCorriente.ForeColor = System.Drawing.Color.Navy
        Me.OptCorriente.Location = New System.Drawing.Point(169, 128)
        Me.OptCorriente.Name = "OptCorriente"
        Me.OptCorriente.Size = New System.Drawing.Size(106, 22)
        Me.OptCorriente.TabIndex = 18
        Me.OptCorriente.Text = "Corriente"
        Me.OptCorriente.UseVisualStyleBackColor = True
        '
        'TxtBancos
        '
        Me.TxtBancos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtBancos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtBancos.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBancos.Location = New System.Drawing.Point(211, 55)
        Me.TxtBancos.Name = "TxtBancos"
        Me.TxtBancos.Size = New System.Drawing.Size(310, 28)
        Me.TxtBancos.TabIndex = 15
        Me.TxtBancos.Visible = False
        '
        'BtnPagos
        '
        Me.BtnPagos.Enabled = False
        Me.BtnPagos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPagos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPagos.Image = CType(resources.GetObject("BtnPagos.Image"), System.Drawing.Image)
        Me.BtnPagos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPagos.Location = New System.Drawing.Point(409, 161)
        Me.BtnPagos.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPagos.Name = "BtnPagos"
        Me.BtnPagos.Size = New System.Drawing.Size(112, 30)
        Me.BtnPagos.TabIndex = 23
        Me.BtnPagos.Text = "Ingresar"
        Me.BtnPagos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPagos.UseVisualStyleBackColor = True
        '
        'TxtPagos
        '
        Me.TxtPagos.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtPagos.Location = New System.Drawing.Point(321, 162)
        Me.TxtPagos.MaxLength = 6
        Me.TxtPagos.Name = "TxtPagos"
        Me.TxtPagos.ReadOnly = True
        Me.TxtPagos.Size = New System.Drawing.Size(72, 28)
        Me.TxtPagos.TabIndex = 22
        Me.TxtPagos.Text = "0,00"
        Me.TxtPagos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(253, 167)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 18)
        Me.Label37.TabIndex = 88
        Me.Label37.Text = "Valor :"
        '
        'PictureBox32
        '
        Me.PictureBox32.BackgroundImage = CType(resources.GetObject("PictureBox32.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox32.Location = New System.Drawing.Point(21, 128)
        Me.PictureBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox32.TabIndex = 86
        Me.PictureBox32.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Enabled = False
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(56, 130)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 18)
        Me.Label36.TabIndex = 85
        Me.Label36.Text = "Plazos :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Enabled = False
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(443, 130)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(78, 18)
        Me.Label35.TabIndex = 84
        Me.Label35.Text = "mes(es)"
        '
        'PictureBox27
        '
        Me.PictureBox27.BackgroundImage = CType(resources.GetObject("PictureBox27.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox27.Location = New System.Drawing.Point(21, 26)
        Me.PictureBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox27.TabIndex = 80
        Me.PictureBox27.TabStop = False
        '
        'TxtDifiere
        '
        Me.TxtDifiere.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDifiere.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtDifiere.Location = New System.Drawing.Point(409, 125)
        Me.TxtDifiere.Name = "TxtDifiere"
        Me.TxtDifiere.ReadOnly = True
        Me.TxtDifiere.Size = New System.Drawing.Size(27, 28)
        Me.TxtDifiere.TabIndex = 20
        Me.TxtDifiere.Text = "0"
        Me.TxtDifiere.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OptData
        '
        Me.OptData.AutoSize = True
        Me.OptData.Enabled = False
        Me.OptData.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptData.ForeColor = System.Drawing.Color.Navy
        Me.OptData.Location = New System.Drawing.Point(235, 26)
        Me.OptData.Name = "OptData"
        Me.OptData.Size = New System.Drawing.Size(109, 22)
        Me.OptData.TabIndex = 13
        Me.OptData.TabStop = True
        Me.OptData.Text = "Data Fast"
        Me.OptData.UseVisualStyleBackColor = True
        '
        'OptMedia
        '
        Me.OptMedia.AutoSize = True
        Me.OptMedia.Enabled = False
        Me.OptMedia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMedia.ForeColor = System.Drawing.Color.Navy
        Me.OptMedia.Location = New System.Drawing.Point(394, 26)
        Me.OptMedia.Name = "OptMedia"
        Me.OptMedia.Size = New System.Drawing.Size(111, 22)
        Me.OptMedia.TabIndex = 14
        Me.OptMedia.TabStop = True
        Me.OptMedia.Text = "Media Net"
        Me.OptMedia.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Enabled = False
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(56, 28)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(138, 18)
        Me.Label34.TabIndex = 79
        Me.Label34.Text = "Medio de Pago :"
        '
        'PictureBox24
        '
        Me.PictureBox24.BackgroundImage = CType(resources.GetObject("PictureBox24.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox24.Location = New System.Drawing.Point(21, 58)
        Me.PictureBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox24.TabIndex = 70
        Me.PictureBox24.TabStop = False
        '
        'TxtVoucher
        '
        Me.TxtVoucher.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVoucher.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVoucher.Location = New System.Drawing.Point(440, 91)
        Me.TxtVoucher.MaxLength = 7
        Me.TxtVoucher.Name = "TxtVoucher"
        Me.TxtVoucher.ReadOnly = True
        Me.TxtVoucher.Size = New System.Drawing.Size(81, 28)
        Me.TxtVoucher.TabIndex = 17
        Me.TxtVoucher.Text = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(56, 60)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(148, 18)
        Me.Label30.TabIndex = 64
        Me.Label30.Text = "Banco / Tarjeta :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Enabled = False
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(273, 96)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(132, 18)
        Me.Label33.TabIndex = 74
        Me.Label33.Text = "Nº Referencia :"
        '
        'PictureBox25
        '
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox25.Location = New System.Drawing.Point(21, 165)
        Me.PictureBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox25.TabIndex = 72
        Me.PictureBox25.TabStop = False
        '
        'TxtNcheque
        '
        Me.TxtNcheque.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNcheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtNcheque.Location = New System.Drawing.Point(154, 162)
        Me.TxtNcheque.MaxLength = 6
        Me.TxtNcheque.Name = "TxtNcheque"
        Me.TxtNcheque.ReadOnly = True
        Me.TxtNcheque.Size = New System.Drawing.Size(78, 28)
        Me.TxtNcheque.TabIndex = 21
        Me.TxtNcheque.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Enabled = False
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(56, 167)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(91, 18)
        Me.Label32.TabIndex = 71
        Me.Label32.Text = "Nº Cheq. :"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Controls.Add(Me.Label87)
        Me.GroupBox11.Controls.Add(Me.TxtNtrans)
        Me.GroupBox11.Controls.Add(Me.Label85)
        Me.GroupBox11.Controls.Add(Me.ChkTarDeb)
        Me.GroupBox11.Controls.Add(Me.ChkEfectivo)
        Me.GroupBox11.Controls.Add(Me.ChkTarCred)
        Me.GroupBox11.Controls.Add(Me.CmbTransfer)
        Me.GroupBox11.Controls.Add(Me.ChkCheque)
        Me.GroupBox11.Controls.Add(Me.PictureBox36)
        Me.GroupBox11.Controls.Add(Me.BtnElimTransfer)
        Me.GroupBox11.Controls.Add(Me.TxtTransfer)
        Me.GroupBox11.Controls.Add(Me.BtnElimefec)
        Me.GroupBox11.Controls.Add(Me.BtnElimtardeb)
        Me.GroupBox11.Controls.Add(Me.BtnElimTarcred)
        Me.GroupBox11.Controls.Add(Me.BtnElimche)
        Me.GroupBox11.Controls.Add(Me.LblNches)
        Me.GroupBox11.Controls.Add(Me.PictureBox31)
        Me.GroupBox11.Controls.Add(Me.PictureBox30)
        Me.GroupBox11.Controls.Add(Me.PictureBox29)
        Me.GroupBox11.Controls.Add(Me.PictureBox28)
        Me.GroupBox11.Controls.Add(Me.TxtTarDeb)
        Me.GroupBox11.Controls.Add(Me.TxtTarCred)
        Me.GroupBox11.Controls.Add(Me.TxtCheque)
        Me.GroupBox11.Controls.Add(Me.TxtEfectivo)
        Me.GroupBox11.Enabled = False
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(21, 21)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(415, 236)
        Me.GroupBox11.TabIndex = 4
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Tipo de Pago"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Enabled = False
        Me.Label87.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.Label87.ForeColor = System.Drawing.Color.Navy
        Me.Label87.Location = New System.Drawing.Point(65, 163)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(136, 20)
        Me.Label87.TabIndex = 97
        Me.Label87.Text = "Transferencia :"
        '
        'TxtNtrans
        '
        Me.TxtNtrans.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNtrans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtNtrans.Location = New System.Drawing.Point(134, 194)
        Me.TxtNtrans.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNtrans.MaxLength = 7
        Me.TxtNtrans.Name = "TxtNtrans"
        Me.TxtNtrans.ReadOnly = True
        Me.TxtNtrans.Size = New System.Drawing.Size(137, 28)
        Me.TxtNtrans.TabIndex = 95
        Me.TxtNtrans.Text = "0"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Enabled = False
        Me.Label85.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(21, 199)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(97, 18)
        Me.Label85.TabIndex = 96
        Me.Label85.Text = "Nº Transf :"
        '
        'ChkTarDeb
        '
        Me.ChkTarDeb.AutoSize = True
        Me.ChkTarDeb.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkTarDeb.ForeColor = System.Drawing.Color.Navy
        Me.ChkTarDeb.Location = New System.Drawing.Point(69, 127)
        Me.ChkTarDeb.Name = "ChkTarDeb"
        Me.ChkTarDeb.Size = New System.Drawing.Size(164, 24)
        Me.ChkTarDeb.TabIndex = 10
        Me.ChkTarDeb.TabStop = True
        Me.ChkTarDeb.Text = "Tarjeta Débito :"
        Me.ChkTarDeb.UseVisualStyleBackColor = True
        '
        'ChkEfectivo
        '
        Me.ChkEfectivo.AutoSize = True
        Me.ChkEfectivo.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.ChkEfectivo.Location = New System.Drawing.Point(69, 27)
        Me.ChkEfectivo.Name = "ChkEfectivo"
        Me.ChkEfectivo.Size = New System.Drawing.Size(112, 24)
        Me.ChkEfectivo.TabIndex = 5
        Me.ChkEfectivo.TabStop = True
        Me.ChkEfectivo.Text = "Efectivo :"
        Me.ChkEfectivo.UseVisualStyleBackColor = True
        '
        'ChkTarCred
        '
        Me.ChkTarCred.AutoSize = True
        Me.ChkTarCred.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkTarCred.ForeColor = System.Drawing.Color.Navy
        Me.ChkTarCred.Location = New System.Drawing.Point(69, 94)
        Me.ChkTarCred.Name = "ChkTarCred"
        Me.ChkTarCred.Size = New System.Drawing.Size(170, 24)
        Me.ChkTarCred.TabIndex = 9
        Me.ChkTarCred.TabStop = True
        Me.ChkTarCred.Text = "Tarjeta Crédito :"
        Me.ChkTarCred.UseVisualStyleBackColor = True
        '
        'CmbTransfer
        '
        Me.CmbTransfer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTransfer.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTransfer.FormattingEnabled = True
        Me.CmbTransfer.Location = New System.Drawing.Point(214, 159)
        Me.CmbTransfer.Name = "CmbTransfer"
        Me.CmbTransfer.Size = New System.Drawing.Size(188, 28)
        Me.CmbTransfer.TabIndex = 11
        '
        'ChkCheque
        '
        Me.ChkCheque.AutoSize = True
        Me.ChkCheque.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkCheque.ForeColor = System.Drawing.Color.Navy
        Me.ChkCheque.Location = New System.Drawing.Point(69, 61)
        Me.ChkCheque.Name = "ChkCheque"
        Me.ChkCheque.Size = New System.Drawing.Size(109, 24)
        Me.ChkCheque.TabIndex = 8
        Me.ChkCheque.TabStop = True
        Me.ChkCheque.Text = "Cheque :"
        Me.ChkCheque.UseVisualStyleBackColor = True
        '
        'PictureBox36
        '
        Me.PictureBox36.BackgroundImage = CType(resources.GetObject("PictureBox36.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox36.Location = New System.Drawing.Point(22, 162)
        Me.PictureBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox36.TabIndex = 92
        Me.PictureBox36.TabStop = False
        '
        'BtnElimTransfer
        '
        Me.BtnElimTransfer.Enabled = False
        Me.BtnElimTransfer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimTransfer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimTransfer.Image = CType(resources.GetObject("BtnElimTransfer.Image"), System.Drawing.Image)
        Me.BtnElimTransfer.Location = New System.Drawing.Point(370, 193)
        Me.BtnElimTransfer.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElimTransfer.Name = "BtnElimTransfer"
        Me.BtnElimTransfer.Size = New System.Drawing.Size(32, 30)
        Me.BtnElimTransfer.TabIndex = 88
        Me.BtnElimTransfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimTransfer.UseVisualStyleBackColor = True
        '
        'TxtTransfer
        '
        Me.TxtTransfer.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransfer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTransfer.Location = New System.Drawing.Point(276, 194)
        Me.TxtTransfer.Name = "TxtTransfer"
        Me.TxtTransfer.ReadOnly = True
        Me.TxtTransfer.Size = New System.Drawing.Size(87, 28)
        Me.TxtTransfer.TabIndex = 69
        Me.TxtTransfer.Text = "0,00"
        Me.TxtTransfer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnElimefec
        '
        Me.BtnElimefec.Enabled = False
        Me.BtnElimefec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimefec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimefec.Image = CType(resources.GetObject("BtnElimefec.Image"), System.Drawing.Image)
        Me.BtnElimefec.Location = New System.Drawing.Point(370, 24)
        Me.BtnElimefec.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElimefec.Name = "BtnElimefec"
        Me.BtnElimefec.Size = New System.Drawing.Size(32, 30)
        Me.BtnElimefec.TabIndex = 7
        Me.BtnElimefec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimefec.UseVisualStyleBackColor = True
        '
        'BtnElimtardeb
        '
        Me.BtnElimtardeb.Enabled = False
        Me.BtnElimtardeb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimtardeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimtardeb.Image = CType(resources.GetObject("BtnElimtardeb.Image"), System.Drawing.Image)
        Me.BtnElimtardeb.Location = New System.Drawing.Point(370, 124)
        Me.BtnElimtardeb.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElimtardeb.Name = "BtnElimtardeb"
        Me.BtnElimtardeb.Size = New System.Drawing.Size(32, 30)
        Me.BtnElimtardeb.TabIndex = 87
        Me.BtnElimtardeb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimtardeb.UseVisualStyleBackColor = True
        '
        'BtnElimTarcred
        '
        Me.BtnElimTarcred.Enabled = False
        Me.BtnElimTarcred.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimTarcred.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimTarcred.Image = CType(resources.GetObject("BtnElimTarcred.Image"), System.Drawing.Image)
        Me.BtnElimTarcred.Location = New System.Drawing.Point(370, 91)
        Me.BtnElimTarcred.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElimTarcred.Name = "BtnElimTarcred"
        Me.BtnElimTarcred.Size = New System.Drawing.Size(32, 30)
        Me.BtnElimTarcred.TabIndex = 86
        Me.BtnElimTarcred.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimTarcred.UseVisualStyleBackColor = True
        '
        'BtnElimche
        '
        Me.BtnElimche.Enabled = False
        Me.BtnElimche.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimche.Image = CType(resources.GetObject("BtnElimche.Image"), System.Drawing.Image)
        Me.BtnElimche.Location = New System.Drawing.Point(370, 58)
        Me.BtnElimche.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElimche.Name = "BtnElimche"
        Me.BtnElimche.Size = New System.Drawing.Size(32, 30)
        Me.BtnElimche.TabIndex = 85
        Me.BtnElimche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimche.UseVisualStyleBackColor = True
        '
        'LblNches
        '
        Me.LblNches.AutoSize = True
        Me.LblNches.BackColor = System.Drawing.Color.Transparent
        Me.LblNches.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNches.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNches.Location = New System.Drawing.Point(252, 64)
        Me.LblNches.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNches.Name = "LblNches"
        Me.LblNches.Size = New System.Drawing.Size(19, 18)
        Me.LblNches.TabIndex = 86
        Me.LblNches.Text = "0"
        Me.LblNches.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblNches.Visible = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackgroundImage = CType(resources.GetObject("PictureBox31.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox31.Location = New System.Drawing.Point(21, 128)
        Me.PictureBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox31.TabIndex = 84
        Me.PictureBox31.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackgroundImage = CType(resources.GetObject("PictureBox30.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox30.Location = New System.Drawing.Point(21, 95)
        Me.PictureBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox30.TabIndex = 83
        Me.PictureBox30.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackgroundImage = CType(resources.GetObject("PictureBox29.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox29.Location = New System.Drawing.Point(21, 62)
        Me.PictureBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox29.TabIndex = 82
        Me.PictureBox29.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackgroundImage = CType(resources.GetObject("PictureBox28.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox28.Location = New System.Drawing.Point(21, 28)
        Me.PictureBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox28.TabIndex = 81
        Me.PictureBox28.TabStop = False
        '
        'TxtTarDeb
        '
        Me.TxtTarDeb.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarDeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTarDeb.Location = New System.Drawing.Point(276, 125)
        Me.TxtTarDeb.Name = "TxtTarDeb"
        Me.TxtTarDeb.ReadOnly = True
        Me.TxtTarDeb.Size = New System.Drawing.Size(87, 28)
        Me.TxtTarDeb.TabIndex = 67
        Me.TxtTarDeb.Text = "0,00"
        Me.TxtTarDeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTarCred
        '
        Me.TxtTarCred.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarCred.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTarCred.Location = New System.Drawing.Point(276, 92)
        Me.TxtTarCred.Name = "TxtTarCred"
        Me.TxtTarCred.ReadOnly = True
        Me.TxtTarCred.Size = New System.Drawing.Size(87, 28)
        Me.TxtTarCred.TabIndex = 65
        Me.TxtTarCred.Text = "0,00"
        Me.TxtTarCred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCheque
        '
        Me.TxtCheque.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCheque.Location = New System.Drawing.Point(276, 59)
        Me.TxtCheque.Name = "TxtCheque"
        Me.TxtCheque.ReadOnly = True
        Me.TxtCheque.Size = New System.Drawing.Size(87, 28)
        Me.TxtCheque.TabIndex = 63
        Me.TxtCheque.Text = "0,00"
        Me.TxtCheque.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEfectivo
        '
        Me.TxtEfectivo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEfectivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEfectivo.Location = New System.Drawing.Point(276, 25)
        Me.TxtEfectivo.Name = "TxtEfectivo"
        Me.TxtEfectivo.ReadOnly = True
        Me.TxtEfectivo.Size = New System.Drawing.Size(87, 28)
        Me.TxtEfectivo.TabIndex = 6
        Me.TxtEfectivo.Text = "0,00"
        Me.TxtEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRecibe
        '
        Me.TxtRecibe.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecibe.ForeColor = System.Drawing.Color.Navy
        Me.TxtRecibe.Location = New System.Drawing.Point(225, 151)
        Me.TxtRecibe.Name = "TxtRecibe"
        Me.TxtRecibe.ReadOnly = True
        Me.TxtRecibe.Size = New System.Drawing.Size(92, 28)
        Me.TxtRecibe.TabIndex = 24
        Me.TxtRecibe.Text = "0,00"
        Me.TxtRecibe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.DtgvOrdenes)
        Me.GroupBox2.Location = New System.Drawing.Point(582, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(767, 202)
        Me.GroupBox2.TabIndex = 84
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Listado de Ordenes de Trabajo"
        '
        'DtgvOrdenes
        '
        Me.DtgvOrdenes.AllowUserToAddRows = False
        Me.DtgvOrdenes.AllowUserToDeleteRows = False
        Me.DtgvOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvOrdenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DtgvOrdenes.Location = New System.Drawing.Point(7, 26)
        Me.DtgvOrdenes.Name = "DtgvOrdenes"
        Me.DtgvOrdenes.RowHeadersWidth = 51
        Me.DtgvOrdenes.RowTemplate.Height = 24
        Me.DtgvOrdenes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvOrdenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvOrdenes.Size = New System.Drawing.Size(754, 167)
        Me.DtgvOrdenes.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "SLC"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 30
        '
        'TxtValodt
        '
        Me.TxtValodt.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValodt.ForeColor = System.Drawing.Color.Navy
        Me.TxtValodt.Location = New System.Drawing.Point(1251, 375)
        Me.TxtValodt.Name = "TxtValodt"
        Me.TxtValodt.ReadOnly = True
        Me.TxtValodt.Size = New System.Drawing.Size(98, 28)
        Me.TxtValodt.TabIndex = 83
        Me.TxtValodt.Text = "0,00"
        Me.TxtValodt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnCargadat
        '
        Me.BtnCargadat.Enabled = False
        Me.BtnCargadat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCargadat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCargadat.Image = CType(resources.GetObject("BtnCargadat.Image"), System.Drawing.Image)
        Me.BtnCargadat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCargadat.Location = New System.Drawing.Point(1025, 374)
        Me.BtnCargadat.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCargadat.Name = "BtnCargadat"
        Me.BtnCargadat.Size = New System.Drawing.Size(210, 30)
        Me.BtnCargadat.TabIndex = 3
        Me.BtnCargadat.Text = "Cargar datos a pagar :"
        Me.BtnCargadat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCargadat.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.TxtMail)
        Me.GroupBox3.Controls.Add(Me.TxtPaciente)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.PictureBox13)
        Me.GroupBox3.Controls.Add(Me.TxtCelpat)
        Me.GroupBox3.Controls.Add(Me.TxtTelfpat)
        Me.GroupBox3.Controls.Add(Me.PictureBox9)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TxtCitypat)
        Me.GroupBox3.Controls.Add(Me.TxtDirpat)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.PictureBox6)
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.TxtIdpacient)
        Me.GroupBox3.Controls.Add(Me.TxtCedpat)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(566, 202)
        Me.GroupBox3.TabIndex = 85
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos del Paciente"
        '
        'TxtMail
        '
        Me.TxtMail.BackColor = System.Drawing.Color.White
        Me.TxtMail.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(394, 131)
        Me.TxtMail.MaxLength = 100
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.ReadOnly = True
        Me.TxtMail.Size = New System.Drawing.Size(159, 26)
        Me.TxtMail.TabIndex = 81
        Me.TxtMail.Visible = False
        '
        'TxtPaciente
        '
        Me.TxtPaciente.BackColor = System.Drawing.Color.White
        Me.TxtPaciente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(151, 24)
        Me.TxtPaciente.MaxLength = 25
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.ReadOnly = True
        Me.TxtPaciente.Size = New System.Drawing.Size(402, 26)
        Me.TxtPaciente.TabIndex = 80
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(34, 28)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 18)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "PACIENTE :"
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.Location = New System.Drawing.Point(7, 26)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox13.TabIndex = 78
        Me.PictureBox13.TabStop = False
        '
        'TxtCelpat
        '
        Me.TxtCelpat.BackColor = System.Drawing.Color.White
        Me.TxtCelpat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCelpat.Location = New System.Drawing.Point(360, 168)
        Me.TxtCelpat.MaxLength = 25
        Me.TxtCelpat.Name = "TxtCelpat"
        Me.TxtCelpat.ReadOnly = True
        Me.TxtCelpat.Size = New System.Drawing.Size(193, 26)
        Me.TxtCelpat.TabIndex = 77
        Me.TxtCelpat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTelfpat
        '
        Me.TxtTelfpat.BackColor = System.Drawing.Color.White
        Me.TxtTelfpat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfpat.Location = New System.Drawing.Point(151, 168)
        Me.TxtTelfpat.MaxLength = 25
        Me.TxtTelfpat.Name = "TxtTelfpat"
        Me.TxtTelfpat.ReadOnly = True
        Me.TxtTelfpat.Size = New System.Drawing.Size(193, 26)
        Me.TxtTelfpat.TabIndex = 76
        Me.TxtTelfpat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(7, 170)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox9.TabIndex = 74
        Me.PictureBox9.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(34, 172)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 18)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "TELEF.:"
        '
        'TxtCitypat
        '
        Me.TxtCitypat.BackColor = System.Drawing.Color.White
        Me.TxtCitypat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCitypat.Location = New System.Drawing.Point(151, 132)
        Me.TxtCitypat.MaxLength = 25
        Me.TxtCitypat.Name = "TxtCitypat"
        Me.TxtCitypat.ReadOnly = True
        Me.TxtCitypat.Size = New System.Drawing.Size(220, 26)
        Me.TxtCitypat.TabIndex = 73
        Me.TxtCitypat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDirpat
        '
        Me.TxtDirpat.BackColor = System.Drawing.Color.White
        Me.TxtDirpat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDirpat.Location = New System.Drawing.Point(151, 96)
        Me.TxtDirpat.MaxLength = 25
        Me.TxtDirpat.Name = "TxtDirpat"
        Me.TxtDirpat.ReadOnly = True
        Me.TxtDirpat.Size = New System.Drawing.Size(402, 26)
        Me.TxtDirpat.TabIndex = 72
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(34, 136)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 18)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "CIUDAD :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(34, 100)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 18)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "DIRECCION :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(34, 64)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 18)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "NUM. DE IDENTIFICACION :"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(7, 134)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 70
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(7, 98)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 68
        Me.PictureBox6.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(7, 62)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 66
        Me.PictureBox3.TabStop = False
        '
        'TxtIdpacient
        '
        Me.TxtIdpacient.BackColor = System.Drawing.Color.White
        Me.TxtIdpacient.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdpacient.Location = New System.Drawing.Point(415, 60)
        Me.TxtIdpacient.MaxLength = 25
        Me.TxtIdpacient.Name = "TxtIdpacient"
        Me.TxtIdpacient.ReadOnly = True
        Me.TxtIdpacient.Size = New System.Drawing.Size(138, 26)
        Me.TxtIdpacient.TabIndex = 53
        Me.TxtIdpacient.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCedpat
        '
        Me.TxtCedpat.BackColor = System.Drawing.Color.White
        Me.TxtCedpat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCedpat.Location = New System.Drawing.Point(278, 60)
        Me.TxtCedpat.MaxLength = 25
        Me.TxtCedpat.Name = "TxtCedpat"
        Me.TxtCedpat.ReadOnly = True
        Me.TxtCedpat.Size = New System.Drawing.Size(128, 26)
        Me.TxtCedpat.TabIndex = 53
        Me.TxtCedpat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.LblPagar)
        Me.GroupBox4.Controls.Add(Me.PictureBox8)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.LblPorce)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.PictureBox11)
        Me.GroupBox4.Controls.Add(Me.TxtSaldo)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.TxtRecibe)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(1021, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(332, 240)
        Me.GroupBox4.TabIndex = 86
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Detalle de Valores"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Purple
        Me.Label19.Location = New System.Drawing.Point(79, 67)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 40)
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "$"
        '
        'LblPagar
        '
        Me.LblPagar.AutoSize = True
        Me.LblPagar.BackColor = System.Drawing.Color.Transparent
        Me.LblPagar.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagar.ForeColor = System.Drawing.Color.Purple
        Me.LblPagar.Location = New System.Drawing.Point(125, 67)
        Me.LblPagar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPagar.Name = "LblPagar"
        Me.LblPagar.Size = New System.Drawing.Size(98, 40)
        Me.LblPagar.TabIndex = 93
        Me.LblPagar.Text = "0,00"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(44, 30)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox8.TabIndex = 92
        Me.PictureBox8.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(72, 32)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(184, 18)
        Me.Label17.TabIndex = 91
        Me.Label17.Text = "VALOR DE LA ORDEN"
        '
        'LblPorce
        '
        Me.LblPorce.AutoSize = True
        Me.LblPorce.BackColor = System.Drawing.Color.Transparent
        Me.LblPorce.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPorce.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPorce.Location = New System.Drawing.Point(129, 198)
        Me.LblPorce.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPorce.Name = "LblPorce"
        Me.LblPorce.Size = New System.Drawing.Size(38, 18)
        Me.LblPorce.TabIndex = 90
        Me.LblPorce.Text = "0%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(12, 118)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(305, 18)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "___________________________"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(16, 198)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 88
        Me.PictureBox11.TabStop = False
        '
        'TxtSaldo
        '
        Me.TxtSaldo.BackColor = System.Drawing.Color.White
        Me.TxtSaldo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaldo.ForeColor = System.Drawing.Color.Navy
        Me.TxtSaldo.Location = New System.Drawing.Point(225, 193)
        Me.TxtSaldo.Name = "TxtSaldo"
        Me.TxtSaldo.ReadOnly = True
        Me.TxtSaldo.Size = New System.Drawing.Size(92, 28)
        Me.TxtSaldo.TabIndex = 86
        Me.TxtSaldo.Text = "0,00"
        Me.TxtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(44, 198)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 18)
        Me.Label8.TabIndex = 87
        Me.Label8.Text = "SALDO :"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(16, 154)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 84
        Me.PictureBox5.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(44, 156)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(167, 18)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "VALOR RECIBIDO :"
        '
        'TxtFindPatient
        '
        Me.TxtFindPatient.Enabled = False
        Me.TxtFindPatient.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFindPatient.Location = New System.Drawing.Point(464, 193)
        Me.TxtFindPatient.MaxLength = 25
        Me.TxtFindPatient.Name = "TxtFindPatient"
        Me.TxtFindPatient.Size = New System.Drawing.Size(519, 26)
        Me.TxtFindPatient.TabIndex = 1
        Me.TxtFindPatient.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(63, 197)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 18)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "BÚSQUEDA POR : "
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Enabled = False
        Me.BtnPaciente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPaciente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPaciente.Image = CType(resources.GetObject("BtnPaciente.Image"), System.Drawing.Image)
        Me.BtnPaciente.Location = New System.Drawing.Point(990, 194)
        Me.BtnPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(32, 24)
        Me.BtnPaciente.TabIndex = 2
        Me.BtnPaciente.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(34, 195)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 87
        Me.PictureBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.LblUsrautor)
        Me.GroupBox5.Controls.Add(Me.TxtKeyauthorized)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.LblEstado)
        Me.GroupBox5.Controls.Add(Me.LblEntrega)
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.PictureBox10)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.ChkAutorizado)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(6, 301)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1005, 115)
        Me.GroupBox5.TabIndex = 88
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Detalle de la Orden de Trabajo"
        '
        'LblUsrautor
        '
        Me.LblUsrautor.BackColor = System.Drawing.Color.Transparent
        Me.LblUsrautor.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsrautor.ForeColor = System.Drawing.Color.Navy
        Me.LblUsrautor.Location = New System.Drawing.Point(312, 90)
        Me.LblUsrautor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUsrautor.Name = "LblUsrautor"
        Me.LblUsrautor.Size = New System.Drawing.Size(290, 18)
        Me.LblUsrautor.TabIndex = 100
        Me.LblUsrautor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtKeyauthorized
        '
        Me.TxtKeyauthorized.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtKeyauthorized.Location = New System.Drawing.Point(329, 63)
        Me.TxtKeyauthorized.MaxLength = 25
        Me.TxtKeyauthorized.Name = "TxtKeyauthorized"
        Me.TxtKeyauthorized.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtKeyauthorized.ReadOnly = True
        Me.TxtKeyauthorized.Size = New System.Drawing.Size(254, 24)
        Me.TxtKeyauthorized.TabIndex = 97
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Enabled = False
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Red
        Me.Label68.Location = New System.Drawing.Point(361, 42)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(195, 18)
        Me.Label68.TabIndex = 98
        Me.Label68.Text = "Clave de Autorización :"
        '
        'LblEstado
        '
        Me.LblEstado.BackColor = System.Drawing.Color.Transparent
        Me.LblEstado.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblEstado.Location = New System.Drawing.Point(12, 66)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(248, 41)
        Me.LblEstado.TabIndex = 96
        Me.LblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEntrega
        '
        Me.LblEntrega.BackColor = System.Drawing.Color.Transparent
        Me.LblEntrega.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntrega.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblEntrega.Location = New System.Drawing.Point(654, 66)
        Me.LblEntrega.Name = "LblEntrega"
        Me.LblEntrega.Size = New System.Drawing.Size(322, 41)
        Me.LblEntrega.TabIndex = 95
        Me.LblEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(656, 18)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(334, 41)
        Me.Label49.TabIndex = 94
        Me.Label49.Text = "EL PACIENTE PODRA VENIR A RETIRAR SU ORDEN A PARTIR DEL :"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Location = New System.Drawing.Point(16, 32)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox10.TabIndex = 93
        Me.PictureBox10.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(44, 35)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 18)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "ESTADO ORDEN :"
        '
        'ChkAutorizado
        '
        Me.ChkAutorizado.AutoSize = True
        Me.ChkAutorizado.Enabled = False
        Me.ChkAutorizado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAutorizado.Location = New System.Drawing.Point(324, 17)
        Me.ChkAutorizado.Name = "ChkAutorizado"
        Me.ChkAutorizado.Size = New System.Drawing.Size(269, 22)
        Me.ChkAutorizado.TabIndex = 26
        Me.ChkAutorizado.Text = "Autorizar la solicitud de la Orden"
        Me.ChkAutorizado.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.BtnPagar)
        Me.GroupBox6.Controls.Add(Me.BtnPrinter)
        Me.GroupBox6.Controls.Add(Me.BtnSalir)
        Me.GroupBox6.Location = New System.Drawing.Point(1021, 252)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(332, 164)
        Me.GroupBox6.TabIndex = 89
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Controles"
        '
        'BtnPagar
        '
        Me.BtnPagar.Enabled = False
        Me.BtnPagar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPagar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPagar.Image = CType(resources.GetObject("BtnPagar.Image"), System.Drawing.Image)
        Me.BtnPagar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPagar.Location = New System.Drawing.Point(32, 35)
        Me.BtnPagar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPagar.Name = "BtnPagar"
        Me.BtnPagar.Size = New System.Drawing.Size(259, 42)
        Me.BtnPagar.TabIndex = 30
        Me.BtnPagar.Text = "Abonar y/o Cancelar ORDEN   "
        Me.BtnPagar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPagar.UseVisualStyleBackColor = True
        '
        'BtnPrinter
        '
        Me.BtnPrinter.Enabled = False
        Me.BtnPrinter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrinter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPrinter.Image = CType(resources.GetObject("BtnPrinter.Image"), System.Drawing.Image)
        Me.BtnPrinter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrinter.Location = New System.Drawing.Point(32, 105)
        Me.BtnPrinter.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPrinter.Name = "BtnPrinter"
        Me.BtnPrinter.Size = New System.Drawing.Size(112, 39)
        Me.BtnPrinter.TabIndex = 28
        Me.BtnPrinter.Text = "Imprimir"
        Me.BtnPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPrinter.UseVisualStyleBackColor = True
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(202, 105)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(89, 39)
        Me.BtnSalir.TabIndex = 29
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'TxtUsuario
        '
        Me.TxtUsuario.BackColor = System.Drawing.Color.White
        Me.TxtUsuario.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsuario.Location = New System.Drawing.Point(690, 73)
        Me.TxtUsuario.MaxLength = 25
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.ReadOnly = True
        Me.TxtUsuario.Size = New System.Drawing.Size(157, 23)
        Me.TxtUsuario.TabIndex = 90
        Me.TxtUsuario.Visible = False
        '
        'tablero
        '
        Me.tablero.Controls.Add(Me.TabPage1)
        Me.tablero.Controls.Add(Me.TabPage2)
        Me.tablero.Location = New System.Drawing.Point(21, 225)
        Me.tablero.Name = "tablero"
        Me.tablero.SelectedIndex = 0
        Me.tablero.Size = New System.Drawing.Size(1369, 451)
        Me.tablero.TabIndex = 91
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LblSaldos)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.BtnCargadat)
        Me.TabPage1.Controls.Add(Me.TxtValodt)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1361, 422)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datos del Paciente y Orden de Trabajo"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LblSaldos
        '
        Me.LblSaldos.AutoSize = True
        Me.LblSaldos.BackColor = System.Drawing.Color.Transparent
        Me.LblSaldos.Font = New System.Drawing.Font("Verdana", 10.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSaldos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblSaldos.Location = New System.Drawing.Point(910, 378)
        Me.LblSaldos.Name = "LblSaldos"
        Me.LblSaldos.Size = New System.Drawing.Size(19, 23)
        Me.LblSaldos.TabIndex = 92
        Me.LblSaldos.Text = "-"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 10.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(582, 378)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(305, 23)
        Me.Label16.TabIndex = 91
        Me.Label16.Text = "SALDO TOTAL PENDIENTE :"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.LblUsuario)
        Me.GroupBox9.Controls.Add(Me.LblOrden)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Enabled = False
        Me.GroupBox9.Location = New System.Drawing.Point(582, 217)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(767, 61)
        Me.GroupBox9.TabIndex = 90
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Atendido por:"
        '
        'LblUsuario
        '
        Me.LblUsuario.BackColor = System.Drawing.Color.Transparent
        Me.LblUsuario.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsuario.ForeColor = System.Drawing.Color.Teal
        Me.LblUsuario.Location = New System.Drawing.Point(561, 25)
        Me.LblUsuario.Name = "LblUsuario"
        Me.LblUsuario.Size = New System.Drawing.Size(200, 20)
        Me.LblUsuario.TabIndex = 61
        '
        'LblOrden
        '
        Me.LblOrden.BackColor = System.Drawing.Color.Transparent
        Me.LblOrden.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblOrden.Location = New System.Drawing.Point(237, 23)
        Me.LblOrden.Name = "LblOrden"
        Me.LblOrden.Size = New System.Drawing.Size(118, 25)
        Me.LblOrden.TabIndex = 60
        Me.LblOrden.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(361, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(181, 20)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "Estado del Lente :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(8, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(204, 20)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "Orden de Trabajo Nº"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.DtgvDetalles)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 217)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(566, 193)
        Me.GroupBox7.TabIndex = 89
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Detalle de la Orden de Trabajo"
        '
        'DtgvDetalles
        '
        Me.DtgvDetalles.AllowUserToAddRows = False
        Me.DtgvDetalles.AllowUserToDeleteRows = False
        Me.DtgvDetalles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvDetalles.Location = New System.Drawing.Point(7, 25)
        Me.DtgvDetalles.Name = "DtgvDetalles"
        Me.DtgvDetalles.RowHeadersWidth = 51
        Me.DtgvDetalles.RowTemplate.Height = 24
        Me.DtgvDetalles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvDetalles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvDetalles.Size = New System.Drawing.Size(546, 162)
        Me.DtgvDetalles.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1361, 422)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Formas de pago"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(1046, 195)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox12.TabIndex = 95
        Me.PictureBox12.TabStop = False
        '
        'BtnOdt
        '
        Me.BtnOdt.Enabled = False
        Me.BtnOdt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOdt.Image = CType(resources.GetObject("BtnOdt.Image"), System.Drawing.Image)
        Me.BtnOdt.Location = New System.Drawing.Point(1354, 194)
        Me.BtnOdt.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOdt.Name = "BtnOdt"
        Me.BtnOdt.Size = New System.Drawing.Size(32, 24)
        Me.BtnOdt.TabIndex = 93
        Me.BtnOdt.UseVisualStyleBackColor = True
        '
        'TxtFindOdt
        '
        Me.TxtFindOdt.Enabled = False
        Me.TxtFindOdt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFindOdt.Location = New System.Drawing.Point(1218, 193)
        Me.TxtFindOdt.MaxLength = 25
        Me.TxtFindOdt.Name = "TxtFindOdt"
        Me.TxtFindOdt.Size = New System.Drawing.Size(129, 26)
        Me.TxtFindOdt.TabIndex = 92
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(1075, 197)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 18)
        Me.Label11.TabIndex = 94
        Me.Label11.Text = "Nº DE ORDEN :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(216, 197)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(213, 18)
        Me.Label13.TabIndex = 96
        Me.Label13.Text = "APELLIDOS DEL PACIENTE :"
        '
        'TxtDiferencia
        '
        Me.TxtDiferencia.BackColor = System.Drawing.Color.White
        Me.TxtDiferencia.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiferencia.ForeColor = System.Drawing.Color.Navy
        Me.TxtDiferencia.Location = New System.Drawing.Point(853, 67)
        Me.TxtDiferencia.Name = "TxtDiferencia"
        Me.TxtDiferencia.ReadOnly = True
        Me.TxtDiferencia.Size = New System.Drawing.Size(92, 28)
        Me.TxtDiferencia.TabIndex = 25
        Me.TxtDiferencia.Text = "0,00"
        Me.TxtDiferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDiferencia.Visible = False
        '
        'TxtComprobante
        '
        Me.TxtComprobante.Location = New System.Drawing.Point(963, 73)
        Me.TxtComprobante.Name = "TxtComprobante"
        Me.TxtComprobante.Size = New System.Drawing.Size(137, 22)
        Me.TxtComprobante.TabIndex = 97
        Me.TxtComprobante.Visible = False
        '
        'FrmOrdenCcaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1412, 743)
        Me.Controls.Add(Me.TxtComprobante)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.BtnOdt)
        Me.Controls.Add(Me.TxtFindOdt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tablero)
        Me.Controls.Add(Me.TxtUsuario)
        Me.Controls.Add(Me.TxtDiferencia)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BtnPaciente)
        Me.Controls.Add(Me.TxtFindPatient)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblNumorden)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOrdenCcaja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DtgvOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.tablero.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.DtgvDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
