Partial Class FrmProdLenMody
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdLenMody))
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.tablero = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnDiame = New System.Windows.Forms.Button()
        Me.CmbDiame = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TxtoiAlt = New System.Windows.Forms.TextBox()
        Me.TxtodAlt = New System.Windows.Forms.TextBox()
        Me.CmbAltu = New System.Windows.Forms.ComboBox()
        Me.CmbAltus = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BtnAltura = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnNombre = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbNombre = New System.Windows.Forms.ComboBox()
        Me.BtnMarca = New System.Windows.Forms.Button()
        Me.CmbMarca = New System.Windows.Forms.ComboBox()
        Me.BtnIndice = New System.Windows.Forms.Button()
        Me.CmbIndice = New System.Windows.Forms.ComboBox()
        Me.BtnProve = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbProve = New System.Windows.Forms.ComboBox()
        Me.BtnClase = New System.Windows.Forms.Button()
        Me.BtnTipo = New System.Windows.Forms.Button()
        Me.CmbClase = New System.Windows.Forms.ComboBox()
        Me.CmbTipo = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CmbCon = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.BtnCon = New System.Windows.Forms.Button()
        Me.BtnColC = New System.Windows.Forms.Button()
        Me.BtnMater = New System.Windows.Forms.Button()
        Me.BtnProB = New System.Windows.Forms.Button()
        Me.BtnColB = New System.Windows.Forms.Button()
        Me.BtnSubdise = New System.Windows.Forms.Button()
        Me.BtnProA = New System.Windows.Forms.Button()
        Me.BtnColA = New System.Windows.Forms.Button()
        Me.BtnDise = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CmbColC = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CmbMater = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CmbColA = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CmbProB = New System.Windows.Forms.ComboBox()
        Me.CmbColB = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CmbProA = New System.Windows.Forms.ComboBox()
        Me.CmbSubdise = New System.Windows.Forms.ComboBox()
        Me.CmbDise = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DtgvTipos = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grpIndice = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TxtNindi = New System.Windows.Forms.TextBox()
        Me.TxtVindi = New System.Windows.Forms.TextBox()
        Me.grpCanti = New System.Windows.Forms.GroupBox()
        Me.TxtCanti = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtDias = New System.Windows.Forms.TextBox()
        Me.grpPrisma = New System.Windows.Forms.GroupBox()
        Me.TxtPrisma = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.BtnMody = New System.Windows.Forms.Button()
        Me.BtnEli = New System.Windows.Forms.Button()
        Me.grpCostos = New System.Windows.Forms.GroupBox()
        Me.TxtCosto = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.TxtMini = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtVenta = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.grpEsfera = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtEsflmi = New System.Windows.Forms.TextBox()
        Me.TxtEsflma = New System.Windows.Forms.TextBox()
        Me.grpAdd = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtAddlmi = New System.Windows.Forms.TextBox()
        Me.TxtAddlma = New System.Windows.Forms.TextBox()
        Me.grpEsfCyl = New System.Windows.Forms.GroupBox()
        Me.TxtCylmi = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtCylma = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtEscylmi = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtEscylma = New System.Windows.Forms.TextBox()
        Me.grpTalla = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtTlmi = New System.Windows.Forms.TextBox()
        Me.TxtTlma = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtValtu = New System.Windows.Forms.TextBox()
        Me.TxtInlim = New System.Windows.Forms.TextBox()
        Me.TxtCate = New System.Windows.Forms.TextBox()
        Me.TxtIndi = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtDiam = New System.Windows.Forms.TextBox()
        Me.TxtAltu = New System.Windows.Forms.TextBox()
        Me.TxtColorc = New System.Windows.Forms.TextBox()
        Me.TxtCondi = New System.Windows.Forms.TextBox()
        Me.TxtProve = New System.Windows.Forms.TextBox()
        Me.TxtMark = New System.Windows.Forms.TextBox()
        Me.TxtNombre = New System.Windows.Forms.TextBox()
        Me.TxtProtb = New System.Windows.Forms.TextBox()
        Me.TxtColorb = New System.Windows.Forms.TextBox()
        Me.TxtClase = New System.Windows.Forms.TextBox()
        Me.TxtSubdi = New System.Windows.Forms.TextBox()
        Me.TxtTipo = New System.Windows.Forms.TextBox()
        Me.TxtIndice = New System.Windows.Forms.TextBox()
        Me.TxtProta = New System.Windows.Forms.TextBox()
        Me.TxtColora = New System.Windows.Forms.TextBox()
        Me.TxtMater = New System.Windows.Forms.TextBox()
        Me.TxtDise = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Ftextdiame = New System.Windows.Forms.TextBox()
        Me.Ftextaltus = New System.Windows.Forms.TextBox()
        Me.Ftextaltu = New System.Windows.Forms.TextBox()
        Me.Ftextcondi = New System.Windows.Forms.TextBox()
        Me.Ftextmarca = New System.Windows.Forms.TextBox()
        Me.Ftextnombre = New System.Windows.Forms.TextBox()
        Me.Ftexttipo = New System.Windows.Forms.TextBox()
        Me.Ftextcolorc = New System.Windows.Forms.TextBox()
        Me.Ftextclase = New System.Windows.Forms.TextBox()
        Me.Ftextcolorb = New System.Windows.Forms.TextBox()
        Me.Ftextprotb = New System.Windows.Forms.TextBox()
        Me.Ftextprove = New System.Windows.Forms.TextBox()
        Me.Ftextindice = New System.Windows.Forms.TextBox()
        Me.Ftextsubdise = New System.Windows.Forms.TextBox()
        Me.Ftextdise = New System.Windows.Forms.TextBox()
        Me.Ftextmater = New System.Windows.Forms.TextBox()
        Me.Ftextcolora = New System.Windows.Forms.TextBox()
        Me.Ftextprota = New System.Windows.Forms.TextBox()
        Me.TxtBuscar = New System.Windows.Forms.TextBox()
        Me.LblLentes = New System.Windows.Forms.Label()
        Me.tablero.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DtgvTipos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.grpIndice.SuspendLayout()
        Me.grpCanti.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grpPrisma.SuspendLayout()
        Me.grpCostos.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEsfera.SuspendLayout()
        Me.grpAdd.SuspendLayout()
        Me.grpEsfCyl.SuspendLayout()
        Me.grpTalla.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.LblTitulo.Font = New System.Drawing.Font("Nasalization", 33.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.Maroon
        Me.LblTitulo.Location = New System.Drawing.Point(4, 55)
        Me.LblTitulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(669, 53)
        Me.LblTitulo.TabIndex = 108
        Me.LblTitulo.Text = "MODIFICACION DE LENTES"
        '
        'tablero
        '
        Me.tablero.Controls.Add(Me.TabPage1)
        Me.tablero.Controls.Add(Me.TabPage2)
        Me.tablero.Location = New System.Drawing.Point(34, 111)
        Me.tablero.Name = "tablero"
        Me.tablero.SelectedIndex = 0
        Me.tablero.Size = New System.Drawing.Size(1112, 547)
        Me.tablero.TabIndex = 111
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1104, 518)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Búsqueda de Lentes"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.BtnDiame)
        Me.GroupBox3.Controls.Add(Me.CmbDiame)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.TxtoiAlt)
        Me.GroupBox3.Controls.Add(Me.TxtodAlt)
        Me.GroupBox3.Controls.Add(Me.CmbAltu)
        Me.GroupBox3.Controls.Add(Me.CmbAltus)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.BtnAltura)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.BtnNombre)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.CmbNombre)
        Me.GroupBox3.Controls.Add(Me.BtnMarca)
        Me.GroupBox3.Controls.Add(Me.CmbMarca)
        Me.GroupBox3.Controls.Add(Me.BtnIndice)
        Me.GroupBox3.Controls.Add(Me.CmbIndice)
        Me.GroupBox3.Controls.Add(Me.BtnProve)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.CmbProve)
        Me.GroupBox3.Controls.Add(Me.BtnClase)
        Me.GroupBox3.Controls.Add(Me.BtnTipo)
        Me.GroupBox3.Controls.Add(Me.CmbClase)
        Me.GroupBox3.Controls.Add(Me.CmbTipo)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.CmbCon)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.BtnCon)
        Me.GroupBox3.Controls.Add(Me.BtnColC)
        Me.GroupBox3.Controls.Add(Me.BtnMater)
        Me.GroupBox3.Controls.Add(Me.BtnProB)
        Me.GroupBox3.Controls.Add(Me.BtnColB)
        Me.GroupBox3.Controls.Add(Me.BtnSubdise)
        Me.GroupBox3.Controls.Add(Me.BtnProA)
        Me.GroupBox3.Controls.Add(Me.BtnColA)
        Me.GroupBox3.Controls.Add(Me.BtnDise)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.CmbColC)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.CmbMater)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.CmbColA)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.CmbProB)
        Me.GroupBox3.Controls.Add(Me.CmbColB)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.CmbProA)
        Me.GroupBox3.Controls.Add(Me.CmbSubdise)
        Me.GroupBox3.Controls.Add(Me.CmbDise)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1066, 212)
        Me.GroupBox3.TabIndex = 112
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Búsqueda de Lentes"
        '
        'BtnDiame
        '
        Me.BtnDiame.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDiame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDiame.Image = CType(resources.GetObject("BtnDiame.Image"), System.Drawing.Image)
        Me.BtnDiame.Location = New System.Drawing.Point(1016, 147)
        Me.BtnDiame.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDiame.Name = "BtnDiame"
        Me.BtnDiame.Size = New System.Drawing.Size(32, 28)
        Me.BtnDiame.TabIndex = 292
        Me.BtnDiame.UseVisualStyleBackColor = True
        '
        'CmbDiame
        '
        Me.CmbDiame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiame.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDiame.FormattingEnabled = True
        Me.CmbDiame.Location = New System.Drawing.Point(844, 149)
        Me.CmbDiame.Name = "CmbDiame"
        Me.CmbDiame.Size = New System.Drawing.Size(166, 24)
        Me.CmbDiame.TabIndex = 291
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(734, 151)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(92, 20)
        Me.Label65.TabIndex = 290
        Me.Label65.Text = "DIAMETROS :"
        '
        'TxtoiAlt
        '
        Me.TxtoiAlt.BackColor = System.Drawing.Color.White
        Me.TxtoiAlt.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtoiAlt.Location = New System.Drawing.Point(844, 120)
        Me.TxtoiAlt.MaxLength = 6
        Me.TxtoiAlt.Name = "TxtoiAlt"
        Me.TxtoiAlt.Size = New System.Drawing.Size(37, 22)
        Me.TxtoiAlt.TabIndex = 241
        Me.TxtoiAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtoiAlt.Visible = False
        '
        'TxtodAlt
        '
        Me.TxtodAlt.BackColor = System.Drawing.Color.White
        Me.TxtodAlt.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtodAlt.Location = New System.Drawing.Point(844, 120)
        Me.TxtodAlt.MaxLength = 6
        Me.TxtodAlt.Name = "TxtodAlt"
        Me.TxtodAlt.Size = New System.Drawing.Size(37, 22)
        Me.TxtodAlt.TabIndex = 240
        Me.TxtodAlt.Text = "99"
        Me.TxtodAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtodAlt.Visible = False
        '
        'CmbAltu
        '
        Me.CmbAltu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAltu.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAltu.FormattingEnabled = True
        Me.CmbAltu.Location = New System.Drawing.Point(891, 119)
        Me.CmbAltu.Name = "CmbAltu"
        Me.CmbAltu.Size = New System.Drawing.Size(118, 24)
        Me.CmbAltu.TabIndex = 284
        '
        'CmbAltus
        '
        Me.CmbAltus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAltus.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAltus.FormattingEnabled = True
        Me.CmbAltus.Location = New System.Drawing.Point(891, 119)
        Me.CmbAltus.Name = "CmbAltus"
        Me.CmbAltus.Size = New System.Drawing.Size(118, 24)
        Me.CmbAltus.TabIndex = 287
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(758, 121)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 20)
        Me.Label22.TabIndex = 286
        Me.Label22.Text = "ALTURA :"
        '
        'BtnAltura
        '
        Me.BtnAltura.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAltura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAltura.Image = CType(resources.GetObject("BtnAltura.Image"), System.Drawing.Image)
        Me.BtnAltura.Location = New System.Drawing.Point(1016, 117)
        Me.BtnAltura.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAltura.Name = "BtnAltura"
        Me.BtnAltura.Size = New System.Drawing.Size(32, 28)
        Me.BtnAltura.TabIndex = 285
        Me.BtnAltura.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(409, 151)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 20)
        Me.Label4.TabIndex = 220
        Me.Label4.Text = "NOMBRE :"
        '
        'BtnNombre
        '
        Me.BtnNombre.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNombre.Image = CType(resources.GetObject("BtnNombre.Image"), System.Drawing.Image)
        Me.BtnNombre.Location = New System.Drawing.Point(665, 147)
        Me.BtnNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNombre.Name = "BtnNombre"
        Me.BtnNombre.Size = New System.Drawing.Size(32, 28)
        Me.BtnNombre.TabIndex = 222
        Me.BtnNombre.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(418, 182)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 20)
        Me.Label5.TabIndex = 217
        Me.Label5.Text = "MARCA :"
        '
        'CmbNombre
        '
        Me.CmbNombre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNombre.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNombre.FormattingEnabled = True
        Me.CmbNombre.Location = New System.Drawing.Point(497, 149)
        Me.CmbNombre.Name = "CmbNombre"
        Me.CmbNombre.Size = New System.Drawing.Size(161, 24)
        Me.CmbNombre.TabIndex = 221
        '
        'BtnMarca
        '
        Me.BtnMarca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMarca.Image = CType(resources.GetObject("BtnMarca.Image"), System.Drawing.Image)
        Me.BtnMarca.Location = New System.Drawing.Point(665, 178)
        Me.BtnMarca.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMarca.Name = "BtnMarca"
        Me.BtnMarca.Size = New System.Drawing.Size(32, 28)
        Me.BtnMarca.TabIndex = 219
        Me.BtnMarca.UseVisualStyleBackColor = True
        '
        'CmbMarca
        '
        Me.CmbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMarca.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMarca.FormattingEnabled = True
        Me.CmbMarca.Location = New System.Drawing.Point(497, 180)
        Me.CmbMarca.Name = "CmbMarca"
        Me.CmbMarca.Size = New System.Drawing.Size(161, 24)
        Me.CmbMarca.TabIndex = 218
        '
        'BtnIndice
        '
        Me.BtnIndice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIndice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnIndice.Image = CType(resources.GetObject("BtnIndice.Image"), System.Drawing.Image)
        Me.BtnIndice.Location = New System.Drawing.Point(312, 149)
        Me.BtnIndice.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnIndice.Name = "BtnIndice"
        Me.BtnIndice.Size = New System.Drawing.Size(32, 24)
        Me.BtnIndice.TabIndex = 214
        Me.BtnIndice.UseVisualStyleBackColor = True
        '
        'CmbIndice
        '
        Me.CmbIndice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIndice.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIndice.FormattingEnabled = True
        Me.CmbIndice.Location = New System.Drawing.Point(126, 149)
        Me.CmbIndice.Name = "CmbIndice"
        Me.CmbIndice.Size = New System.Drawing.Size(180, 24)
        Me.CmbIndice.TabIndex = 213
        '
        'BtnProve
        '
        Me.BtnProve.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProve.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProve.Image = CType(resources.GetObject("BtnProve.Image"), System.Drawing.Image)
        Me.BtnProve.Location = New System.Drawing.Point(1016, 27)
        Me.BtnProve.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnProve.Name = "BtnProve"
        Me.BtnProve.Size = New System.Drawing.Size(32, 28)
        Me.BtnProve.TabIndex = 211
        Me.BtnProve.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(47, 152)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 20)
        Me.Label7.TabIndex = 212
        Me.Label7.Text = "INDICE :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(732, 31)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 20)
        Me.Label10.TabIndex = 209
        Me.Label10.Text = "PROVEEDOR :"
        '
        'CmbProve
        '
        Me.CmbProve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProve.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProve.FormattingEnabled = True
        Me.CmbProve.Location = New System.Drawing.Point(844, 29)
        Me.CmbProve.Name = "CmbProve"
        Me.CmbProve.Size = New System.Drawing.Size(166, 24)
        Me.CmbProve.TabIndex = 210
        '
        'BtnClase
        '
        Me.BtnClase.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClase.Image = CType(resources.GetObject("BtnClase.Image"), System.Drawing.Image)
        Me.BtnClase.Location = New System.Drawing.Point(665, 59)
        Me.BtnClase.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnClase.Name = "BtnClase"
        Me.BtnClase.Size = New System.Drawing.Size(32, 24)
        Me.BtnClase.TabIndex = 207
        Me.BtnClase.UseVisualStyleBackColor = True
        '
        'BtnTipo
        '
        Me.BtnTipo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnTipo.Image = CType(resources.GetObject("BtnTipo.Image"), System.Drawing.Image)
        Me.BtnTipo.Location = New System.Drawing.Point(312, 178)
        Me.BtnTipo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnTipo.Name = "BtnTipo"
        Me.BtnTipo.Size = New System.Drawing.Size(32, 28)
        Me.BtnTipo.TabIndex = 195
        Me.BtnTipo.UseVisualStyleBackColor = True
        '
        'CmbClase
        '
        Me.CmbClase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbClase.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbClase.FormattingEnabled = True
        Me.CmbClase.Location = New System.Drawing.Point(497, 59)
        Me.CmbClase.Name = "CmbClase"
        Me.CmbClase.Size = New System.Drawing.Size(162, 24)
        Me.CmbClase.TabIndex = 206
        '
        'CmbTipo
        '
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipo.FormattingEnabled = True
        Me.CmbTipo.Location = New System.Drawing.Point(126, 180)
        Me.CmbTipo.Name = "CmbTipo"
        Me.CmbTipo.Size = New System.Drawing.Size(180, 24)
        Me.CmbTipo.TabIndex = 194
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(60, 182)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 20)
        Me.Label12.TabIndex = 193
        Me.Label12.Text = "TIPO :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(423, 61)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(58, 20)
        Me.Label32.TabIndex = 205
        Me.Label32.Text = "CLASE :"
        '
        'CmbCon
        '
        Me.CmbCon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCon.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCon.FormattingEnabled = True
        Me.CmbCon.Items.AddRange(New Object() {"TERMINADOS", "TALLADOS"})
        Me.CmbCon.Location = New System.Drawing.Point(844, 59)
        Me.CmbCon.Name = "CmbCon"
        Me.CmbCon.Size = New System.Drawing.Size(166, 24)
        Me.CmbCon.TabIndex = 11
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(737, 61)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 20)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "CONDICION :"
        '
        'BtnCon
        '
        Me.BtnCon.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCon.Image = CType(resources.GetObject("BtnCon.Image"), System.Drawing.Image)
        Me.BtnCon.Location = New System.Drawing.Point(1016, 59)
        Me.BtnCon.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCon.Name = "BtnCon"
        Me.BtnCon.Size = New System.Drawing.Size(32, 24)
        Me.BtnCon.TabIndex = 197
        Me.BtnCon.UseVisualStyleBackColor = True
        '
        'BtnColC
        '
        Me.BtnColC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnColC.Image = CType(resources.GetObject("BtnColC.Image"), System.Drawing.Image)
        Me.BtnColC.Location = New System.Drawing.Point(1016, 87)
        Me.BtnColC.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnColC.Name = "BtnColC"
        Me.BtnColC.Size = New System.Drawing.Size(32, 28)
        Me.BtnColC.TabIndex = 196
        Me.BtnColC.UseVisualStyleBackColor = True
        '
        'BtnMater
        '
        Me.BtnMater.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMater.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMater.Image = CType(resources.GetObject("BtnMater.Image"), System.Drawing.Image)
        Me.BtnMater.Location = New System.Drawing.Point(312, 59)
        Me.BtnMater.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMater.Name = "BtnMater"
        Me.BtnMater.Size = New System.Drawing.Size(32, 24)
        Me.BtnMater.TabIndex = 195
        Me.BtnMater.UseVisualStyleBackColor = True
        '
        'BtnProB
        '
        Me.BtnProB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProB.Image = CType(resources.GetObject("BtnProB.Image"), System.Drawing.Image)
        Me.BtnProB.Location = New System.Drawing.Point(665, 119)
        Me.BtnProB.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnProB.Name = "BtnProB"
        Me.BtnProB.Size = New System.Drawing.Size(32, 24)
        Me.BtnProB.TabIndex = 194
        Me.BtnProB.UseVisualStyleBackColor = True
        '
        'BtnColB
        '
        Me.BtnColB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnColB.Image = CType(resources.GetObject("BtnColB.Image"), System.Drawing.Image)
        Me.BtnColB.Location = New System.Drawing.Point(665, 89)
        Me.BtnColB.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnColB.Name = "BtnColB"
        Me.BtnColB.Size = New System.Drawing.Size(32, 24)
        Me.BtnColB.TabIndex = 193
        Me.BtnColB.UseVisualStyleBackColor = True
        '
        'BtnSubdise
        '
        Me.BtnSubdise.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSubdise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSubdise.Image = CType(resources.GetObject("BtnSubdise.Image"), System.Drawing.Image)
        Me.BtnSubdise.Location = New System.Drawing.Point(665, 29)
        Me.BtnSubdise.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSubdise.Name = "BtnSubdise"
        Me.BtnSubdise.Size = New System.Drawing.Size(32, 24)
        Me.BtnSubdise.TabIndex = 192
        Me.BtnSubdise.UseVisualStyleBackColor = True
        '
        'BtnProA
        '
        Me.BtnProA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProA.Image = CType(resources.GetObject("BtnProA.Image"), System.Drawing.Image)
        Me.BtnProA.Location = New System.Drawing.Point(312, 119)
        Me.BtnProA.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnProA.Name = "BtnProA"
        Me.BtnProA.Size = New System.Drawing.Size(32, 24)
        Me.BtnProA.TabIndex = 191
        Me.BtnProA.UseVisualStyleBackColor = True
        '
        'BtnColA
        '
        Me.BtnColA.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnColA.Image = CType(resources.GetObject("BtnColA.Image"), System.Drawing.Image)
        Me.BtnColA.Location = New System.Drawing.Point(312, 89)
        Me.BtnColA.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnColA.Name = "BtnColA"
        Me.BtnColA.Size = New System.Drawing.Size(32, 24)
        Me.BtnColA.TabIndex = 190
        Me.BtnColA.UseVisualStyleBackColor = True
        '
        'BtnDise
        '
        Me.BtnDise.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDise.Image = CType(resources.GetObject("BtnDise.Image"), System.Drawing.Image)
        Me.BtnDise.Location = New System.Drawing.Point(312, 29)
        Me.BtnDise.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDise.Name = "BtnDise"
        Me.BtnDise.Size = New System.Drawing.Size(32, 24)
        Me.BtnDise.TabIndex = 189
        Me.BtnDise.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(42, 31)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 20)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "DISEÑO :"
        '
        'CmbColC
        '
        Me.CmbColC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColC.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColC.FormattingEnabled = True
        Me.CmbColC.Location = New System.Drawing.Point(844, 89)
        Me.CmbColC.Name = "CmbColC"
        Me.CmbColC.Size = New System.Drawing.Size(166, 24)
        Me.CmbColC.TabIndex = 16
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(391, 31)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(90, 20)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "SUBDISEÑO :"
        '
        'CmbMater
        '
        Me.CmbMater.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMater.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMater.FormattingEnabled = True
        Me.CmbMater.Location = New System.Drawing.Point(126, 59)
        Me.CmbMater.Name = "CmbMater"
        Me.CmbMater.Size = New System.Drawing.Size(180, 24)
        Me.CmbMater.TabIndex = 15
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(24, 62)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(82, 20)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "MATERIAL :"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(371, 121)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 20)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "PROTECCION 2 :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(6, 122)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 20)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "PROTECCION :"
        '
        'CmbColA
        '
        Me.CmbColA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColA.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColA.FormattingEnabled = True
        Me.CmbColA.Location = New System.Drawing.Point(126, 89)
        Me.CmbColA.Name = "CmbColA"
        Me.CmbColA.Size = New System.Drawing.Size(180, 24)
        Me.CmbColA.TabIndex = 12
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(44, 92)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 20)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "COLOR :"
        '
        'CmbProB
        '
        Me.CmbProB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProB.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProB.FormattingEnabled = True
        Me.CmbProB.Location = New System.Drawing.Point(497, 119)
        Me.CmbProB.Name = "CmbProB"
        Me.CmbProB.Size = New System.Drawing.Size(162, 24)
        Me.CmbProB.TabIndex = 14
        '
        'CmbColB
        '
        Me.CmbColB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColB.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColB.FormattingEnabled = True
        Me.CmbColB.Location = New System.Drawing.Point(497, 89)
        Me.CmbColB.Name = "CmbColB"
        Me.CmbColB.Size = New System.Drawing.Size(162, 24)
        Me.CmbColB.TabIndex = 13
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(393, 91)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(88, 20)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "SUBCOLOR :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(728, 91)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 20)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "SUBCOLOR 2 :"
        '
        'CmbProA
        '
        Me.CmbProA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProA.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProA.FormattingEnabled = True
        Me.CmbProA.Location = New System.Drawing.Point(126, 119)
        Me.CmbProA.Name = "CmbProA"
        Me.CmbProA.Size = New System.Drawing.Size(180, 24)
        Me.CmbProA.TabIndex = 10
        '
        'CmbSubdise
        '
        Me.CmbSubdise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSubdise.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSubdise.FormattingEnabled = True
        Me.CmbSubdise.Location = New System.Drawing.Point(497, 29)
        Me.CmbSubdise.Name = "CmbSubdise"
        Me.CmbSubdise.Size = New System.Drawing.Size(162, 24)
        Me.CmbSubdise.TabIndex = 9
        '
        'CmbDise
        '
        Me.CmbDise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDise.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDise.FormattingEnabled = True
        Me.CmbDise.Location = New System.Drawing.Point(126, 29)
        Me.CmbDise.Name = "CmbDise"
        Me.CmbDise.Size = New System.Drawing.Size(180, 24)
        Me.CmbDise.TabIndex = 8
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.DtgvTipos)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 239)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1066, 273)
        Me.GroupBox4.TabIndex = 111
        Me.GroupBox4.TabStop = False
        '
        'DtgvTipos
        '
        Me.DtgvTipos.AllowUserToAddRows = False
        Me.DtgvTipos.AllowUserToDeleteRows = False
        Me.DtgvTipos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvTipos.Location = New System.Drawing.Point(8, 14)
        Me.DtgvTipos.Name = "DtgvTipos"
        Me.DtgvTipos.ReadOnly = True
        Me.DtgvTipos.RowHeadersWidth = 51
        Me.DtgvTipos.RowTemplate.Height = 24
        Me.DtgvTipos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvTipos.Size = New System.Drawing.Size(1052, 253)
        Me.DtgvTipos.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grpIndice)
        Me.TabPage2.Controls.Add(Me.grpCanti)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.grpPrisma)
        Me.TabPage2.Controls.Add(Me.BtnMody)
        Me.TabPage2.Controls.Add(Me.BtnEli)
        Me.TabPage2.Controls.Add(Me.grpCostos)
        Me.TabPage2.Controls.Add(Me.grpEsfera)
        Me.TabPage2.Controls.Add(Me.grpAdd)
        Me.TabPage2.Controls.Add(Me.grpEsfCyl)
        Me.TabPage2.Controls.Add(Me.grpTalla)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1104, 518)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Modificación de Datos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grpIndice
        '
        Me.grpIndice.Controls.Add(Me.Label54)
        Me.grpIndice.Controls.Add(Me.Label53)
        Me.grpIndice.Controls.Add(Me.TxtNindi)
        Me.grpIndice.Controls.Add(Me.TxtVindi)
        Me.grpIndice.Location = New System.Drawing.Point(387, 310)
        Me.grpIndice.Name = "grpIndice"
        Me.grpIndice.Size = New System.Drawing.Size(283, 104)
        Me.grpIndice.TabIndex = 124
        Me.grpIndice.TabStop = False
        Me.grpIndice.Text = "Indice"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(163, 29)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(81, 16)
        Me.Label54.TabIndex = 70
        Me.Label54.Text = "Valor Indice"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(43, 29)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(45, 16)
        Me.Label53.TabIndex = 69
        Me.Label53.Text = "Indice"
        '
        'TxtNindi
        '
        Me.TxtNindi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNindi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtNindi.Location = New System.Drawing.Point(21, 57)
        Me.TxtNindi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNindi.MaxLength = 12
        Me.TxtNindi.Name = "TxtNindi"
        Me.TxtNindi.Size = New System.Drawing.Size(89, 25)
        Me.TxtNindi.TabIndex = 59
        '
        'TxtVindi
        '
        Me.TxtVindi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVindi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVindi.Location = New System.Drawing.Point(159, 57)
        Me.TxtVindi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVindi.MaxLength = 6
        Me.TxtVindi.Name = "TxtVindi"
        Me.TxtVindi.Size = New System.Drawing.Size(89, 25)
        Me.TxtVindi.TabIndex = 58
        '
        'grpCanti
        '
        Me.grpCanti.Controls.Add(Me.TxtCanti)
        Me.grpCanti.Controls.Add(Me.Label49)
        Me.grpCanti.Controls.Add(Me.Label50)
        Me.grpCanti.Location = New System.Drawing.Point(552, 424)
        Me.grpCanti.Name = "grpCanti"
        Me.grpCanti.Size = New System.Drawing.Size(118, 78)
        Me.grpCanti.TabIndex = 123
        Me.grpCanti.TabStop = False
        Me.grpCanti.Text = "Cantidad"
        '
        'TxtCanti
        '
        Me.TxtCanti.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCanti.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCanti.Location = New System.Drawing.Point(24, 38)
        Me.TxtCanti.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCanti.MaxLength = 2
        Me.TxtCanti.Name = "TxtCanti"
        Me.TxtCanti.Size = New System.Drawing.Size(38, 25)
        Me.TxtCanti.TabIndex = 70
        Me.TxtCanti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(75, 47)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(32, 16)
        Me.Label49.TabIndex = 72
        Me.Label49.Text = "und"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(9, 18)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(75, 16)
        Me.Label50.TabIndex = 71
        Me.Label50.Text = "Uni. x Caja"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.TxtDias)
        Me.GroupBox5.Location = New System.Drawing.Point(431, 424)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(101, 78)
        Me.GroupBox5.TabIndex = 122
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Días"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(30, 18)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(58, 16)
        Me.Label51.TabIndex = 67
        Me.Label51.Text = "Entrega"
        '
        'TxtDias
        '
        Me.TxtDias.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtDias.Location = New System.Drawing.Point(33, 39)
        Me.TxtDias.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDias.MaxLength = 2
        Me.TxtDias.Name = "TxtDias"
        Me.TxtDias.Size = New System.Drawing.Size(36, 22)
        Me.TxtDias.TabIndex = 65
        Me.TxtDias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpPrisma
        '
        Me.grpPrisma.Controls.Add(Me.TxtPrisma)
        Me.grpPrisma.Controls.Add(Me.Label52)
        Me.grpPrisma.Location = New System.Drawing.Point(303, 424)
        Me.grpPrisma.Name = "grpPrisma"
        Me.grpPrisma.Size = New System.Drawing.Size(108, 78)
        Me.grpPrisma.TabIndex = 121
        Me.grpPrisma.TabStop = False
        Me.grpPrisma.Text = "Prisma"
        '
        'TxtPrisma
        '
        Me.TxtPrisma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrisma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtPrisma.Location = New System.Drawing.Point(21, 38)
        Me.TxtPrisma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPrisma.MaxLength = 5
        Me.TxtPrisma.Name = "TxtPrisma"
        Me.TxtPrisma.Size = New System.Drawing.Size(71, 25)
        Me.TxtPrisma.TabIndex = 62
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(31, 18)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(50, 16)
        Me.Label52.TabIndex = 67
        Me.Label52.Text = "Rango"
        '
        'BtnMody
        '
        Me.BtnMody.Enabled = False
        Me.BtnMody.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMody.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMody.Image = CType(resources.GetObject("BtnMody.Image"), System.Drawing.Image)
        Me.BtnMody.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMody.Location = New System.Drawing.Point(728, 408)
        Me.BtnMody.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMody.Name = "BtnMody"
        Me.BtnMody.Size = New System.Drawing.Size(125, 34)
        Me.BtnMody.TabIndex = 119
        Me.BtnMody.Text = "Modificar"
        Me.BtnMody.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnMody.UseVisualStyleBackColor = True
        '
        'BtnEli
        '
        Me.BtnEli.Enabled = False
        Me.BtnEli.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnEli.Image = CType(resources.GetObject("BtnEli.Image"), System.Drawing.Image)
        Me.BtnEli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEli.Location = New System.Drawing.Point(883, 407)
        Me.BtnEli.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEli.Name = "BtnEli"
        Me.BtnEli.Size = New System.Drawing.Size(130, 34)
        Me.BtnEli.TabIndex = 120
        Me.BtnEli.Text = "Eliminar"
        Me.BtnEli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEli.UseVisualStyleBackColor = True
        '
        'grpCostos
        '
        Me.grpCostos.BackColor = System.Drawing.Color.Transparent
        Me.grpCostos.Controls.Add(Me.TxtCosto)
        Me.grpCostos.Controls.Add(Me.Label44)
        Me.grpCostos.Controls.Add(Me.Label45)
        Me.grpCostos.Controls.Add(Me.PictureBox1)
        Me.grpCostos.Controls.Add(Me.PictureBox36)
        Me.grpCostos.Controls.Add(Me.TxtMini)
        Me.grpCostos.Controls.Add(Me.Label46)
        Me.grpCostos.Controls.Add(Me.TxtVenta)
        Me.grpCostos.Controls.Add(Me.Label47)
        Me.grpCostos.Controls.Add(Me.PictureBox37)
        Me.grpCostos.Controls.Add(Me.TxtCode)
        Me.grpCostos.Controls.Add(Me.Label48)
        Me.grpCostos.Location = New System.Drawing.Point(681, 241)
        Me.grpCostos.Name = "grpCostos"
        Me.grpCostos.Size = New System.Drawing.Size(357, 142)
        Me.grpCostos.TabIndex = 118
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
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(268, 80)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 17)
        Me.Label44.TabIndex = 109
        Me.Label44.Text = "Mínimo"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(174, 80)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(57, 17)
        Me.Label45.TabIndex = 108
        Me.Label45.Text = "Normal"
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
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(60, 53)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 20)
        Me.Label46.TabIndex = 110
        Me.Label46.Text = "P. Costo :"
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
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(60, 103)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(101, 20)
        Me.Label47.TabIndex = 85
        Me.Label47.Text = "P. Venta :"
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
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(60, 21)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(72, 16)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "CODIGO :"
        '
        'grpEsfera
        '
        Me.grpEsfera.Controls.Add(Me.Label24)
        Me.grpEsfera.Controls.Add(Me.Label25)
        Me.grpEsfera.Controls.Add(Me.TxtEsflmi)
        Me.grpEsfera.Controls.Add(Me.TxtEsflma)
        Me.grpEsfera.Location = New System.Drawing.Point(60, 225)
        Me.grpEsfera.Name = "grpEsfera"
        Me.grpEsfera.Size = New System.Drawing.Size(222, 78)
        Me.grpEsfera.TabIndex = 114
        Me.grpEsfera.TabStop = False
        Me.grpEsfera.Text = "Esfera"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(130, 17)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 16)
        Me.Label24.TabIndex = 68
        Me.Label24.Text = "Lim. Mayor"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(14, 17)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 16)
        Me.Label25.TabIndex = 67
        Me.Label25.Text = "Lim. Menor"
        '
        'TxtEsflmi
        '
        Me.TxtEsflmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsflmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEsflmi.Location = New System.Drawing.Point(21, 40)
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
        Me.TxtEsflma.Location = New System.Drawing.Point(133, 40)
        Me.TxtEsflma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEsflma.MaxLength = 6
        Me.TxtEsflma.Name = "TxtEsflma"
        Me.TxtEsflma.Size = New System.Drawing.Size(62, 25)
        Me.TxtEsflma.TabIndex = 44
        '
        'grpAdd
        '
        Me.grpAdd.Controls.Add(Me.Label26)
        Me.grpAdd.Controls.Add(Me.Label27)
        Me.grpAdd.Controls.Add(Me.TxtAddlmi)
        Me.grpAdd.Controls.Add(Me.TxtAddlma)
        Me.grpAdd.Location = New System.Drawing.Point(387, 225)
        Me.grpAdd.Name = "grpAdd"
        Me.grpAdd.Size = New System.Drawing.Size(222, 78)
        Me.grpAdd.TabIndex = 116
        Me.grpAdd.TabStop = False
        Me.grpAdd.Text = "ADD"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(130, 18)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 16)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "Lim. Mayor"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(14, 18)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 16)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "Lim. Menor"
        '
        'TxtAddlmi
        '
        Me.TxtAddlmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddlmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAddlmi.Location = New System.Drawing.Point(21, 38)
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
        Me.TxtAddlma.Location = New System.Drawing.Point(133, 38)
        Me.TxtAddlma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAddlma.MaxLength = 6
        Me.TxtAddlma.Name = "TxtAddlma"
        Me.TxtAddlma.Size = New System.Drawing.Size(62, 25)
        Me.TxtAddlma.TabIndex = 52
        '
        'grpEsfCyl
        '
        Me.grpEsfCyl.Controls.Add(Me.TxtCylmi)
        Me.grpEsfCyl.Controls.Add(Me.Label28)
        Me.grpEsfCyl.Controls.Add(Me.TxtCylma)
        Me.grpEsfCyl.Controls.Add(Me.Label29)
        Me.grpEsfCyl.Controls.Add(Me.Label30)
        Me.grpEsfCyl.Controls.Add(Me.TxtEscylmi)
        Me.grpEsfCyl.Controls.Add(Me.Label31)
        Me.grpEsfCyl.Controls.Add(Me.TxtEscylma)
        Me.grpEsfCyl.Location = New System.Drawing.Point(60, 310)
        Me.grpEsfCyl.Name = "grpEsfCyl"
        Me.grpEsfCyl.Size = New System.Drawing.Size(293, 104)
        Me.grpEsfCyl.TabIndex = 115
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
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(17, 73)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 16)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "Cylindro :"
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
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(199, 17)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 16)
        Me.Label29.TabIndex = 68
        Me.Label29.Text = "Lim. Mayor"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(95, 17)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(78, 16)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "Lim. Menor"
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
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(17, 43)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 16)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "Esfera :"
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
        'grpTalla
        '
        Me.grpTalla.Controls.Add(Me.Label42)
        Me.grpTalla.Controls.Add(Me.Label43)
        Me.grpTalla.Controls.Add(Me.TxtTlmi)
        Me.grpTalla.Controls.Add(Me.TxtTlma)
        Me.grpTalla.Location = New System.Drawing.Point(60, 424)
        Me.grpTalla.Name = "grpTalla"
        Me.grpTalla.Size = New System.Drawing.Size(222, 78)
        Me.grpTalla.TabIndex = 117
        Me.grpTalla.TabStop = False
        Me.grpTalla.Text = "Tallados: ESF. + CYL."
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(130, 18)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 16)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "Lim. Mayor"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(14, 18)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(78, 16)
        Me.Label43.TabIndex = 67
        Me.Label43.Text = "Lim. Menor"
        '
        'TxtTlmi
        '
        Me.TxtTlmi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTlmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTlmi.Location = New System.Drawing.Point(21, 38)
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
        Me.TxtTlma.Location = New System.Drawing.Point(133, 38)
        Me.TxtTlma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTlma.MaxLength = 6
        Me.TxtTlma.Name = "TxtTlma"
        Me.TxtTlma.Size = New System.Drawing.Size(62, 25)
        Me.TxtTlma.TabIndex = 55
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TxtValtu)
        Me.GroupBox1.Controls.Add(Me.TxtInlim)
        Me.GroupBox1.Controls.Add(Me.TxtCate)
        Me.GroupBox1.Controls.Add(Me.TxtIndi)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.TxtDiam)
        Me.GroupBox1.Controls.Add(Me.TxtAltu)
        Me.GroupBox1.Controls.Add(Me.TxtColorc)
        Me.GroupBox1.Controls.Add(Me.TxtCondi)
        Me.GroupBox1.Controls.Add(Me.TxtProve)
        Me.GroupBox1.Controls.Add(Me.TxtMark)
        Me.GroupBox1.Controls.Add(Me.TxtNombre)
        Me.GroupBox1.Controls.Add(Me.TxtProtb)
        Me.GroupBox1.Controls.Add(Me.TxtColorb)
        Me.GroupBox1.Controls.Add(Me.TxtClase)
        Me.GroupBox1.Controls.Add(Me.TxtSubdi)
        Me.GroupBox1.Controls.Add(Me.TxtTipo)
        Me.GroupBox1.Controls.Add(Me.TxtIndice)
        Me.GroupBox1.Controls.Add(Me.TxtProta)
        Me.GroupBox1.Controls.Add(Me.TxtColora)
        Me.GroupBox1.Controls.Add(Me.TxtMater)
        Me.GroupBox1.Controls.Add(Me.TxtDise)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1066, 212)
        Me.GroupBox1.TabIndex = 113
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Búsqueda de Lentes"
        '
        'TxtValtu
        '
        Me.TxtValtu.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValtu.Location = New System.Drawing.Point(842, 120)
        Me.TxtValtu.Name = "TxtValtu"
        Me.TxtValtu.Size = New System.Drawing.Size(44, 22)
        Me.TxtValtu.TabIndex = 307
        '
        'TxtInlim
        '
        Me.TxtInlim.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInlim.Location = New System.Drawing.Point(225, 151)
        Me.TxtInlim.Name = "TxtInlim"
        Me.TxtInlim.Size = New System.Drawing.Size(81, 22)
        Me.TxtInlim.TabIndex = 298
        '
        'TxtCate
        '
        Me.TxtCate.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCate.Location = New System.Drawing.Point(842, 181)
        Me.TxtCate.Name = "TxtCate"
        Me.TxtCate.Size = New System.Drawing.Size(180, 22)
        Me.TxtCate.TabIndex = 309
        '
        'TxtIndi
        '
        Me.TxtIndi.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIndi.Location = New System.Drawing.Point(126, 151)
        Me.TxtIndi.Name = "TxtIndi"
        Me.TxtIndi.Size = New System.Drawing.Size(98, 22)
        Me.TxtIndi.TabIndex = 296
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(734, 182)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(92, 20)
        Me.Label55.TabIndex = 308
        Me.Label55.Text = "CATEGORIA :"
        '
        'TxtDiam
        '
        Me.TxtDiam.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiam.Location = New System.Drawing.Point(842, 150)
        Me.TxtDiam.Name = "TxtDiam"
        Me.TxtDiam.Size = New System.Drawing.Size(180, 22)
        Me.TxtDiam.TabIndex = 307
        '
        'TxtAltu
        '
        Me.TxtAltu.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltu.Location = New System.Drawing.Point(890, 120)
        Me.TxtAltu.Name = "TxtAltu"
        Me.TxtAltu.Size = New System.Drawing.Size(132, 22)
        Me.TxtAltu.TabIndex = 306
        '
        'TxtColorc
        '
        Me.TxtColorc.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtColorc.Location = New System.Drawing.Point(842, 90)
        Me.TxtColorc.Name = "TxtColorc"
        Me.TxtColorc.Size = New System.Drawing.Size(180, 22)
        Me.TxtColorc.TabIndex = 305
        '
        'TxtCondi
        '
        Me.TxtCondi.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCondi.Location = New System.Drawing.Point(842, 60)
        Me.TxtCondi.Name = "TxtCondi"
        Me.TxtCondi.Size = New System.Drawing.Size(180, 22)
        Me.TxtCondi.TabIndex = 304
        '
        'TxtProve
        '
        Me.TxtProve.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProve.Location = New System.Drawing.Point(842, 30)
        Me.TxtProve.Name = "TxtProve"
        Me.TxtProve.Size = New System.Drawing.Size(180, 22)
        Me.TxtProve.TabIndex = 303
        '
        'TxtMark
        '
        Me.TxtMark.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMark.Location = New System.Drawing.Point(498, 181)
        Me.TxtMark.Name = "TxtMark"
        Me.TxtMark.Size = New System.Drawing.Size(180, 22)
        Me.TxtMark.TabIndex = 302
        '
        'TxtNombre
        '
        Me.TxtNombre.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.Location = New System.Drawing.Point(498, 150)
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.Size = New System.Drawing.Size(180, 22)
        Me.TxtNombre.TabIndex = 301
        '
        'TxtProtb
        '
        Me.TxtProtb.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProtb.Location = New System.Drawing.Point(498, 120)
        Me.TxtProtb.Name = "TxtProtb"
        Me.TxtProtb.Size = New System.Drawing.Size(180, 22)
        Me.TxtProtb.TabIndex = 300
        '
        'TxtColorb
        '
        Me.TxtColorb.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtColorb.Location = New System.Drawing.Point(498, 90)
        Me.TxtColorb.Name = "TxtColorb"
        Me.TxtColorb.Size = New System.Drawing.Size(180, 22)
        Me.TxtColorb.TabIndex = 299
        '
        'TxtClase
        '
        Me.TxtClase.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClase.Location = New System.Drawing.Point(498, 60)
        Me.TxtClase.Name = "TxtClase"
        Me.TxtClase.Size = New System.Drawing.Size(180, 22)
        Me.TxtClase.TabIndex = 298
        '
        'TxtSubdi
        '
        Me.TxtSubdi.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubdi.Location = New System.Drawing.Point(498, 30)
        Me.TxtSubdi.Name = "TxtSubdi"
        Me.TxtSubdi.Size = New System.Drawing.Size(180, 22)
        Me.TxtSubdi.TabIndex = 297
        '
        'TxtTipo
        '
        Me.TxtTipo.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipo.Location = New System.Drawing.Point(126, 181)
        Me.TxtTipo.Name = "TxtTipo"
        Me.TxtTipo.Size = New System.Drawing.Size(180, 22)
        Me.TxtTipo.TabIndex = 296
        '
        'TxtIndice
        '
        Me.TxtIndice.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIndice.Location = New System.Drawing.Point(126, 151)
        Me.TxtIndice.Name = "TxtIndice"
        Me.TxtIndice.Size = New System.Drawing.Size(180, 22)
        Me.TxtIndice.TabIndex = 295
        '
        'TxtProta
        '
        Me.TxtProta.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProta.Location = New System.Drawing.Point(126, 121)
        Me.TxtProta.Name = "TxtProta"
        Me.TxtProta.Size = New System.Drawing.Size(180, 22)
        Me.TxtProta.TabIndex = 294
        '
        'TxtColora
        '
        Me.TxtColora.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtColora.Location = New System.Drawing.Point(126, 91)
        Me.TxtColora.Name = "TxtColora"
        Me.TxtColora.Size = New System.Drawing.Size(180, 22)
        Me.TxtColora.TabIndex = 293
        '
        'TxtMater
        '
        Me.TxtMater.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMater.Location = New System.Drawing.Point(126, 61)
        Me.TxtMater.Name = "TxtMater"
        Me.TxtMater.Size = New System.Drawing.Size(180, 22)
        Me.TxtMater.TabIndex = 292
        '
        'TxtDise
        '
        Me.TxtDise.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDise.Location = New System.Drawing.Point(126, 30)
        Me.TxtDise.Name = "TxtDise"
        Me.TxtDise.Size = New System.Drawing.Size(180, 22)
        Me.TxtDise.TabIndex = 291
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(734, 151)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 20)
        Me.Label1.TabIndex = 290
        Me.Label1.Text = "DIAMETROS :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(758, 121)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 20)
        Me.Label2.TabIndex = 286
        Me.Label2.Text = "ALTURA :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(409, 151)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 220
        Me.Label3.Text = "NOMBRE :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(418, 182)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 20)
        Me.Label6.TabIndex = 217
        Me.Label6.Text = "MARCA :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(47, 152)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 20)
        Me.Label8.TabIndex = 212
        Me.Label8.Text = "INDICE :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(732, 31)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 20)
        Me.Label9.TabIndex = 209
        Me.Label9.Text = "PROVEEDOR :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(60, 182)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 20)
        Me.Label11.TabIndex = 193
        Me.Label11.Text = "TIPO :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(423, 61)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 20)
        Me.Label13.TabIndex = 205
        Me.Label13.Text = "CLASE :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(737, 61)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 20)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "CONDICION :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(42, 31)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 20)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "DISEÑO :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(391, 31)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 20)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "SUBDISEÑO :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(24, 62)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 20)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "MATERIAL :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(371, 121)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "PROTECCION 2 :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(6, 122)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 20)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "PROTECCION :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(44, 92)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 20)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "COLOR :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(393, 91)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 20)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "SUBCOLOR :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(728, 91)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 20)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "SUBCOLOR 2 :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Ftextdiame)
        Me.GroupBox2.Controls.Add(Me.Ftextaltus)
        Me.GroupBox2.Controls.Add(Me.Ftextaltu)
        Me.GroupBox2.Controls.Add(Me.Ftextcondi)
        Me.GroupBox2.Controls.Add(Me.Ftextmarca)
        Me.GroupBox2.Controls.Add(Me.Ftextnombre)
        Me.GroupBox2.Controls.Add(Me.Ftexttipo)
        Me.GroupBox2.Controls.Add(Me.Ftextcolorc)
        Me.GroupBox2.Controls.Add(Me.Ftextclase)
        Me.GroupBox2.Controls.Add(Me.Ftextcolorb)
        Me.GroupBox2.Controls.Add(Me.Ftextprotb)
        Me.GroupBox2.Controls.Add(Me.Ftextprove)
        Me.GroupBox2.Controls.Add(Me.Ftextindice)
        Me.GroupBox2.Controls.Add(Me.Ftextsubdise)
        Me.GroupBox2.Controls.Add(Me.Ftextdise)
        Me.GroupBox2.Controls.Add(Me.Ftextmater)
        Me.GroupBox2.Controls.Add(Me.Ftextcolora)
        Me.GroupBox2.Controls.Add(Me.Ftextprota)
        Me.GroupBox2.Controls.Add(Me.TxtBuscar)
        Me.GroupBox2.Location = New System.Drawing.Point(105, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1045, 97)
        Me.GroupBox2.TabIndex = 112
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        Me.GroupBox2.Visible = False
        '
        'Ftextdiame
        '
        Me.Ftextdiame.BackColor = System.Drawing.Color.White
        Me.Ftextdiame.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextdiame.ForeColor = System.Drawing.Color.Black
        Me.Ftextdiame.Location = New System.Drawing.Point(981, 30)
        Me.Ftextdiame.MaxLength = 6
        Me.Ftextdiame.Name = "Ftextdiame"
        Me.Ftextdiame.ReadOnly = True
        Me.Ftextdiame.Size = New System.Drawing.Size(50, 25)
        Me.Ftextdiame.TabIndex = 334
        Me.Ftextdiame.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextdiame.Visible = False
        '
        'Ftextaltus
        '
        Me.Ftextaltus.BackColor = System.Drawing.Color.White
        Me.Ftextaltus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextaltus.ForeColor = System.Drawing.Color.Black
        Me.Ftextaltus.Location = New System.Drawing.Point(926, 30)
        Me.Ftextaltus.MaxLength = 6
        Me.Ftextaltus.Name = "Ftextaltus"
        Me.Ftextaltus.ReadOnly = True
        Me.Ftextaltus.Size = New System.Drawing.Size(50, 25)
        Me.Ftextaltus.TabIndex = 333
        Me.Ftextaltus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextaltus.Visible = False
        '
        'Ftextaltu
        '
        Me.Ftextaltu.BackColor = System.Drawing.Color.White
        Me.Ftextaltu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextaltu.ForeColor = System.Drawing.Color.Black
        Me.Ftextaltu.Location = New System.Drawing.Point(868, 30)
        Me.Ftextaltu.MaxLength = 6
        Me.Ftextaltu.Name = "Ftextaltu"
        Me.Ftextaltu.ReadOnly = True
        Me.Ftextaltu.Size = New System.Drawing.Size(50, 25)
        Me.Ftextaltu.TabIndex = 332
        Me.Ftextaltu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextaltu.Visible = False
        '
        'Ftextcondi
        '
        Me.Ftextcondi.BackColor = System.Drawing.Color.White
        Me.Ftextcondi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcondi.ForeColor = System.Drawing.Color.Black
        Me.Ftextcondi.Location = New System.Drawing.Point(703, 30)
        Me.Ftextcondi.MaxLength = 6
        Me.Ftextcondi.Name = "Ftextcondi"
        Me.Ftextcondi.ReadOnly = True
        Me.Ftextcondi.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcondi.TabIndex = 329
        Me.Ftextcondi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcondi.Visible = False
        '
        'Ftextmarca
        '
        Me.Ftextmarca.BackColor = System.Drawing.Color.White
        Me.Ftextmarca.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextmarca.ForeColor = System.Drawing.Color.Black
        Me.Ftextmarca.Location = New System.Drawing.Point(759, 30)
        Me.Ftextmarca.MaxLength = 6
        Me.Ftextmarca.Name = "Ftextmarca"
        Me.Ftextmarca.ReadOnly = True
        Me.Ftextmarca.Size = New System.Drawing.Size(50, 25)
        Me.Ftextmarca.TabIndex = 330
        Me.Ftextmarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextmarca.Visible = False
        '
        'Ftextnombre
        '
        Me.Ftextnombre.BackColor = System.Drawing.Color.White
        Me.Ftextnombre.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextnombre.ForeColor = System.Drawing.Color.Black
        Me.Ftextnombre.Location = New System.Drawing.Point(815, 30)
        Me.Ftextnombre.MaxLength = 6
        Me.Ftextnombre.Name = "Ftextnombre"
        Me.Ftextnombre.ReadOnly = True
        Me.Ftextnombre.Size = New System.Drawing.Size(50, 25)
        Me.Ftextnombre.TabIndex = 331
        Me.Ftextnombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextnombre.Visible = False
        '
        'Ftexttipo
        '
        Me.Ftexttipo.BackColor = System.Drawing.Color.White
        Me.Ftexttipo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftexttipo.ForeColor = System.Drawing.Color.Black
        Me.Ftexttipo.Location = New System.Drawing.Point(591, 30)
        Me.Ftexttipo.MaxLength = 6
        Me.Ftexttipo.Name = "Ftexttipo"
        Me.Ftexttipo.ReadOnly = True
        Me.Ftexttipo.Size = New System.Drawing.Size(50, 25)
        Me.Ftexttipo.TabIndex = 328
        Me.Ftexttipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftexttipo.Visible = False
        '
        'Ftextcolorc
        '
        Me.Ftextcolorc.BackColor = System.Drawing.Color.White
        Me.Ftextcolorc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcolorc.Location = New System.Drawing.Point(647, 30)
        Me.Ftextcolorc.MaxLength = 6
        Me.Ftextcolorc.Name = "Ftextcolorc"
        Me.Ftextcolorc.ReadOnly = True
        Me.Ftextcolorc.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcolorc.TabIndex = 327
        Me.Ftextcolorc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcolorc.Visible = False
        '
        'Ftextclase
        '
        Me.Ftextclase.BackColor = System.Drawing.Color.White
        Me.Ftextclase.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextclase.ForeColor = System.Drawing.Color.Black
        Me.Ftextclase.Location = New System.Drawing.Point(367, 30)
        Me.Ftextclase.MaxLength = 6
        Me.Ftextclase.Name = "Ftextclase"
        Me.Ftextclase.ReadOnly = True
        Me.Ftextclase.Size = New System.Drawing.Size(50, 25)
        Me.Ftextclase.TabIndex = 323
        Me.Ftextclase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextclase.Visible = False
        '
        'Ftextcolorb
        '
        Me.Ftextcolorb.BackColor = System.Drawing.Color.White
        Me.Ftextcolorb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcolorb.ForeColor = System.Drawing.Color.Black
        Me.Ftextcolorb.Location = New System.Drawing.Point(423, 30)
        Me.Ftextcolorb.MaxLength = 6
        Me.Ftextcolorb.Name = "Ftextcolorb"
        Me.Ftextcolorb.ReadOnly = True
        Me.Ftextcolorb.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcolorb.TabIndex = 324
        Me.Ftextcolorb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcolorb.Visible = False
        '
        'Ftextprotb
        '
        Me.Ftextprotb.BackColor = System.Drawing.Color.White
        Me.Ftextprotb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextprotb.ForeColor = System.Drawing.Color.Black
        Me.Ftextprotb.Location = New System.Drawing.Point(479, 30)
        Me.Ftextprotb.MaxLength = 6
        Me.Ftextprotb.Name = "Ftextprotb"
        Me.Ftextprotb.ReadOnly = True
        Me.Ftextprotb.Size = New System.Drawing.Size(50, 25)
        Me.Ftextprotb.TabIndex = 325
        Me.Ftextprotb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextprotb.Visible = False
        '
        'Ftextprove
        '
        Me.Ftextprove.BackColor = System.Drawing.Color.White
        Me.Ftextprove.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextprove.ForeColor = System.Drawing.Color.Black
        Me.Ftextprove.Location = New System.Drawing.Point(535, 30)
        Me.Ftextprove.MaxLength = 6
        Me.Ftextprove.Name = "Ftextprove"
        Me.Ftextprove.ReadOnly = True
        Me.Ftextprove.Size = New System.Drawing.Size(50, 25)
        Me.Ftextprove.TabIndex = 326
        Me.Ftextprove.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextprove.Visible = False
        '
        'Ftextindice
        '
        Me.Ftextindice.BackColor = System.Drawing.Color.White
        Me.Ftextindice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextindice.ForeColor = System.Drawing.Color.Black
        Me.Ftextindice.Location = New System.Drawing.Point(254, 30)
        Me.Ftextindice.MaxLength = 6
        Me.Ftextindice.Name = "Ftextindice"
        Me.Ftextindice.ReadOnly = True
        Me.Ftextindice.Size = New System.Drawing.Size(50, 25)
        Me.Ftextindice.TabIndex = 322
        Me.Ftextindice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextindice.Visible = False
        '
        'Ftextsubdise
        '
        Me.Ftextsubdise.BackColor = System.Drawing.Color.White
        Me.Ftextsubdise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextsubdise.Location = New System.Drawing.Point(310, 30)
        Me.Ftextsubdise.MaxLength = 6
        Me.Ftextsubdise.Name = "Ftextsubdise"
        Me.Ftextsubdise.ReadOnly = True
        Me.Ftextsubdise.Size = New System.Drawing.Size(50, 25)
        Me.Ftextsubdise.TabIndex = 321
        Me.Ftextsubdise.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextsubdise.Visible = False
        '
        'Ftextdise
        '
        Me.Ftextdise.BackColor = System.Drawing.Color.White
        Me.Ftextdise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextdise.ForeColor = System.Drawing.Color.Black
        Me.Ftextdise.Location = New System.Drawing.Point(30, 30)
        Me.Ftextdise.MaxLength = 6
        Me.Ftextdise.Name = "Ftextdise"
        Me.Ftextdise.ReadOnly = True
        Me.Ftextdise.Size = New System.Drawing.Size(50, 25)
        Me.Ftextdise.TabIndex = 317
        Me.Ftextdise.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextdise.Visible = False
        '
        'Ftextmater
        '
        Me.Ftextmater.BackColor = System.Drawing.Color.White
        Me.Ftextmater.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextmater.ForeColor = System.Drawing.Color.Black
        Me.Ftextmater.Location = New System.Drawing.Point(86, 30)
        Me.Ftextmater.MaxLength = 6
        Me.Ftextmater.Name = "Ftextmater"
        Me.Ftextmater.ReadOnly = True
        Me.Ftextmater.Size = New System.Drawing.Size(50, 25)
        Me.Ftextmater.TabIndex = 318
        Me.Ftextmater.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextmater.Visible = False
        '
        'Ftextcolora
        '
        Me.Ftextcolora.BackColor = System.Drawing.Color.White
        Me.Ftextcolora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcolora.ForeColor = System.Drawing.Color.Black
        Me.Ftextcolora.Location = New System.Drawing.Point(142, 30)
        Me.Ftextcolora.MaxLength = 6
        Me.Ftextcolora.Name = "Ftextcolora"
        Me.Ftextcolora.ReadOnly = True
        Me.Ftextcolora.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcolora.TabIndex = 319
        Me.Ftextcolora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcolora.Visible = False
        '
        'Ftextprota
        '
        Me.Ftextprota.BackColor = System.Drawing.Color.White
        Me.Ftextprota.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextprota.ForeColor = System.Drawing.Color.Black
        Me.Ftextprota.Location = New System.Drawing.Point(198, 30)
        Me.Ftextprota.MaxLength = 6
        Me.Ftextprota.Name = "Ftextprota"
        Me.Ftextprota.ReadOnly = True
        Me.Ftextprota.Size = New System.Drawing.Size(50, 25)
        Me.Ftextprota.TabIndex = 320
        Me.Ftextprota.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextprota.Visible = False
        '
        'TxtBuscar
        '
        Me.TxtBuscar.BackColor = System.Drawing.Color.White
        Me.TxtBuscar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBuscar.ForeColor = System.Drawing.Color.Black
        Me.TxtBuscar.Location = New System.Drawing.Point(11, 61)
        Me.TxtBuscar.MaxLength = 6
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.ReadOnly = True
        Me.TxtBuscar.Size = New System.Drawing.Size(1008, 25)
        Me.TxtBuscar.TabIndex = 316
        Me.TxtBuscar.Visible = False
        '
        'LblLentes
        '
        Me.LblLentes.AutoSize = True
        Me.LblLentes.BackColor = System.Drawing.Color.Transparent
        Me.LblLentes.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLentes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblLentes.Location = New System.Drawing.Point(748, 661)
        Me.LblLentes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLentes.Name = "LblLentes"
        Me.LblLentes.Size = New System.Drawing.Size(0, 20)
        Me.LblLentes.TabIndex = 297
        Me.LblLentes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmProdLenMody
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1183, 729)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.LblLentes)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.tablero)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdLenMody"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tablero.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DtgvTipos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.grpIndice.ResumeLayout(False)
        Me.grpIndice.PerformLayout()
        Me.grpCanti.ResumeLayout(False)
        Me.grpCanti.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grpPrisma.ResumeLayout(False)
        Me.grpPrisma.PerformLayout()
        Me.grpCostos.ResumeLayout(False)
        Me.grpCostos.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEsfera.ResumeLayout(False)
        Me.grpEsfera.PerformLayout()
        Me.grpAdd.ResumeLayout(False)
        Me.grpAdd.PerformLayout()
        Me.grpEsfCyl.ResumeLayout(False)
        Me.grpEsfCyl.PerformLayout()
        Me.grpTalla.ResumeLayout(False)
        Me.grpTalla.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
