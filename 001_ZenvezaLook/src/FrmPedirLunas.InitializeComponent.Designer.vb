Partial Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedirLunas))
        Me.DtgvOrden = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblPass = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TxtPass = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnAnula = New System.Windows.Forms.Button()
        Me.BtnCambia = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnIzqcbo = New System.Windows.Forms.Button()
        Me.BtnDercbo = New System.Windows.Forms.Button()
        Me.TxtAdd2 = New System.Windows.Forms.TextBox()
        Me.TxtAdd1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtDp = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtAddI = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtAddD = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtoiBasep = New System.Windows.Forms.TextBox()
        Me.TxtoiEjep = New System.Windows.Forms.TextBox()
        Me.TxtoiValp = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtodBasep = New System.Windows.Forms.TextBox()
        Me.TxtodEjep = New System.Windows.Forms.TextBox()
        Me.TxtodValp = New System.Windows.Forms.TextBox()
        Me.TxtAnexo = New System.Windows.Forms.TextBox()
        Me.LblInvi = New System.Windows.Forms.Label()
        Me.TxtInvOi = New System.Windows.Forms.TextBox()
        Me.LblInvd = New System.Windows.Forms.Label()
        Me.TxtInvOd = New System.Windows.Forms.TextBox()
        Me.TxtOberva = New System.Windows.Forms.TextBox()
        Me.LblSoliB = New System.Windows.Forms.Label()
        Me.LblSoliA = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Sil = New System.Windows.Forms.PictureBox()
        Me.Sid = New System.Windows.Forms.PictureBox()
        Me.BtnSolicitarI = New System.Windows.Forms.Button()
        Me.BtnSolicitarD = New System.Windows.Forms.Button()
        Me.TxtLenteD = New System.Windows.Forms.TextBox()
        Me.TxtLenteI = New System.Windows.Forms.TextBox()
        Me.RxfoiEje = New System.Windows.Forms.TextBox()
        Me.RxfoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfoiEsf = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.RxfodEje = New System.Windows.Forms.TextBox()
        Me.RxfodCyl = New System.Windows.Forms.TextBox()
        Me.RxfodEsf = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtLCoime2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimh2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimg2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimf2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimd2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimc2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimb2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoima2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodme2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmh2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmg2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmf2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmd2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmc2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmb2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodma2 = New System.Windows.Forms.TextBox()
        Me.LblTipo = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CmbProve = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtHora = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtFecha = New System.Windows.Forms.TextBox()
        Me.TxtRepre = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.BtnEspejo = New System.Windows.Forms.Button()
        Me.BtnModiPro = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TxtHbox = New System.Windows.Forms.TextBox()
        Me.TxtPuente = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TxtDiam = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TxtPano = New System.Windows.Forms.TextBox()
        Me.TxtVertice = New System.Windows.Forms.TextBox()
        Me.TxtEspejo = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TxtNasleder = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TxtNasceder = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TxtNasleizq = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TxtNasceizq = New System.Windows.Forms.TextBox()
        Me.TxtInterce = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TxtAltmder = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TxtInterle = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TxtAltcder = New System.Windows.Forms.TextBox()
        Me.TxtAltcizq = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TxtAltmizq = New System.Windows.Forms.TextBox()
        Me.TxtPanto = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtVbox = New System.Windows.Forms.TextBox()
        Me.ImgShamir = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblEmployer = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.TxtOrden = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Lineas = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BtnRevisa = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblPaciente = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CmbListado = New System.Windows.Forms.ComboBox()
        Me.BtnBusCam = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtBcyl = New System.Windows.Forms.TextBox()
        Me.TxtBesf = New System.Windows.Forms.TextBox()
        CType(Me.DtgvOrden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Sil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox17.SuspendLayout()
        CType(Me.ImgShamir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'DtgvOrden
        '
        Me.DtgvOrden.AllowUserToAddRows = False
        Me.DtgvOrden.AllowUserToDeleteRows = False
        Me.DtgvOrden.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvOrden.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DtgvOrden.Location = New System.Drawing.Point(12, 144)
        Me.DtgvOrden.Name = "DtgvOrden"
        Me.DtgvOrden.RowHeadersWidth = 51
        Me.DtgvOrden.RowTemplate.Height = 24
        Me.DtgvOrden.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvOrden.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvOrden.Size = New System.Drawing.Size(258, 270)
        Me.DtgvOrden.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "SLC"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 50
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.LblPass)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.TxtPass)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.BtnAnula)
        Me.GroupBox1.Controls.Add(Me.BtnCambia)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.LblTipo)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.CmbProve)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtHora)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TxtFecha)
        Me.GroupBox1.Controls.Add(Me.TxtRepre)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.GroupBox17)
        Me.GroupBox1.Location = New System.Drawing.Point(276, 116)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1367, 620)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalle de Lentes"
        '
        'LblPass
        '
        Me.LblPass.BackColor = System.Drawing.Color.Transparent
        Me.LblPass.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPass.Location = New System.Drawing.Point(257, 146)
        Me.LblPass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPass.Name = "LblPass"
        Me.LblPass.Size = New System.Drawing.Size(198, 26)
        Me.LblPass.TabIndex = 278
        Me.LblPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(9, 23)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox4.TabIndex = 315
        Me.PictureBox4.TabStop = False
        '
        'TxtPass
        '
        Me.TxtPass.Font = New System.Drawing.Font("Wingdings", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtPass.Location = New System.Drawing.Point(169, 148)
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtPass.Size = New System.Drawing.Size(78, 22)
        Me.TxtPass.TabIndex = 277
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(44, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 18)
        Me.Label5.TabIndex = 314
        Me.Label5.Text = "TIPO DE LENTE :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnAnula
        '
        Me.BtnAnula.Enabled = False
        Me.BtnAnula.Image = CType(resources.GetObject("BtnAnula.Image"), System.Drawing.Image)
        Me.BtnAnula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAnula.Location = New System.Drawing.Point(257, 179)
        Me.BtnAnula.Name = "BtnAnula"
        Me.BtnAnula.Size = New System.Drawing.Size(199, 36)
        Me.BtnAnula.TabIndex = 312
        Me.BtnAnula.Text = "ANULAR SOLICITUD"
        Me.BtnAnula.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAnula.UseVisualStyleBackColor = True
        '
        'BtnCambia
        '
        Me.BtnCambia.Enabled = False
        Me.BtnCambia.Image = CType(resources.GetObject("BtnCambia.Image"), System.Drawing.Image)
        Me.BtnCambia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCambia.Location = New System.Drawing.Point(9, 179)
        Me.BtnCambia.Name = "BtnCambia"
        Me.BtnCambia.Size = New System.Drawing.Size(199, 36)
        Me.BtnCambia.TabIndex = 312
        Me.BtnCambia.Text = "CAMBIAR PROVEEDOR"
        Me.BtnCambia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCambia.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnIzqcbo)
        Me.GroupBox4.Controls.Add(Me.BtnDercbo)
        Me.GroupBox4.Controls.Add(Me.TxtAdd2)
        Me.GroupBox4.Controls.Add(Me.TxtAdd1)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.TxtDp)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.TxtAddI)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.TxtAddD)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.TxtoiBasep)
        Me.GroupBox4.Controls.Add(Me.TxtoiEjep)
        Me.GroupBox4.Controls.Add(Me.TxtoiValp)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.TxtodBasep)
        Me.GroupBox4.Controls.Add(Me.TxtodEjep)
        Me.GroupBox4.Controls.Add(Me.TxtodValp)
        Me.GroupBox4.Controls.Add(Me.TxtAnexo)
        Me.GroupBox4.Controls.Add(Me.LblInvi)
        Me.GroupBox4.Controls.Add(Me.TxtInvOi)
        Me.GroupBox4.Controls.Add(Me.LblInvd)
        Me.GroupBox4.Controls.Add(Me.TxtInvOd)
        Me.GroupBox4.Controls.Add(Me.TxtOberva)
        Me.GroupBox4.Controls.Add(Me.LblSoliB)
        Me.GroupBox4.Controls.Add(Me.LblSoliA)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Sil)
        Me.GroupBox4.Controls.Add(Me.Sid)
        Me.GroupBox4.Controls.Add(Me.BtnSolicitarI)
        Me.GroupBox4.Controls.Add(Me.BtnSolicitarD)
        Me.GroupBox4.Controls.Add(Me.TxtLenteD)
        Me.GroupBox4.Controls.Add(Me.TxtLenteI)
        Me.GroupBox4.Controls.Add(Me.RxfoiEje)
        Me.GroupBox4.Controls.Add(Me.RxfoiCyl)
        Me.GroupBox4.Controls.Add(Me.RxfoiEsf)
        Me.GroupBox4.Controls.Add(Me.Label92)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.Label96)
        Me.GroupBox4.Controls.Add(Me.RxfodEje)
        Me.GroupBox4.Controls.Add(Me.RxfodCyl)
        Me.GroupBox4.Controls.Add(Me.RxfodEsf)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(462, 14)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(882, 487)
        Me.GroupBox4.TabIndex = 311
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Detalle del Lente"
        '
        'BtnIzqcbo
        '
        Me.BtnIzqcbo.Enabled = False
        Me.BtnIzqcbo.Image = CType(resources.GetObject("BtnIzqcbo.Image"), System.Drawing.Image)
        Me.BtnIzqcbo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnIzqcbo.Location = New System.Drawing.Point(452, 453)
        Me.BtnIzqcbo.Name = "BtnIzqcbo"
        Me.BtnIzqcbo.Size = New System.Drawing.Size(200, 25)
        Me.BtnIzqcbo.TabIndex = 329
        Me.BtnIzqcbo.Text = "GUARDAR CAMBIOS"
        Me.BtnIzqcbo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnIzqcbo.UseVisualStyleBackColor = True
        '
        'BtnDercbo
        '
        Me.BtnDercbo.Enabled = False
        Me.BtnDercbo.Image = CType(resources.GetObject("BtnDercbo.Image"), System.Drawing.Image)
        Me.BtnDercbo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnDercbo.Location = New System.Drawing.Point(20, 453)
        Me.BtnDercbo.Name = "BtnDercbo"
        Me.BtnDercbo.Size = New System.Drawing.Size(200, 25)
        Me.BtnDercbo.TabIndex = 328
        Me.BtnDercbo.Text = "GUARDAR CAMBIOS"
        Me.BtnDercbo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDercbo.UseVisualStyleBackColor = True
        '
        'TxtAdd2
        '
        Me.TxtAdd2.BackColor = System.Drawing.Color.White
        Me.TxtAdd2.Font = New System.Drawing.Font("Arial", 7.8!)
        Me.TxtAdd2.Location = New System.Drawing.Point(452, 272)
        Me.TxtAdd2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAdd2.MaxLength = 4
        Me.TxtAdd2.Multiline = True
        Me.TxtAdd2.Name = "TxtAdd2"
        Me.TxtAdd2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAdd2.Size = New System.Drawing.Size(416, 58)
        Me.TxtAdd2.TabIndex = 327
        '
        'TxtAdd1
        '
        Me.TxtAdd1.BackColor = System.Drawing.Color.White
        Me.TxtAdd1.Font = New System.Drawing.Font("Arial", 7.8!)
        Me.TxtAdd1.Location = New System.Drawing.Point(20, 272)
        Me.TxtAdd1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAdd1.MaxLength = 4
        Me.TxtAdd1.Multiline = True
        Me.TxtAdd1.Name = "TxtAdd1"
        Me.TxtAdd1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAdd1.Size = New System.Drawing.Size(416, 58)
        Me.TxtAdd1.TabIndex = 326
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(426, 90)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 17)
        Me.Label24.TabIndex = 324
        Me.Label24.Text = "DP"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(503, 113)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 20)
        Me.Label23.TabIndex = 325
        Me.Label23.Text = "Prisma"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDp
        '
        Me.TxtDp.BackColor = System.Drawing.Color.White
        Me.TxtDp.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDp.Location = New System.Drawing.Point(415, 109)
        Me.TxtDp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDp.MaxLength = 4
        Me.TxtDp.Name = "TxtDp"
        Me.TxtDp.Size = New System.Drawing.Size(63, 28)
        Me.TxtDp.TabIndex = 323
        Me.TxtDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(19, 113)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 20)
        Me.Label22.TabIndex = 312
        Me.Label22.Text = "Prisma"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(738, 37)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 17)
        Me.Label21.TabIndex = 324
        Me.Label21.Text = "Add"
        '
        'TxtAddI
        '
        Me.TxtAddI.BackColor = System.Drawing.Color.White
        Me.TxtAddI.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddI.Location = New System.Drawing.Point(723, 56)
        Me.TxtAddI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAddI.MaxLength = 5
        Me.TxtAddI.Name = "TxtAddI"
        Me.TxtAddI.Size = New System.Drawing.Size(63, 28)
        Me.TxtAddI.TabIndex = 323
        Me.TxtAddI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(242, 37)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 17)
        Me.Label20.TabIndex = 322
        Me.Label20.Text = "Add"
        '
        'TxtAddD
        '
        Me.TxtAddD.BackColor = System.Drawing.Color.White
        Me.TxtAddD.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddD.Location = New System.Drawing.Point(227, 56)
        Me.TxtAddD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAddD.MaxLength = 5
        Me.TxtAddD.Name = "TxtAddD"
        Me.TxtAddD.Size = New System.Drawing.Size(63, 28)
        Me.TxtAddD.TabIndex = 321
        Me.TxtAddD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Teal
        Me.Label12.Location = New System.Drawing.Point(704, 90)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 17)
        Me.Label12.TabIndex = 320
        Me.Label12.Text = "Base"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Teal
        Me.Label15.Location = New System.Drawing.Point(653, 90)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 17)
        Me.Label15.TabIndex = 319
        Me.Label15.Text = "Eje º"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Teal
        Me.Label16.Location = New System.Drawing.Point(595, 90)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 17)
        Me.Label16.TabIndex = 318
        Me.Label16.Text = "Valor"
        '
        'TxtoiBasep
        '
        Me.TxtoiBasep.BackColor = System.Drawing.Color.White
        Me.TxtoiBasep.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtoiBasep.Location = New System.Drawing.Point(704, 109)
        Me.TxtoiBasep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtoiBasep.MaxLength = 4
        Me.TxtoiBasep.Name = "TxtoiBasep"
        Me.TxtoiBasep.Size = New System.Drawing.Size(162, 28)
        Me.TxtoiBasep.TabIndex = 314
        Me.TxtoiBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtoiEjep
        '
        Me.TxtoiEjep.BackColor = System.Drawing.Color.White
        Me.TxtoiEjep.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtoiEjep.Location = New System.Drawing.Point(647, 109)
        Me.TxtoiEjep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtoiEjep.MaxLength = 6
        Me.TxtoiEjep.Name = "TxtoiEjep"
        Me.TxtoiEjep.Size = New System.Drawing.Size(51, 28)
        Me.TxtoiEjep.TabIndex = 313
        Me.TxtoiEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtoiValp
        '
        Me.TxtoiValp.BackColor = System.Drawing.Color.White
        Me.TxtoiValp.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtoiValp.Location = New System.Drawing.Point(589, 109)
        Me.TxtoiValp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtoiValp.MaxLength = 5
        Me.TxtoiValp.Name = "TxtoiValp"
        Me.TxtoiValp.Size = New System.Drawing.Size(52, 28)
        Me.TxtoiValp.TabIndex = 312
        Me.TxtoiValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Teal
        Me.Label17.Location = New System.Drawing.Point(219, 90)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 17)
        Me.Label17.TabIndex = 317
        Me.Label17.Text = "Base"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Teal
        Me.Label18.Location = New System.Drawing.Point(168, 90)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 17)
        Me.Label18.TabIndex = 316
        Me.Label18.Text = "Eje º"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Teal
        Me.Label19.Location = New System.Drawing.Point(110, 90)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 17)
        Me.Label19.TabIndex = 315
        Me.Label19.Text = "Valor"
        '
        'TxtodBasep
        '
        Me.TxtodBasep.BackColor = System.Drawing.Color.White
        Me.TxtodBasep.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtodBasep.Location = New System.Drawing.Point(219, 109)
        Me.TxtodBasep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtodBasep.MaxLength = 4
        Me.TxtodBasep.Name = "TxtodBasep"
        Me.TxtodBasep.Size = New System.Drawing.Size(162, 28)
        Me.TxtodBasep.TabIndex = 311
        Me.TxtodBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtodEjep
        '
        Me.TxtodEjep.BackColor = System.Drawing.Color.White
        Me.TxtodEjep.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtodEjep.Location = New System.Drawing.Point(162, 109)
        Me.TxtodEjep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtodEjep.MaxLength = 6
        Me.TxtodEjep.Name = "TxtodEjep"
        Me.TxtodEjep.Size = New System.Drawing.Size(51, 28)
        Me.TxtodEjep.TabIndex = 310
        Me.TxtodEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtodValp
        '
        Me.TxtodValp.BackColor = System.Drawing.Color.White
        Me.TxtodValp.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtodValp.Location = New System.Drawing.Point(104, 109)
        Me.TxtodValp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtodValp.MaxLength = 5
        Me.TxtodValp.Name = "TxtodValp"
        Me.TxtodValp.Size = New System.Drawing.Size(52, 28)
        Me.TxtodValp.TabIndex = 309
        Me.TxtodValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtAnexo
        '
        Me.TxtAnexo.BackColor = System.Drawing.Color.White
        Me.TxtAnexo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnexo.Location = New System.Drawing.Point(20, 368)
        Me.TxtAnexo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAnexo.MaxLength = 500
        Me.TxtAnexo.Multiline = True
        Me.TxtAnexo.Name = "TxtAnexo"
        Me.TxtAnexo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAnexo.Size = New System.Drawing.Size(848, 45)
        Me.TxtAnexo.TabIndex = 308
        '
        'LblInvi
        '
        Me.LblInvi.BackColor = System.Drawing.Color.Transparent
        Me.LblInvi.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvi.ForeColor = System.Drawing.Color.Navy
        Me.LblInvi.Location = New System.Drawing.Point(452, 146)
        Me.LblInvi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblInvi.Name = "LblInvi"
        Me.LblInvi.Size = New System.Drawing.Size(416, 25)
        Me.LblInvi.TabIndex = 284
        Me.LblInvi.Text = "-"
        Me.LblInvi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtInvOi
        '
        Me.TxtInvOi.Location = New System.Drawing.Point(510, 18)
        Me.TxtInvOi.MaxLength = 5
        Me.TxtInvOi.Name = "TxtInvOi"
        Me.TxtInvOi.Size = New System.Drawing.Size(35, 22)
        Me.TxtInvOi.TabIndex = 307
        Me.TxtInvOi.Visible = False
        '
        'LblInvd
        '
        Me.LblInvd.BackColor = System.Drawing.Color.Transparent
        Me.LblInvd.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvd.ForeColor = System.Drawing.Color.Navy
        Me.LblInvd.Location = New System.Drawing.Point(20, 146)
        Me.LblInvd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblInvd.Name = "LblInvd"
        Me.LblInvd.Size = New System.Drawing.Size(416, 25)
        Me.LblInvd.TabIndex = 283
        Me.LblInvd.Text = "-"
        Me.LblInvd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtInvOd
        '
        Me.TxtInvOd.Location = New System.Drawing.Point(13, 18)
        Me.TxtInvOd.MaxLength = 5
        Me.TxtInvOd.Name = "TxtInvOd"
        Me.TxtInvOd.Size = New System.Drawing.Size(35, 22)
        Me.TxtInvOd.TabIndex = 307
        Me.TxtInvOd.Visible = False
        '
        'TxtOberva
        '
        Me.TxtOberva.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtOberva.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOberva.Location = New System.Drawing.Point(20, 336)
        Me.TxtOberva.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOberva.MaxLength = 500
        Me.TxtOberva.Multiline = True
        Me.TxtOberva.Name = "TxtOberva"
        Me.TxtOberva.ReadOnly = True
        Me.TxtOberva.Size = New System.Drawing.Size(848, 26)
        Me.TxtOberva.TabIndex = 306
        '
        'LblSoliB
        '
        Me.LblSoliB.AutoSize = True
        Me.LblSoliB.BackColor = System.Drawing.Color.Transparent
        Me.LblSoliB.Font = New System.Drawing.Font("Arial Narrow", 9.0!)
        Me.LblSoliB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblSoliB.Location = New System.Drawing.Point(467, 421)
        Me.LblSoliB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSoliB.Name = "LblSoliB"
        Me.LblSoliB.Size = New System.Drawing.Size(0, 20)
        Me.LblSoliB.TabIndex = 284
        Me.LblSoliB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSoliA
        '
        Me.LblSoliA.AutoSize = True
        Me.LblSoliA.BackColor = System.Drawing.Color.Transparent
        Me.LblSoliA.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSoliA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblSoliA.Location = New System.Drawing.Point(27, 421)
        Me.LblSoliA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSoliA.Name = "LblSoliA"
        Me.LblSoliA.Size = New System.Drawing.Size(0, 20)
        Me.LblSoliA.TabIndex = 305
        Me.LblSoliA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(666, 37)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 17)
        Me.Label4.TabIndex = 304
        Me.Label4.Text = "Eje º"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(586, 37)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 17)
        Me.Label10.TabIndex = 303
        Me.Label10.Text = "Cylindro"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(522, 37)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 17)
        Me.Label11.TabIndex = 302
        Me.Label11.Text = "Esfera"
        '
        'Sil
        '
        Me.Sil.BackgroundImage = CType(resources.GetObject("Sil.BackgroundImage"), System.Drawing.Image)
        Me.Sil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Sil.Location = New System.Drawing.Point(843, 454)
        Me.Sil.Margin = New System.Windows.Forms.Padding(4)
        Me.Sil.Name = "Sil"
        Me.Sil.Size = New System.Drawing.Size(25, 23)
        Me.Sil.TabIndex = 301
        Me.Sil.TabStop = False
        Me.Sil.Visible = False
        '
        'Sid
        '
        Me.Sid.BackgroundImage = CType(resources.GetObject("Sid.BackgroundImage"), System.Drawing.Image)
        Me.Sid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Sid.Location = New System.Drawing.Point(411, 454)
        Me.Sid.Margin = New System.Windows.Forms.Padding(4)
        Me.Sid.Name = "Sid"
        Me.Sid.Size = New System.Drawing.Size(25, 23)
        Me.Sid.TabIndex = 300
        Me.Sid.TabStop = False
        Me.Sid.Visible = False
        '
        'BtnSolicitarI
        '
        Me.BtnSolicitarI.Enabled = False
        Me.BtnSolicitarI.Location = New System.Drawing.Point(718, 453)
        Me.BtnSolicitarI.Name = "BtnSolicitarI"
        Me.BtnSolicitarI.Size = New System.Drawing.Size(119, 25)
        Me.BtnSolicitarI.TabIndex = 15
        Me.BtnSolicitarI.Text = "SOLICITAR"
        Me.BtnSolicitarI.UseVisualStyleBackColor = True
        '
        'BtnSolicitarD
        '
        Me.BtnSolicitarD.Enabled = False
        Me.BtnSolicitarD.Location = New System.Drawing.Point(286, 453)
        Me.BtnSolicitarD.Name = "BtnSolicitarD"
        Me.BtnSolicitarD.Size = New System.Drawing.Size(119, 25)
        Me.BtnSolicitarD.TabIndex = 10
        Me.BtnSolicitarD.Text = "SOLICITAR"
        Me.BtnSolicitarD.UseVisualStyleBackColor = True
        '
        'TxtLenteD
        '
        Me.TxtLenteD.BackColor = System.Drawing.Color.White
        Me.TxtLenteD.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenteD.Location = New System.Drawing.Point(20, 182)
        Me.TxtLenteD.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLenteD.MaxLength = 1000
        Me.TxtLenteD.Multiline = True
        Me.TxtLenteD.Name = "TxtLenteD"
        Me.TxtLenteD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtLenteD.Size = New System.Drawing.Size(416, 84)
        Me.TxtLenteD.TabIndex = 9
        '
        'TxtLenteI
        '
        Me.TxtLenteI.BackColor = System.Drawing.Color.White
        Me.TxtLenteI.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenteI.Location = New System.Drawing.Point(452, 182)
        Me.TxtLenteI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLenteI.MaxLength = 1000
        Me.TxtLenteI.Multiline = True
        Me.TxtLenteI.Name = "TxtLenteI"
        Me.TxtLenteI.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtLenteI.Size = New System.Drawing.Size(416, 84)
        Me.TxtLenteI.TabIndex = 14
        '
        'RxfoiEje
        '
        Me.RxfoiEje.BackColor = System.Drawing.Color.White
        Me.RxfoiEje.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEje.Location = New System.Drawing.Point(654, 56)
        Me.RxfoiEje.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfoiEje.MaxLength = 4
        Me.RxfoiEje.Name = "RxfoiEje"
        Me.RxfoiEje.Size = New System.Drawing.Size(63, 28)
        Me.RxfoiEje.TabIndex = 13
        Me.RxfoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiCyl
        '
        Me.RxfoiCyl.BackColor = System.Drawing.Color.White
        Me.RxfoiCyl.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiCyl.Location = New System.Drawing.Point(585, 56)
        Me.RxfoiCyl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfoiCyl.MaxLength = 6
        Me.RxfoiCyl.Name = "RxfoiCyl"
        Me.RxfoiCyl.Size = New System.Drawing.Size(63, 28)
        Me.RxfoiCyl.TabIndex = 12
        Me.RxfoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEsf
        '
        Me.RxfoiEsf.BackColor = System.Drawing.Color.White
        Me.RxfoiEsf.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEsf.Location = New System.Drawing.Point(516, 56)
        Me.RxfoiEsf.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfoiEsf.MaxLength = 6
        Me.RxfoiEsf.Name = "RxfoiEsf"
        Me.RxfoiEsf.Size = New System.Drawing.Size(63, 28)
        Me.RxfoiEsf.TabIndex = 11
        Me.RxfoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Green
        Me.Label92.Location = New System.Drawing.Point(170, 37)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(38, 17)
        Me.Label92.TabIndex = 275
        Me.Label92.Text = "Eje º"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Green
        Me.Label93.Location = New System.Drawing.Point(90, 37)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(61, 17)
        Me.Label93.TabIndex = 274
        Me.Label93.Text = "Cylindro"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Green
        Me.Label96.Location = New System.Drawing.Point(26, 37)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(51, 17)
        Me.Label96.TabIndex = 273
        Me.Label96.Text = "Esfera"
        '
        'RxfodEje
        '
        Me.RxfodEje.BackColor = System.Drawing.Color.White
        Me.RxfodEje.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEje.Location = New System.Drawing.Point(158, 56)
        Me.RxfodEje.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfodEje.MaxLength = 4
        Me.RxfodEje.Name = "RxfodEje"
        Me.RxfodEje.Size = New System.Drawing.Size(63, 28)
        Me.RxfodEje.TabIndex = 8
        Me.RxfodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodCyl
        '
        Me.RxfodCyl.BackColor = System.Drawing.Color.White
        Me.RxfodCyl.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodCyl.Location = New System.Drawing.Point(89, 56)
        Me.RxfodCyl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfodCyl.MaxLength = 6
        Me.RxfodCyl.Name = "RxfodCyl"
        Me.RxfodCyl.Size = New System.Drawing.Size(63, 28)
        Me.RxfodCyl.TabIndex = 7
        Me.RxfodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEsf
        '
        Me.RxfodEsf.BackColor = System.Drawing.Color.White
        Me.RxfodEsf.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEsf.Location = New System.Drawing.Point(20, 56)
        Me.RxfodEsf.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfodEsf.MaxLength = 6
        Me.RxfodEsf.Name = "RxfodEsf"
        Me.RxfodEsf.Size = New System.Drawing.Size(63, 28)
        Me.RxfodEsf.TabIndex = 6
        Me.RxfodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(629, 14)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 20)
        Me.Label3.TabIndex = 253
        Me.Label3.Text = "Ojo Izquierdo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(133, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 269
        Me.Label1.Text = "Ojo Derecho"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(9, 148)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 310
        Me.PictureBox3.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(44, 150)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 18)
        Me.Label14.TabIndex = 309
        Me.Label14.Text = "VENDEDOR :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label78)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.TxtLCoime2)
        Me.GroupBox2.Controls.Add(Me.TxtLCoimh2)
        Me.GroupBox2.Controls.Add(Me.TxtLCoimg2)
        Me.GroupBox2.Controls.Add(Me.TxtLCoimf2)
        Me.GroupBox2.Controls.Add(Me.TxtLCoimd2)
        Me.GroupBox2.Controls.Add(Me.TxtLCoimc2)
        Me.GroupBox2.Controls.Add(Me.TxtLCoimb2)
        Me.GroupBox2.Controls.Add(Me.TxtLCoima2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodme2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodmh2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodmg2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodmf2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodmd2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodmc2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodmb2)
        Me.GroupBox2.Controls.Add(Me.TxtLCodma2)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(462, 507)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(885, 105)
        Me.GroupBox2.TabIndex = 298
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle Lentes de Contacto"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(71, 19)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(774, 17)
        Me.Label78.TabIndex = 330
        Me.Label78.Text = "PODER            C.B.          DIAMETRO       DISEÑO             EE         " & _
    "              MATERIAL                   COLOR                   OTROS"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(7, 75)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(31, 17)
        Me.Label26.TabIndex = 329
        Me.Label26.Text = "OI :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(7, 45)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 17)
        Me.Label25.TabIndex = 328
        Me.Label25.Text = "OD :"
        '
        'TxtLCoime2
        '
        Me.TxtLCoime2.BackColor = System.Drawing.Color.White
        Me.TxtLCoime2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoime2.Location = New System.Drawing.Point(398, 71)
        Me.TxtLCoime2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoime2.MaxLength = 6
        Me.TxtLCoime2.Name = "TxtLCoime2"
        Me.TxtLCoime2.ReadOnly = True
        Me.TxtLCoime2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCoime2.TabIndex = 208
        Me.TxtLCoime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimh2
        '
        Me.TxtLCoimh2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimh2.Location = New System.Drawing.Point(747, 71)
        Me.TxtLCoimh2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimh2.MaxLength = 20
        Me.TxtLCoimh2.Name = "TxtLCoimh2"
        Me.TxtLCoimh2.ReadOnly = True
        Me.TxtLCoimh2.Size = New System.Drawing.Size(125, 25)
        Me.TxtLCoimh2.TabIndex = 211
        Me.TxtLCoimh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimg2
        '
        Me.TxtLCoimg2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimg2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimg2.Location = New System.Drawing.Point(661, 71)
        Me.TxtLCoimg2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimg2.MaxLength = 20
        Me.TxtLCoimg2.Name = "TxtLCoimg2"
        Me.TxtLCoimg2.ReadOnly = True
        Me.TxtLCoimg2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCoimg2.TabIndex = 210
        Me.TxtLCoimg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimf2
        '
        Me.TxtLCoimf2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimf2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimf2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimf2.Location = New System.Drawing.Point(484, 71)
        Me.TxtLCoimf2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimf2.MaxLength = 20
        Me.TxtLCoimf2.Name = "TxtLCoimf2"
        Me.TxtLCoimf2.ReadOnly = True
        Me.TxtLCoimf2.Size = New System.Drawing.Size(171, 25)
        Me.TxtLCoimf2.TabIndex = 209
        Me.TxtLCoimf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimd2
        '
        Me.TxtLCoimd2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimd2.Location = New System.Drawing.Point(312, 71)
        Me.TxtLCoimd2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimd2.MaxLength = 6
        Me.TxtLCoimd2.Name = "TxtLCoimd2"
        Me.TxtLCoimd2.ReadOnly = True
        Me.TxtLCoimd2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCoimd2.TabIndex = 207
        Me.TxtLCoimd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimc2
        '
        Me.TxtLCoimc2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimc2.Location = New System.Drawing.Point(226, 71)
        Me.TxtLCoimc2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimc2.MaxLength = 6
        Me.TxtLCoimc2.Name = "TxtLCoimc2"
        Me.TxtLCoimc2.ReadOnly = True
        Me.TxtLCoimc2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCoimc2.TabIndex = 206
        Me.TxtLCoimc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimb2
        '
        Me.TxtLCoimb2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimb2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimb2.Location = New System.Drawing.Point(140, 71)
        Me.TxtLCoimb2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimb2.MaxLength = 6
        Me.TxtLCoimb2.Name = "TxtLCoimb2"
        Me.TxtLCoimb2.ReadOnly = True
        Me.TxtLCoimb2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCoimb2.TabIndex = 205
        Me.TxtLCoimb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoima2
        '
        Me.TxtLCoima2.BackColor = System.Drawing.Color.White
        Me.TxtLCoima2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoima2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoima2.Location = New System.Drawing.Point(54, 71)
        Me.TxtLCoima2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoima2.MaxLength = 6
        Me.TxtLCoima2.Name = "TxtLCoima2"
        Me.TxtLCoima2.ReadOnly = True
        Me.TxtLCoima2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCoima2.TabIndex = 204
        Me.TxtLCoima2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodme2
        '
        Me.TxtLCodme2.BackColor = System.Drawing.Color.White
        Me.TxtLCodme2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodme2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodme2.Location = New System.Drawing.Point(398, 41)
        Me.TxtLCodme2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodme2.MaxLength = 6
        Me.TxtLCodme2.Name = "TxtLCodme2"
        Me.TxtLCodme2.ReadOnly = True
        Me.TxtLCodme2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCodme2.TabIndex = 199
        Me.TxtLCodme2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmh2
        '
        Me.TxtLCodmh2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmh2.Location = New System.Drawing.Point(747, 41)
        Me.TxtLCodmh2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmh2.MaxLength = 20
        Me.TxtLCodmh2.Name = "TxtLCodmh2"
        Me.TxtLCodmh2.ReadOnly = True
        Me.TxtLCodmh2.Size = New System.Drawing.Size(125, 25)
        Me.TxtLCodmh2.TabIndex = 202
        Me.TxtLCodmh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmg2
        '
        Me.TxtLCodmg2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmg2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmg2.Location = New System.Drawing.Point(661, 41)
        Me.TxtLCodmg2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmg2.MaxLength = 20
        Me.TxtLCodmg2.Name = "TxtLCodmg2"
        Me.TxtLCodmg2.ReadOnly = True
        Me.TxtLCodmg2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCodmg2.TabIndex = 201
        Me.TxtLCodmg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmf2
        '
        Me.TxtLCodmf2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmf2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmf2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmf2.Location = New System.Drawing.Point(484, 41)
        Me.TxtLCodmf2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmf2.MaxLength = 20
        Me.TxtLCodmf2.Name = "TxtLCodmf2"
        Me.TxtLCodmf2.ReadOnly = True
        Me.TxtLCodmf2.Size = New System.Drawing.Size(171, 25)
        Me.TxtLCodmf2.TabIndex = 200
        Me.TxtLCodmf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmd2
        '
        Me.TxtLCodmd2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmd2.Location = New System.Drawing.Point(312, 41)
        Me.TxtLCodmd2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmd2.MaxLength = 6
        Me.TxtLCodmd2.Name = "TxtLCodmd2"
        Me.TxtLCodmd2.ReadOnly = True
        Me.TxtLCodmd2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCodmd2.TabIndex = 198
        Me.TxtLCodmd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmc2
        '
        Me.TxtLCodmc2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmc2.Location = New System.Drawing.Point(226, 41)
        Me.TxtLCodmc2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmc2.MaxLength = 6
        Me.TxtLCodmc2.Name = "TxtLCodmc2"
        Me.TxtLCodmc2.ReadOnly = True
        Me.TxtLCodmc2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCodmc2.TabIndex = 197
        Me.TxtLCodmc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmb2
        '
        Me.TxtLCodmb2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmb2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmb2.Location = New System.Drawing.Point(140, 41)
        Me.TxtLCodmb2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmb2.MaxLength = 6
        Me.TxtLCodmb2.Name = "TxtLCodmb2"
        Me.TxtLCodmb2.ReadOnly = True
        Me.TxtLCodmb2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCodmb2.TabIndex = 196
        Me.TxtLCodmb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodma2
        '
        Me.TxtLCodma2.BackColor = System.Drawing.Color.White
        Me.TxtLCodma2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodma2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodma2.Location = New System.Drawing.Point(54, 41)
        Me.TxtLCodma2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodma2.MaxLength = 6
        Me.TxtLCodma2.Name = "TxtLCodma2"
        Me.TxtLCodma2.ReadOnly = True
        Me.TxtLCodma2.Size = New System.Drawing.Size(80, 25)
        Me.TxtLCodma2.TabIndex = 195
        Me.TxtLCodma2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.BackColor = System.Drawing.Color.Transparent
        Me.LblTipo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTipo.Location = New System.Drawing.Point(232, 25)
        Me.LblTipo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(15, 18)
        Me.LblTipo.TabIndex = 297
        Me.LblTipo.Text = "-"
        Me.LblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(9, 116)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 292
        Me.PictureBox2.TabStop = False
        '
        'CmbProve
        '
        Me.CmbProve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProve.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProve.FormattingEnabled = True
        Me.CmbProve.Location = New System.Drawing.Point(232, 53)
        Me.CmbProve.Name = "CmbProve"
        Me.CmbProve.Size = New System.Drawing.Size(224, 26)
        Me.CmbProve.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(9, 86)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 291
        Me.PictureBox1.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(9, 55)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 290
        Me.PictureBox6.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(44, 57)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 18)
        Me.Label6.TabIndex = 283
        Me.Label6.Text = "PROVEEDOR :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtHora
        '
        Me.TxtHora.BackColor = System.Drawing.Color.White
        Me.TxtHora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHora.Location = New System.Drawing.Point(398, 115)
        Me.TxtHora.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtHora.MaxLength = 5
        Me.TxtHora.Name = "TxtHora"
        Me.TxtHora.ReadOnly = True
        Me.TxtHora.Size = New System.Drawing.Size(58, 25)
        Me.TxtHora.TabIndex = 5
        Me.TxtHora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(44, 88)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(161, 18)
        Me.Label8.TabIndex = 285
        Me.Label8.Text = "REPRESENTANTE :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.Color.White
        Me.TxtFecha.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecha.Location = New System.Drawing.Point(132, 115)
        Me.TxtFecha.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFecha.MaxLength = 30
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.Size = New System.Drawing.Size(261, 25)
        Me.TxtFecha.TabIndex = 4
        '
        'TxtRepre
        '
        Me.TxtRepre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepre.Location = New System.Drawing.Point(232, 84)
        Me.TxtRepre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtRepre.MaxLength = 20
        Me.TxtRepre.Name = "TxtRepre"
        Me.TxtRepre.Size = New System.Drawing.Size(224, 26)
        Me.TxtRepre.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(44, 118)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 18)
        Me.Label9.TabIndex = 287
        Me.Label9.Text = "FECHA :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.BtnEspejo)
        Me.GroupBox17.Controls.Add(Me.BtnModiPro)
        Me.GroupBox17.Controls.Add(Me.Label61)
        Me.GroupBox17.Controls.Add(Me.TxtHbox)
        Me.GroupBox17.Controls.Add(Me.TxtPuente)
        Me.GroupBox17.Controls.Add(Me.Label53)
        Me.GroupBox17.Controls.Add(Me.Label50)
        Me.GroupBox17.Controls.Add(Me.TxtDiam)
        Me.GroupBox17.Controls.Add(Me.Label55)
        Me.GroupBox17.Controls.Add(Me.Label54)
        Me.GroupBox17.Controls.Add(Me.TxtPano)
        Me.GroupBox17.Controls.Add(Me.TxtVertice)
        Me.GroupBox17.Controls.Add(Me.TxtEspejo)
        Me.GroupBox17.Controls.Add(Me.Label59)
        Me.GroupBox17.Controls.Add(Me.Label58)
        Me.GroupBox17.Controls.Add(Me.TxtNasleder)
        Me.GroupBox17.Controls.Add(Me.Label88)
        Me.GroupBox17.Controls.Add(Me.Label95)
        Me.GroupBox17.Controls.Add(Me.TxtNasceder)
        Me.GroupBox17.Controls.Add(Me.Label110)
        Me.GroupBox17.Controls.Add(Me.Label97)
        Me.GroupBox17.Controls.Add(Me.Label60)
        Me.GroupBox17.Controls.Add(Me.TxtNasleizq)
        Me.GroupBox17.Controls.Add(Me.Label57)
        Me.GroupBox17.Controls.Add(Me.Label100)
        Me.GroupBox17.Controls.Add(Me.Label56)
        Me.GroupBox17.Controls.Add(Me.Label99)
        Me.GroupBox17.Controls.Add(Me.Label107)
        Me.GroupBox17.Controls.Add(Me.TxtNasceizq)
        Me.GroupBox17.Controls.Add(Me.TxtInterce)
        Me.GroupBox17.Controls.Add(Me.Label98)
        Me.GroupBox17.Controls.Add(Me.Label108)
        Me.GroupBox17.Controls.Add(Me.TxtAltmder)
        Me.GroupBox17.Controls.Add(Me.Label109)
        Me.GroupBox17.Controls.Add(Me.Label103)
        Me.GroupBox17.Controls.Add(Me.TxtInterle)
        Me.GroupBox17.Controls.Add(Me.Label102)
        Me.GroupBox17.Controls.Add(Me.Label104)
        Me.GroupBox17.Controls.Add(Me.TxtAltcder)
        Me.GroupBox17.Controls.Add(Me.TxtAltcizq)
        Me.GroupBox17.Controls.Add(Me.Label101)
        Me.GroupBox17.Controls.Add(Me.Label105)
        Me.GroupBox17.Controls.Add(Me.TxtAltmizq)
        Me.GroupBox17.Controls.Add(Me.TxtPanto)
        Me.GroupBox17.Controls.Add(Me.Label106)
        Me.GroupBox17.Controls.Add(Me.Label52)
        Me.GroupBox17.Controls.Add(Me.Label51)
        Me.GroupBox17.Controls.Add(Me.TxtVbox)
        Me.GroupBox17.Enabled = False
        Me.GroupBox17.Location = New System.Drawing.Point(9, 221)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(447, 391)
        Me.GroupBox17.TabIndex = 268
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Datos Spark Mi"
        '
        'BtnEspejo
        '
        Me.BtnEspejo.Image = CType(resources.GetObject("BtnEspejo.Image"), System.Drawing.Image)
        Me.BtnEspejo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEspejo.Location = New System.Drawing.Point(256, 347)
        Me.BtnEspejo.Name = "BtnEspejo"
        Me.BtnEspejo.Size = New System.Drawing.Size(157, 36)
        Me.BtnEspejo.TabIndex = 313
        Me.BtnEspejo.Text = "CARGAR DATOS"
        Me.BtnEspejo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEspejo.UseVisualStyleBackColor = True
        '
        'BtnModiPro
        '
        Me.BtnModiPro.Image = CType(resources.GetObject("BtnModiPro.Image"), System.Drawing.Image)
        Me.BtnModiPro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnModiPro.Location = New System.Drawing.Point(19, 347)
        Me.BtnModiPro.Name = "BtnModiPro"
        Me.BtnModiPro.Size = New System.Drawing.Size(179, 36)
        Me.BtnModiPro.TabIndex = 313
        Me.BtnModiPro.Text = "MODIFICAR DATOS"
        Me.BtnModiPro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnModiPro.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(63, 19)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(126, 20)
        Me.Label61.TabIndex = 251
        Me.Label61.Text = "Ojo Derecho"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtHbox
        '
        Me.TxtHbox.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHbox.Location = New System.Drawing.Point(242, 229)
        Me.TxtHbox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtHbox.MaxLength = 6
        Me.TxtHbox.Name = "TxtHbox"
        Me.TxtHbox.ReadOnly = True
        Me.TxtHbox.Size = New System.Drawing.Size(60, 28)
        Me.TxtHbox.TabIndex = 81
        Me.TxtHbox.Text = "-"
        Me.TxtHbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPuente
        '
        Me.TxtPuente.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuente.Location = New System.Drawing.Point(176, 229)
        Me.TxtPuente.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPuente.MaxLength = 6
        Me.TxtPuente.Name = "TxtPuente"
        Me.TxtPuente.ReadOnly = True
        Me.TxtPuente.Size = New System.Drawing.Size(60, 28)
        Me.TxtPuente.TabIndex = 83
        Me.TxtPuente.Text = "-"
        Me.TxtPuente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Purple
        Me.Label53.Location = New System.Drawing.Point(253, 209)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 17)
        Me.Label53.TabIndex = 85
        Me.Label53.Text = "Hbox"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Purple
        Me.Label50.Location = New System.Drawing.Point(180, 209)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(54, 17)
        Me.Label50.TabIndex = 88
        Me.Label50.Text = "Puente"
        '
        'TxtDiam
        '
        Me.TxtDiam.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiam.Location = New System.Drawing.Point(374, 229)
        Me.TxtDiam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDiam.MaxLength = 6
        Me.TxtDiam.Name = "TxtDiam"
        Me.TxtDiam.ReadOnly = True
        Me.TxtDiam.Size = New System.Drawing.Size(60, 28)
        Me.TxtDiam.TabIndex = 89
        Me.TxtDiam.Text = "-"
        Me.TxtDiam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Purple
        Me.Label55.Location = New System.Drawing.Point(9, 282)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(87, 17)
        Me.Label55.TabIndex = 91
        Me.Label55.Text = "Panorámico"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Purple
        Me.Label54.Location = New System.Drawing.Point(371, 209)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(68, 17)
        Me.Label54.TabIndex = 92
        Me.Label54.Text = "Diámetro"
        '
        'TxtPano
        '
        Me.TxtPano.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPano.Location = New System.Drawing.Point(21, 302)
        Me.TxtPano.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPano.MaxLength = 6
        Me.TxtPano.Name = "TxtPano"
        Me.TxtPano.ReadOnly = True
        Me.TxtPano.Size = New System.Drawing.Size(60, 28)
        Me.TxtPano.TabIndex = 90
        Me.TxtPano.Text = "-"
        Me.TxtPano.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtVertice
        '
        Me.TxtVertice.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVertice.Location = New System.Drawing.Point(283, 301)
        Me.TxtVertice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVertice.MaxLength = 6
        Me.TxtVertice.Name = "TxtVertice"
        Me.TxtVertice.ReadOnly = True
        Me.TxtVertice.Size = New System.Drawing.Size(60, 28)
        Me.TxtVertice.TabIndex = 94
        Me.TxtVertice.Text = "-"
        Me.TxtVertice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEspejo
        '
        Me.TxtEspejo.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEspejo.Location = New System.Drawing.Point(353, 301)
        Me.TxtEspejo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEspejo.MaxLength = 6
        Me.TxtEspejo.Name = "TxtEspejo"
        Me.TxtEspejo.ReadOnly = True
        Me.TxtEspejo.Size = New System.Drawing.Size(60, 28)
        Me.TxtEspejo.TabIndex = 95
        Me.TxtEspejo.Text = "-"
        Me.TxtEspejo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Purple
        Me.Label59.Location = New System.Drawing.Point(288, 281)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 17)
        Me.Label59.TabIndex = 99
        Me.Label59.Text = "Vértice"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Purple
        Me.Label58.Location = New System.Drawing.Point(358, 281)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(53, 17)
        Me.Label58.TabIndex = 100
        Me.Label58.Text = "Espejo"
        '
        'TxtNasleder
        '
        Me.TxtNasleder.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasleder.Location = New System.Drawing.Point(56, 84)
        Me.TxtNasleder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNasleder.MaxLength = 6
        Me.TxtNasleder.Name = "TxtNasleder"
        Me.TxtNasleder.ReadOnly = True
        Me.TxtNasleder.Size = New System.Drawing.Size(60, 28)
        Me.TxtNasleder.TabIndex = 223
        Me.TxtNasleder.Text = "-"
        Me.TxtNasleder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Purple
        Me.Label88.Location = New System.Drawing.Point(74, 44)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(93, 18)
        Me.Label88.TabIndex = 224
        Me.Label88.Text = "Nasopupilar"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Purple
        Me.Label95.Location = New System.Drawing.Point(66, 64)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(43, 17)
        Me.Label95.TabIndex = 225
        Me.Label95.Text = "Lejos"
        '
        'TxtNasceder
        '
        Me.TxtNasceder.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasceder.Location = New System.Drawing.Point(122, 84)
        Me.TxtNasceder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNasceder.MaxLength = 6
        Me.TxtNasceder.Name = "TxtNasceder"
        Me.TxtNasceder.ReadOnly = True
        Me.TxtNasceder.Size = New System.Drawing.Size(60, 28)
        Me.TxtNasceder.TabIndex = 226
        Me.TxtNasceder.Text = "-"
        Me.TxtNasceder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(260, 19)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(126, 20)
        Me.Label110.TabIndex = 252
        Me.Label110.Text = "Ojo Izquierdo"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Purple
        Me.Label97.Location = New System.Drawing.Point(129, 64)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(48, 17)
        Me.Label97.TabIndex = 227
        Me.Label97.Text = "Cerca"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(297, 265)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(110, 18)
        Me.Label60.TabIndex = 250
        Me.Label60.Text = "DISTANCIA  AL"
        '
        'TxtNasleizq
        '
        Me.TxtNasleizq.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasleizq.Location = New System.Drawing.Point(259, 84)
        Me.TxtNasleizq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNasleizq.MaxLength = 6
        Me.TxtNasleizq.Name = "TxtNasleizq"
        Me.TxtNasleizq.ReadOnly = True
        Me.TxtNasleizq.Size = New System.Drawing.Size(60, 28)
        Me.TxtNasleizq.TabIndex = 228
        Me.TxtNasleizq.Text = "-"
        Me.TxtNasleizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(66, 266)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(82, 18)
        Me.Label57.TabIndex = 249
        Me.Label57.Text = "ÁNGULOS"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Purple
        Me.Label100.Location = New System.Drawing.Point(282, 44)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(93, 18)
        Me.Label100.TabIndex = 229
        Me.Label100.Text = "Nasopupilar"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(230, 193)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(152, 18)
        Me.Label56.TabIndex = 248
        Me.Label56.Text = "TAMAÑO MONTURA"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Purple
        Me.Label99.Location = New System.Drawing.Point(269, 64)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(43, 17)
        Me.Label99.TabIndex = 230
        Me.Label99.Text = "Lejos"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Purple
        Me.Label107.Location = New System.Drawing.Point(84, 209)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(48, 17)
        Me.Label107.TabIndex = 247
        Me.Label107.Text = "Cerca"
        '
        'TxtNasceizq
        '
        Me.TxtNasceizq.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasceizq.Location = New System.Drawing.Point(325, 84)
        Me.TxtNasceizq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNasceizq.MaxLength = 6
        Me.TxtNasceizq.Name = "TxtNasceizq"
        Me.TxtNasceizq.ReadOnly = True
        Me.TxtNasceizq.Size = New System.Drawing.Size(60, 28)
        Me.TxtNasceizq.TabIndex = 231
        Me.TxtNasceizq.Text = "-"
        Me.TxtNasceizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInterce
        '
        Me.TxtInterce.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInterce.Location = New System.Drawing.Point(77, 229)
        Me.TxtInterce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtInterce.MaxLength = 6
        Me.TxtInterce.Name = "TxtInterce"
        Me.TxtInterce.ReadOnly = True
        Me.TxtInterce.Size = New System.Drawing.Size(60, 28)
        Me.TxtInterce.TabIndex = 246
        Me.TxtInterce.Text = "-"
        Me.TxtInterce.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Purple
        Me.Label98.Location = New System.Drawing.Point(332, 64)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(48, 17)
        Me.Label98.TabIndex = 232
        Me.Label98.Text = "Cerca"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Purple
        Me.Label108.Location = New System.Drawing.Point(21, 209)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(43, 17)
        Me.Label108.TabIndex = 245
        Me.Label108.Text = "Lejos"
        '
        'TxtAltmder
        '
        Me.TxtAltmder.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltmder.Location = New System.Drawing.Point(56, 157)
        Me.TxtAltmder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAltmder.MaxLength = 6
        Me.TxtAltmder.Name = "TxtAltmder"
        Me.TxtAltmder.ReadOnly = True
        Me.TxtAltmder.Size = New System.Drawing.Size(60, 28)
        Me.TxtAltmder.TabIndex = 233
        Me.TxtAltmder.Text = "-"
        Me.TxtAltmder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(17, 193)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(118, 18)
        Me.Label109.TabIndex = 244
        Me.Label109.Text = "INTERPUPILAR"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Navy
        Me.Label103.Location = New System.Drawing.Point(74, 119)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(91, 18)
        Me.Label103.TabIndex = 234
        Me.Label103.Text = "Alt. Montaje"
        '
        'TxtInterle
        '
        Me.TxtInterle.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInterle.Location = New System.Drawing.Point(11, 229)
        Me.TxtInterle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtInterle.MaxLength = 6
        Me.TxtInterle.Name = "TxtInterle"
        Me.TxtInterle.ReadOnly = True
        Me.TxtInterle.Size = New System.Drawing.Size(60, 28)
        Me.TxtInterle.TabIndex = 243
        Me.TxtInterle.Text = "-"
        Me.TxtInterle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Navy
        Me.Label102.Location = New System.Drawing.Point(57, 137)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(60, 17)
        Me.Label102.TabIndex = 235
        Me.Label102.Text = "Montura"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Navy
        Me.Label104.Location = New System.Drawing.Point(328, 137)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(56, 17)
        Me.Label104.TabIndex = 242
        Me.Label104.Text = "Cuadro"
        '
        'TxtAltcder
        '
        Me.TxtAltcder.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltcder.Location = New System.Drawing.Point(122, 157)
        Me.TxtAltcder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAltcder.MaxLength = 6
        Me.TxtAltcder.Name = "TxtAltcder"
        Me.TxtAltcder.ReadOnly = True
        Me.TxtAltcder.Size = New System.Drawing.Size(60, 28)
        Me.TxtAltcder.TabIndex = 236
        Me.TxtAltcder.Text = "-"
        Me.TxtAltcder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtAltcizq
        '
        Me.TxtAltcizq.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltcizq.Location = New System.Drawing.Point(325, 157)
        Me.TxtAltcizq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAltcizq.MaxLength = 6
        Me.TxtAltcizq.Name = "TxtAltcizq"
        Me.TxtAltcizq.ReadOnly = True
        Me.TxtAltcizq.Size = New System.Drawing.Size(60, 28)
        Me.TxtAltcizq.TabIndex = 241
        Me.TxtAltcizq.Text = "-"
        Me.TxtAltcizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Navy
        Me.Label101.Location = New System.Drawing.Point(125, 137)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 17)
        Me.Label101.TabIndex = 237
        Me.Label101.Text = "Cuadro"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Navy
        Me.Label105.Location = New System.Drawing.Point(260, 137)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(60, 17)
        Me.Label105.TabIndex = 240
        Me.Label105.Text = "Montura"
        '
        'TxtAltmizq
        '
        Me.TxtAltmizq.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltmizq.Location = New System.Drawing.Point(260, 157)
        Me.TxtAltmizq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAltmizq.MaxLength = 6
        Me.TxtAltmizq.Name = "TxtAltmizq"
        Me.TxtAltmizq.ReadOnly = True
        Me.TxtAltmizq.Size = New System.Drawing.Size(60, 28)
        Me.TxtAltmizq.TabIndex = 238
        Me.TxtAltmizq.Text = "-"
        Me.TxtAltmizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPanto
        '
        Me.TxtPanto.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPanto.Location = New System.Drawing.Point(131, 302)
        Me.TxtPanto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPanto.MaxLength = 6
        Me.TxtPanto.Name = "TxtPanto"
        Me.TxtPanto.ReadOnly = True
        Me.TxtPanto.Size = New System.Drawing.Size(60, 28)
        Me.TxtPanto.TabIndex = 84
        Me.TxtPanto.Text = "-"
        Me.TxtPanto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Navy
        Me.Label106.Location = New System.Drawing.Point(282, 119)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(91, 18)
        Me.Label106.TabIndex = 239
        Me.Label106.Text = "Alt. Montaje"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Purple
        Me.Label52.Location = New System.Drawing.Point(114, 282)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(97, 17)
        Me.Label52.TabIndex = 86
        Me.Label52.Text = "Pantoscópico"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Purple
        Me.Label51.Location = New System.Drawing.Point(319, 209)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 17)
        Me.Label51.TabIndex = 87
        Me.Label51.Text = "Vbox"
        '
        'TxtVbox
        '
        Me.TxtVbox.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVbox.Location = New System.Drawing.Point(308, 229)
        Me.TxtVbox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVbox.MaxLength = 6
        Me.TxtVbox.Name = "TxtVbox"
        Me.TxtVbox.ReadOnly = True
        Me.TxtVbox.Size = New System.Drawing.Size(60, 28)
        Me.TxtVbox.TabIndex = 82
        Me.TxtVbox.Text = "-"
        Me.TxtVbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImgShamir
        '
        Me.ImgShamir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgShamir.Location = New System.Drawing.Point(51, 37)
        Me.ImgShamir.Name = "ImgShamir"
        Me.ImgShamir.Size = New System.Drawing.Size(87, 24)
        Me.ImgShamir.TabIndex = 0
        Me.ImgShamir.TabStop = False
        Me.ImgShamir.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(23, 116)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(225, 20)
        Me.Label2.TabIndex = 270
        Me.Label2.Text = "ORDENES DE TRABAJO"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(29, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(536, 49)
        Me.Label7.TabIndex = 271
        Me.Label7.Text = "SOLICITUD DE LENTES"
        '
        'LblEmployer
        '
        Me.LblEmployer.AutoSize = True
        Me.LblEmployer.BackColor = System.Drawing.Color.Transparent
        Me.LblEmployer.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmployer.ForeColor = System.Drawing.Color.Navy
        Me.LblEmployer.Location = New System.Drawing.Point(23, 26)
        Me.LblEmployer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEmployer.Name = "LblEmployer"
        Me.LblEmployer.Size = New System.Drawing.Size(0, 20)
        Me.LblEmployer.TabIndex = 274
        Me.LblEmployer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblEmployer.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.BtnBuscar)
        Me.GroupBox3.Controls.Add(Me.TxtOrden)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 425)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(258, 60)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Buscar Orden"
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Enabled = False
        Me.BtnBuscar.Image = CType(resources.GetObject("BtnBuscar.Image"), System.Drawing.Image)
        Me.BtnBuscar.Location = New System.Drawing.Point(212, 21)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(34, 25)
        Me.BtnBuscar.TabIndex = 18
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'TxtOrden
        '
        Me.TxtOrden.BackColor = System.Drawing.Color.White
        Me.TxtOrden.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrden.Location = New System.Drawing.Point(103, 19)
        Me.TxtOrden.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOrden.MaxLength = 5
        Me.TxtOrden.Name = "TxtOrden"
        Me.TxtOrden.Size = New System.Drawing.Size(103, 28)
        Me.TxtOrden.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(12, 24)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 18)
        Me.Label13.TabIndex = 273
        Me.Label13.Text = "Nº ODT :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lineas
        '
        Me.Lineas.Location = New System.Drawing.Point(593, 78)
        Me.Lineas.Name = "Lineas"
        Me.Lineas.Size = New System.Drawing.Size(51, 22)
        Me.Lineas.TabIndex = 275
        Me.Lineas.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.BtnRevisa)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.lblPaciente)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.CmbListado)
        Me.GroupBox5.Controls.Add(Me.BtnBusCam)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.TxtBcyl)
        Me.GroupBox5.Controls.Add(Me.TxtBesf)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 493)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(258, 243)
        Me.GroupBox5.TabIndex = 276
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Buscar Medida"
        '
        'BtnRevisa
        '
        Me.BtnRevisa.Enabled = False
        Me.BtnRevisa.Image = CType(resources.GetObject("BtnRevisa.Image"), System.Drawing.Image)
        Me.BtnRevisa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRevisa.Location = New System.Drawing.Point(11, 196)
        Me.BtnRevisa.Name = "BtnRevisa"
        Me.BtnRevisa.Size = New System.Drawing.Size(240, 33)
        Me.BtnRevisa.TabIndex = 284
        Me.BtnRevisa.Text = "Revisar Examen"
        Me.BtnRevisa.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Enabled = False
        Me.Label31.Font = New System.Drawing.Font("Arial Black", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Maroon
        Me.Label31.Location = New System.Drawing.Point(34, 123)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(195, 22)
        Me.Label31.TabIndex = 283
        Me.Label31.Text = "DATOS DEL PACIENTE"
        '
        'lblPaciente
        '
        Me.lblPaciente.BackColor = System.Drawing.Color.Transparent
        Me.lblPaciente.Enabled = False
        Me.lblPaciente.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaciente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPaciente.Location = New System.Drawing.Point(12, 149)
        Me.lblPaciente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPaciente.Name = "lblPaciente"
        Me.lblPaciente.Size = New System.Drawing.Size(238, 40)
        Me.lblPaciente.TabIndex = 282
        Me.lblPaciente.Text = "-"
        Me.lblPaciente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Enabled = False
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Maroon
        Me.Label29.Location = New System.Drawing.Point(7, 83)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 17)
        Me.Label29.TabIndex = 281
        Me.Label29.Text = "Listado Odt:"
        '
        'CmbListado
        '
        Me.CmbListado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbListado.Enabled = False
        Me.CmbListado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbListado.FormattingEnabled = True
        Me.CmbListado.Location = New System.Drawing.Point(121, 78)
        Me.CmbListado.Name = "CmbListado"
        Me.CmbListado.Size = New System.Drawing.Size(129, 26)
        Me.CmbListado.TabIndex = 280
        '
        'BtnBusCam
        '
        Me.BtnBusCam.Image = CType(resources.GetObject("BtnBusCam.Image"), System.Drawing.Image)
        Me.BtnBusCam.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnBusCam.Location = New System.Drawing.Point(157, 39)
        Me.BtnBusCam.Name = "BtnBusCam"
        Me.BtnBusCam.Size = New System.Drawing.Size(93, 28)
        Me.BtnBusCam.TabIndex = 279
        Me.BtnBusCam.Text = "   Buscar"
        Me.BtnBusCam.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Green
        Me.Label27.Location = New System.Drawing.Point(76, 20)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 17)
        Me.Label27.TabIndex = 278
        Me.Label27.Text = "Cylindro"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Green
        Me.Label28.Location = New System.Drawing.Point(12, 20)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(51, 17)
        Me.Label28.TabIndex = 277
        Me.Label28.Text = "Esfera"
        '
        'TxtBcyl
        '
        Me.TxtBcyl.BackColor = System.Drawing.Color.White
        Me.TxtBcyl.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBcyl.Location = New System.Drawing.Point(75, 39)
        Me.TxtBcyl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtBcyl.MaxLength = 6
        Me.TxtBcyl.Name = "TxtBcyl"
        Me.TxtBcyl.Size = New System.Drawing.Size(63, 28)
        Me.TxtBcyl.TabIndex = 276
        Me.TxtBcyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtBesf
        '
        Me.TxtBesf.BackColor = System.Drawing.Color.White
        Me.TxtBesf.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBesf.Location = New System.Drawing.Point(6, 39)
        Me.TxtBesf.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtBesf.MaxLength = 6
        Me.TxtBesf.Name = "TxtBesf"
        Me.TxtBesf.Size = New System.Drawing.Size(63, 28)
        Me.TxtBesf.TabIndex = 275
        Me.TxtBesf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FrmPedirLunas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1660, 802)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Lineas)
        Me.Controls.Add(Me.ImgShamir)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LblEmployer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DtgvOrden)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPedirLunas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DtgvOrden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.Sil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.ImgShamir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
