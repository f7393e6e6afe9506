Partial Class FrmOrdenPresu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenPresu))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.TxtSalir = New System.Windows.Forms.TextBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.TxtUsrp = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpOjoDer = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RxfodAvc = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.RxfodAv = New System.Windows.Forms.TextBox()
        Me.RxfoiAvc = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.RxfoiAv = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.RxfoiEjep = New System.Windows.Forms.TextBox()
        Me.RxfoiBasep = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.RxfodEjep = New System.Windows.Forms.TextBox()
        Me.RxfodBasep = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.RxfoiValp = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TxtAdiizq = New System.Windows.Forms.TextBox()
        Me.TxtProt2izq = New System.Windows.Forms.TextBox()
        Me.TxtProt1izq = New System.Windows.Forms.TextBox()
        Me.TxtAdider = New System.Windows.Forms.TextBox()
        Me.RxfodValp = New System.Windows.Forms.TextBox()
        Me.TxtProt2der = New System.Windows.Forms.TextBox()
        Me.TxtProt1der = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.grpVisLejosDer = New System.Windows.Forms.GroupBox()
        Me.TxtLenIzqN = New System.Windows.Forms.TextBox()
        Me.TxtLenderN = New System.Windows.Forms.TextBox()
        Me.TxtLenIzq = New System.Windows.Forms.TextBox()
        Me.TxtLender = New System.Windows.Forms.TextBox()
        Me.BtnNolenizq = New System.Windows.Forms.Button()
        Me.BtnLenteDer = New System.Windows.Forms.Button()
        Me.BtnSelIzq = New System.Windows.Forms.Button()
        Me.BtnLenteIzq = New System.Windows.Forms.Button()
        Me.BtnSelDer = New System.Windows.Forms.Button()
        Me.BtnNolender = New System.Windows.Forms.Button()
        Me.RxfAdd = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RxfodEsf = New System.Windows.Forms.TextBox()
        Me.RxfodCyl = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RxfodEje = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.RxfAdd1 = New System.Windows.Forms.TextBox()
        Me.RxfoiEsf = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RxfoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfoiEje = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.BtnRecIz = New System.Windows.Forms.Button()
        Me.BtnRecDer = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DtgvTipos = New System.Windows.Forms.DataGridView()
        Me.TbdsVentaLenteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SyvonoDataSet = New Zenveza.Look.SyvonoDataSet()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnDiame = New System.Windows.Forms.Button()
        Me.CmbDiame = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TxtoiAlt = New System.Windows.Forms.TextBox()
        Me.TxtObserva = New System.Windows.Forms.TextBox()
        Me.TxtodAlt = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CmbAltu = New System.Windows.Forms.ComboBox()
        Me.CmbAltus = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BtnAltura = New System.Windows.Forms.Button()
        Me.CmbAdicion2 = New System.Windows.Forms.CheckedListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnNombre = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbNombre = New System.Windows.Forms.ComboBox()
        Me.BtnMarca = New System.Windows.Forms.Button()
        Me.BtnAdicion = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbMarca = New System.Windows.Forms.ComboBox()
        Me.BtnIndice = New System.Windows.Forms.Button()
        Me.CmbAdicion = New System.Windows.Forms.ComboBox()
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
        Me.OptVlejos = New System.Windows.Forms.RadioButton()
        Me.OptCerca = New System.Windows.Forms.RadioButton()
        Me.OptMulti = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TxtCodeId = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.TxtPvpM = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtPvpN = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtIad11 = New System.Windows.Forms.TextBox()
        Me.TxtIad1 = New System.Windows.Forms.TextBox()
        Me.TxtIdi1 = New System.Windows.Forms.TextBox()
        Me.TxtIdd1 = New System.Windows.Forms.TextBox()
        Me.TxtCad11 = New System.Windows.Forms.TextBox()
        Me.TxtInvi1 = New System.Windows.Forms.TextBox()
        Me.TxtInvd1 = New System.Windows.Forms.TextBox()
        Me.TxtCad1 = New System.Windows.Forms.TextBox()
        Me.TxtCodi1 = New System.Windows.Forms.TextBox()
        Me.TxtCodd1 = New System.Windows.Forms.TextBox()
        Me.BtnOpc1 = New System.Windows.Forms.Button()
        Me.LblPre1 = New System.Windows.Forms.Label()
        Me.TxtOpcd1 = New System.Windows.Forms.TextBox()
        Me.TxtOpci1 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtIad22 = New System.Windows.Forms.TextBox()
        Me.TxtIad2 = New System.Windows.Forms.TextBox()
        Me.TxtIdi2 = New System.Windows.Forms.TextBox()
        Me.TxtIdd2 = New System.Windows.Forms.TextBox()
        Me.TxtCad22 = New System.Windows.Forms.TextBox()
        Me.TxtInvi2 = New System.Windows.Forms.TextBox()
        Me.TxtInvd2 = New System.Windows.Forms.TextBox()
        Me.TxtCad2 = New System.Windows.Forms.TextBox()
        Me.TxtCodi2 = New System.Windows.Forms.TextBox()
        Me.TxtCodd2 = New System.Windows.Forms.TextBox()
        Me.BtnOpc2 = New System.Windows.Forms.Button()
        Me.LblPre2 = New System.Windows.Forms.Label()
        Me.TxtOpcd2 = New System.Windows.Forms.TextBox()
        Me.TxtOpci2 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxtIad33 = New System.Windows.Forms.TextBox()
        Me.TxtIad3 = New System.Windows.Forms.TextBox()
        Me.TxtIdi3 = New System.Windows.Forms.TextBox()
        Me.TxtIdd3 = New System.Windows.Forms.TextBox()
        Me.TxtCad33 = New System.Windows.Forms.TextBox()
        Me.TxtInvi3 = New System.Windows.Forms.TextBox()
        Me.TxtInvd3 = New System.Windows.Forms.TextBox()
        Me.TxtCad3 = New System.Windows.Forms.TextBox()
        Me.TxtCodi3 = New System.Windows.Forms.TextBox()
        Me.TxtCodd3 = New System.Windows.Forms.TextBox()
        Me.BtnOpc3 = New System.Windows.Forms.Button()
        Me.LblPre3 = New System.Windows.Forms.Label()
        Me.TxtOpcd3 = New System.Windows.Forms.TextBox()
        Me.TxtOpci3 = New System.Windows.Forms.TextBox()
        Me.TbdsVentaLenteTableAdapter = New Zenveza.Look.SyvonoDataSetTableAdapters.tbdsVentaLenteTableAdapter()
        Me.TxtDescrip = New System.Windows.Forms.TextBox()
        Me.TxtPass = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.OptLconta = New System.Windows.Forms.CheckBox()
        Me.LennombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenmaterDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenindiceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LencolorADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LencolorBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenprotADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenprotBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenprecioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenaltuDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenmarkADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LendiseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LensubdiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LentipoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenclaseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LendiameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LencolorCDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LencodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenprovDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LencondiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lenid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenindiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenvendeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LenaltudDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpOjoDer.SuspendLayout()
        Me.grpVisLejosDer.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DtgvTipos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbdsVentaLenteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyvonoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ftextdiame
        '
        Me.Ftextdiame.BackColor = System.Drawing.Color.White
        Me.Ftextdiame.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextdiame.ForeColor = System.Drawing.Color.Black
        Me.Ftextdiame.Location = New System.Drawing.Point(1139, 19)
        Me.Ftextdiame.MaxLength = 6
        Me.Ftextdiame.Name = "Ftextdiame"
        Me.Ftextdiame.ReadOnly = True
        Me.Ftextdiame.Size = New System.Drawing.Size(50, 25)
        Me.Ftextdiame.TabIndex = 315
        Me.Ftextdiame.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextdiame.Visible = False
        '
        'Ftextaltus
        '
        Me.Ftextaltus.BackColor = System.Drawing.Color.White
        Me.Ftextaltus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextaltus.ForeColor = System.Drawing.Color.Black
        Me.Ftextaltus.Location = New System.Drawing.Point(1084, 19)
        Me.Ftextaltus.MaxLength = 6
        Me.Ftextaltus.Name = "Ftextaltus"
        Me.Ftextaltus.ReadOnly = True
        Me.Ftextaltus.Size = New System.Drawing.Size(50, 25)
        Me.Ftextaltus.TabIndex = 314
        Me.Ftextaltus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextaltus.Visible = False
        '
        'Ftextaltu
        '
        Me.Ftextaltu.BackColor = System.Drawing.Color.White
        Me.Ftextaltu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextaltu.ForeColor = System.Drawing.Color.Black
        Me.Ftextaltu.Location = New System.Drawing.Point(1026, 19)
        Me.Ftextaltu.MaxLength = 6
        Me.Ftextaltu.Name = "Ftextaltu"
        Me.Ftextaltu.ReadOnly = True
        Me.Ftextaltu.Size = New System.Drawing.Size(50, 25)
        Me.Ftextaltu.TabIndex = 313
        Me.Ftextaltu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextaltu.Visible = False
        '
        'Ftextcondi
        '
        Me.Ftextcondi.BackColor = System.Drawing.Color.White
        Me.Ftextcondi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcondi.ForeColor = System.Drawing.Color.Black
        Me.Ftextcondi.Location = New System.Drawing.Point(861, 19)
        Me.Ftextcondi.MaxLength = 6
        Me.Ftextcondi.Name = "Ftextcondi"
        Me.Ftextcondi.ReadOnly = True
        Me.Ftextcondi.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcondi.TabIndex = 310
        Me.Ftextcondi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcondi.Visible = False
        '
        'Ftextmarca
        '
        Me.Ftextmarca.BackColor = System.Drawing.Color.White
        Me.Ftextmarca.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextmarca.ForeColor = System.Drawing.Color.Black
        Me.Ftextmarca.Location = New System.Drawing.Point(917, 19)
        Me.Ftextmarca.MaxLength = 6
        Me.Ftextmarca.Name = "Ftextmarca"
        Me.Ftextmarca.ReadOnly = True
        Me.Ftextmarca.Size = New System.Drawing.Size(50, 25)
        Me.Ftextmarca.TabIndex = 311
        Me.Ftextmarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextmarca.Visible = False
        '
        'Ftextnombre
        '
        Me.Ftextnombre.BackColor = System.Drawing.Color.White
        Me.Ftextnombre.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextnombre.ForeColor = System.Drawing.Color.Black
        Me.Ftextnombre.Location = New System.Drawing.Point(973, 19)
        Me.Ftextnombre.MaxLength = 6
        Me.Ftextnombre.Name = "Ftextnombre"
        Me.Ftextnombre.ReadOnly = True
        Me.Ftextnombre.Size = New System.Drawing.Size(50, 25)
        Me.Ftextnombre.TabIndex = 312
        Me.Ftextnombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextnombre.Visible = False
        '
        'Ftexttipo
        '
        Me.Ftexttipo.BackColor = System.Drawing.Color.White
        Me.Ftexttipo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftexttipo.ForeColor = System.Drawing.Color.Black
        Me.Ftexttipo.Location = New System.Drawing.Point(749, 19)
        Me.Ftexttipo.MaxLength = 6
        Me.Ftexttipo.Name = "Ftexttipo"
        Me.Ftexttipo.ReadOnly = True
        Me.Ftexttipo.Size = New System.Drawing.Size(50, 25)
        Me.Ftexttipo.TabIndex = 309
        Me.Ftexttipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftexttipo.Visible = False
        '
        'Ftextcolorc
        '
        Me.Ftextcolorc.BackColor = System.Drawing.Color.White
        Me.Ftextcolorc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcolorc.Location = New System.Drawing.Point(805, 19)
        Me.Ftextcolorc.MaxLength = 6
        Me.Ftextcolorc.Name = "Ftextcolorc"
        Me.Ftextcolorc.ReadOnly = True
        Me.Ftextcolorc.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcolorc.TabIndex = 308
        Me.Ftextcolorc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcolorc.Visible = False
        '
        'Ftextclase
        '
        Me.Ftextclase.BackColor = System.Drawing.Color.White
        Me.Ftextclase.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextclase.ForeColor = System.Drawing.Color.Black
        Me.Ftextclase.Location = New System.Drawing.Point(525, 19)
        Me.Ftextclase.MaxLength = 6
        Me.Ftextclase.Name = "Ftextclase"
        Me.Ftextclase.ReadOnly = True
        Me.Ftextclase.Size = New System.Drawing.Size(50, 25)
        Me.Ftextclase.TabIndex = 304
        Me.Ftextclase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextclase.Visible = False
        '
        'Ftextcolorb
        '
        Me.Ftextcolorb.BackColor = System.Drawing.Color.White
        Me.Ftextcolorb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcolorb.ForeColor = System.Drawing.Color.Black
        Me.Ftextcolorb.Location = New System.Drawing.Point(581, 19)
        Me.Ftextcolorb.MaxLength = 6
        Me.Ftextcolorb.Name = "Ftextcolorb"
        Me.Ftextcolorb.ReadOnly = True
        Me.Ftextcolorb.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcolorb.TabIndex = 305
        Me.Ftextcolorb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcolorb.Visible = False
        '
        'Ftextprotb
        '
        Me.Ftextprotb.BackColor = System.Drawing.Color.White
        Me.Ftextprotb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextprotb.ForeColor = System.Drawing.Color.Black
        Me.Ftextprotb.Location = New System.Drawing.Point(637, 19)
        Me.Ftextprotb.MaxLength = 6
        Me.Ftextprotb.Name = "Ftextprotb"
        Me.Ftextprotb.ReadOnly = True
        Me.Ftextprotb.Size = New System.Drawing.Size(50, 25)
        Me.Ftextprotb.TabIndex = 306
        Me.Ftextprotb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextprotb.Visible = False
        '
        'Ftextprove
        '
        Me.Ftextprove.BackColor = System.Drawing.Color.White
        Me.Ftextprove.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextprove.ForeColor = System.Drawing.Color.Black
        Me.Ftextprove.Location = New System.Drawing.Point(693, 19)
        Me.Ftextprove.MaxLength = 6
        Me.Ftextprove.Name = "Ftextprove"
        Me.Ftextprove.ReadOnly = True
        Me.Ftextprove.Size = New System.Drawing.Size(50, 25)
        Me.Ftextprove.TabIndex = 307
        Me.Ftextprove.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextprove.Visible = False
        '
        'Ftextindice
        '
        Me.Ftextindice.BackColor = System.Drawing.Color.White
        Me.Ftextindice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextindice.ForeColor = System.Drawing.Color.Black
        Me.Ftextindice.Location = New System.Drawing.Point(412, 19)
        Me.Ftextindice.MaxLength = 6
        Me.Ftextindice.Name = "Ftextindice"
        Me.Ftextindice.ReadOnly = True
        Me.Ftextindice.Size = New System.Drawing.Size(50, 25)
        Me.Ftextindice.TabIndex = 303
        Me.Ftextindice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextindice.Visible = False
        '
        'Ftextsubdise
        '
        Me.Ftextsubdise.BackColor = System.Drawing.Color.White
        Me.Ftextsubdise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextsubdise.Location = New System.Drawing.Point(468, 19)
        Me.Ftextsubdise.MaxLength = 6
        Me.Ftextsubdise.Name = "Ftextsubdise"
        Me.Ftextsubdise.ReadOnly = True
        Me.Ftextsubdise.Size = New System.Drawing.Size(50, 25)
        Me.Ftextsubdise.TabIndex = 302
        Me.Ftextsubdise.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextsubdise.Visible = False
        '
        'Ftextdise
        '
        Me.Ftextdise.BackColor = System.Drawing.Color.White
        Me.Ftextdise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextdise.ForeColor = System.Drawing.Color.Black
        Me.Ftextdise.Location = New System.Drawing.Point(188, 19)
        Me.Ftextdise.MaxLength = 6
        Me.Ftextdise.Name = "Ftextdise"
        Me.Ftextdise.ReadOnly = True
        Me.Ftextdise.Size = New System.Drawing.Size(50, 25)
        Me.Ftextdise.TabIndex = 298
        Me.Ftextdise.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextdise.Visible = False
        '
        'Ftextmater
        '
        Me.Ftextmater.BackColor = System.Drawing.Color.White
        Me.Ftextmater.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextmater.ForeColor = System.Drawing.Color.Black
        Me.Ftextmater.Location = New System.Drawing.Point(244, 19)
        Me.Ftextmater.MaxLength = 6
        Me.Ftextmater.Name = "Ftextmater"
        Me.Ftextmater.ReadOnly = True
        Me.Ftextmater.Size = New System.Drawing.Size(50, 25)
        Me.Ftextmater.TabIndex = 299
        Me.Ftextmater.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextmater.Visible = False
        '
        'Ftextcolora
        '
        Me.Ftextcolora.BackColor = System.Drawing.Color.White
        Me.Ftextcolora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextcolora.ForeColor = System.Drawing.Color.Black
        Me.Ftextcolora.Location = New System.Drawing.Point(300, 19)
        Me.Ftextcolora.MaxLength = 6
        Me.Ftextcolora.Name = "Ftextcolora"
        Me.Ftextcolora.ReadOnly = True
        Me.Ftextcolora.Size = New System.Drawing.Size(50, 25)
        Me.Ftextcolora.TabIndex = 300
        Me.Ftextcolora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextcolora.Visible = False
        '
        'Ftextprota
        '
        Me.Ftextprota.BackColor = System.Drawing.Color.White
        Me.Ftextprota.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ftextprota.ForeColor = System.Drawing.Color.Black
        Me.Ftextprota.Location = New System.Drawing.Point(356, 19)
        Me.Ftextprota.MaxLength = 6
        Me.Ftextprota.Name = "Ftextprota"
        Me.Ftextprota.ReadOnly = True
        Me.Ftextprota.Size = New System.Drawing.Size(50, 25)
        Me.Ftextprota.TabIndex = 301
        Me.Ftextprota.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ftextprota.Visible = False
        '
        'TxtBuscar
        '
        Me.TxtBuscar.BackColor = System.Drawing.Color.White
        Me.TxtBuscar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBuscar.ForeColor = System.Drawing.Color.Black
        Me.TxtBuscar.Location = New System.Drawing.Point(169, 50)
        Me.TxtBuscar.MaxLength = 6
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.ReadOnly = True
        Me.TxtBuscar.Size = New System.Drawing.Size(1328, 25)
        Me.TxtBuscar.TabIndex = 297
        Me.TxtBuscar.Visible = False
        '
        'LblLentes
        '
        Me.LblLentes.AutoSize = True
        Me.LblLentes.BackColor = System.Drawing.Color.Transparent
        Me.LblLentes.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLentes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblLentes.Location = New System.Drawing.Point(1045, 878)
        Me.LblLentes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLentes.Name = "LblLentes"
        Me.LblLentes.Size = New System.Drawing.Size(0, 20)
        Me.LblLentes.TabIndex = 296
        Me.LblLentes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSalir
        '
        Me.TxtSalir.Location = New System.Drawing.Point(217, 37)
        Me.TxtSalir.Name = "TxtSalir"
        Me.TxtSalir.Size = New System.Drawing.Size(50, 22)
        Me.TxtSalir.TabIndex = 294
        Me.TxtSalir.Visible = False
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1378, 920)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(136, 35)
        Me.BtnSalir.TabIndex = 293
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'TxtUsrp
        '
        Me.TxtUsrp.Location = New System.Drawing.Point(23, 37)
        Me.TxtUsrp.Name = "TxtUsrp"
        Me.TxtUsrp.Size = New System.Drawing.Size(184, 22)
        Me.TxtUsrp.TabIndex = 292
        Me.TxtUsrp.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(14, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(655, 49)
        Me.Label1.TabIndex = 287
        Me.Label1.Text = "PRESUPUESTO PRODUCTOS"
        '
        'grpOjoDer
        '
        Me.grpOjoDer.BackColor = System.Drawing.Color.Transparent
        Me.grpOjoDer.Controls.Add(Me.Label15)
        Me.grpOjoDer.Controls.Add(Me.RxfodAvc)
        Me.grpOjoDer.Controls.Add(Me.Label20)
        Me.grpOjoDer.Controls.Add(Me.RxfodAv)
        Me.grpOjoDer.Controls.Add(Me.RxfoiAvc)
        Me.grpOjoDer.Controls.Add(Me.Label21)
        Me.grpOjoDer.Controls.Add(Me.Label94)
        Me.grpOjoDer.Controls.Add(Me.RxfoiAv)
        Me.grpOjoDer.Controls.Add(Me.Label51)
        Me.grpOjoDer.Controls.Add(Me.Label52)
        Me.grpOjoDer.Controls.Add(Me.RxfoiEjep)
        Me.grpOjoDer.Controls.Add(Me.RxfoiBasep)
        Me.grpOjoDer.Controls.Add(Me.Label46)
        Me.grpOjoDer.Controls.Add(Me.Label47)
        Me.grpOjoDer.Controls.Add(Me.RxfodEjep)
        Me.grpOjoDer.Controls.Add(Me.RxfodBasep)
        Me.grpOjoDer.Controls.Add(Me.Label50)
        Me.grpOjoDer.Controls.Add(Me.RxfoiValp)
        Me.grpOjoDer.Controls.Add(Me.Label49)
        Me.grpOjoDer.Controls.Add(Me.TxtAdiizq)
        Me.grpOjoDer.Controls.Add(Me.TxtProt2izq)
        Me.grpOjoDer.Controls.Add(Me.TxtProt1izq)
        Me.grpOjoDer.Controls.Add(Me.TxtAdider)
        Me.grpOjoDer.Controls.Add(Me.RxfodValp)
        Me.grpOjoDer.Controls.Add(Me.TxtProt2der)
        Me.grpOjoDer.Controls.Add(Me.TxtProt1der)
        Me.grpOjoDer.Controls.Add(Me.Label42)
        Me.grpOjoDer.Controls.Add(Me.Label11)
        Me.grpOjoDer.Controls.Add(Me.Label9)
        Me.grpOjoDer.Controls.Add(Me.grpVisLejosDer)
        Me.grpOjoDer.Controls.Add(Me.RxfAdd)
        Me.grpOjoDer.Controls.Add(Me.Label89)
        Me.grpOjoDer.Controls.Add(Me.Label16)
        Me.grpOjoDer.Controls.Add(Me.Label63)
        Me.grpOjoDer.Controls.Add(Me.Label17)
        Me.grpOjoDer.Controls.Add(Me.RxfodEsf)
        Me.grpOjoDer.Controls.Add(Me.RxfodCyl)
        Me.grpOjoDer.Controls.Add(Me.Label19)
        Me.grpOjoDer.Controls.Add(Me.RxfodEje)
        Me.grpOjoDer.Controls.Add(Me.Label62)
        Me.grpOjoDer.Controls.Add(Me.RxfAdd1)
        Me.grpOjoDer.Controls.Add(Me.RxfoiEsf)
        Me.grpOjoDer.Controls.Add(Me.Label8)
        Me.grpOjoDer.Controls.Add(Me.RxfoiCyl)
        Me.grpOjoDer.Controls.Add(Me.RxfoiEje)
        Me.grpOjoDer.Controls.Add(Me.Label96)
        Me.grpOjoDer.Controls.Add(Me.Label93)
        Me.grpOjoDer.Controls.Add(Me.Label92)
        Me.grpOjoDer.Enabled = False
        Me.grpOjoDer.Location = New System.Drawing.Point(23, 165)
        Me.grpOjoDer.Name = "grpOjoDer"
        Me.grpOjoDer.Size = New System.Drawing.Size(748, 310)
        Me.grpOjoDer.TabIndex = 290
        Me.grpOjoDer.TabStop = False
        Me.grpOjoDer.Text = "MEDIDAS"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Green
        Me.Label15.Location = New System.Drawing.Point(255, 40)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 17)
        Me.Label15.TabIndex = 251
        Me.Label15.Text = "AV / VC"
        '
        'RxfodAvc
        '
        Me.RxfodAvc.BackColor = System.Drawing.Color.White
        Me.RxfodAvc.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAvc.ForeColor = System.Drawing.Color.Black
        Me.RxfodAvc.Location = New System.Drawing.Point(258, 60)
        Me.RxfodAvc.MaxLength = 6
        Me.RxfodAvc.Name = "RxfodAvc"
        Me.RxfodAvc.ReadOnly = True
        Me.RxfodAvc.Size = New System.Drawing.Size(50, 22)
        Me.RxfodAvc.TabIndex = 250
        Me.RxfodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(198, 40)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 17)
        Me.Label20.TabIndex = 249
        Me.Label20.Text = "AV / VL"
        '
        'RxfodAv
        '
        Me.RxfodAv.BackColor = System.Drawing.Color.White
        Me.RxfodAv.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAv.ForeColor = System.Drawing.Color.Black
        Me.RxfodAv.Location = New System.Drawing.Point(200, 60)
        Me.RxfodAv.MaxLength = 6
        Me.RxfodAv.Name = "RxfodAv"
        Me.RxfodAv.ReadOnly = True
        Me.RxfodAv.Size = New System.Drawing.Size(50, 22)
        Me.RxfodAv.TabIndex = 248
        Me.RxfodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiAvc
        '
        Me.RxfoiAvc.BackColor = System.Drawing.Color.White
        Me.RxfoiAvc.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAvc.ForeColor = System.Drawing.Color.Black
        Me.RxfoiAvc.Location = New System.Drawing.Point(631, 60)
        Me.RxfoiAvc.MaxLength = 6
        Me.RxfoiAvc.Name = "RxfoiAvc"
        Me.RxfoiAvc.ReadOnly = True
        Me.RxfoiAvc.Size = New System.Drawing.Size(50, 22)
        Me.RxfoiAvc.TabIndex = 255
        Me.RxfoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Green
        Me.Label21.Location = New System.Drawing.Point(628, 40)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 17)
        Me.Label21.TabIndex = 254
        Me.Label21.Text = "AV / VC"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Green
        Me.Label94.Location = New System.Drawing.Point(571, 40)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(54, 17)
        Me.Label94.TabIndex = 253
        Me.Label94.Text = "AV / VL"
        '
        'RxfoiAv
        '
        Me.RxfoiAv.BackColor = System.Drawing.Color.White
        Me.RxfoiAv.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAv.ForeColor = System.Drawing.Color.Black
        Me.RxfoiAv.Location = New System.Drawing.Point(573, 60)
        Me.RxfoiAv.MaxLength = 6
        Me.RxfoiAv.Name = "RxfoiAv"
        Me.RxfoiAv.ReadOnly = True
        Me.RxfoiAv.Size = New System.Drawing.Size(50, 22)
        Me.RxfoiAv.TabIndex = 252
        Me.RxfoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Green
        Me.Label51.Location = New System.Drawing.Point(460, 89)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(38, 17)
        Me.Label51.TabIndex = 247
        Me.Label51.Text = "Eje º"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Green
        Me.Label52.Location = New System.Drawing.Point(514, 89)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(42, 17)
        Me.Label52.TabIndex = 246
        Me.Label52.Text = "Base"
        '
        'RxfoiEjep
        '
        Me.RxfoiEjep.BackColor = System.Drawing.Color.White
        Me.RxfoiEjep.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEjep.ForeColor = System.Drawing.Color.Black
        Me.RxfoiEjep.Location = New System.Drawing.Point(454, 109)
        Me.RxfoiEjep.MaxLength = 6
        Me.RxfoiEjep.Name = "RxfoiEjep"
        Me.RxfoiEjep.Size = New System.Drawing.Size(50, 22)
        Me.RxfoiEjep.TabIndex = 244
        Me.RxfoiEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiBasep
        '
        Me.RxfoiBasep.BackColor = System.Drawing.Color.White
        Me.RxfoiBasep.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiBasep.ForeColor = System.Drawing.Color.Black
        Me.RxfoiBasep.Location = New System.Drawing.Point(510, 109)
        Me.RxfoiBasep.MaxLength = 17
        Me.RxfoiBasep.Name = "RxfoiBasep"
        Me.RxfoiBasep.Size = New System.Drawing.Size(216, 22)
        Me.RxfoiBasep.TabIndex = 245
        Me.RxfoiBasep.Text = "-"
        Me.RxfoiBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Green
        Me.Label46.Location = New System.Drawing.Point(87, 89)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 17)
        Me.Label46.TabIndex = 243
        Me.Label46.Text = "Eje º"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Green
        Me.Label47.Location = New System.Drawing.Point(141, 89)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(42, 17)
        Me.Label47.TabIndex = 242
        Me.Label47.Text = "Base"
        '
        'RxfodEjep
        '
        Me.RxfodEjep.BackColor = System.Drawing.Color.White
        Me.RxfodEjep.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEjep.ForeColor = System.Drawing.Color.Black
        Me.RxfodEjep.Location = New System.Drawing.Point(81, 109)
        Me.RxfodEjep.MaxLength = 6
        Me.RxfodEjep.Name = "RxfodEjep"
        Me.RxfodEjep.Size = New System.Drawing.Size(50, 22)
        Me.RxfodEjep.TabIndex = 240
        Me.RxfodEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodBasep
        '
        Me.RxfodBasep.BackColor = System.Drawing.Color.White
        Me.RxfodBasep.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodBasep.ForeColor = System.Drawing.Color.Black
        Me.RxfodBasep.Location = New System.Drawing.Point(137, 109)
        Me.RxfodBasep.MaxLength = 17
        Me.RxfodBasep.Name = "RxfodBasep"
        Me.RxfodBasep.Size = New System.Drawing.Size(212, 22)
        Me.RxfodBasep.TabIndex = 241
        Me.RxfodBasep.Text = "-"
        Me.RxfodBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(395, 89)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(55, 17)
        Me.Label50.TabIndex = 239
        Me.Label50.Text = "Prisma"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RxfoiValp
        '
        Me.RxfoiValp.BackColor = System.Drawing.Color.White
        Me.RxfoiValp.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiValp.ForeColor = System.Drawing.Color.Black
        Me.RxfoiValp.Location = New System.Drawing.Point(397, 109)
        Me.RxfoiValp.MaxLength = 5
        Me.RxfoiValp.Name = "RxfoiValp"
        Me.RxfoiValp.Size = New System.Drawing.Size(50, 22)
        Me.RxfoiValp.TabIndex = 233
        Me.RxfoiValp.Text = "0"
        Me.RxfoiValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(22, 89)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(55, 17)
        Me.Label49.TabIndex = 232
        Me.Label49.Text = "Prisma"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAdiizq
        '
        Me.TxtAdiizq.BackColor = System.Drawing.Color.White
        Me.TxtAdiizq.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdiizq.ForeColor = System.Drawing.Color.Black
        Me.TxtAdiizq.Location = New System.Drawing.Point(439, 279)
        Me.TxtAdiizq.MaxLength = 2000
        Me.TxtAdiizq.Name = "TxtAdiizq"
        Me.TxtAdiizq.ReadOnly = True
        Me.TxtAdiizq.Size = New System.Drawing.Size(225, 22)
        Me.TxtAdiizq.TabIndex = 225
        '
        'TxtProt2izq
        '
        Me.TxtProt2izq.BackColor = System.Drawing.Color.White
        Me.TxtProt2izq.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProt2izq.ForeColor = System.Drawing.Color.Black
        Me.TxtProt2izq.Location = New System.Drawing.Point(439, 252)
        Me.TxtProt2izq.MaxLength = 6
        Me.TxtProt2izq.Name = "TxtProt2izq"
        Me.TxtProt2izq.ReadOnly = True
        Me.TxtProt2izq.Size = New System.Drawing.Size(225, 22)
        Me.TxtProt2izq.TabIndex = 224
        '
        'TxtProt1izq
        '
        Me.TxtProt1izq.BackColor = System.Drawing.Color.White
        Me.TxtProt1izq.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProt1izq.ForeColor = System.Drawing.Color.Black
        Me.TxtProt1izq.Location = New System.Drawing.Point(439, 224)
        Me.TxtProt1izq.MaxLength = 6
        Me.TxtProt1izq.Name = "TxtProt1izq"
        Me.TxtProt1izq.ReadOnly = True
        Me.TxtProt1izq.Size = New System.Drawing.Size(225, 22)
        Me.TxtProt1izq.TabIndex = 223
        '
        'TxtAdider
        '
        Me.TxtAdider.BackColor = System.Drawing.Color.White
        Me.TxtAdider.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdider.ForeColor = System.Drawing.Color.Black
        Me.TxtAdider.Location = New System.Drawing.Point(116, 279)
        Me.TxtAdider.MaxLength = 2000
        Me.TxtAdider.Name = "TxtAdider"
        Me.TxtAdider.ReadOnly = True
        Me.TxtAdider.Size = New System.Drawing.Size(225, 22)
        Me.TxtAdider.TabIndex = 222
        '
        'RxfodValp
        '
        Me.RxfodValp.BackColor = System.Drawing.Color.White
        Me.RxfodValp.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodValp.ForeColor = System.Drawing.Color.Black
        Me.RxfodValp.Location = New System.Drawing.Point(24, 109)
        Me.RxfodValp.MaxLength = 5
        Me.RxfodValp.Name = "RxfodValp"
        Me.RxfodValp.Size = New System.Drawing.Size(50, 22)
        Me.RxfodValp.TabIndex = 226
        Me.RxfodValp.Text = "0"
        Me.RxfodValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtProt2der
        '
        Me.TxtProt2der.BackColor = System.Drawing.Color.White
        Me.TxtProt2der.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProt2der.ForeColor = System.Drawing.Color.Black
        Me.TxtProt2der.Location = New System.Drawing.Point(116, 252)
        Me.TxtProt2der.MaxLength = 6
        Me.TxtProt2der.Name = "TxtProt2der"
        Me.TxtProt2der.ReadOnly = True
        Me.TxtProt2der.Size = New System.Drawing.Size(225, 22)
        Me.TxtProt2der.TabIndex = 221
        '
        'TxtProt1der
        '
        Me.TxtProt1der.BackColor = System.Drawing.Color.White
        Me.TxtProt1der.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProt1der.ForeColor = System.Drawing.Color.Black
        Me.TxtProt1der.Location = New System.Drawing.Point(116, 224)
        Me.TxtProt1der.MaxLength = 6
        Me.TxtProt1der.Name = "TxtProt1der"
        Me.TxtProt1der.ReadOnly = True
        Me.TxtProt1der.Size = New System.Drawing.Size(225, 22)
        Me.TxtProt1der.TabIndex = 220
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Green
        Me.Label42.Location = New System.Drawing.Point(15, 282)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 17)
        Me.Label42.TabIndex = 219
        Me.Label42.Text = "Adicionales :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(15, 255)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 17)
        Me.Label11.TabIndex = 218
        Me.Label11.Text = "Protección 2:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(15, 227)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 17)
        Me.Label9.TabIndex = 217
        Me.Label9.Text = "Protección 1:"
        '
        'grpVisLejosDer
        '
        Me.grpVisLejosDer.Controls.Add(Me.TxtLenIzqN)
        Me.grpVisLejosDer.Controls.Add(Me.TxtLenderN)
        Me.grpVisLejosDer.Controls.Add(Me.TxtLenIzq)
        Me.grpVisLejosDer.Controls.Add(Me.TxtLender)
        Me.grpVisLejosDer.Controls.Add(Me.BtnNolenizq)
        Me.grpVisLejosDer.Controls.Add(Me.BtnLenteDer)
        Me.grpVisLejosDer.Controls.Add(Me.BtnSelIzq)
        Me.grpVisLejosDer.Controls.Add(Me.BtnLenteIzq)
        Me.grpVisLejosDer.Controls.Add(Me.BtnSelDer)
        Me.grpVisLejosDer.Controls.Add(Me.BtnNolender)
        Me.grpVisLejosDer.Location = New System.Drawing.Point(14, 129)
        Me.grpVisLejosDer.Name = "grpVisLejosDer"
        Me.grpVisLejosDer.Size = New System.Drawing.Size(723, 92)
        Me.grpVisLejosDer.TabIndex = 201
        Me.grpVisLejosDer.TabStop = False
        '
        'TxtLenIzqN
        '
        Me.TxtLenIzqN.BackColor = System.Drawing.Color.White
        Me.TxtLenIzqN.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenIzqN.Location = New System.Drawing.Point(383, 11)
        Me.TxtLenIzqN.MaxLength = 500
        Me.TxtLenIzqN.Multiline = True
        Me.TxtLenIzqN.Name = "TxtLenIzqN"
        Me.TxtLenIzqN.ReadOnly = True
        Me.TxtLenIzqN.Size = New System.Drawing.Size(329, 40)
        Me.TxtLenIzqN.TabIndex = 221
        '
        'TxtLenderN
        '
        Me.TxtLenderN.BackColor = System.Drawing.Color.White
        Me.TxtLenderN.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenderN.Location = New System.Drawing.Point(6, 11)
        Me.TxtLenderN.MaxLength = 500
        Me.TxtLenderN.Multiline = True
        Me.TxtLenderN.Name = "TxtLenderN"
        Me.TxtLenderN.ReadOnly = True
        Me.TxtLenderN.Size = New System.Drawing.Size(329, 40)
        Me.TxtLenderN.TabIndex = 199
        '
        'TxtLenIzq
        '
        Me.TxtLenIzq.BackColor = System.Drawing.Color.White
        Me.TxtLenIzq.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenIzq.Location = New System.Drawing.Point(383, 11)
        Me.TxtLenIzq.MaxLength = 500
        Me.TxtLenIzq.Multiline = True
        Me.TxtLenIzq.Name = "TxtLenIzq"
        Me.TxtLenIzq.ReadOnly = True
        Me.TxtLenIzq.Size = New System.Drawing.Size(300, 40)
        Me.TxtLenIzq.TabIndex = 257
        '
        'TxtLender
        '
        Me.TxtLender.BackColor = System.Drawing.Color.White
        Me.TxtLender.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLender.Location = New System.Drawing.Point(6, 11)
        Me.TxtLender.MaxLength = 500
        Me.TxtLender.Multiline = True
        Me.TxtLender.Name = "TxtLender"
        Me.TxtLender.ReadOnly = True
        Me.TxtLender.Size = New System.Drawing.Size(307, 40)
        Me.TxtLender.TabIndex = 256
        '
        'BtnNolenizq
        '
        Me.BtnNolenizq.Enabled = False
        Me.BtnNolenizq.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNolenizq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNolenizq.Image = CType(resources.GetObject("BtnNolenizq.Image"), System.Drawing.Image)
        Me.BtnNolenizq.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNolenizq.Location = New System.Drawing.Point(594, 58)
        Me.BtnNolenizq.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNolenizq.Name = "BtnNolenizq"
        Me.BtnNolenizq.Size = New System.Drawing.Size(118, 28)
        Me.BtnNolenizq.TabIndex = 224
        Me.BtnNolenizq.Text = "       No Aplicar"
        Me.BtnNolenizq.UseVisualStyleBackColor = True
        '
        'BtnLenteDer
        '
        Me.BtnLenteDer.BackColor = System.Drawing.Color.Transparent
        Me.BtnLenteDer.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLenteDer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLenteDer.Image = CType(resources.GetObject("BtnLenteDer.Image"), System.Drawing.Image)
        Me.BtnLenteDer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLenteDer.Location = New System.Drawing.Point(6, 57)
        Me.BtnLenteDer.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLenteDer.Name = "BtnLenteDer"
        Me.BtnLenteDer.Size = New System.Drawing.Size(104, 28)
        Me.BtnLenteDer.TabIndex = 188
        Me.BtnLenteDer.Text = "    Buscar"
        Me.BtnLenteDer.UseVisualStyleBackColor = False
        '
        'BtnSelIzq
        '
        Me.BtnSelIzq.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnSelIzq.Enabled = False
        Me.BtnSelIzq.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelIzq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSelIzq.Image = CType(resources.GetObject("BtnSelIzq.Image"), System.Drawing.Image)
        Me.BtnSelIzq.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSelIzq.Location = New System.Drawing.Point(495, 58)
        Me.BtnSelIzq.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSelIzq.Name = "BtnSelIzq"
        Me.BtnSelIzq.Size = New System.Drawing.Size(91, 28)
        Me.BtnSelIzq.TabIndex = 223
        Me.BtnSelIzq.Text = "   Aplicar"
        Me.BtnSelIzq.UseVisualStyleBackColor = False
        '
        'BtnLenteIzq
        '
        Me.BtnLenteIzq.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnLenteIzq.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLenteIzq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLenteIzq.Image = CType(resources.GetObject("BtnLenteIzq.Image"), System.Drawing.Image)
        Me.BtnLenteIzq.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLenteIzq.Location = New System.Drawing.Point(383, 58)
        Me.BtnLenteIzq.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLenteIzq.Name = "BtnLenteIzq"
        Me.BtnLenteIzq.Size = New System.Drawing.Size(104, 28)
        Me.BtnLenteIzq.TabIndex = 217
        Me.BtnLenteIzq.Text = "    Buscar"
        Me.BtnLenteIzq.UseVisualStyleBackColor = False
        '
        'BtnSelDer
        '
        Me.BtnSelDer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnSelDer.Enabled = False
        Me.BtnSelDer.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelDer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSelDer.Image = CType(resources.GetObject("BtnSelDer.Image"), System.Drawing.Image)
        Me.BtnSelDer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSelDer.Location = New System.Drawing.Point(118, 58)
        Me.BtnSelDer.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSelDer.Name = "BtnSelDer"
        Me.BtnSelDer.Size = New System.Drawing.Size(91, 28)
        Me.BtnSelDer.TabIndex = 203
        Me.BtnSelDer.Text = "   Aplicar"
        Me.BtnSelDer.UseVisualStyleBackColor = False
        '
        'BtnNolender
        '
        Me.BtnNolender.Enabled = False
        Me.BtnNolender.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNolender.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNolender.Image = CType(resources.GetObject("BtnNolender.Image"), System.Drawing.Image)
        Me.BtnNolender.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNolender.Location = New System.Drawing.Point(217, 58)
        Me.BtnNolender.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNolender.Name = "BtnNolender"
        Me.BtnNolender.Size = New System.Drawing.Size(118, 28)
        Me.BtnNolender.TabIndex = 204
        Me.BtnNolender.Text = "       No Aplicar"
        Me.BtnNolender.UseVisualStyleBackColor = True
        '
        'RxfAdd
        '
        Me.RxfAdd.BackColor = System.Drawing.Color.White
        Me.RxfAdd.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfAdd.Location = New System.Drawing.Point(314, 60)
        Me.RxfAdd.MaxLength = 6
        Me.RxfAdd.Name = "RxfAdd"
        Me.RxfAdd.Size = New System.Drawing.Size(50, 22)
        Me.RxfAdd.TabIndex = 177
        Me.RxfAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(321, 40)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(37, 17)
        Me.Label89.TabIndex = 178
        Me.Label89.Text = "Add."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(146, 40)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 17)
        Me.Label16.TabIndex = 174
        Me.Label16.Text = "Eje º"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Navy
        Me.Label63.Location = New System.Drawing.Point(45, 14)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(282, 20)
        Me.Label63.TabIndex = 176
        Me.Label63.Text = "MEDIDAS DEL OJO DERECHO"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Green
        Me.Label17.Location = New System.Drawing.Point(91, 40)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 17)
        Me.Label17.TabIndex = 173
        Me.Label17.Text = "Cyl."
        '
        'RxfodEsf
        '
        Me.RxfodEsf.BackColor = System.Drawing.Color.White
        Me.RxfodEsf.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEsf.ForeColor = System.Drawing.Color.Black
        Me.RxfodEsf.Location = New System.Drawing.Point(24, 60)
        Me.RxfodEsf.MaxLength = 6
        Me.RxfodEsf.Name = "RxfodEsf"
        Me.RxfodEsf.Size = New System.Drawing.Size(50, 22)
        Me.RxfodEsf.TabIndex = 159
        Me.RxfodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodCyl
        '
        Me.RxfodCyl.BackColor = System.Drawing.Color.White
        Me.RxfodCyl.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodCyl.ForeColor = System.Drawing.Color.Black
        Me.RxfodCyl.Location = New System.Drawing.Point(82, 60)
        Me.RxfodCyl.MaxLength = 6
        Me.RxfodCyl.Name = "RxfodCyl"
        Me.RxfodCyl.Size = New System.Drawing.Size(50, 22)
        Me.RxfodCyl.TabIndex = 160
        Me.RxfodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(32, 40)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 17)
        Me.Label19.TabIndex = 171
        Me.Label19.Text = "Esf."
        '
        'RxfodEje
        '
        Me.RxfodEje.BackColor = System.Drawing.Color.White
        Me.RxfodEje.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEje.ForeColor = System.Drawing.Color.Black
        Me.RxfodEje.Location = New System.Drawing.Point(140, 60)
        Me.RxfodEje.MaxLength = 6
        Me.RxfodEje.Name = "RxfodEje"
        Me.RxfodEje.Size = New System.Drawing.Size(50, 22)
        Me.RxfodEje.TabIndex = 161
        Me.RxfodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Olive
        Me.Label62.Location = New System.Drawing.Point(412, 14)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(302, 20)
        Me.Label62.TabIndex = 213
        Me.Label62.Text = "MEDIDAS DEL OJO IZQUIERDO"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RxfAdd1
        '
        Me.RxfAdd1.BackColor = System.Drawing.Color.White
        Me.RxfAdd1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfAdd1.Location = New System.Drawing.Point(687, 60)
        Me.RxfAdd1.MaxLength = 6
        Me.RxfAdd1.Name = "RxfAdd1"
        Me.RxfAdd1.Size = New System.Drawing.Size(50, 22)
        Me.RxfAdd1.TabIndex = 204
        Me.RxfAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEsf
        '
        Me.RxfoiEsf.BackColor = System.Drawing.Color.White
        Me.RxfoiEsf.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEsf.ForeColor = System.Drawing.Color.Black
        Me.RxfoiEsf.Location = New System.Drawing.Point(397, 60)
        Me.RxfoiEsf.MaxLength = 6
        Me.RxfoiEsf.Name = "RxfoiEsf"
        Me.RxfoiEsf.Size = New System.Drawing.Size(50, 22)
        Me.RxfoiEsf.TabIndex = 205
        Me.RxfoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(694, 40)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 17)
        Me.Label8.TabIndex = 205
        Me.Label8.Text = "Add."
        '
        'RxfoiCyl
        '
        Me.RxfoiCyl.BackColor = System.Drawing.Color.White
        Me.RxfoiCyl.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiCyl.ForeColor = System.Drawing.Color.Black
        Me.RxfoiCyl.Location = New System.Drawing.Point(455, 60)
        Me.RxfoiCyl.MaxLength = 6
        Me.RxfoiCyl.Name = "RxfoiCyl"
        Me.RxfoiCyl.Size = New System.Drawing.Size(50, 22)
        Me.RxfoiCyl.TabIndex = 206
        Me.RxfoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEje
        '
        Me.RxfoiEje.BackColor = System.Drawing.Color.White
        Me.RxfoiEje.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEje.ForeColor = System.Drawing.Color.Black
        Me.RxfoiEje.Location = New System.Drawing.Point(513, 60)
        Me.RxfoiEje.MaxLength = 6
        Me.RxfoiEje.Name = "RxfoiEje"
        Me.RxfoiEje.Size = New System.Drawing.Size(50, 22)
        Me.RxfoiEje.TabIndex = 207
        Me.RxfoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Green
        Me.Label96.Location = New System.Drawing.Point(405, 40)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(34, 17)
        Me.Label96.TabIndex = 209
        Me.Label96.Text = "Esf."
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Green
        Me.Label93.Location = New System.Drawing.Point(464, 40)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(33, 17)
        Me.Label93.TabIndex = 211
        Me.Label93.Text = "Cyl."
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Green
        Me.Label92.Location = New System.Drawing.Point(519, 40)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(38, 17)
        Me.Label92.TabIndex = 212
        Me.Label92.Text = "Eje º"
        '
        'BtnRecIz
        '
        Me.BtnRecIz.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnRecIz.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRecIz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRecIz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRecIz.Location = New System.Drawing.Point(1280, 13)
        Me.BtnRecIz.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRecIz.Name = "BtnRecIz"
        Me.BtnRecIz.Size = New System.Drawing.Size(68, 28)
        Me.BtnRecIz.TabIndex = 257
        Me.BtnRecIz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRecIz.UseVisualStyleBackColor = False
        Me.BtnRecIz.Visible = False
        '
        'BtnRecDer
        '
        Me.BtnRecDer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnRecDer.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRecDer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRecDer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRecDer.Location = New System.Drawing.Point(1197, 13)
        Me.BtnRecDer.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRecDer.Name = "BtnRecDer"
        Me.BtnRecDer.Size = New System.Drawing.Size(68, 28)
        Me.BtnRecDer.TabIndex = 256
        Me.BtnRecDer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRecDer.UseVisualStyleBackColor = False
        Me.BtnRecDer.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(20, 481)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1500, 427)
        Me.GroupBox2.TabIndex = 295
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Búsqueda de Lentes"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.DtgvTipos)
        Me.GroupBox4.Location = New System.Drawing.Point(41, 219)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1434, 198)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        '
        'DtgvTipos
        '
        Me.DtgvTipos.AllowUserToAddRows = False
        Me.DtgvTipos.AllowUserToDeleteRows = False
        Me.DtgvTipos.AutoGenerateColumns = False
        Me.DtgvTipos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvTipos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DtgvTipos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvTipos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LennombreDataGridViewTextBoxColumn, Me.LenmaterDataGridViewTextBoxColumn, Me.LenindiceDataGridViewTextBoxColumn, Me.LencolorADataGridViewTextBoxColumn, Me.LencolorBDataGridViewTextBoxColumn, Me.LenprotADataGridViewTextBoxColumn, Me.LenprotBDataGridViewTextBoxColumn, Me.LenprecioDataGridViewTextBoxColumn, Me.LenaltuDataGridViewTextBoxColumn, Me.LenmarkADataGridViewTextBoxColumn, Me.LendiseDataGridViewTextBoxColumn, Me.LensubdiDataGridViewTextBoxColumn, Me.LentipoDataGridViewTextBoxColumn, Me.LenclaseDataGridViewTextBoxColumn, Me.LendiameDataGridViewTextBoxColumn, Me.LencolorCDataGridViewTextBoxColumn, Me.LencodeDataGridViewTextBoxColumn, Me.LenprovDataGridViewTextBoxColumn, Me.LencondiDataGridViewTextBoxColumn, Me.lenid, Me.LenindiDataGridViewTextBoxColumn, Me.LenvendeDataGridViewTextBoxColumn, Me.LenaltudDataGridViewTextBoxColumn})
        Me.DtgvTipos.DataSource = Me.TbdsVentaLenteBindingSource
        Me.DtgvTipos.Location = New System.Drawing.Point(7, 10)
        Me.DtgvTipos.Name = "DtgvTipos"
        Me.DtgvTipos.ReadOnly = True
        Me.DtgvTipos.RowHeadersWidth = 51
        Me.DtgvTipos.RowTemplate.Height = 24
        Me.DtgvTipos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvTipos.Size = New System.Drawing.Size(1421, 178)
        Me.DtgvTipos.TabIndex = 1
        '
        'TbdsVentaLenteBindingSource
        '
        Me.TbdsVentaLenteBindingSource.DataMember = "tbdsVentaLente"
        Me.TbdsVentaLenteBindingSource.DataSource = Me.SyvonoDataSet
        '
        'SyvonoDataSet
        '
        Me.SyvonoDataSet.DataSetName = "ResourceDataSet"
        Me.SyvonoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.BtnDiame)
        Me.GroupBox3.Controls.Add(Me.CmbDiame)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.TxtoiAlt)
        Me.GroupBox3.Controls.Add(Me.TxtObserva)
        Me.GroupBox3.Controls.Add(Me.TxtodAlt)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.CmbAltu)
        Me.GroupBox3.Controls.Add(Me.CmbAltus)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.BtnAltura)
        Me.GroupBox3.Controls.Add(Me.CmbAdicion2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.BtnNombre)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.CmbNombre)
        Me.GroupBox3.Controls.Add(Me.BtnMarca)
        Me.GroupBox3.Controls.Add(Me.BtnAdicion)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.CmbMarca)
        Me.GroupBox3.Controls.Add(Me.BtnIndice)
        Me.GroupBox3.Controls.Add(Me.CmbAdicion)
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
        Me.GroupBox3.Location = New System.Drawing.Point(41, 17)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1434, 199)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        '
        'BtnDiame
        '
        Me.BtnDiame.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDiame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDiame.Image = CType(resources.GetObject("BtnDiame.Image"), System.Drawing.Image)
        Me.BtnDiame.Location = New System.Drawing.Point(1016, 130)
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
        Me.CmbDiame.Location = New System.Drawing.Point(844, 132)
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
        Me.Label65.Location = New System.Drawing.Point(734, 134)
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
        Me.TxtoiAlt.Location = New System.Drawing.Point(844, 103)
        Me.TxtoiAlt.MaxLength = 6
        Me.TxtoiAlt.Name = "TxtoiAlt"
        Me.TxtoiAlt.Size = New System.Drawing.Size(37, 22)
        Me.TxtoiAlt.TabIndex = 241
        Me.TxtoiAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtoiAlt.Visible = False
        '
        'TxtObserva
        '
        Me.TxtObserva.BackColor = System.Drawing.Color.White
        Me.TxtObserva.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObserva.Location = New System.Drawing.Point(844, 161)
        Me.TxtObserva.MaxLength = 200
        Me.TxtObserva.Multiline = True
        Me.TxtObserva.Name = "TxtObserva"
        Me.TxtObserva.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtObserva.Size = New System.Drawing.Size(584, 26)
        Me.TxtObserva.TabIndex = 289
        '
        'TxtodAlt
        '
        Me.TxtodAlt.BackColor = System.Drawing.Color.White
        Me.TxtodAlt.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtodAlt.Location = New System.Drawing.Point(844, 103)
        Me.TxtodAlt.MaxLength = 6
        Me.TxtodAlt.Name = "TxtodAlt"
        Me.TxtodAlt.Size = New System.Drawing.Size(37, 22)
        Me.TxtodAlt.TabIndex = 240
        Me.TxtodAlt.Text = "99"
        Me.TxtodAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtodAlt.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(702, 164)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(124, 20)
        Me.Label64.TabIndex = 288
        Me.Label64.Text = "OBSERVACIONES :"
        '
        'CmbAltu
        '
        Me.CmbAltu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAltu.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAltu.FormattingEnabled = True
        Me.CmbAltu.Location = New System.Drawing.Point(891, 102)
        Me.CmbAltu.Name = "CmbAltu"
        Me.CmbAltu.Size = New System.Drawing.Size(118, 24)
        Me.CmbAltu.TabIndex = 284
        '
        'CmbAltus
        '
        Me.CmbAltus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAltus.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAltus.FormattingEnabled = True
        Me.CmbAltus.Location = New System.Drawing.Point(891, 102)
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
        Me.Label22.Location = New System.Drawing.Point(758, 104)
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
        Me.BtnAltura.Location = New System.Drawing.Point(1016, 100)
        Me.BtnAltura.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAltura.Name = "BtnAltura"
        Me.BtnAltura.Size = New System.Drawing.Size(32, 28)
        Me.BtnAltura.TabIndex = 285
        Me.BtnAltura.UseVisualStyleBackColor = True
        '
        'CmbAdicion2
        '
        Me.CmbAdicion2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CmbAdicion2.Font = New System.Drawing.Font("Verdana", 7.2!)
        Me.CmbAdicion2.FormattingEnabled = True
        Me.CmbAdicion2.Location = New System.Drawing.Point(1068, 41)
        Me.CmbAdicion2.Name = "CmbAdicion2"
        Me.CmbAdicion2.Size = New System.Drawing.Size(360, 106)
        Me.CmbAdicion2.TabIndex = 231
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(409, 134)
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
        Me.BtnNombre.Location = New System.Drawing.Point(665, 130)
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
        Me.Label5.Location = New System.Drawing.Point(418, 165)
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
        Me.CmbNombre.Location = New System.Drawing.Point(497, 132)
        Me.CmbNombre.Name = "CmbNombre"
        Me.CmbNombre.Size = New System.Drawing.Size(161, 24)
        Me.CmbNombre.TabIndex = 221
        '
        'BtnMarca
        '
        Me.BtnMarca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMarca.Image = CType(resources.GetObject("BtnMarca.Image"), System.Drawing.Image)
        Me.BtnMarca.Location = New System.Drawing.Point(665, 161)
        Me.BtnMarca.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMarca.Name = "BtnMarca"
        Me.BtnMarca.Size = New System.Drawing.Size(32, 28)
        Me.BtnMarca.TabIndex = 219
        Me.BtnMarca.UseVisualStyleBackColor = True
        '
        'BtnAdicion
        '
        Me.BtnAdicion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdicion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAdicion.Image = CType(resources.GetObject("BtnAdicion.Image"), System.Drawing.Image)
        Me.BtnAdicion.Location = New System.Drawing.Point(1185, 12)
        Me.BtnAdicion.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAdicion.Name = "BtnAdicion"
        Me.BtnAdicion.Size = New System.Drawing.Size(32, 24)
        Me.BtnAdicion.TabIndex = 217
        Me.BtnAdicion.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(1074, 14)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 20)
        Me.Label6.TabIndex = 215
        Me.Label6.Text = "ADICIONALES :"
        '
        'CmbMarca
        '
        Me.CmbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMarca.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMarca.FormattingEnabled = True
        Me.CmbMarca.Location = New System.Drawing.Point(497, 163)
        Me.CmbMarca.Name = "CmbMarca"
        Me.CmbMarca.Size = New System.Drawing.Size(161, 24)
        Me.CmbMarca.TabIndex = 218
        '
        'BtnIndice
        '
        Me.BtnIndice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIndice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnIndice.Image = CType(resources.GetObject("BtnIndice.Image"), System.Drawing.Image)
        Me.BtnIndice.Location = New System.Drawing.Point(312, 132)
        Me.BtnIndice.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnIndice.Name = "BtnIndice"
        Me.BtnIndice.Size = New System.Drawing.Size(32, 24)
        Me.BtnIndice.TabIndex = 214
        Me.BtnIndice.UseVisualStyleBackColor = True
        '
        'CmbAdicion
        '
        Me.CmbAdicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAdicion.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAdicion.FormattingEnabled = True
        Me.CmbAdicion.Location = New System.Drawing.Point(1245, 12)
        Me.CmbAdicion.Name = "CmbAdicion"
        Me.CmbAdicion.Size = New System.Drawing.Size(130, 24)
        Me.CmbAdicion.TabIndex = 216
        Me.CmbAdicion.Visible = False
        '
        'CmbIndice
        '
        Me.CmbIndice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIndice.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIndice.FormattingEnabled = True
        Me.CmbIndice.Location = New System.Drawing.Point(126, 132)
        Me.CmbIndice.Name = "CmbIndice"
        Me.CmbIndice.Size = New System.Drawing.Size(180, 24)
        Me.CmbIndice.TabIndex = 213
        '
        'BtnProve
        '
        Me.BtnProve.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProve.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProve.Image = CType(resources.GetObject("BtnProve.Image"), System.Drawing.Image)
        Me.BtnProve.Location = New System.Drawing.Point(1016, 10)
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
        Me.Label7.Location = New System.Drawing.Point(47, 135)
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
        Me.Label10.Location = New System.Drawing.Point(732, 14)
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
        Me.CmbProve.Location = New System.Drawing.Point(844, 12)
        Me.CmbProve.Name = "CmbProve"
        Me.CmbProve.Size = New System.Drawing.Size(166, 24)
        Me.CmbProve.TabIndex = 210
        '
        'BtnClase
        '
        Me.BtnClase.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClase.Image = CType(resources.GetObject("BtnClase.Image"), System.Drawing.Image)
        Me.BtnClase.Location = New System.Drawing.Point(665, 42)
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
        Me.BtnTipo.Location = New System.Drawing.Point(312, 161)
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
        Me.CmbClase.Location = New System.Drawing.Point(497, 42)
        Me.CmbClase.Name = "CmbClase"
        Me.CmbClase.Size = New System.Drawing.Size(162, 24)
        Me.CmbClase.TabIndex = 206
        '
        'CmbTipo
        '
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipo.FormattingEnabled = True
        Me.CmbTipo.Location = New System.Drawing.Point(126, 163)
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
        Me.Label12.Location = New System.Drawing.Point(60, 165)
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
        Me.Label32.Location = New System.Drawing.Point(423, 44)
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
        Me.CmbCon.Location = New System.Drawing.Point(844, 42)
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
        Me.Label33.Location = New System.Drawing.Point(737, 44)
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
        Me.BtnCon.Location = New System.Drawing.Point(1016, 42)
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
        Me.BtnColC.Location = New System.Drawing.Point(1016, 70)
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
        Me.BtnMater.Location = New System.Drawing.Point(312, 42)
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
        Me.BtnProB.Location = New System.Drawing.Point(665, 102)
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
        Me.BtnColB.Location = New System.Drawing.Point(665, 72)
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
        Me.BtnSubdise.Location = New System.Drawing.Point(665, 12)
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
        Me.BtnProA.Location = New System.Drawing.Point(312, 102)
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
        Me.BtnColA.Location = New System.Drawing.Point(312, 72)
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
        Me.BtnDise.Location = New System.Drawing.Point(312, 12)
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
        Me.Label34.Location = New System.Drawing.Point(42, 14)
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
        Me.CmbColC.Location = New System.Drawing.Point(844, 72)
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
        Me.Label35.Location = New System.Drawing.Point(391, 14)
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
        Me.CmbMater.Location = New System.Drawing.Point(126, 42)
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
        Me.Label36.Location = New System.Drawing.Point(24, 45)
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
        Me.Label37.Location = New System.Drawing.Point(371, 104)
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
        Me.Label38.Location = New System.Drawing.Point(6, 105)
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
        Me.CmbColA.Location = New System.Drawing.Point(126, 72)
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
        Me.Label39.Location = New System.Drawing.Point(44, 75)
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
        Me.CmbProB.Location = New System.Drawing.Point(497, 102)
        Me.CmbProB.Name = "CmbProB"
        Me.CmbProB.Size = New System.Drawing.Size(162, 24)
        Me.CmbProB.TabIndex = 14
        '
        'CmbColB
        '
        Me.CmbColB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColB.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColB.FormattingEnabled = True
        Me.CmbColB.Location = New System.Drawing.Point(497, 72)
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
        Me.Label40.Location = New System.Drawing.Point(393, 74)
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
        Me.Label41.Location = New System.Drawing.Point(728, 74)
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
        Me.CmbProA.Location = New System.Drawing.Point(126, 102)
        Me.CmbProA.Name = "CmbProA"
        Me.CmbProA.Size = New System.Drawing.Size(180, 24)
        Me.CmbProA.TabIndex = 10
        '
        'CmbSubdise
        '
        Me.CmbSubdise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSubdise.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSubdise.FormattingEnabled = True
        Me.CmbSubdise.Location = New System.Drawing.Point(497, 12)
        Me.CmbSubdise.Name = "CmbSubdise"
        Me.CmbSubdise.Size = New System.Drawing.Size(162, 24)
        Me.CmbSubdise.TabIndex = 9
        '
        'CmbDise
        '
        Me.CmbDise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDise.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDise.FormattingEnabled = True
        Me.CmbDise.Location = New System.Drawing.Point(126, 12)
        Me.CmbDise.Name = "CmbDise"
        Me.CmbDise.Size = New System.Drawing.Size(180, 24)
        Me.CmbDise.TabIndex = 8
        '
        'OptVlejos
        '
        Me.OptVlejos.AutoSize = True
        Me.OptVlejos.BackColor = System.Drawing.Color.Transparent
        Me.OptVlejos.Enabled = False
        Me.OptVlejos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptVlejos.Location = New System.Drawing.Point(356, 135)
        Me.OptVlejos.Name = "OptVlejos"
        Me.OptVlejos.Size = New System.Drawing.Size(114, 24)
        Me.OptVlejos.TabIndex = 240
        Me.OptVlejos.TabStop = True
        Me.OptVlejos.Text = "V. LEJANA"
        Me.OptVlejos.UseVisualStyleBackColor = False
        '
        'OptCerca
        '
        Me.OptCerca.AutoSize = True
        Me.OptCerca.BackColor = System.Drawing.Color.Transparent
        Me.OptCerca.Enabled = False
        Me.OptCerca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCerca.Location = New System.Drawing.Point(486, 135)
        Me.OptCerca.Name = "OptCerca"
        Me.OptCerca.Size = New System.Drawing.Size(131, 24)
        Me.OptCerca.TabIndex = 240
        Me.OptCerca.TabStop = True
        Me.OptCerca.Text = "V. CERCANA"
        Me.OptCerca.UseVisualStyleBackColor = False
        '
        'OptMulti
        '
        Me.OptMulti.AutoSize = True
        Me.OptMulti.BackColor = System.Drawing.Color.Transparent
        Me.OptMulti.Enabled = False
        Me.OptMulti.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMulti.Location = New System.Drawing.Point(635, 135)
        Me.OptMulti.Name = "OptMulti"
        Me.OptMulti.Size = New System.Drawing.Size(136, 24)
        Me.OptMulti.TabIndex = 240
        Me.OptMulti.TabStop = True
        Me.OptMulti.Text = "MULTIFOCAL"
        Me.OptMulti.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.TxtCodeId)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.LblTotal)
        Me.GroupBox5.Controls.Add(Me.TxtPvpM)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.TxtPvpN)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.TxtCode)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Location = New System.Drawing.Point(782, 165)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(732, 104)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        '
        'TxtCodeId
        '
        Me.TxtCodeId.BackColor = System.Drawing.Color.White
        Me.TxtCodeId.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodeId.ForeColor = System.Drawing.Color.Black
        Me.TxtCodeId.Location = New System.Drawing.Point(665, 13)
        Me.TxtCodeId.MaxLength = 6
        Me.TxtCodeId.Name = "TxtCodeId"
        Me.TxtCodeId.ReadOnly = True
        Me.TxtCodeId.Size = New System.Drawing.Size(50, 25)
        Me.TxtCodeId.TabIndex = 316
        Me.TxtCodeId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCodeId.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 22.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Purple
        Me.Label18.Location = New System.Drawing.Point(380, 50)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(182, 45)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "TOTAL :"
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.BackColor = System.Drawing.Color.Transparent
        Me.LblTotal.Font = New System.Drawing.Font("Verdana", 22.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.Color.Purple
        Me.LblTotal.Location = New System.Drawing.Point(562, 50)
        Me.LblTotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(111, 45)
        Me.LblTotal.TabIndex = 86
        Me.LblTotal.Text = "0,00"
        '
        'TxtPvpM
        '
        Me.TxtPvpM.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPvpM.Location = New System.Drawing.Point(174, 68)
        Me.TxtPvpM.MaxLength = 15
        Me.TxtPvpM.Name = "TxtPvpM"
        Me.TxtPvpM.ReadOnly = True
        Me.TxtPvpM.Size = New System.Drawing.Size(100, 28)
        Me.TxtPvpM.TabIndex = 85
        Me.TxtPvpM.Text = "0,00"
        Me.TxtPvpM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Silver
        Me.Label13.Location = New System.Drawing.Point(167, 45)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 17)
        Me.Label13.TabIndex = 84
        Me.Label13.Text = "P.V.P.: MAX :"
        '
        'TxtPvpN
        '
        Me.TxtPvpN.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPvpN.Location = New System.Drawing.Point(35, 68)
        Me.TxtPvpN.MaxLength = 15
        Me.TxtPvpN.Name = "TxtPvpN"
        Me.TxtPvpN.ReadOnly = True
        Me.TxtPvpN.Size = New System.Drawing.Size(99, 28)
        Me.TxtPvpN.TabIndex = 83
        Me.TxtPvpN.Text = "0,00"
        Me.TxtPvpN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(14, 45)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 17)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "P.V.P.: NORMAL"
        '
        'TxtCode
        '
        Me.TxtCode.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCode.Location = New System.Drawing.Point(430, 13)
        Me.TxtCode.MaxLength = 15
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(222, 28)
        Me.TxtCode.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(26, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(349, 18)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "BÚSQUEDA POR CÓDIGO DEL ARMAZÓN:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TxtIad11)
        Me.GroupBox1.Controls.Add(Me.TxtIad1)
        Me.GroupBox1.Controls.Add(Me.TxtIdi1)
        Me.GroupBox1.Controls.Add(Me.TxtIdd1)
        Me.GroupBox1.Controls.Add(Me.TxtCad11)
        Me.GroupBox1.Controls.Add(Me.TxtInvi1)
        Me.GroupBox1.Controls.Add(Me.TxtInvd1)
        Me.GroupBox1.Controls.Add(Me.TxtCad1)
        Me.GroupBox1.Controls.Add(Me.TxtCodi1)
        Me.GroupBox1.Controls.Add(Me.TxtCodd1)
        Me.GroupBox1.Controls.Add(Me.BtnOpc1)
        Me.GroupBox1.Controls.Add(Me.LblPre1)
        Me.GroupBox1.Controls.Add(Me.TxtOpcd1)
        Me.GroupBox1.Controls.Add(Me.TxtOpci1)
        Me.GroupBox1.Location = New System.Drawing.Point(782, 271)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(234, 204)
        Me.GroupBox1.TabIndex = 317
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opción 1"
        '
        'TxtIad11
        '
        Me.TxtIad11.BackColor = System.Drawing.Color.White
        Me.TxtIad11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIad11.ForeColor = System.Drawing.Color.Black
        Me.TxtIad11.Location = New System.Drawing.Point(170, 137)
        Me.TxtIad11.MaxLength = 6
        Me.TxtIad11.Name = "TxtIad11"
        Me.TxtIad11.ReadOnly = True
        Me.TxtIad11.Size = New System.Drawing.Size(50, 25)
        Me.TxtIad11.TabIndex = 326
        Me.TxtIad11.Visible = False
        '
        'TxtIad1
        '
        Me.TxtIad1.BackColor = System.Drawing.Color.White
        Me.TxtIad1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIad1.ForeColor = System.Drawing.Color.Black
        Me.TxtIad1.Location = New System.Drawing.Point(170, 62)
        Me.TxtIad1.MaxLength = 6
        Me.TxtIad1.Name = "TxtIad1"
        Me.TxtIad1.ReadOnly = True
        Me.TxtIad1.Size = New System.Drawing.Size(50, 25)
        Me.TxtIad1.TabIndex = 325
        Me.TxtIad1.Visible = False
        '
        'TxtIdi1
        '
        Me.TxtIdi1.BackColor = System.Drawing.Color.White
        Me.TxtIdi1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdi1.ForeColor = System.Drawing.Color.Black
        Me.TxtIdi1.Location = New System.Drawing.Point(170, 110)
        Me.TxtIdi1.MaxLength = 6
        Me.TxtIdi1.Name = "TxtIdi1"
        Me.TxtIdi1.ReadOnly = True
        Me.TxtIdi1.Size = New System.Drawing.Size(50, 25)
        Me.TxtIdi1.TabIndex = 324
        Me.TxtIdi1.Visible = False
        '
        'TxtIdd1
        '
        Me.TxtIdd1.BackColor = System.Drawing.Color.White
        Me.TxtIdd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdd1.ForeColor = System.Drawing.Color.Black
        Me.TxtIdd1.Location = New System.Drawing.Point(170, 31)
        Me.TxtIdd1.MaxLength = 6
        Me.TxtIdd1.Name = "TxtIdd1"
        Me.TxtIdd1.ReadOnly = True
        Me.TxtIdd1.Size = New System.Drawing.Size(50, 25)
        Me.TxtIdd1.TabIndex = 323
        Me.TxtIdd1.Visible = False
        '
        'TxtCad11
        '
        Me.TxtCad11.BackColor = System.Drawing.Color.White
        Me.TxtCad11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCad11.ForeColor = System.Drawing.Color.Black
        Me.TxtCad11.Location = New System.Drawing.Point(15, 138)
        Me.TxtCad11.MaxLength = 2000
        Me.TxtCad11.Name = "TxtCad11"
        Me.TxtCad11.ReadOnly = True
        Me.TxtCad11.Size = New System.Drawing.Size(45, 25)
        Me.TxtCad11.TabIndex = 322
        Me.TxtCad11.Visible = False
        '
        'TxtInvi1
        '
        Me.TxtInvi1.BackColor = System.Drawing.Color.White
        Me.TxtInvi1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvi1.ForeColor = System.Drawing.Color.Black
        Me.TxtInvi1.Location = New System.Drawing.Point(73, 110)
        Me.TxtInvi1.MaxLength = 6
        Me.TxtInvi1.Name = "TxtInvi1"
        Me.TxtInvi1.ReadOnly = True
        Me.TxtInvi1.Size = New System.Drawing.Size(50, 25)
        Me.TxtInvi1.TabIndex = 321
        Me.TxtInvi1.Visible = False
        '
        'TxtInvd1
        '
        Me.TxtInvd1.BackColor = System.Drawing.Color.White
        Me.TxtInvd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvd1.ForeColor = System.Drawing.Color.Black
        Me.TxtInvd1.Location = New System.Drawing.Point(96, 31)
        Me.TxtInvd1.MaxLength = 6
        Me.TxtInvd1.Name = "TxtInvd1"
        Me.TxtInvd1.ReadOnly = True
        Me.TxtInvd1.Size = New System.Drawing.Size(50, 25)
        Me.TxtInvd1.TabIndex = 320
        Me.TxtInvd1.Visible = False
        '
        'TxtCad1
        '
        Me.TxtCad1.BackColor = System.Drawing.Color.White
        Me.TxtCad1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCad1.ForeColor = System.Drawing.Color.Black
        Me.TxtCad1.Location = New System.Drawing.Point(17, 61)
        Me.TxtCad1.MaxLength = 2000
        Me.TxtCad1.Name = "TxtCad1"
        Me.TxtCad1.ReadOnly = True
        Me.TxtCad1.Size = New System.Drawing.Size(45, 25)
        Me.TxtCad1.TabIndex = 318
        Me.TxtCad1.Visible = False
        '
        'TxtCodi1
        '
        Me.TxtCodi1.BackColor = System.Drawing.Color.White
        Me.TxtCodi1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodi1.ForeColor = System.Drawing.Color.Black
        Me.TxtCodi1.Location = New System.Drawing.Point(15, 110)
        Me.TxtCodi1.MaxLength = 6
        Me.TxtCodi1.Name = "TxtCodi1"
        Me.TxtCodi1.ReadOnly = True
        Me.TxtCodi1.Size = New System.Drawing.Size(50, 25)
        Me.TxtCodi1.TabIndex = 317
        Me.TxtCodi1.Visible = False
        '
        'TxtCodd1
        '
        Me.TxtCodd1.BackColor = System.Drawing.Color.White
        Me.TxtCodd1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodd1.ForeColor = System.Drawing.Color.Black
        Me.TxtCodd1.Location = New System.Drawing.Point(29, 23)
        Me.TxtCodd1.MaxLength = 6
        Me.TxtCodd1.Name = "TxtCodd1"
        Me.TxtCodd1.ReadOnly = True
        Me.TxtCodd1.Size = New System.Drawing.Size(50, 25)
        Me.TxtCodd1.TabIndex = 316
        Me.TxtCodd1.Visible = False
        '
        'BtnOpc1
        '
        Me.BtnOpc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnOpc1.Enabled = False
        Me.BtnOpc1.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOpc1.Image = CType(resources.GetObject("BtnOpc1.Image"), System.Drawing.Image)
        Me.BtnOpc1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOpc1.Location = New System.Drawing.Point(151, 169)
        Me.BtnOpc1.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOpc1.Name = "BtnOpc1"
        Me.BtnOpc1.Size = New System.Drawing.Size(73, 28)
        Me.BtnOpc1.TabIndex = 234
        Me.BtnOpc1.Text = "Aplicar"
        Me.BtnOpc1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOpc1.UseVisualStyleBackColor = False
        '
        'LblPre1
        '
        Me.LblPre1.AutoSize = True
        Me.LblPre1.BackColor = System.Drawing.Color.Transparent
        Me.LblPre1.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPre1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPre1.Location = New System.Drawing.Point(60, 173)
        Me.LblPre1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPre1.Name = "LblPre1"
        Me.LblPre1.Size = New System.Drawing.Size(51, 20)
        Me.LblPre1.TabIndex = 233
        Me.LblPre1.Text = "0,00"
        Me.LblPre1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOpcd1
        '
        Me.TxtOpcd1.BackColor = System.Drawing.Color.White
        Me.TxtOpcd1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpcd1.Location = New System.Drawing.Point(8, 21)
        Me.TxtOpcd1.MaxLength = 500
        Me.TxtOpcd1.Multiline = True
        Me.TxtOpcd1.Name = "TxtOpcd1"
        Me.TxtOpcd1.ReadOnly = True
        Me.TxtOpcd1.Size = New System.Drawing.Size(217, 66)
        Me.TxtOpcd1.TabIndex = 185
        '
        'TxtOpci1
        '
        Me.TxtOpci1.BackColor = System.Drawing.Color.White
        Me.TxtOpci1.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpci1.Location = New System.Drawing.Point(8, 97)
        Me.TxtOpci1.MaxLength = 500
        Me.TxtOpci1.Multiline = True
        Me.TxtOpci1.Name = "TxtOpci1"
        Me.TxtOpci1.ReadOnly = True
        Me.TxtOpci1.Size = New System.Drawing.Size(217, 66)
        Me.TxtOpci1.TabIndex = 319
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TxtIad22)
        Me.GroupBox6.Controls.Add(Me.TxtIad2)
        Me.GroupBox6.Controls.Add(Me.TxtIdi2)
        Me.GroupBox6.Controls.Add(Me.TxtIdd2)
        Me.GroupBox6.Controls.Add(Me.TxtCad22)
        Me.GroupBox6.Controls.Add(Me.TxtInvi2)
        Me.GroupBox6.Controls.Add(Me.TxtInvd2)
        Me.GroupBox6.Controls.Add(Me.TxtCad2)
        Me.GroupBox6.Controls.Add(Me.TxtCodi2)
        Me.GroupBox6.Controls.Add(Me.TxtCodd2)
        Me.GroupBox6.Controls.Add(Me.BtnOpc2)
        Me.GroupBox6.Controls.Add(Me.LblPre2)
        Me.GroupBox6.Controls.Add(Me.TxtOpcd2)
        Me.GroupBox6.Controls.Add(Me.TxtOpci2)
        Me.GroupBox6.Location = New System.Drawing.Point(1031, 271)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(234, 204)
        Me.GroupBox6.TabIndex = 318
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Opción 2"
        '
        'TxtIad22
        '
        Me.TxtIad22.BackColor = System.Drawing.Color.White
        Me.TxtIad22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIad22.ForeColor = System.Drawing.Color.Black
        Me.TxtIad22.Location = New System.Drawing.Point(157, 137)
        Me.TxtIad22.MaxLength = 6
        Me.TxtIad22.Name = "TxtIad22"
        Me.TxtIad22.ReadOnly = True
        Me.TxtIad22.Size = New System.Drawing.Size(50, 25)
        Me.TxtIad22.TabIndex = 328
        Me.TxtIad22.Visible = False
        '
        'TxtIad2
        '
        Me.TxtIad2.BackColor = System.Drawing.Color.White
        Me.TxtIad2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIad2.ForeColor = System.Drawing.Color.Black
        Me.TxtIad2.Location = New System.Drawing.Point(157, 61)
        Me.TxtIad2.MaxLength = 6
        Me.TxtIad2.Name = "TxtIad2"
        Me.TxtIad2.ReadOnly = True
        Me.TxtIad2.Size = New System.Drawing.Size(50, 25)
        Me.TxtIad2.TabIndex = 327
        Me.TxtIad2.Visible = False
        '
        'TxtIdi2
        '
        Me.TxtIdi2.BackColor = System.Drawing.Color.White
        Me.TxtIdi2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdi2.ForeColor = System.Drawing.Color.Black
        Me.TxtIdi2.Location = New System.Drawing.Point(157, 110)
        Me.TxtIdi2.MaxLength = 6
        Me.TxtIdi2.Name = "TxtIdi2"
        Me.TxtIdi2.ReadOnly = True
        Me.TxtIdi2.Size = New System.Drawing.Size(50, 25)
        Me.TxtIdi2.TabIndex = 326
        Me.TxtIdi2.Visible = False
        '
        'TxtIdd2
        '
        Me.TxtIdd2.BackColor = System.Drawing.Color.White
        Me.TxtIdd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdd2.ForeColor = System.Drawing.Color.Black
        Me.TxtIdd2.Location = New System.Drawing.Point(157, 30)
        Me.TxtIdd2.MaxLength = 6
        Me.TxtIdd2.Name = "TxtIdd2"
        Me.TxtIdd2.ReadOnly = True
        Me.TxtIdd2.Size = New System.Drawing.Size(50, 25)
        Me.TxtIdd2.TabIndex = 325
        Me.TxtIdd2.Visible = False
        '
        'TxtCad22
        '
        Me.TxtCad22.BackColor = System.Drawing.Color.White
        Me.TxtCad22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCad22.ForeColor = System.Drawing.Color.Black
        Me.TxtCad22.Location = New System.Drawing.Point(28, 138)
        Me.TxtCad22.MaxLength = 2000
        Me.TxtCad22.Name = "TxtCad22"
        Me.TxtCad22.ReadOnly = True
        Me.TxtCad22.Size = New System.Drawing.Size(50, 25)
        Me.TxtCad22.TabIndex = 324
        Me.TxtCad22.Visible = False
        '
        'TxtInvi2
        '
        Me.TxtInvi2.BackColor = System.Drawing.Color.White
        Me.TxtInvi2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvi2.ForeColor = System.Drawing.Color.Black
        Me.TxtInvi2.Location = New System.Drawing.Point(84, 110)
        Me.TxtInvi2.MaxLength = 6
        Me.TxtInvi2.Name = "TxtInvi2"
        Me.TxtInvi2.ReadOnly = True
        Me.TxtInvi2.Size = New System.Drawing.Size(50, 25)
        Me.TxtInvi2.TabIndex = 323
        Me.TxtInvi2.Visible = False
        '
        'TxtInvd2
        '
        Me.TxtInvd2.BackColor = System.Drawing.Color.White
        Me.TxtInvd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvd2.ForeColor = System.Drawing.Color.Black
        Me.TxtInvd2.Location = New System.Drawing.Point(84, 31)
        Me.TxtInvd2.MaxLength = 6
        Me.TxtInvd2.Name = "TxtInvd2"
        Me.TxtInvd2.ReadOnly = True
        Me.TxtInvd2.Size = New System.Drawing.Size(50, 25)
        Me.TxtInvd2.TabIndex = 322
        Me.TxtInvd2.Visible = False
        '
        'TxtCad2
        '
        Me.TxtCad2.BackColor = System.Drawing.Color.White
        Me.TxtCad2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCad2.ForeColor = System.Drawing.Color.Black
        Me.TxtCad2.Location = New System.Drawing.Point(28, 61)
        Me.TxtCad2.MaxLength = 2000
        Me.TxtCad2.Name = "TxtCad2"
        Me.TxtCad2.ReadOnly = True
        Me.TxtCad2.Size = New System.Drawing.Size(50, 25)
        Me.TxtCad2.TabIndex = 320
        Me.TxtCad2.Visible = False
        '
        'TxtCodi2
        '
        Me.TxtCodi2.BackColor = System.Drawing.Color.White
        Me.TxtCodi2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodi2.ForeColor = System.Drawing.Color.Black
        Me.TxtCodi2.Location = New System.Drawing.Point(28, 110)
        Me.TxtCodi2.MaxLength = 6
        Me.TxtCodi2.Name = "TxtCodi2"
        Me.TxtCodi2.ReadOnly = True
        Me.TxtCodi2.Size = New System.Drawing.Size(50, 25)
        Me.TxtCodi2.TabIndex = 319
        Me.TxtCodi2.Visible = False
        '
        'TxtCodd2
        '
        Me.TxtCodd2.BackColor = System.Drawing.Color.White
        Me.TxtCodd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodd2.ForeColor = System.Drawing.Color.Black
        Me.TxtCodd2.Location = New System.Drawing.Point(28, 31)
        Me.TxtCodd2.MaxLength = 6
        Me.TxtCodd2.Name = "TxtCodd2"
        Me.TxtCodd2.ReadOnly = True
        Me.TxtCodd2.Size = New System.Drawing.Size(50, 25)
        Me.TxtCodd2.TabIndex = 318
        Me.TxtCodd2.Visible = False
        '
        'BtnOpc2
        '
        Me.BtnOpc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnOpc2.Enabled = False
        Me.BtnOpc2.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOpc2.Image = CType(resources.GetObject("BtnOpc2.Image"), System.Drawing.Image)
        Me.BtnOpc2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOpc2.Location = New System.Drawing.Point(151, 169)
        Me.BtnOpc2.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOpc2.Name = "BtnOpc2"
        Me.BtnOpc2.Size = New System.Drawing.Size(73, 28)
        Me.BtnOpc2.TabIndex = 235
        Me.BtnOpc2.Text = "Aplicar"
        Me.BtnOpc2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOpc2.UseVisualStyleBackColor = False
        '
        'LblPre2
        '
        Me.LblPre2.AutoSize = True
        Me.LblPre2.BackColor = System.Drawing.Color.Transparent
        Me.LblPre2.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPre2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPre2.Location = New System.Drawing.Point(60, 173)
        Me.LblPre2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPre2.Name = "LblPre2"
        Me.LblPre2.Size = New System.Drawing.Size(51, 20)
        Me.LblPre2.TabIndex = 233
        Me.LblPre2.Text = "0,00"
        Me.LblPre2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOpcd2
        '
        Me.TxtOpcd2.BackColor = System.Drawing.Color.White
        Me.TxtOpcd2.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpcd2.Location = New System.Drawing.Point(8, 21)
        Me.TxtOpcd2.MaxLength = 500
        Me.TxtOpcd2.Multiline = True
        Me.TxtOpcd2.Name = "TxtOpcd2"
        Me.TxtOpcd2.ReadOnly = True
        Me.TxtOpcd2.Size = New System.Drawing.Size(217, 66)
        Me.TxtOpcd2.TabIndex = 186
        '
        'TxtOpci2
        '
        Me.TxtOpci2.BackColor = System.Drawing.Color.White
        Me.TxtOpci2.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpci2.Location = New System.Drawing.Point(8, 97)
        Me.TxtOpci2.MaxLength = 500
        Me.TxtOpci2.Multiline = True
        Me.TxtOpci2.Name = "TxtOpci2"
        Me.TxtOpci2.ReadOnly = True
        Me.TxtOpci2.Size = New System.Drawing.Size(217, 66)
        Me.TxtOpci2.TabIndex = 321
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.TxtIad33)
        Me.GroupBox7.Controls.Add(Me.TxtIad3)
        Me.GroupBox7.Controls.Add(Me.TxtIdi3)
        Me.GroupBox7.Controls.Add(Me.TxtIdd3)
        Me.GroupBox7.Controls.Add(Me.TxtCad33)
        Me.GroupBox7.Controls.Add(Me.TxtInvi3)
        Me.GroupBox7.Controls.Add(Me.TxtInvd3)
        Me.GroupBox7.Controls.Add(Me.TxtCad3)
        Me.GroupBox7.Controls.Add(Me.TxtCodi3)
        Me.GroupBox7.Controls.Add(Me.TxtCodd3)
        Me.GroupBox7.Controls.Add(Me.BtnOpc3)
        Me.GroupBox7.Controls.Add(Me.LblPre3)
        Me.GroupBox7.Controls.Add(Me.TxtOpcd3)
        Me.GroupBox7.Controls.Add(Me.TxtOpci3)
        Me.GroupBox7.Location = New System.Drawing.Point(1282, 271)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(234, 204)
        Me.GroupBox7.TabIndex = 319
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Opción 3"
        '
        'TxtIad33
        '
        Me.TxtIad33.BackColor = System.Drawing.Color.White
        Me.TxtIad33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIad33.ForeColor = System.Drawing.Color.Black
        Me.TxtIad33.Location = New System.Drawing.Point(163, 137)
        Me.TxtIad33.MaxLength = 6
        Me.TxtIad33.Name = "TxtIad33"
        Me.TxtIad33.ReadOnly = True
        Me.TxtIad33.Size = New System.Drawing.Size(50, 25)
        Me.TxtIad33.TabIndex = 328
        Me.TxtIad33.Visible = False
        '
        'TxtIad3
        '
        Me.TxtIad3.BackColor = System.Drawing.Color.White
        Me.TxtIad3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIad3.ForeColor = System.Drawing.Color.Black
        Me.TxtIad3.Location = New System.Drawing.Point(163, 61)
        Me.TxtIad3.MaxLength = 6
        Me.TxtIad3.Name = "TxtIad3"
        Me.TxtIad3.ReadOnly = True
        Me.TxtIad3.Size = New System.Drawing.Size(50, 25)
        Me.TxtIad3.TabIndex = 327
        Me.TxtIad3.Visible = False
        '
        'TxtIdi3
        '
        Me.TxtIdi3.BackColor = System.Drawing.Color.White
        Me.TxtIdi3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdi3.ForeColor = System.Drawing.Color.Black
        Me.TxtIdi3.Location = New System.Drawing.Point(163, 110)
        Me.TxtIdi3.MaxLength = 6
        Me.TxtIdi3.Name = "TxtIdi3"
        Me.TxtIdi3.ReadOnly = True
        Me.TxtIdi3.Size = New System.Drawing.Size(50, 25)
        Me.TxtIdi3.TabIndex = 326
        Me.TxtIdi3.Visible = False
        '
        'TxtIdd3
        '
        Me.TxtIdd3.BackColor = System.Drawing.Color.White
        Me.TxtIdd3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdd3.ForeColor = System.Drawing.Color.Black
        Me.TxtIdd3.Location = New System.Drawing.Point(163, 30)
        Me.TxtIdd3.MaxLength = 6
        Me.TxtIdd3.Name = "TxtIdd3"
        Me.TxtIdd3.ReadOnly = True
        Me.TxtIdd3.Size = New System.Drawing.Size(50, 25)
        Me.TxtIdd3.TabIndex = 325
        Me.TxtIdd3.Visible = False
        '
        'TxtCad33
        '
        Me.TxtCad33.BackColor = System.Drawing.Color.White
        Me.TxtCad33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCad33.ForeColor = System.Drawing.Color.Black
        Me.TxtCad33.Location = New System.Drawing.Point(24, 138)
        Me.TxtCad33.MaxLength = 2000
        Me.TxtCad33.Name = "TxtCad33"
        Me.TxtCad33.ReadOnly = True
        Me.TxtCad33.Size = New System.Drawing.Size(50, 25)
        Me.TxtCad33.TabIndex = 324
        Me.TxtCad33.Visible = False
        '
        'TxtInvi3
        '
        Me.TxtInvi3.BackColor = System.Drawing.Color.White
        Me.TxtInvi3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvi3.ForeColor = System.Drawing.Color.Black
        Me.TxtInvi3.Location = New System.Drawing.Point(80, 110)
        Me.TxtInvi3.MaxLength = 6
        Me.TxtInvi3.Name = "TxtInvi3"
        Me.TxtInvi3.ReadOnly = True
        Me.TxtInvi3.Size = New System.Drawing.Size(50, 25)
        Me.TxtInvi3.TabIndex = 323
        Me.TxtInvi3.Visible = False
        '
        'TxtInvd3
        '
        Me.TxtInvd3.BackColor = System.Drawing.Color.White
        Me.TxtInvd3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInvd3.ForeColor = System.Drawing.Color.Black
        Me.TxtInvd3.Location = New System.Drawing.Point(80, 31)
        Me.TxtInvd3.MaxLength = 6
        Me.TxtInvd3.Name = "TxtInvd3"
        Me.TxtInvd3.ReadOnly = True
        Me.TxtInvd3.Size = New System.Drawing.Size(50, 25)
        Me.TxtInvd3.TabIndex = 322
        Me.TxtInvd3.Visible = False
        '
        'TxtCad3
        '
        Me.TxtCad3.BackColor = System.Drawing.Color.White
        Me.TxtCad3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCad3.ForeColor = System.Drawing.Color.Black
        Me.TxtCad3.Location = New System.Drawing.Point(24, 61)
        Me.TxtCad3.MaxLength = 2000
        Me.TxtCad3.Name = "TxtCad3"
        Me.TxtCad3.ReadOnly = True
        Me.TxtCad3.Size = New System.Drawing.Size(50, 25)
        Me.TxtCad3.TabIndex = 320
        Me.TxtCad3.Visible = False
        '
        'TxtCodi3
        '
        Me.TxtCodi3.BackColor = System.Drawing.Color.White
        Me.TxtCodi3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodi3.ForeColor = System.Drawing.Color.Black
        Me.TxtCodi3.Location = New System.Drawing.Point(24, 110)
        Me.TxtCodi3.MaxLength = 6
        Me.TxtCodi3.Name = "TxtCodi3"
        Me.TxtCodi3.ReadOnly = True
        Me.TxtCodi3.Size = New System.Drawing.Size(50, 25)
        Me.TxtCodi3.TabIndex = 319
        Me.TxtCodi3.Visible = False
        '
        'TxtCodd3
        '
        Me.TxtCodd3.BackColor = System.Drawing.Color.White
        Me.TxtCodd3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodd3.ForeColor = System.Drawing.Color.Black
        Me.TxtCodd3.Location = New System.Drawing.Point(24, 31)
        Me.TxtCodd3.MaxLength = 6
        Me.TxtCodd3.Name = "TxtCodd3"
        Me.TxtCodd3.ReadOnly = True
        Me.TxtCodd3.Size = New System.Drawing.Size(50, 25)
        Me.TxtCodd3.TabIndex = 318
        Me.TxtCodd3.Visible = False
        '
        'BtnOpc3
        '
        Me.BtnOpc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnOpc3.Enabled = False
        Me.BtnOpc3.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpc3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOpc3.Image = CType(resources.GetObject("BtnOpc3.Image"), System.Drawing.Image)
        Me.BtnOpc3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOpc3.Location = New System.Drawing.Point(151, 169)
        Me.BtnOpc3.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOpc3.Name = "BtnOpc3"
        Me.BtnOpc3.Size = New System.Drawing.Size(73, 28)
        Me.BtnOpc3.TabIndex = 235
        Me.BtnOpc3.Text = "Aplicar"
        Me.BtnOpc3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOpc3.UseVisualStyleBackColor = False
        '
        'LblPre3
        '
        Me.LblPre3.AutoSize = True
        Me.LblPre3.BackColor = System.Drawing.Color.Transparent
        Me.LblPre3.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPre3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPre3.Location = New System.Drawing.Point(60, 173)
        Me.LblPre3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPre3.Name = "LblPre3"
        Me.LblPre3.Size = New System.Drawing.Size(51, 20)
        Me.LblPre3.TabIndex = 233
        Me.LblPre3.Text = "0,00"
        Me.LblPre3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOpcd3
        '
        Me.TxtOpcd3.BackColor = System.Drawing.Color.White
        Me.TxtOpcd3.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpcd3.Location = New System.Drawing.Point(8, 21)
        Me.TxtOpcd3.MaxLength = 500
        Me.TxtOpcd3.Multiline = True
        Me.TxtOpcd3.Name = "TxtOpcd3"
        Me.TxtOpcd3.ReadOnly = True
        Me.TxtOpcd3.Size = New System.Drawing.Size(217, 66)
        Me.TxtOpcd3.TabIndex = 186
        '
        'TxtOpci3
        '
        Me.TxtOpci3.BackColor = System.Drawing.Color.White
        Me.TxtOpci3.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpci3.Location = New System.Drawing.Point(8, 97)
        Me.TxtOpci3.MaxLength = 500
        Me.TxtOpci3.Multiline = True
        Me.TxtOpci3.Name = "TxtOpci3"
        Me.TxtOpci3.ReadOnly = True
        Me.TxtOpci3.Size = New System.Drawing.Size(217, 66)
        Me.TxtOpci3.TabIndex = 321
        '
        'TbdsVentaLenteTableAdapter
        '
        Me.TbdsVentaLenteTableAdapter.ClearBeforeFill = True
        '
        'TxtDescrip
        '
        Me.TxtDescrip.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescrip.Location = New System.Drawing.Point(988, 80)
        Me.TxtDescrip.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDescrip.Name = "TxtDescrip"
        Me.TxtDescrip.Size = New System.Drawing.Size(509, 28)
        Me.TxtDescrip.TabIndex = 320
        Me.TxtDescrip.Visible = False
        '
        'TxtPass
        '
        Me.TxtPass.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtPass.Location = New System.Drawing.Point(207, 135)
        Me.TxtPass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPass.MaxLength = 25
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtPass.Size = New System.Drawing.Size(128, 24)
        Me.TxtPass.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(27, 138)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(173, 18)
        Me.Label23.TabIndex = 322
        Me.Label23.Text = "CLAVE DE ACCESO :"
        '
        'OptLconta
        '
        Me.OptLconta.AutoSize = True
        Me.OptLconta.BackColor = System.Drawing.Color.Transparent
        Me.OptLconta.Enabled = False
        Me.OptLconta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.OptLconta.Location = New System.Drawing.Point(790, 135)
        Me.OptLconta.Name = "OptLconta"
        Me.OptLconta.Size = New System.Drawing.Size(143, 24)
        Me.OptLconta.TabIndex = 323
        Me.OptLconta.Text = "L. CONTACTO"
        Me.OptLconta.UseVisualStyleBackColor = False
        '
        'LennombreDataGridViewTextBoxColumn
        '
        Me.LennombreDataGridViewTextBoxColumn.DataPropertyName = "lennombre"
        Me.LennombreDataGridViewTextBoxColumn.HeaderText = "Nombre"
        Me.LennombreDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LennombreDataGridViewTextBoxColumn.Name = "LennombreDataGridViewTextBoxColumn"
        Me.LennombreDataGridViewTextBoxColumn.ReadOnly = True
        Me.LennombreDataGridViewTextBoxColumn.Width = 85
        '
        'LenmaterDataGridViewTextBoxColumn
        '
        Me.LenmaterDataGridViewTextBoxColumn.DataPropertyName = "lenmater"
        Me.LenmaterDataGridViewTextBoxColumn.HeaderText = "Material"
        Me.LenmaterDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenmaterDataGridViewTextBoxColumn.Name = "LenmaterDataGridViewTextBoxColumn"
        Me.LenmaterDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenmaterDataGridViewTextBoxColumn.Width = 84
        '
        'LenindiceDataGridViewTextBoxColumn
        '
        Me.LenindiceDataGridViewTextBoxColumn.DataPropertyName = "lenindice"
        Me.LenindiceDataGridViewTextBoxColumn.HeaderText = "Indice"
        Me.LenindiceDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenindiceDataGridViewTextBoxColumn.Name = "LenindiceDataGridViewTextBoxColumn"
        Me.LenindiceDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenindiceDataGridViewTextBoxColumn.Width = 72
        '
        'LencolorADataGridViewTextBoxColumn
        '
        Me.LencolorADataGridViewTextBoxColumn.DataPropertyName = "lencolorA"
        Me.LencolorADataGridViewTextBoxColumn.HeaderText = "Color A"
        Me.LencolorADataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LencolorADataGridViewTextBoxColumn.Name = "LencolorADataGridViewTextBoxColumn"
        Me.LencolorADataGridViewTextBoxColumn.ReadOnly = True
        Me.LencolorADataGridViewTextBoxColumn.Width = 80
        '
        'LencolorBDataGridViewTextBoxColumn
        '
        Me.LencolorBDataGridViewTextBoxColumn.DataPropertyName = "lencolorB"
        Me.LencolorBDataGridViewTextBoxColumn.HeaderText = "Subcolor"
        Me.LencolorBDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LencolorBDataGridViewTextBoxColumn.Name = "LencolorBDataGridViewTextBoxColumn"
        Me.LencolorBDataGridViewTextBoxColumn.ReadOnly = True
        Me.LencolorBDataGridViewTextBoxColumn.Width = 90
        '
        'LenprotADataGridViewTextBoxColumn
        '
        Me.LenprotADataGridViewTextBoxColumn.DataPropertyName = "lenprotA"
        Me.LenprotADataGridViewTextBoxColumn.HeaderText = "Protección A"
        Me.LenprotADataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenprotADataGridViewTextBoxColumn.Name = "LenprotADataGridViewTextBoxColumn"
        Me.LenprotADataGridViewTextBoxColumn.ReadOnly = True
        Me.LenprotADataGridViewTextBoxColumn.Width = 112
        '
        'LenprotBDataGridViewTextBoxColumn
        '
        Me.LenprotBDataGridViewTextBoxColumn.DataPropertyName = "lenprotB"
        Me.LenprotBDataGridViewTextBoxColumn.HeaderText = "Protección B"
        Me.LenprotBDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenprotBDataGridViewTextBoxColumn.Name = "LenprotBDataGridViewTextBoxColumn"
        Me.LenprotBDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenprotBDataGridViewTextBoxColumn.Width = 112
        '
        'LenprecioDataGridViewTextBoxColumn
        '
        Me.LenprecioDataGridViewTextBoxColumn.DataPropertyName = "lenprecio"
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.LenprecioDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.LenprecioDataGridViewTextBoxColumn.HeaderText = "Precio"
        Me.LenprecioDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenprecioDataGridViewTextBoxColumn.Name = "LenprecioDataGridViewTextBoxColumn"
        Me.LenprecioDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenprecioDataGridViewTextBoxColumn.Width = 75
        '
        'LenaltuDataGridViewTextBoxColumn
        '
        Me.LenaltuDataGridViewTextBoxColumn.DataPropertyName = "lenaltu"
        Me.LenaltuDataGridViewTextBoxColumn.HeaderText = "Alturas"
        Me.LenaltuDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenaltuDataGridViewTextBoxColumn.Name = "LenaltuDataGridViewTextBoxColumn"
        Me.LenaltuDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenaltuDataGridViewTextBoxColumn.Width = 77
        '
        'LenmarkADataGridViewTextBoxColumn
        '
        Me.LenmarkADataGridViewTextBoxColumn.DataPropertyName = "lenmarkA"
        Me.LenmarkADataGridViewTextBoxColumn.HeaderText = "Marca"
        Me.LenmarkADataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenmarkADataGridViewTextBoxColumn.Name = "LenmarkADataGridViewTextBoxColumn"
        Me.LenmarkADataGridViewTextBoxColumn.ReadOnly = True
        Me.LenmarkADataGridViewTextBoxColumn.Width = 74
        '
        'LendiseDataGridViewTextBoxColumn
        '
        Me.LendiseDataGridViewTextBoxColumn.DataPropertyName = "lendise"
        Me.LendiseDataGridViewTextBoxColumn.HeaderText = "Diseño"
        Me.LendiseDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LendiseDataGridViewTextBoxColumn.Name = "LendiseDataGridViewTextBoxColumn"
        Me.LendiseDataGridViewTextBoxColumn.ReadOnly = True
        Me.LendiseDataGridViewTextBoxColumn.Width = 79
        '
        'LensubdiDataGridViewTextBoxColumn
        '
        Me.LensubdiDataGridViewTextBoxColumn.DataPropertyName = "lensubdi"
        Me.LensubdiDataGridViewTextBoxColumn.HeaderText = "SubDiseño"
        Me.LensubdiDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LensubdiDataGridViewTextBoxColumn.Name = "LensubdiDataGridViewTextBoxColumn"
        Me.LensubdiDataGridViewTextBoxColumn.ReadOnly = True
        Me.LensubdiDataGridViewTextBoxColumn.Width = 103
        '
        'LentipoDataGridViewTextBoxColumn
        '
        Me.LentipoDataGridViewTextBoxColumn.DataPropertyName = "lentipo"
        Me.LentipoDataGridViewTextBoxColumn.HeaderText = "Tipo"
        Me.LentipoDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LentipoDataGridViewTextBoxColumn.Name = "LentipoDataGridViewTextBoxColumn"
        Me.LentipoDataGridViewTextBoxColumn.ReadOnly = True
        Me.LentipoDataGridViewTextBoxColumn.Width = 64
        '
        'LenclaseDataGridViewTextBoxColumn
        '
        Me.LenclaseDataGridViewTextBoxColumn.DataPropertyName = "lenclase"
        Me.LenclaseDataGridViewTextBoxColumn.HeaderText = "Clase"
        Me.LenclaseDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenclaseDataGridViewTextBoxColumn.Name = "LenclaseDataGridViewTextBoxColumn"
        Me.LenclaseDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenclaseDataGridViewTextBoxColumn.Width = 71
        '
        'LendiameDataGridViewTextBoxColumn
        '
        Me.LendiameDataGridViewTextBoxColumn.DataPropertyName = "lendiame"
        Me.LendiameDataGridViewTextBoxColumn.HeaderText = "Diámetros"
        Me.LendiameDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LendiameDataGridViewTextBoxColumn.Name = "LendiameDataGridViewTextBoxColumn"
        Me.LendiameDataGridViewTextBoxColumn.ReadOnly = True
        Me.LendiameDataGridViewTextBoxColumn.Width = 98
        '
        'LencolorCDataGridViewTextBoxColumn
        '
        Me.LencolorCDataGridViewTextBoxColumn.DataPropertyName = "lencolorC"
        Me.LencolorCDataGridViewTextBoxColumn.HeaderText = "Color C"
        Me.LencolorCDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LencolorCDataGridViewTextBoxColumn.Name = "LencolorCDataGridViewTextBoxColumn"
        Me.LencolorCDataGridViewTextBoxColumn.ReadOnly = True
        Me.LencolorCDataGridViewTextBoxColumn.Width = 80
        '
        'LencodeDataGridViewTextBoxColumn
        '
        Me.LencodeDataGridViewTextBoxColumn.DataPropertyName = "lencode"
        Me.LencodeDataGridViewTextBoxColumn.HeaderText = "Código"
        Me.LencodeDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LencodeDataGridViewTextBoxColumn.Name = "LencodeDataGridViewTextBoxColumn"
        Me.LencodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.LencodeDataGridViewTextBoxColumn.Width = 80
        '
        'LenprovDataGridViewTextBoxColumn
        '
        Me.LenprovDataGridViewTextBoxColumn.DataPropertyName = "lenprov"
        Me.LenprovDataGridViewTextBoxColumn.HeaderText = "Proveedor"
        Me.LenprovDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenprovDataGridViewTextBoxColumn.Name = "LenprovDataGridViewTextBoxColumn"
        Me.LenprovDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LencondiDataGridViewTextBoxColumn
        '
        Me.LencondiDataGridViewTextBoxColumn.DataPropertyName = "lencondi"
        Me.LencondiDataGridViewTextBoxColumn.HeaderText = "Condición"
        Me.LencondiDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LencondiDataGridViewTextBoxColumn.Name = "LencondiDataGridViewTextBoxColumn"
        Me.LencondiDataGridViewTextBoxColumn.ReadOnly = True
        Me.LencondiDataGridViewTextBoxColumn.Width = 96
        '
        'lenid
        '
        Me.lenid.DataPropertyName = "lenid"
        Me.lenid.HeaderText = "lenid"
        Me.lenid.MinimumWidth = 6
        Me.lenid.Name = "lenid"
        Me.lenid.ReadOnly = True
        Me.lenid.Visible = False
        Me.lenid.Width = 65
        '
        'LenindiDataGridViewTextBoxColumn
        '
        Me.LenindiDataGridViewTextBoxColumn.DataPropertyName = "lenindi"
        Me.LenindiDataGridViewTextBoxColumn.HeaderText = "lenindi"
        Me.LenindiDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenindiDataGridViewTextBoxColumn.Name = "LenindiDataGridViewTextBoxColumn"
        Me.LenindiDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenindiDataGridViewTextBoxColumn.Visible = False
        Me.LenindiDataGridViewTextBoxColumn.Width = 75
        '
        'LenvendeDataGridViewTextBoxColumn
        '
        Me.LenvendeDataGridViewTextBoxColumn.DataPropertyName = "lenvende"
        Me.LenvendeDataGridViewTextBoxColumn.HeaderText = "lenvende"
        Me.LenvendeDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenvendeDataGridViewTextBoxColumn.Name = "LenvendeDataGridViewTextBoxColumn"
        Me.LenvendeDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenvendeDataGridViewTextBoxColumn.Visible = False
        Me.LenvendeDataGridViewTextBoxColumn.Width = 92
        '
        'LenaltudDataGridViewTextBoxColumn
        '
        Me.LenaltudDataGridViewTextBoxColumn.DataPropertyName = "lenaltud"
        Me.LenaltudDataGridViewTextBoxColumn.HeaderText = "lenaltud"
        Me.LenaltudDataGridViewTextBoxColumn.MinimumWidth = 6
        Me.LenaltudDataGridViewTextBoxColumn.Name = "LenaltudDataGridViewTextBoxColumn"
        Me.LenaltudDataGridViewTextBoxColumn.ReadOnly = True
        Me.LenaltudDataGridViewTextBoxColumn.Visible = False
        Me.LenaltudDataGridViewTextBoxColumn.Width = 83
        '
        'FrmOrdenPresu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1537, 981)
        Me.Controls.Add(Me.OptLconta)
        Me.Controls.Add(Me.TxtPass)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.BtnRecIz)
        Me.Controls.Add(Me.TxtDescrip)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.BtnRecDer)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.OptMulti)
        Me.Controls.Add(Me.OptCerca)
        Me.Controls.Add(Me.OptVlejos)
        Me.Controls.Add(Me.Ftextdiame)
        Me.Controls.Add(Me.Ftextaltus)
        Me.Controls.Add(Me.Ftextaltu)
        Me.Controls.Add(Me.Ftextcondi)
        Me.Controls.Add(Me.Ftextmarca)
        Me.Controls.Add(Me.Ftextnombre)
        Me.Controls.Add(Me.Ftexttipo)
        Me.Controls.Add(Me.Ftextcolorc)
        Me.Controls.Add(Me.Ftextclase)
        Me.Controls.Add(Me.Ftextcolorb)
        Me.Controls.Add(Me.Ftextprotb)
        Me.Controls.Add(Me.Ftextprove)
        Me.Controls.Add(Me.Ftextindice)
        Me.Controls.Add(Me.Ftextsubdise)
        Me.Controls.Add(Me.Ftextdise)
        Me.Controls.Add(Me.Ftextmater)
        Me.Controls.Add(Me.Ftextcolora)
        Me.Controls.Add(Me.Ftextprota)
        Me.Controls.Add(Me.TxtBuscar)
        Me.Controls.Add(Me.LblLentes)
        Me.Controls.Add(Me.TxtSalir)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.TxtUsrp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpOjoDer)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOrdenPresu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grpOjoDer.ResumeLayout(False)
        Me.grpOjoDer.PerformLayout()
        Me.grpVisLejosDer.ResumeLayout(False)
        Me.grpVisLejosDer.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DtgvTipos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbdsVentaLenteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SyvonoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
