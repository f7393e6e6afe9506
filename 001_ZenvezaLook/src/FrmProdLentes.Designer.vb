Partial Class FrmProdLentes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdLentes))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtColores = New System.Windows.Forms.TextBox()
        Me.CmbProtexJ = New System.Windows.Forms.ComboBox()
        Me.CmbProtexI = New System.Windows.Forms.ComboBox()
        Me.CmbProtexH = New System.Windows.Forms.ComboBox()
        Me.CmbProtexG = New System.Windows.Forms.ComboBox()
        Me.CmbProtexF = New System.Windows.Forms.ComboBox()
        Me.CmbProtexE = New System.Windows.Forms.ComboBox()
        Me.CmbProtexD = New System.Windows.Forms.ComboBox()
        Me.CmbProtexC = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.BtnClase = New System.Windows.Forms.Button()
        Me.TxtClase = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.CmbClase = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtDiame = New System.Windows.Forms.TextBox()
        Me.txtMaterial = New System.Windows.Forms.TextBox()
        Me.CmbMaterial = New System.Windows.Forms.ComboBox()
        Me.BtnMarcaB = New System.Windows.Forms.Button()
        Me.BtnMaterial = New System.Windows.Forms.Button()
        Me.CmbMarcaB = New System.Windows.Forms.ComboBox()
        Me.TxtMarcaB = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CmbCondi = New System.Windows.Forms.ComboBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CmbProtexB = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.BtnProtexA = New System.Windows.Forms.Button()
        Me.CmbProtexA = New System.Windows.Forms.ComboBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.TxtProtexA = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.BtnColorC = New System.Windows.Forms.Button()
        Me.CmbColorC = New System.Windows.Forms.ComboBox()
        Me.TxtColorC = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.BtnColorB = New System.Windows.Forms.Button()
        Me.CmbColorB = New System.Windows.Forms.ComboBox()
        Me.TxtColorB = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.BtnColorA = New System.Windows.Forms.Button()
        Me.CmbColorA = New System.Windows.Forms.ComboBox()
        Me.BtnMarcaA = New System.Windows.Forms.Button()
        Me.CmbMarcaA = New System.Windows.Forms.ComboBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TxtMarcaA = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BtnTipo = New System.Windows.Forms.Button()
        Me.CmbTipo = New System.Windows.Forms.ComboBox()
        Me.TxtTipo = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BtnSubdise = New System.Windows.Forms.Button()
        Me.CmbSubdise = New System.Windows.Forms.ComboBox()
        Me.TxtSubdise = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CmbProve = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.TxtNombre = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BtnDiseno = New System.Windows.Forms.Button()
        Me.CmbDiseno = New System.Windows.Forms.ComboBox()
        Me.TxtColorA = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.TxtDiseno = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.grpCostos = New System.Windows.Forms.GroupBox()
        Me.TxtCosto = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.TxtMini = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtVenta = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtDias = New System.Windows.Forms.TextBox()
        Me.grpPrisma = New System.Windows.Forms.GroupBox()
        Me.TxtPrisma = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.grpAltu = New System.Windows.Forms.GroupBox()
        Me.TxtAltu = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grpIndice = New System.Windows.Forms.GroupBox()
        Me.CmbIndice = New System.Windows.Forms.ComboBox()
        Me.TxtIndice = New System.Windows.Forms.TextBox()
        Me.grpTalla = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtTlmi = New System.Windows.Forms.TextBox()
        Me.TxtTlma = New System.Windows.Forms.TextBox()
        Me.grpEsfCyl = New System.Windows.Forms.GroupBox()
        Me.TxtCylmi = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtCylma = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtEscylmi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtEscylma = New System.Windows.Forms.TextBox()
        Me.grpEsfera = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtEsflmi = New System.Windows.Forms.TextBox()
        Me.TxtEsflma = New System.Windows.Forms.TextBox()
        Me.grpAdd = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtAddlmi = New System.Windows.Forms.TextBox()
        Me.TxtAddlma = New System.Windows.Forms.TextBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.grpMedidas = New System.Windows.Forms.GroupBox()
        Me.grpCanti = New System.Windows.Forms.GroupBox()
        Me.TxtCanti = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtAltn = New System.Windows.Forms.TextBox()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCostos.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPrisma.SuspendLayout()
        Me.grpAltu.SuspendLayout()
        Me.grpIndice.SuspendLayout()
        Me.grpTalla.SuspendLayout()
        Me.grpEsfCyl.SuspendLayout()
        Me.grpEsfera.SuspendLayout()
        Me.grpAdd.SuspendLayout()
        Me.grpMedidas.SuspendLayout()
        Me.grpCanti.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TxtColores)
        Me.GroupBox4.Controls.Add(Me.CmbProtexJ)
        Me.GroupBox4.Controls.Add(Me.CmbProtexI)
        Me.GroupBox4.Controls.Add(Me.CmbProtexH)
        Me.GroupBox4.Controls.Add(Me.CmbProtexG)
        Me.GroupBox4.Controls.Add(Me.CmbProtexF)
        Me.GroupBox4.Controls.Add(Me.CmbProtexE)
        Me.GroupBox4.Controls.Add(Me.CmbProtexD)
        Me.GroupBox4.Controls.Add(Me.CmbProtexC)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.PictureBox7)
        Me.GroupBox4.Controls.Add(Me.BtnClase)
        Me.GroupBox4.Controls.Add(Me.TxtClase)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.CmbClase)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.PictureBox29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.TxtDiame)
        Me.GroupBox4.Controls.Add(Me.txtMaterial)
        Me.GroupBox4.Controls.Add(Me.CmbMaterial)
        Me.GroupBox4.Controls.Add(Me.BtnMarcaB)
        Me.GroupBox4.Controls.Add(Me.BtnMaterial)
        Me.GroupBox4.Controls.Add(Me.CmbMarcaB)
        Me.GroupBox4.Controls.Add(Me.TxtMarcaB)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.CmbCondi)
        Me.GroupBox4.Controls.Add(Me.PictureBox11)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.CmbProtexB)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.BtnProtexA)
        Me.GroupBox4.Controls.Add(Me.CmbProtexA)
        Me.GroupBox4.Controls.Add(Me.PictureBox9)
        Me.GroupBox4.Controls.Add(Me.TxtProtexA)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.BtnColorC)
        Me.GroupBox4.Controls.Add(Me.CmbColorC)
        Me.GroupBox4.Controls.Add(Me.TxtColorC)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.BtnColorB)
        Me.GroupBox4.Controls.Add(Me.CmbColorB)
        Me.GroupBox4.Controls.Add(Me.TxtColorB)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.BtnColorA)
        Me.GroupBox4.Controls.Add(Me.CmbColorA)
        Me.GroupBox4.Controls.Add(Me.BtnMarcaA)
        Me.GroupBox4.Controls.Add(Me.CmbMarcaA)
        Me.GroupBox4.Controls.Add(Me.PictureBox6)
        Me.GroupBox4.Controls.Add(Me.TxtMarcaA)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.BtnTipo)
        Me.GroupBox4.Controls.Add(Me.CmbTipo)
        Me.GroupBox4.Controls.Add(Me.TxtTipo)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.BtnSubdise)
        Me.GroupBox4.Controls.Add(Me.CmbSubdise)
        Me.GroupBox4.Controls.Add(Me.TxtSubdise)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.CmbProve)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.PictureBox31)
        Me.GroupBox4.Controls.Add(Me.TxtNombre)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.BtnDiseno)
        Me.GroupBox4.Controls.Add(Me.CmbDiseno)
        Me.GroupBox4.Controls.Add(Me.TxtColorA)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.PictureBox25)
        Me.GroupBox4.Controls.Add(Me.TxtDiseno)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Location = New System.Drawing.Point(30, 149)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(1412, 368)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Detalles del Producto"
        '
        'TxtColores
        '
        Me.TxtColores.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtColores.Location = New System.Drawing.Point(1009, 324)
        Me.TxtColores.MaxLength = 500
        Me.TxtColores.Name = "TxtColores"
        Me.TxtColores.Size = New System.Drawing.Size(385, 29)
        Me.TxtColores.TabIndex = 150
        '
        'CmbProtexJ
        '
        Me.CmbProtexJ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexJ.Enabled = False
        Me.CmbProtexJ.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexJ.FormattingEnabled = True
        Me.CmbProtexJ.Location = New System.Drawing.Point(847, 324)
        Me.CmbProtexJ.Name = "CmbProtexJ"
        Me.CmbProtexJ.Size = New System.Drawing.Size(156, 29)
        Me.CmbProtexJ.TabIndex = 149
        '
        'CmbProtexI
        '
        Me.CmbProtexI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexI.Enabled = False
        Me.CmbProtexI.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexI.FormattingEnabled = True
        Me.CmbProtexI.Location = New System.Drawing.Point(685, 324)
        Me.CmbProtexI.Name = "CmbProtexI"
        Me.CmbProtexI.Size = New System.Drawing.Size(156, 29)
        Me.CmbProtexI.TabIndex = 148
        '
        'CmbProtexH
        '
        Me.CmbProtexH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexH.Enabled = False
        Me.CmbProtexH.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexH.FormattingEnabled = True
        Me.CmbProtexH.Location = New System.Drawing.Point(524, 324)
        Me.CmbProtexH.Name = "CmbProtexH"
        Me.CmbProtexH.Size = New System.Drawing.Size(156, 29)
        Me.CmbProtexH.TabIndex = 147
        '
        'CmbProtexG
        '
        Me.CmbProtexG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexG.Enabled = False
        Me.CmbProtexG.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexG.FormattingEnabled = True
        Me.CmbProtexG.Location = New System.Drawing.Point(361, 324)
        Me.CmbProtexG.Name = "CmbProtexG"
        Me.CmbProtexG.Size = New System.Drawing.Size(155, 29)
        Me.CmbProtexG.TabIndex = 146
        '
        'CmbProtexF
        '
        Me.CmbProtexF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexF.Enabled = False
        Me.CmbProtexF.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexF.FormattingEnabled = True
        Me.CmbProtexF.Location = New System.Drawing.Point(199, 324)
        Me.CmbProtexF.Name = "CmbProtexF"
        Me.CmbProtexF.Size = New System.Drawing.Size(156, 29)
        Me.CmbProtexF.TabIndex = 145
        '
        'CmbProtexE
        '
        Me.CmbProtexE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexE.Enabled = False
        Me.CmbProtexE.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexE.FormattingEnabled = True
        Me.CmbProtexE.Location = New System.Drawing.Point(847, 289)
        Me.CmbProtexE.Name = "CmbProtexE"
        Me.CmbProtexE.Size = New System.Drawing.Size(155, 29)
        Me.CmbProtexE.TabIndex = 144
        '
        'CmbProtexD
        '
        Me.CmbProtexD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexD.Enabled = False
        Me.CmbProtexD.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexD.FormattingEnabled = True
        Me.CmbProtexD.Location = New System.Drawing.Point(685, 289)
        Me.CmbProtexD.Name = "CmbProtexD"
        Me.CmbProtexD.Size = New System.Drawing.Size(156, 29)
        Me.CmbProtexD.TabIndex = 143
        '
        'CmbProtexC
        '
        Me.CmbProtexC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexC.Enabled = False
        Me.CmbProtexC.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexC.FormattingEnabled = True
        Me.CmbProtexC.Location = New System.Drawing.Point(524, 289)
        Me.CmbProtexC.Name = "CmbProtexC"
        Me.CmbProtexC.Size = New System.Drawing.Size(155, 29)
        Me.CmbProtexC.TabIndex = 142
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(360, 224)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 20)
        Me.Label15.TabIndex = 108
        Me.Label15.Text = "mm."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(14, 220)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 20)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "Ø"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(14, 255)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 141
        Me.PictureBox7.TabStop = False
        '
        'BtnClase
        '
        Me.BtnClase.Enabled = False
        Me.BtnClase.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClase.Image = CType(resources.GetObject("BtnClase.Image"), System.Drawing.Image)
        Me.BtnClase.Location = New System.Drawing.Point(1104, 215)
        Me.BtnClase.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnClase.Name = "BtnClase"
        Me.BtnClase.Size = New System.Drawing.Size(33, 31)
        Me.BtnClase.TabIndex = 24
        Me.BtnClase.UseVisualStyleBackColor = True
        '
        'TxtClase
        '
        Me.TxtClase.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtClase.Location = New System.Drawing.Point(912, 216)
        Me.TxtClase.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtClase.MaxLength = 20
        Me.TxtClase.Name = "TxtClase"
        Me.TxtClase.ReadOnly = True
        Me.TxtClase.Size = New System.Drawing.Size(184, 28)
        Me.TxtClase.TabIndex = 23
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(575, 220)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 20)
        Me.Label27.TabIndex = 139
        Me.Label27.Text = "CLASE :"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(542, 219)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 140
        Me.PictureBox5.TabStop = False
        '
        'CmbClase
        '
        Me.CmbClase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbClase.Enabled = False
        Me.CmbClase.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbClase.FormattingEnabled = True
        Me.CmbClase.Location = New System.Drawing.Point(677, 216)
        Me.CmbClase.Name = "CmbClase"
        Me.CmbClase.Size = New System.Drawing.Size(225, 29)
        Me.CmbClase.TabIndex = 22
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(47, 220)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(125, 20)
        Me.Label28.TabIndex = 106
        Me.Label28.Text = "DIAMETRO :"
        '
        'PictureBox29
        '
        Me.PictureBox29.BackgroundImage = CType(resources.GetObject("PictureBox29.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox29.Location = New System.Drawing.Point(728, 183)
        Me.PictureBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox29.TabIndex = 67
        Me.PictureBox29.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(761, 184)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(121, 20)
        Me.Label30.TabIndex = 66
        Me.Label30.Text = "MATERIAL :"
        '
        'TxtDiame
        '
        Me.TxtDiame.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtDiame.Location = New System.Drawing.Point(200, 216)
        Me.TxtDiame.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiame.MaxLength = 10
        Me.TxtDiame.Name = "TxtDiame"
        Me.TxtDiame.ReadOnly = True
        Me.TxtDiame.Size = New System.Drawing.Size(155, 28)
        Me.TxtDiame.TabIndex = 21
        Me.TxtDiame.Text = "-"
        Me.TxtDiame.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMaterial
        '
        Me.txtMaterial.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaterial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtMaterial.Location = New System.Drawing.Point(1126, 180)
        Me.txtMaterial.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMaterial.MaxLength = 15
        Me.txtMaterial.Name = "txtMaterial"
        Me.txtMaterial.ReadOnly = True
        Me.txtMaterial.Size = New System.Drawing.Size(225, 28)
        Me.txtMaterial.TabIndex = 19
        '
        'CmbMaterial
        '
        Me.CmbMaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMaterial.Enabled = False
        Me.CmbMaterial.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMaterial.FormattingEnabled = True
        Me.CmbMaterial.Location = New System.Drawing.Point(897, 180)
        Me.CmbMaterial.Name = "CmbMaterial"
        Me.CmbMaterial.Size = New System.Drawing.Size(225, 29)
        Me.CmbMaterial.TabIndex = 18
        '
        'BtnMarcaB
        '
        Me.BtnMarcaB.Enabled = False
        Me.BtnMarcaB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMarcaB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMarcaB.Image = CType(resources.GetObject("BtnMarcaB.Image"), System.Drawing.Image)
        Me.BtnMarcaB.Location = New System.Drawing.Point(1361, 143)
        Me.BtnMarcaB.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMarcaB.Name = "BtnMarcaB"
        Me.BtnMarcaB.Size = New System.Drawing.Size(33, 31)
        Me.BtnMarcaB.TabIndex = 16
        Me.BtnMarcaB.UseVisualStyleBackColor = True
        '
        'BtnMaterial
        '
        Me.BtnMaterial.Enabled = False
        Me.BtnMaterial.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMaterial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMaterial.Image = CType(resources.GetObject("BtnMaterial.Image"), System.Drawing.Image)
        Me.BtnMaterial.Location = New System.Drawing.Point(1361, 179)
        Me.BtnMaterial.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMaterial.Name = "BtnMaterial"
        Me.BtnMaterial.Size = New System.Drawing.Size(33, 31)
        Me.BtnMaterial.TabIndex = 20
        Me.BtnMaterial.UseVisualStyleBackColor = True
        '
        'CmbMarcaB
        '
        Me.CmbMarcaB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMarcaB.Enabled = False
        Me.CmbMarcaB.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMarcaB.FormattingEnabled = True
        Me.CmbMarcaB.Location = New System.Drawing.Point(923, 144)
        Me.CmbMarcaB.Name = "CmbMarcaB"
        Me.CmbMarcaB.Size = New System.Drawing.Size(237, 29)
        Me.CmbMarcaB.TabIndex = 12
        '
        'TxtMarcaB
        '
        Me.TxtMarcaB.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarcaB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtMarcaB.Location = New System.Drawing.Point(1167, 144)
        Me.TxtMarcaB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMarcaB.MaxLength = 25
        Me.TxtMarcaB.Name = "TxtMarcaB"
        Me.TxtMarcaB.ReadOnly = True
        Me.TxtMarcaB.Size = New System.Drawing.Size(184, 28)
        Me.TxtMarcaB.TabIndex = 15
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(761, 148)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 20)
        Me.Label26.TabIndex = 134
        Me.Label26.Text = "SUBMARCA :"
        '
        'CmbCondi
        '
        Me.CmbCondi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCondi.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCondi.FormattingEnabled = True
        Me.CmbCondi.Items.AddRange(New Object() {"TERMINADOS", "TALLADOS"})
        Me.CmbCondi.Location = New System.Drawing.Point(1219, 71)
        Me.CmbCondi.Name = "CmbCondi"
        Me.CmbCondi.Size = New System.Drawing.Size(173, 29)
        Me.CmbCondi.TabIndex = 4
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(1050, 74)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 130
        Me.PictureBox11.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(1074, 75)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(134, 20)
        Me.Label36.TabIndex = 129
        Me.Label36.Text = "CONDICION :"
        '
        'CmbProtexB
        '
        Me.CmbProtexB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexB.Enabled = False
        Me.CmbProtexB.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexB.FormattingEnabled = True
        Me.CmbProtexB.Location = New System.Drawing.Point(359, 289)
        Me.CmbProtexB.Name = "CmbProtexB"
        Me.CmbProtexB.Size = New System.Drawing.Size(156, 29)
        Me.CmbProtexB.TabIndex = 37
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(1415, 293)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 20)
        Me.Label35.TabIndex = 124
        Me.Label35.Text = "-"
        '
        'BtnProtexA
        '
        Me.BtnProtexA.Enabled = False
        Me.BtnProtexA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProtexA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProtexA.Image = CType(resources.GetObject("BtnProtexA.Image"), System.Drawing.Image)
        Me.BtnProtexA.Location = New System.Drawing.Point(1365, 287)
        Me.BtnProtexA.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnProtexA.Name = "BtnProtexA"
        Me.BtnProtexA.Size = New System.Drawing.Size(33, 31)
        Me.BtnProtexA.TabIndex = 39
        Me.BtnProtexA.UseVisualStyleBackColor = True
        '
        'CmbProtexA
        '
        Me.CmbProtexA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProtexA.Enabled = False
        Me.CmbProtexA.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProtexA.FormattingEnabled = True
        Me.CmbProtexA.Location = New System.Drawing.Point(200, 289)
        Me.CmbProtexA.Name = "CmbProtexA"
        Me.CmbProtexA.Size = New System.Drawing.Size(155, 29)
        Me.CmbProtexA.TabIndex = 36
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(14, 292)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox9.TabIndex = 120
        Me.PictureBox9.TabStop = False
        '
        'TxtProtexA
        '
        Me.TxtProtexA.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProtexA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtProtexA.Location = New System.Drawing.Point(1202, 288)
        Me.TxtProtexA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProtexA.MaxLength = 25
        Me.TxtProtexA.Name = "TxtProtexA"
        Me.TxtProtexA.ReadOnly = True
        Me.TxtProtexA.Size = New System.Drawing.Size(155, 28)
        Me.TxtProtexA.TabIndex = 38
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(47, 293)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(146, 20)
        Me.Label32.TabIndex = 119
        Me.Label32.Text = "PROTECCION :"
        '
        'BtnColorC
        '
        Me.BtnColorC.Enabled = False
        Me.BtnColorC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColorC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnColorC.Image = CType(resources.GetObject("BtnColorC.Image"), System.Drawing.Image)
        Me.BtnColorC.Location = New System.Drawing.Point(1359, 251)
        Me.BtnColorC.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnColorC.Name = "BtnColorC"
        Me.BtnColorC.Size = New System.Drawing.Size(33, 31)
        Me.BtnColorC.TabIndex = 35
        Me.BtnColorC.UseVisualStyleBackColor = True
        '
        'CmbColorC
        '
        Me.CmbColorC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColorC.Enabled = False
        Me.CmbColorC.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColorC.FormattingEnabled = True
        Me.CmbColorC.Location = New System.Drawing.Point(1058, 252)
        Me.CmbColorC.Name = "CmbColorC"
        Me.CmbColorC.Size = New System.Drawing.Size(182, 29)
        Me.CmbColorC.TabIndex = 29
        '
        'TxtColorC
        '
        Me.TxtColorC.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtColorC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtColorC.Location = New System.Drawing.Point(1247, 252)
        Me.TxtColorC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtColorC.MaxLength = 20
        Me.TxtColorC.Name = "TxtColorC"
        Me.TxtColorC.ReadOnly = True
        Me.TxtColorC.Size = New System.Drawing.Size(105, 28)
        Me.TxtColorC.TabIndex = 34
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(953, 256)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(98, 20)
        Me.Label31.TabIndex = 114
        Me.Label31.Text = "COLOR C:"
        '
        'BtnColorB
        '
        Me.BtnColorB.Enabled = False
        Me.BtnColorB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColorB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnColorB.Image = CType(resources.GetObject("BtnColorB.Image"), System.Drawing.Image)
        Me.BtnColorB.Location = New System.Drawing.Point(912, 251)
        Me.BtnColorB.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnColorB.Name = "BtnColorB"
        Me.BtnColorB.Size = New System.Drawing.Size(33, 31)
        Me.BtnColorB.TabIndex = 33
        Me.BtnColorB.UseVisualStyleBackColor = True
        '
        'CmbColorB
        '
        Me.CmbColorB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColorB.Enabled = False
        Me.CmbColorB.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColorB.FormattingEnabled = True
        Me.CmbColorB.Location = New System.Drawing.Point(609, 252)
        Me.CmbColorB.Name = "CmbColorB"
        Me.CmbColorB.Size = New System.Drawing.Size(180, 29)
        Me.CmbColorB.TabIndex = 28
        '
        'TxtColorB
        '
        Me.TxtColorB.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtColorB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtColorB.Location = New System.Drawing.Point(796, 252)
        Me.TxtColorB.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtColorB.MaxLength = 20
        Me.TxtColorB.Name = "TxtColorB"
        Me.TxtColorB.ReadOnly = True
        Me.TxtColorB.Size = New System.Drawing.Size(108, 28)
        Me.TxtColorB.TabIndex = 32
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(508, 256)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(99, 20)
        Me.Label29.TabIndex = 110
        Me.Label29.Text = "COLOR B:"
        '
        'BtnColorA
        '
        Me.BtnColorA.Enabled = False
        Me.BtnColorA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColorA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnColorA.Image = CType(resources.GetObject("BtnColorA.Image"), System.Drawing.Image)
        Me.BtnColorA.Location = New System.Drawing.Point(467, 251)
        Me.BtnColorA.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnColorA.Name = "BtnColorA"
        Me.BtnColorA.Size = New System.Drawing.Size(33, 31)
        Me.BtnColorA.TabIndex = 31
        Me.BtnColorA.UseVisualStyleBackColor = True
        '
        'CmbColorA
        '
        Me.CmbColorA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColorA.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColorA.FormattingEnabled = True
        Me.CmbColorA.Location = New System.Drawing.Point(151, 252)
        Me.CmbColorA.Name = "CmbColorA"
        Me.CmbColorA.Size = New System.Drawing.Size(169, 29)
        Me.CmbColorA.TabIndex = 27
        '
        'BtnMarcaA
        '
        Me.BtnMarcaA.Enabled = False
        Me.BtnMarcaA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMarcaA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMarcaA.Image = CType(resources.GetObject("BtnMarcaA.Image"), System.Drawing.Image)
        Me.BtnMarcaA.Location = New System.Drawing.Point(686, 143)
        Me.BtnMarcaA.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMarcaA.Name = "BtnMarcaA"
        Me.BtnMarcaA.Size = New System.Drawing.Size(33, 31)
        Me.BtnMarcaA.TabIndex = 14
        Me.BtnMarcaA.UseVisualStyleBackColor = True
        '
        'CmbMarcaA
        '
        Me.CmbMarcaA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMarcaA.Enabled = False
        Me.CmbMarcaA.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMarcaA.FormattingEnabled = True
        Me.CmbMarcaA.Location = New System.Drawing.Point(151, 144)
        Me.CmbMarcaA.Name = "CmbMarcaA"
        Me.CmbMarcaA.Size = New System.Drawing.Size(260, 29)
        Me.CmbMarcaA.TabIndex = 11
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(14, 147)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 94
        Me.PictureBox6.TabStop = False
        '
        'TxtMarcaA
        '
        Me.TxtMarcaA.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarcaA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtMarcaA.Location = New System.Drawing.Point(418, 144)
        Me.TxtMarcaA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMarcaA.MaxLength = 25
        Me.TxtMarcaA.Name = "TxtMarcaA"
        Me.TxtMarcaA.ReadOnly = True
        Me.TxtMarcaA.Size = New System.Drawing.Size(260, 28)
        Me.TxtMarcaA.TabIndex = 13
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(47, 148)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 20)
        Me.Label25.TabIndex = 93
        Me.Label25.Text = "MARCA :"
        '
        'BtnTipo
        '
        Me.BtnTipo.Enabled = False
        Me.BtnTipo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnTipo.Image = CType(resources.GetObject("BtnTipo.Image"), System.Drawing.Image)
        Me.BtnTipo.Location = New System.Drawing.Point(998, 104)
        Me.BtnTipo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnTipo.Name = "BtnTipo"
        Me.BtnTipo.Size = New System.Drawing.Size(33, 31)
        Me.BtnTipo.TabIndex = 10
        Me.BtnTipo.UseVisualStyleBackColor = True
        '
        'CmbTipo
        '
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.Enabled = False
        Me.CmbTipo.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipo.FormattingEnabled = True
        Me.CmbTipo.Location = New System.Drawing.Point(844, 71)
        Me.CmbTipo.Name = "CmbTipo"
        Me.CmbTipo.Size = New System.Drawing.Size(187, 29)
        Me.CmbTipo.TabIndex = 3
        '
        'TxtTipo
        '
        Me.TxtTipo.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTipo.Location = New System.Drawing.Point(844, 105)
        Me.TxtTipo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTipo.MaxLength = 15
        Me.TxtTipo.Name = "TxtTipo"
        Me.TxtTipo.ReadOnly = True
        Me.TxtTipo.Size = New System.Drawing.Size(146, 28)
        Me.TxtTipo.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(764, 75)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 20)
        Me.Label21.TabIndex = 88
        Me.Label21.Text = "TIPO :"
        '
        'BtnSubdise
        '
        Me.BtnSubdise.Enabled = False
        Me.BtnSubdise.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSubdise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSubdise.Image = CType(resources.GetObject("BtnSubdise.Image"), System.Drawing.Image)
        Me.BtnSubdise.Location = New System.Drawing.Point(715, 104)
        Me.BtnSubdise.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSubdise.Name = "BtnSubdise"
        Me.BtnSubdise.Size = New System.Drawing.Size(33, 31)
        Me.BtnSubdise.TabIndex = 8
        Me.BtnSubdise.UseVisualStyleBackColor = True
        '
        'CmbSubdise
        '
        Me.CmbSubdise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSubdise.Enabled = False
        Me.CmbSubdise.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSubdise.FormattingEnabled = True
        Me.CmbSubdise.Location = New System.Drawing.Point(523, 71)
        Me.CmbSubdise.Name = "CmbSubdise"
        Me.CmbSubdise.Size = New System.Drawing.Size(225, 29)
        Me.CmbSubdise.TabIndex = 2
        '
        'TxtSubdise
        '
        Me.TxtSubdise.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubdise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtSubdise.Location = New System.Drawing.Point(523, 105)
        Me.TxtSubdise.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSubdise.MaxLength = 20
        Me.TxtSubdise.Name = "TxtSubdise"
        Me.TxtSubdise.ReadOnly = True
        Me.TxtSubdise.Size = New System.Drawing.Size(184, 28)
        Me.TxtSubdise.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(383, 75)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 20)
        Me.Label19.TabIndex = 83
        Me.Label19.Text = "SUBDISEÑO :"
        '
        'CmbProve
        '
        Me.CmbProve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProve.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProve.FormattingEnabled = True
        Me.CmbProve.Location = New System.Drawing.Point(636, 22)
        Me.CmbProve.Name = "CmbProve"
        Me.CmbProve.Size = New System.Drawing.Size(374, 29)
        Me.CmbProve.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(286, 26)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 79
        Me.PictureBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(328, 27)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(296, 20)
        Me.Label12.TabIndex = 78
        Me.Label12.Text = "SELECCION DEL PROVEEDOR :"
        '
        'PictureBox31
        '
        Me.PictureBox31.BackgroundImage = CType(resources.GetObject("PictureBox31.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox31.Location = New System.Drawing.Point(14, 183)
        Me.PictureBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox31.TabIndex = 75
        Me.PictureBox31.TabStop = False
        '
        'TxtNombre
        '
        Me.TxtNombre.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtNombre.Location = New System.Drawing.Point(151, 180)
        Me.TxtNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnly = True
        Me.TxtNombre.Size = New System.Drawing.Size(556, 28)
        Me.TxtNombre.TabIndex = 17
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(47, 184)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 20)
        Me.Label34.TabIndex = 74
        Me.Label34.Text = "NOMBRE :"
        '
        'BtnDiseno
        '
        Me.BtnDiseno.Enabled = False
        Me.BtnDiseno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDiseno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDiseno.Image = CType(resources.GetObject("BtnDiseno.Image"), System.Drawing.Image)
        Me.BtnDiseno.Location = New System.Drawing.Point(343, 104)
        Me.BtnDiseno.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDiseno.Name = "BtnDiseno"
        Me.BtnDiseno.Size = New System.Drawing.Size(33, 31)
        Me.BtnDiseno.TabIndex = 6
        Me.BtnDiseno.UseVisualStyleBackColor = True
        '
        'CmbDiseno
        '
        Me.CmbDiseno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiseno.Enabled = False
        Me.CmbDiseno.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDiseno.FormattingEnabled = True
        Me.CmbDiseno.Location = New System.Drawing.Point(151, 71)
        Me.CmbDiseno.Name = "CmbDiseno"
        Me.CmbDiseno.Size = New System.Drawing.Size(225, 29)
        Me.CmbDiseno.TabIndex = 1
        '
        'TxtColorA
        '
        Me.TxtColorA.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtColorA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtColorA.Location = New System.Drawing.Point(327, 252)
        Me.TxtColorA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtColorA.MaxLength = 20
        Me.TxtColorA.Name = "TxtColorA"
        Me.TxtColorA.Size = New System.Drawing.Size(132, 28)
        Me.TxtColorA.TabIndex = 30
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(47, 256)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(86, 20)
        Me.Label39.TabIndex = 76
        Me.Label39.Text = "COLOR :"
        '
        'PictureBox25
        '
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox25.Location = New System.Drawing.Point(14, 74)
        Me.PictureBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox25.TabIndex = 64
        Me.PictureBox25.TabStop = False
        '
        'TxtDiseno
        '
        Me.TxtDiseno.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiseno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtDiseno.Location = New System.Drawing.Point(151, 105)
        Me.TxtDiseno.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiseno.MaxLength = 15
        Me.TxtDiseno.Name = "TxtDiseno"
        Me.TxtDiseno.ReadOnly = True
        Me.TxtDiseno.Size = New System.Drawing.Size(184, 28)
        Me.TxtDiseno.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(47, 75)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 20)
        Me.Label24.TabIndex = 63
        Me.Label24.Text = "DISEÑO :"
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Enabled = False
        Me.BtnNuevo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNuevo.Image = CType(resources.GetObject("BtnNuevo.Image"), System.Drawing.Image)
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNuevo.Location = New System.Drawing.Point(1180, 173)
        Me.BtnNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(106, 34)
        Me.BtnNuevo.TabIndex = 70
        Me.BtnNuevo.Text = "Nuevo"
        Me.BtnNuevo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'grpCostos
        '
        Me.grpCostos.BackColor = System.Drawing.Color.Transparent
        Me.grpCostos.Controls.Add(Me.TxtCosto)
        Me.grpCostos.Controls.Add(Me.Label17)
        Me.grpCostos.Controls.Add(Me.Label16)
        Me.grpCostos.Controls.Add(Me.PictureBox1)
        Me.grpCostos.Controls.Add(Me.PictureBox36)
        Me.grpCostos.Controls.Add(Me.TxtMini)
        Me.grpCostos.Controls.Add(Me.Label1)
        Me.grpCostos.Controls.Add(Me.TxtVenta)
        Me.grpCostos.Controls.Add(Me.Label44)
        Me.grpCostos.Controls.Add(Me.PictureBox37)
        Me.grpCostos.Controls.Add(Me.TxtCode)
        Me.grpCostos.Controls.Add(Me.Label41)
        Me.grpCostos.Location = New System.Drawing.Point(1025, 21)
        Me.grpCostos.Name = "grpCostos"
        Me.grpCostos.Size = New System.Drawing.Size(357, 142)
        Me.grpCostos.TabIndex = 63
        Me.grpCostos.TabStop = False
        '
        'TxtCosto
        '
        Me.TxtCosto.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCosto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCosto.Location = New System.Drawing.Point(167, 48)
        Me.TxtCosto.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCosto.MaxLength = 6
        Me.TxtCosto.Name = "TxtCosto"
        Me.TxtCosto.Size = New System.Drawing.Size(71, 30)
        Me.TxtCosto.TabIndex = 66
        Me.TxtCosto.Text = "0,00"
        Me.TxtCosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(268, 80)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 16)
        Me.Label17.TabIndex = 109
        Me.Label17.Text = "Mínimo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(174, 80)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 16)
        Me.Label16.TabIndex = 108
        Me.Label16.Text = "Normal"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(25, 52)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 111
        Me.PictureBox1.TabStop = False
        '
        'PictureBox36
        '
        Me.PictureBox36.BackgroundImage = CType(resources.GetObject("PictureBox36.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox36.Location = New System.Drawing.Point(25, 18)
        Me.PictureBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox36.TabIndex = 83
        Me.PictureBox36.TabStop = False
        '
        'TxtMini
        '
        Me.TxtMini.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMini.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtMini.Location = New System.Drawing.Point(261, 98)
        Me.TxtMini.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMini.MaxLength = 6
        Me.TxtMini.Name = "TxtMini"
        Me.TxtMini.Size = New System.Drawing.Size(71, 30)
        Me.TxtMini.TabIndex = 68
        Me.TxtMini.Text = "0,00"
        Me.TxtMini.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(60, 53)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "P. Costo :"
        '
        'TxtVenta
        '
        Me.TxtVenta.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVenta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVenta.Location = New System.Drawing.Point(167, 98)
        Me.TxtVenta.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVenta.MaxLength = 6
        Me.TxtVenta.Name = "TxtVenta"
        Me.TxtVenta.Size = New System.Drawing.Size(71, 30)
        Me.TxtVenta.TabIndex = 67
        Me.TxtVenta.Text = "0,00"
        Me.TxtVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(60, 103)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(101, 20)
        Me.Label44.TabIndex = 85
        Me.Label44.Text = "P. Venta :"
        '
        'PictureBox37
        '
        Me.PictureBox37.BackgroundImage = CType(resources.GetObject("PictureBox37.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox37.Location = New System.Drawing.Point(25, 102)
        Me.PictureBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox37.TabIndex = 86
        Me.PictureBox37.TabStop = False
        '
        'TxtCode
        '
        Me.TxtCode.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCode.Location = New System.Drawing.Point(167, 18)
        Me.TxtCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCode.MaxLength = 16
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(165, 22)
        Me.TxtCode.TabIndex = 64
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(60, 21)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 16)
        Me.Label41.TabIndex = 82
        Me.Label41.Text = "CODIGO :"
        '
        'TxtDias
        '
        Me.TxtDias.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtDias.Location = New System.Drawing.Point(93, 22)
        Me.TxtDias.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDias.MaxLength = 2
        Me.TxtDias.Name = "TxtDias"
        Me.TxtDias.ReadOnly = True
        Me.TxtDias.Size = New System.Drawing.Size(36, 22)
        Me.TxtDias.TabIndex = 65
        Me.TxtDias.Text = "1"
        Me.TxtDias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpPrisma
        '
        Me.grpPrisma.Controls.Add(Me.TxtPrisma)
        Me.grpPrisma.Controls.Add(Me.Label20)
        Me.grpPrisma.Location = New System.Drawing.Point(861, 86)
        Me.grpPrisma.Name = "grpPrisma"
        Me.grpPrisma.Size = New System.Drawing.Size(149, 58)
        Me.grpPrisma.TabIndex = 61
        Me.grpPrisma.TabStop = False
        Me.grpPrisma.Text = "Prisma"
        '
        'TxtPrisma
        '
        Me.TxtPrisma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrisma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtPrisma.Location = New System.Drawing.Point(67, 19)
        Me.TxtPrisma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPrisma.MaxLength = 5
        Me.TxtPrisma.Name = "TxtPrisma"
        Me.TxtPrisma.Size = New System.Drawing.Size(71, 25)
        Me.TxtPrisma.TabIndex = 62
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(9, 24)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 16)
        Me.Label20.TabIndex = 67
        Me.Label20.Text = "Rango"
        '
        'grpAltu
        '
        Me.grpAltu.Controls.Add(Me.TxtAltu)
        Me.grpAltu.Controls.Add(Me.Label18)
        Me.grpAltu.Controls.Add(Me.Label13)
        Me.grpAltu.Location = New System.Drawing.Point(643, 86)
        Me.grpAltu.Name = "grpAltu"
        Me.grpAltu.Size = New System.Drawing.Size(205, 58)
        Me.grpAltu.TabIndex = 59
        Me.grpAltu.TabStop = False
        Me.grpAltu.Text = "Alturas"
        '
        'TxtAltu
        '
        Me.TxtAltu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAltu.Location = New System.Drawing.Point(63, 19)
        Me.TxtAltu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAltu.MaxLength = 8
        Me.TxtAltu.Name = "TxtAltu"
        Me.TxtAltu.Size = New System.Drawing.Size(99, 25)
        Me.TxtAltu.TabIndex = 60
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(170, 28)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 16)
        Me.Label18.TabIndex = 69
        Me.Label18.Text = "mm"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(9, 24)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 16)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "Lintes:"
        '
        'grpIndice
        '
        Me.grpIndice.Controls.Add(Me.CmbIndice)
        Me.grpIndice.Controls.Add(Me.TxtIndice)
        Me.grpIndice.Location = New System.Drawing.Point(643, 15)
        Me.grpIndice.Name = "grpIndice"
        Me.grpIndice.Size = New System.Drawing.Size(367, 66)
        Me.grpIndice.TabIndex = 56
        Me.grpIndice.TabStop = False
        Me.grpIndice.Text = "Indice"
        '
        'CmbIndice
        '
        Me.CmbIndice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIndice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIndice.FormattingEnabled = True
        Me.CmbIndice.Items.AddRange(New Object() {"-", "NORMAL / 1.498 - 1.53", "SLIM LITE / 1.531 - 1.569", "INDEX / 1.570 - 1.619", "THING & LITE / 1.60 - 1.67", "SUPER INDEX / 1.620 - 1.67", "HI LITE / 1.701", "ULTRA INDEX / 1.805", "MAX INDEX / 1.90"})
        Me.CmbIndice.Location = New System.Drawing.Point(12, 23)
        Me.CmbIndice.Name = "CmbIndice"
        Me.CmbIndice.Size = New System.Drawing.Size(247, 25)
        Me.CmbIndice.TabIndex = 57
        '
        'TxtIndice
        '
        Me.TxtIndice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIndice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtIndice.Location = New System.Drawing.Point(269, 24)
        Me.TxtIndice.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtIndice.MaxLength = 6
        Me.TxtIndice.Name = "TxtIndice"
        Me.TxtIndice.ReadOnly = True
        Me.TxtIndice.Size = New System.Drawing.Size(83, 25)
        Me.TxtIndice.TabIndex = 58
        '
        'grpTalla
        '
        Me.grpTalla.Controls.Add(Me.Label11)
        Me.grpTalla.Controls.Add(Me.Label14)
        Me.grpTalla.Controls.Add(Me.TxtTlmi)
        Me.grpTalla.Controls.Add(Me.TxtTlma)
        Me.grpTalla.Location = New System.Drawing.Point(359, 120)
        Me.grpTalla.Name = "grpTalla"
        Me.grpTalla.Size = New System.Drawing.Size(256, 89)
        Me.grpTalla.TabIndex = 53
        Me.grpTalla.TabStop = False
        Me.grpTalla.Text = "Tallados: ESF. + CYL."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(157, 30)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "Lim. Mayor"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(38, 31)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Lim. Menor"
        '
        'TxtTlmi
        '
        Me.TxtTlmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTlmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTlmi.Location = New System.Drawing.Point(45, 54)
        Me.TxtTlmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTlmi.MaxLength = 6
        Me.TxtTlmi.Name = "TxtTlmi"
        Me.TxtTlmi.Size = New System.Drawing.Size(62, 25)
        Me.TxtTlmi.TabIndex = 54
        '
        'TxtTlma
        '
        Me.TxtTlma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTlma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTlma.Location = New System.Drawing.Point(160, 54)
        Me.TxtTlma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTlma.MaxLength = 6
        Me.TxtTlma.Name = "TxtTlma"
        Me.TxtTlma.Size = New System.Drawing.Size(62, 25)
        Me.TxtTlma.TabIndex = 55
        '
        'grpEsfCyl
        '
        Me.grpEsfCyl.Controls.Add(Me.TxtCylmi)
        Me.grpEsfCyl.Controls.Add(Me.Label10)
        Me.grpEsfCyl.Controls.Add(Me.TxtCylma)
        Me.grpEsfCyl.Controls.Add(Me.Label4)
        Me.grpEsfCyl.Controls.Add(Me.Label5)
        Me.grpEsfCyl.Controls.Add(Me.TxtEscylmi)
        Me.grpEsfCyl.Controls.Add(Me.Label6)
        Me.grpEsfCyl.Controls.Add(Me.TxtEscylma)
        Me.grpEsfCyl.Location = New System.Drawing.Point(41, 105)
        Me.grpEsfCyl.Name = "grpEsfCyl"
        Me.grpEsfCyl.Size = New System.Drawing.Size(293, 104)
        Me.grpEsfCyl.TabIndex = 45
        Me.grpEsfCyl.TabStop = False
        Me.grpEsfCyl.Text = "Esfera + Cylindro"
        '
        'TxtCylmi
        '
        Me.TxtCylmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCylmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCylmi.Location = New System.Drawing.Point(101, 70)
        Me.TxtCylmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCylmi.MaxLength = 6
        Me.TxtCylmi.Name = "TxtCylmi"
        Me.TxtCylmi.Size = New System.Drawing.Size(62, 25)
        Me.TxtCylmi.TabIndex = 48
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(17, 73)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 16)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Cylindro :"
        '
        'TxtCylma
        '
        Me.TxtCylma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCylma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCylma.Location = New System.Drawing.Point(209, 70)
        Me.TxtCylma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCylma.MaxLength = 6
        Me.TxtCylma.Name = "TxtCylma"
        Me.TxtCylma.Size = New System.Drawing.Size(62, 25)
        Me.TxtCylma.TabIndex = 49
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(199, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Lim. Mayor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(95, 17)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Lim. Menor"
        '
        'TxtEscylmi
        '
        Me.TxtEscylmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEscylmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEscylmi.Location = New System.Drawing.Point(101, 39)
        Me.TxtEscylmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEscylmi.MaxLength = 6
        Me.TxtEscylmi.Name = "TxtEscylmi"
        Me.TxtEscylmi.Size = New System.Drawing.Size(62, 25)
        Me.TxtEscylmi.TabIndex = 46
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(17, 43)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 16)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Esfera :"
        '
        'TxtEscylma
        '
        Me.TxtEscylma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEscylma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEscylma.Location = New System.Drawing.Point(209, 40)
        Me.TxtEscylma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEscylma.MaxLength = 6
        Me.TxtEscylma.Name = "TxtEscylma"
        Me.TxtEscylma.Size = New System.Drawing.Size(62, 25)
        Me.TxtEscylma.TabIndex = 47
        '
        'grpEsfera
        '
        Me.grpEsfera.Controls.Add(Me.Label3)
        Me.grpEsfera.Controls.Add(Me.Label2)
        Me.grpEsfera.Controls.Add(Me.TxtEsflmi)
        Me.grpEsfera.Controls.Add(Me.TxtEsflma)
        Me.grpEsfera.Location = New System.Drawing.Point(41, 12)
        Me.grpEsfera.Name = "grpEsfera"
        Me.grpEsfera.Size = New System.Drawing.Size(270, 78)
        Me.grpEsfera.TabIndex = 42
        Me.grpEsfera.TabStop = False
        Me.grpEsfera.Text = "Esfera"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(157, 17)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Lim. Mayor"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(38, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "Lim. Menor"
        '
        'TxtEsflmi
        '
        Me.TxtEsflmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsflmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEsflmi.Location = New System.Drawing.Point(45, 40)
        Me.TxtEsflmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEsflmi.MaxLength = 6
        Me.TxtEsflmi.Name = "TxtEsflmi"
        Me.TxtEsflmi.Size = New System.Drawing.Size(62, 25)
        Me.TxtEsflmi.TabIndex = 43
        '
        'TxtEsflma
        '
        Me.TxtEsflma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsflma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEsflma.Location = New System.Drawing.Point(160, 40)
        Me.TxtEsflma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEsflma.MaxLength = 6
        Me.TxtEsflma.Name = "TxtEsflma"
        Me.TxtEsflma.Size = New System.Drawing.Size(62, 25)
        Me.TxtEsflma.TabIndex = 44
        '
        'grpAdd
        '
        Me.grpAdd.Controls.Add(Me.Label7)
        Me.grpAdd.Controls.Add(Me.Label8)
        Me.grpAdd.Controls.Add(Me.TxtAddlmi)
        Me.grpAdd.Controls.Add(Me.TxtAddlma)
        Me.grpAdd.Location = New System.Drawing.Point(359, 15)
        Me.grpAdd.Name = "grpAdd"
        Me.grpAdd.Size = New System.Drawing.Size(256, 72)
        Me.grpAdd.TabIndex = 50
        Me.grpAdd.TabStop = False
        Me.grpAdd.Text = "ADD"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(155, 18)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Lim. Mayor"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(51, 18)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Lim. Menor"
        '
        'TxtAddlmi
        '
        Me.TxtAddlmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddlmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAddlmi.Location = New System.Drawing.Point(57, 38)
        Me.TxtAddlmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAddlmi.MaxLength = 6
        Me.TxtAddlmi.Name = "TxtAddlmi"
        Me.TxtAddlmi.Size = New System.Drawing.Size(62, 25)
        Me.TxtAddlmi.TabIndex = 51
        '
        'TxtAddlma
        '
        Me.TxtAddlma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddlma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAddlma.Location = New System.Drawing.Point(165, 38)
        Me.TxtAddlma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAddlma.MaxLength = 6
        Me.TxtAddlma.Name = "TxtAddlma"
        Me.TxtAddlma.Size = New System.Drawing.Size(62, 25)
        Me.TxtAddlma.TabIndex = 52
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1294, 173)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(88, 34)
        Me.BtnSalir.TabIndex = 71
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Enabled = False
        Me.BtnAceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAceptar.Image = CType(resources.GetObject("BtnAceptar.Image"), System.Drawing.Image)
        Me.BtnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAceptar.Location = New System.Drawing.Point(1025, 173)
        Me.BtnAceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(125, 34)
        Me.BtnAceptar.TabIndex = 69
        Me.BtnAceptar.Text = "Registrar"
        Me.BtnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAceptar.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(688, 104)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(158, 40)
        Me.Label22.TabIndex = 84
        Me.Label22.Text = "LENTES"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(423, 104)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(262, 40)
        Me.Label23.TabIndex = 82
        Me.Label23.Text = "CATEGORIA :"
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
        Me.LblTitulo.TabIndex = 107
        Me.LblTitulo.Text = "NUEVOS PRODUCTOS"
        '
        'grpMedidas
        '
        Me.grpMedidas.BackColor = System.Drawing.Color.Transparent
        Me.grpMedidas.Controls.Add(Me.grpCanti)
        Me.grpMedidas.Controls.Add(Me.GroupBox1)
        Me.grpMedidas.Controls.Add(Me.grpEsfera)
        Me.grpMedidas.Controls.Add(Me.BtnAceptar)
        Me.grpMedidas.Controls.Add(Me.BtnNuevo)
        Me.grpMedidas.Controls.Add(Me.BtnSalir)
        Me.grpMedidas.Controls.Add(Me.grpCostos)
        Me.grpMedidas.Controls.Add(Me.grpAdd)
        Me.grpMedidas.Controls.Add(Me.grpEsfCyl)
        Me.grpMedidas.Controls.Add(Me.grpTalla)
        Me.grpMedidas.Controls.Add(Me.grpPrisma)
        Me.grpMedidas.Controls.Add(Me.grpIndice)
        Me.grpMedidas.Controls.Add(Me.grpAltu)
        Me.grpMedidas.Enabled = False
        Me.grpMedidas.Location = New System.Drawing.Point(30, 524)
        Me.grpMedidas.Name = "grpMedidas"
        Me.grpMedidas.Size = New System.Drawing.Size(1412, 217)
        Me.grpMedidas.TabIndex = 108
        Me.grpMedidas.TabStop = False
        Me.grpMedidas.Text = "Registro de Medidas y Costos"
        '
        'grpCanti
        '
        Me.grpCanti.Controls.Add(Me.TxtCanti)
        Me.grpCanti.Controls.Add(Me.Label37)
        Me.grpCanti.Controls.Add(Me.Label38)
        Me.grpCanti.Enabled = False
        Me.grpCanti.Location = New System.Drawing.Point(643, 150)
        Me.grpCanti.Name = "grpCanti"
        Me.grpCanti.Size = New System.Drawing.Size(205, 58)
        Me.grpCanti.TabIndex = 72
        Me.grpCanti.TabStop = False
        Me.grpCanti.Text = "Cantidad"
        '
        'TxtCanti
        '
        Me.TxtCanti.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCanti.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCanti.Location = New System.Drawing.Point(110, 21)
        Me.TxtCanti.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCanti.MaxLength = 2
        Me.TxtCanti.Name = "TxtCanti"
        Me.TxtCanti.Size = New System.Drawing.Size(38, 25)
        Me.TxtCanti.TabIndex = 70
        Me.TxtCanti.Text = "6"
        Me.TxtCanti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(154, 30)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(28, 16)
        Me.Label37.TabIndex = 72
        Me.Label37.Text = "und"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(9, 26)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 16)
        Me.Label38.TabIndex = 71
        Me.Label38.Text = "Uni. x Caja"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.TxtDias)
        Me.GroupBox1.Location = New System.Drawing.Point(861, 151)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(149, 58)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Días"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(9, 26)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 16)
        Me.Label33.TabIndex = 67
        Me.Label33.Text = "Entrega"
        '
        'TxtAltn
        '
        Me.TxtAltn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAltn.Location = New System.Drawing.Point(1358, 116)
        Me.TxtAltn.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAltn.MaxLength = 8
        Me.TxtAltn.Name = "TxtAltn"
        Me.TxtAltn.Size = New System.Drawing.Size(54, 25)
        Me.TxtAltn.TabIndex = 109
        Me.TxtAltn.Visible = False
        '
        'FrmProdLentes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1472, 777)
        Me.Controls.Add(Me.TxtAltn)
        Me.Controls.Add(Me.grpMedidas)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdLentes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCostos.ResumeLayout(False)
        Me.grpCostos.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPrisma.ResumeLayout(False)
        Me.grpPrisma.PerformLayout()
        Me.grpAltu.ResumeLayout(False)
        Me.grpAltu.PerformLayout()
        Me.grpIndice.ResumeLayout(False)
        Me.grpIndice.PerformLayout()
        Me.grpTalla.ResumeLayout(False)
        Me.grpTalla.PerformLayout()
        Me.grpEsfCyl.ResumeLayout(False)
        Me.grpEsfCyl.PerformLayout()
        Me.grpEsfera.ResumeLayout(False)
        Me.grpEsfera.PerformLayout()
        Me.grpAdd.ResumeLayout(False)
        Me.grpAdd.PerformLayout()
        Me.grpMedidas.ResumeLayout(False)
        Me.grpCanti.ResumeLayout(False)
        Me.grpCanti.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
