Partial Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCierrePrin))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblTfactu = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TxtFUsr4 = New System.Windows.Forms.TextBox()
        Me.TxtTUsr4 = New System.Windows.Forms.TextBox()
        Me.TxtCUsr4 = New System.Windows.Forms.TextBox()
        Me.TxtEUsr4 = New System.Windows.Forms.TextBox()
        Me.ChkUsr4 = New System.Windows.Forms.CheckBox()
        Me.PctTotalusr4 = New System.Windows.Forms.PictureBox()
        Me.LblFinUsr4 = New System.Windows.Forms.Label()
        Me.TxtTotalusr4 = New System.Windows.Forms.TextBox()
        Me.PctLote = New System.Windows.Forms.PictureBox()
        Me.TxtValote = New System.Windows.Forms.TextBox()
        Me.Txtvlotem = New System.Windows.Forms.TextBox()
        Me.Txtvlote = New System.Windows.Forms.TextBox()
        Me.TxtLotem = New System.Windows.Forms.TextBox()
        Me.TxtLote = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TxtObser = New System.Windows.Forms.TextBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.TxtCierre = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PctTotalusr1 = New System.Windows.Forms.PictureBox()
        Me.PctTotalusr3 = New System.Windows.Forms.PictureBox()
        Me.TxtFUsr3 = New System.Windows.Forms.TextBox()
        Me.PctTotalusr2 = New System.Windows.Forms.PictureBox()
        Me.TxtFUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtFUsr1 = New System.Windows.Forms.TextBox()
        Me.TxtTUsr3 = New System.Windows.Forms.TextBox()
        Me.TxtTUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtTUsr1 = New System.Windows.Forms.TextBox()
        Me.TxtCUsr3 = New System.Windows.Forms.TextBox()
        Me.TxtCUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtCUsr1 = New System.Windows.Forms.TextBox()
        Me.TxtEUsr3 = New System.Windows.Forms.TextBox()
        Me.TxtEUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtEUsr1 = New System.Windows.Forms.TextBox()
        Me.ChkUsr3 = New System.Windows.Forms.CheckBox()
        Me.ChkUsr2 = New System.Windows.Forms.CheckBox()
        Me.ChkUsr1 = New System.Windows.Forms.CheckBox()
        Me.LblFinal = New System.Windows.Forms.Label()
        Me.LblFinUsr3 = New System.Windows.Forms.Label()
        Me.LblFinUsr2 = New System.Windows.Forms.Label()
        Me.LblFinUsr1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtTotalCierre = New System.Windows.Forms.TextBox()
        Me.TxtTotalusr3 = New System.Windows.Forms.TextBox()
        Me.TxtTotalusr2 = New System.Windows.Forms.TextBox()
        Me.TxtTotalusr1 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TxtConcilia = New System.Windows.Forms.TextBox()
        Me.TxtTtra = New System.Windows.Forms.TextBox()
        Me.TxtTtrj = New System.Windows.Forms.TextBox()
        Me.TxtTchq = New System.Windows.Forms.TextBox()
        Me.TxtTefe = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PctTrausr4 = New System.Windows.Forms.PictureBox()
        Me.PctTrjusr4 = New System.Windows.Forms.PictureBox()
        Me.PctChqusr4 = New System.Windows.Forms.PictureBox()
        Me.TxtTotdUsr4 = New System.Windows.Forms.TextBox()
        Me.TxtTrausr4 = New System.Windows.Forms.TextBox()
        Me.TxtTrjusr4 = New System.Windows.Forms.TextBox()
        Me.TxtChqusr4 = New System.Windows.Forms.TextBox()
        Me.TxtEfeUsr4 = New System.Windows.Forms.TextBox()
        Me.PctTrausr1 = New System.Windows.Forms.PictureBox()
        Me.PctTrjusr1 = New System.Windows.Forms.PictureBox()
        Me.PctChqusr1 = New System.Windows.Forms.PictureBox()
        Me.PctTrausr3 = New System.Windows.Forms.PictureBox()
        Me.PctTrjusr3 = New System.Windows.Forms.PictureBox()
        Me.PctChqusr3 = New System.Windows.Forms.PictureBox()
        Me.PctTrausr2 = New System.Windows.Forms.PictureBox()
        Me.PctTrjusr2 = New System.Windows.Forms.PictureBox()
        Me.PctChqusr2 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtTotdUsr3 = New System.Windows.Forms.TextBox()
        Me.TxtTotdUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtTotdUsr1 = New System.Windows.Forms.TextBox()
        Me.TxtTrausr3 = New System.Windows.Forms.TextBox()
        Me.TxtTrausr2 = New System.Windows.Forms.TextBox()
        Me.TxtTrausr1 = New System.Windows.Forms.TextBox()
        Me.TxtTrjusr3 = New System.Windows.Forms.TextBox()
        Me.TxtTrjusr2 = New System.Windows.Forms.TextBox()
        Me.TxtTrjusr1 = New System.Windows.Forms.TextBox()
        Me.TxtChqusr3 = New System.Windows.Forms.TextBox()
        Me.TxtChqusr2 = New System.Windows.Forms.TextBox()
        Me.TxtChqusr1 = New System.Windows.Forms.TextBox()
        Me.TxtEfeUsr3 = New System.Windows.Forms.TextBox()
        Me.TxtEfeUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtEfeUsr1 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LblTotD = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.LblTotM = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.LblTotB = New System.Windows.Forms.Label()
        Me.TxtM01 = New System.Windows.Forms.TextBox()
        Me.TxtTm01 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TxtM5 = New System.Windows.Forms.TextBox()
        Me.TxtTm5 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TxtM10 = New System.Windows.Forms.TextBox()
        Me.TxtTm10 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TxtM25 = New System.Windows.Forms.TextBox()
        Me.TxtTm25 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TxtM50 = New System.Windows.Forms.TextBox()
        Me.TxtTm50 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TxtM1 = New System.Windows.Forms.TextBox()
        Me.TxtTm1 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtB1 = New System.Windows.Forms.TextBox()
        Me.TxtTb1 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TxtB2 = New System.Windows.Forms.TextBox()
        Me.TxtTb2 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TxtB5 = New System.Windows.Forms.TextBox()
        Me.TxtTb5 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtB10 = New System.Windows.Forms.TextBox()
        Me.TxtTb10 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TxtB20 = New System.Windows.Forms.TextBox()
        Me.TxtTb20 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtB50 = New System.Windows.Forms.TextBox()
        Me.TxtTb50 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtB100 = New System.Windows.Forms.TextBox()
        Me.TxtTb100 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LblUsr4 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TxtEgresos = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TxtTadela = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TxtTgasto = New System.Windows.Forms.TextBox()
        Me.TxtIngresos = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtTcrt = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtTvdt = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtTcmp = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtTodt = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtToteUsr4 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TxtAdeusr4 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.TxtGstusr4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtToteUsr3 = New System.Windows.Forms.TextBox()
        Me.TxtToteUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtToteUsr1 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TxtAdeusr3 = New System.Windows.Forms.TextBox()
        Me.TxtAdeusr2 = New System.Windows.Forms.TextBox()
        Me.TxtAdeusr1 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TxtGstusr3 = New System.Windows.Forms.TextBox()
        Me.TxtGstusr2 = New System.Windows.Forms.TextBox()
        Me.TxtGstusr1 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtTotUsr4 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TxtCrtusr4 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TxtVdtusr4 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TxtCmpusr4 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TxtOdtusr4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtTotUsr3 = New System.Windows.Forms.TextBox()
        Me.TxtTotUsr2 = New System.Windows.Forms.TextBox()
        Me.TxtTotUsr1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TxtCrtusr3 = New System.Windows.Forms.TextBox()
        Me.TxtCrtusr2 = New System.Windows.Forms.TextBox()
        Me.TxtCrtusr1 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtVdtusr3 = New System.Windows.Forms.TextBox()
        Me.TxtVdtusr2 = New System.Windows.Forms.TextBox()
        Me.TxtVdtusr1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtCmpusr3 = New System.Windows.Forms.TextBox()
        Me.TxtCmpusr2 = New System.Windows.Forms.TextBox()
        Me.TxtCmpusr1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtOdtusr3 = New System.Windows.Forms.TextBox()
        Me.TxtOdtusr2 = New System.Windows.Forms.TextBox()
        Me.TxtOdtusr1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LblUsr3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblUsr2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblUsr1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RngCrt = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RngVdt = New System.Windows.Forms.Label()
        Me.RngCmp = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RngOdt = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblNumcie = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnCargadat = New System.Windows.Forms.Button()
        Me.Lblcomfinal = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LblFactu1 = New System.Windows.Forms.Label()
        Me.LblFactu = New System.Windows.Forms.Label()
        Me.OptUsr4 = New System.Windows.Forms.RadioButton()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.LblNumer = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.LblTarjetas = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.LblEfectivo = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.lblUsr = New System.Windows.Forms.Label()
        Me.OptUsr3 = New System.Windows.Forms.RadioButton()
        Me.OptUsr2 = New System.Windows.Forms.RadioButton()
        Me.OptUsr1 = New System.Windows.Forms.RadioButton()
        Me.OptTodo = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.OptFct = New System.Windows.Forms.RadioButton()
        Me.OptAnul = New System.Windows.Forms.RadioButton()
        Me.OptChq = New System.Windows.Forms.RadioButton()
        Me.OptTrj = New System.Windows.Forms.RadioButton()
        Me.OptGst = New System.Windows.Forms.RadioButton()
        Me.OptCer = New System.Windows.Forms.RadioButton()
        Me.OptVdt = New System.Windows.Forms.RadioButton()
        Me.OptCmp = New System.Windows.Forms.RadioButton()
        Me.OptOdt = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.DtgvDetalles = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Txtvlote2 = New System.Windows.Forms.TextBox()
        Me.TxtLote2 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PctTotalusr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctLote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTotalusr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTotalusr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTotalusr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PctTrausr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTrjusr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctChqusr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTrausr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTrjusr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctChqusr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTrausr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTrjusr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctChqusr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTrausr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctTrjusr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctChqusr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DtgvDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(414, 49)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "CIERRE DE CAJA"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 153)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1578, 747)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(6, 21)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1566, 720)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label96)
        Me.TabPage1.Controls.Add(Me.Txtvlote2)
        Me.TabPage1.Controls.Add(Me.TxtLote2)
        Me.TabPage1.Controls.Add(Me.LblTfactu)
        Me.TabPage1.Controls.Add(Me.Label95)
        Me.TabPage1.Controls.Add(Me.Label94)
        Me.TabPage1.Controls.Add(Me.Label93)
        Me.TabPage1.Controls.Add(Me.Label92)
        Me.TabPage1.Controls.Add(Me.Label71)
        Me.TabPage1.Controls.Add(Me.Label91)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.TxtFUsr4)
        Me.TabPage1.Controls.Add(Me.TxtTUsr4)
        Me.TabPage1.Controls.Add(Me.TxtCUsr4)
        Me.TabPage1.Controls.Add(Me.TxtEUsr4)
        Me.TabPage1.Controls.Add(Me.ChkUsr4)
        Me.TabPage1.Controls.Add(Me.PctTotalusr4)
        Me.TabPage1.Controls.Add(Me.LblFinUsr4)
        Me.TabPage1.Controls.Add(Me.TxtTotalusr4)
        Me.TabPage1.Controls.Add(Me.PctLote)
        Me.TabPage1.Controls.Add(Me.TxtValote)
        Me.TabPage1.Controls.Add(Me.Txtvlotem)
        Me.TabPage1.Controls.Add(Me.Txtvlote)
        Me.TabPage1.Controls.Add(Me.TxtLotem)
        Me.TabPage1.Controls.Add(Me.TxtLote)
        Me.TabPage1.Controls.Add(Me.Label70)
        Me.TabPage1.Controls.Add(Me.TxtObser)
        Me.TabPage1.Controls.Add(Me.BtnSalir)
        Me.TabPage1.Controls.Add(Me.TxtCierre)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.PctTotalusr1)
        Me.TabPage1.Controls.Add(Me.PctTotalusr3)
        Me.TabPage1.Controls.Add(Me.TxtFUsr3)
        Me.TabPage1.Controls.Add(Me.PctTotalusr2)
        Me.TabPage1.Controls.Add(Me.TxtFUsr2)
        Me.TabPage1.Controls.Add(Me.TxtFUsr1)
        Me.TabPage1.Controls.Add(Me.TxtTUsr3)
        Me.TabPage1.Controls.Add(Me.TxtTUsr2)
        Me.TabPage1.Controls.Add(Me.TxtTUsr1)
        Me.TabPage1.Controls.Add(Me.TxtCUsr3)
        Me.TabPage1.Controls.Add(Me.TxtCUsr2)
        Me.TabPage1.Controls.Add(Me.TxtCUsr1)
        Me.TabPage1.Controls.Add(Me.TxtEUsr3)
        Me.TabPage1.Controls.Add(Me.TxtEUsr2)
        Me.TabPage1.Controls.Add(Me.TxtEUsr1)
        Me.TabPage1.Controls.Add(Me.ChkUsr3)
        Me.TabPage1.Controls.Add(Me.ChkUsr2)
        Me.TabPage1.Controls.Add(Me.ChkUsr1)
        Me.TabPage1.Controls.Add(Me.LblFinal)
        Me.TabPage1.Controls.Add(Me.LblFinUsr3)
        Me.TabPage1.Controls.Add(Me.LblFinUsr2)
        Me.TabPage1.Controls.Add(Me.LblFinUsr1)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.TxtTotalCierre)
        Me.TabPage1.Controls.Add(Me.TxtTotalusr3)
        Me.TabPage1.Controls.Add(Me.TxtTotalusr2)
        Me.TabPage1.Controls.Add(Me.TxtTotalusr1)
        Me.TabPage1.Controls.Add(Me.Label73)
        Me.TabPage1.Controls.Add(Me.TxtConcilia)
        Me.TabPage1.Controls.Add(Me.TxtTtra)
        Me.TabPage1.Controls.Add(Me.TxtTtrj)
        Me.TabPage1.Controls.Add(Me.TxtTchq)
        Me.TabPage1.Controls.Add(Me.TxtTefe)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Lblcomfinal)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1558, 691)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Cierre Principal"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LblTfactu
        '
        Me.LblTfactu.AutoSize = True
        Me.LblTfactu.BackColor = System.Drawing.Color.Transparent
        Me.LblTfactu.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTfactu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblTfactu.Location = New System.Drawing.Point(69, 671)
        Me.LblTfactu.Name = "LblTfactu"
        Me.LblTfactu.Size = New System.Drawing.Size(51, 20)
        Me.LblTfactu.TabIndex = 224
        Me.LblTfactu.Text = "0,00"
        Me.LblTfactu.Visible = False
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Navy
        Me.Label95.Location = New System.Drawing.Point(1336, 569)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(50, 16)
        Me.Label95.TabIndex = 222
        Me.Label95.Text = "VALOR"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Navy
        Me.Label94.Location = New System.Drawing.Point(1150, 569)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(50, 16)
        Me.Label94.TabIndex = 221
        Me.Label94.Text = "VALOR"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Navy
        Me.Label93.Location = New System.Drawing.Point(1260, 569)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(41, 16)
        Me.Label93.TabIndex = 220
        Me.Label93.Text = "LOTE"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Navy
        Me.Label92.Location = New System.Drawing.Point(1071, 569)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(41, 16)
        Me.Label92.TabIndex = 219
        Me.Label92.Text = "LOTE"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Navy
        Me.Label71.Location = New System.Drawing.Point(1425, 550)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(110, 18)
        Me.Label71.TabIndex = 218
        Me.Label71.Text = "TOTAL TAR."
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Navy
        Me.Label91.Location = New System.Drawing.Point(1269, 550)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(97, 18)
        Me.Label91.TabIndex = 217
        Me.Label91.Text = "MEDIANET"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Navy
        Me.Label76.Location = New System.Drawing.Point(1085, 550)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(99, 18)
        Me.Label76.TabIndex = 216
        Me.Label76.Text = "DATAFAST"
        '
        'TxtFUsr4
        '
        Me.TxtFUsr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtFUsr4.Location = New System.Drawing.Point(1434, 511)
        Me.TxtFUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFUsr4.Name = "TxtFUsr4"
        Me.TxtFUsr4.Size = New System.Drawing.Size(84, 26)
        Me.TxtFUsr4.TabIndex = 214
        Me.TxtFUsr4.Text = "0,00"
        Me.TxtFUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTUsr4
        '
        Me.TxtTUsr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTUsr4.Location = New System.Drawing.Point(1434, 484)
        Me.TxtTUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTUsr4.Name = "TxtTUsr4"
        Me.TxtTUsr4.Size = New System.Drawing.Size(84, 26)
        Me.TxtTUsr4.TabIndex = 213
        Me.TxtTUsr4.Text = "0,00"
        Me.TxtTUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCUsr4
        '
        Me.TxtCUsr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCUsr4.Location = New System.Drawing.Point(1434, 457)
        Me.TxtCUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCUsr4.Name = "TxtCUsr4"
        Me.TxtCUsr4.Size = New System.Drawing.Size(84, 26)
        Me.TxtCUsr4.TabIndex = 212
        Me.TxtCUsr4.Text = "0,00"
        Me.TxtCUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEUsr4
        '
        Me.TxtEUsr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEUsr4.Location = New System.Drawing.Point(1434, 430)
        Me.TxtEUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEUsr4.Name = "TxtEUsr4"
        Me.TxtEUsr4.ReadOnly = True
        Me.TxtEUsr4.Size = New System.Drawing.Size(84, 26)
        Me.TxtEUsr4.TabIndex = 211
        Me.TxtEUsr4.Text = "0,00"
        Me.TxtEUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkUsr4
        '
        Me.ChkUsr4.AutoSize = True
        Me.ChkUsr4.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUsr4.Location = New System.Drawing.Point(1414, 406)
        Me.ChkUsr4.Name = "ChkUsr4"
        Me.ChkUsr4.Size = New System.Drawing.Size(18, 17)
        Me.ChkUsr4.TabIndex = 210
        Me.ChkUsr4.UseVisualStyleBackColor = True
        '
        'PctTotalusr4
        '
        Me.PctTotalusr4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTotalusr4.Location = New System.Drawing.Point(854, 627)
        Me.PctTotalusr4.Name = "PctTotalusr4"
        Me.PctTotalusr4.Size = New System.Drawing.Size(22, 24)
        Me.PctTotalusr4.TabIndex = 209
        Me.PctTotalusr4.TabStop = False
        '
        'LblFinUsr4
        '
        Me.LblFinUsr4.AutoSize = True
        Me.LblFinUsr4.BackColor = System.Drawing.Color.Transparent
        Me.LblFinUsr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFinUsr4.ForeColor = System.Drawing.Color.Black
        Me.LblFinUsr4.Location = New System.Drawing.Point(781, 658)
        Me.LblFinUsr4.Name = "LblFinUsr4"
        Me.LblFinUsr4.Size = New System.Drawing.Size(46, 18)
        Me.LblFinUsr4.TabIndex = 208
        Me.LblFinUsr4.Text = "0,00"
        '
        'TxtTotalusr4
        '
        Me.TxtTotalusr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotalusr4.Location = New System.Drawing.Point(761, 626)
        Me.TxtTotalusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotalusr4.Name = "TxtTotalusr4"
        Me.TxtTotalusr4.ReadOnly = True
        Me.TxtTotalusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotalusr4.TabIndex = 207
        Me.TxtTotalusr4.Text = "0,00"
        Me.TxtTotalusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PctLote
        '
        Me.PctLote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctLote.Location = New System.Drawing.Point(1518, 590)
        Me.PctLote.Name = "PctLote"
        Me.PctLote.Size = New System.Drawing.Size(22, 24)
        Me.PctLote.TabIndex = 206
        Me.PctLote.TabStop = False
        '
        'TxtValote
        '
        Me.TxtValote.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtValote.Location = New System.Drawing.Point(1421, 589)
        Me.TxtValote.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtValote.MaxLength = 6
        Me.TxtValote.Name = "TxtValote"
        Me.TxtValote.ReadOnly = True
        Me.TxtValote.Size = New System.Drawing.Size(92, 26)
        Me.TxtValote.TabIndex = 205
        Me.TxtValote.Text = "0,00"
        Me.TxtValote.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtvlotem
        '
        Me.Txtvlotem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtvlotem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Txtvlotem.Location = New System.Drawing.Point(1320, 589)
        Me.Txtvlotem.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txtvlotem.MaxLength = 7
        Me.Txtvlotem.Name = "Txtvlotem"
        Me.Txtvlotem.ReadOnly = True
        Me.Txtvlotem.Size = New System.Drawing.Size(72, 26)
        Me.Txtvlotem.TabIndex = 203
        Me.Txtvlotem.Text = "0,00"
        Me.Txtvlotem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtvlote
        '
        Me.Txtvlote.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtvlote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Txtvlote.Location = New System.Drawing.Point(1138, 589)
        Me.Txtvlote.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txtvlote.MaxLength = 7
        Me.Txtvlote.Name = "Txtvlote"
        Me.Txtvlote.ReadOnly = True
        Me.Txtvlote.Size = New System.Drawing.Size(72, 26)
        Me.Txtvlote.TabIndex = 203
        Me.Txtvlote.Text = "0,00"
        Me.Txtvlote.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLotem
        '
        Me.TxtLotem.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLotem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLotem.Location = New System.Drawing.Point(1239, 589)
        Me.TxtLotem.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLotem.MaxLength = 4
        Me.TxtLotem.Name = "TxtLotem"
        Me.TxtLotem.ReadOnly = True
        Me.TxtLotem.Size = New System.Drawing.Size(72, 26)
        Me.TxtLotem.TabIndex = 203
        Me.TxtLotem.Text = "-"
        '
        'TxtLote
        '
        Me.TxtLote.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLote.Location = New System.Drawing.Point(1057, 589)
        Me.TxtLote.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLote.MaxLength = 4
        Me.TxtLote.Name = "TxtLote"
        Me.TxtLote.ReadOnly = True
        Me.TxtLote.Size = New System.Drawing.Size(72, 26)
        Me.TxtLote.TabIndex = 203
        Me.TxtLote.Text = "-"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Purple
        Me.Label70.Location = New System.Drawing.Point(1302, 627)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(172, 20)
        Me.Label70.TabIndex = 202
        Me.Label70.Text = "OBSERVACIONES"
        '
        'TxtObser
        '
        Me.TxtObser.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtObser.Location = New System.Drawing.Point(1239, 651)
        Me.TxtObser.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtObser.MaxLength = 200
        Me.TxtObser.Name = "TxtObser"
        Me.TxtObser.ReadOnly = True
        Me.TxtObser.Size = New System.Drawing.Size(299, 26)
        Me.TxtObser.TabIndex = 201
        '
        'BtnSalir
        '
        Me.BtnSalir.Enabled = False
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1378, 62)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(160, 33)
        Me.BtnSalir.TabIndex = 199
        Me.BtnSalir.Text = "Cerrar y Salir"
        Me.BtnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'TxtCierre
        '
        Me.TxtCierre.Font = New System.Drawing.Font("Wingdings", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtCierre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCierre.Location = New System.Drawing.Point(1263, 65)
        Me.TxtCierre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCierre.Name = "TxtCierre"
        Me.TxtCierre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtCierre.ReadOnly = True
        Me.TxtCierre.Size = New System.Drawing.Size(96, 27)
        Me.TxtCierre.TabIndex = 198
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(1086, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(171, 20)
        Me.Label17.TabIndex = 200
        Me.Label17.Text = "AUTORIZACION :"
        '
        'PctTotalusr1
        '
        Me.PctTotalusr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTotalusr1.Location = New System.Drawing.Point(376, 627)
        Me.PctTotalusr1.Name = "PctTotalusr1"
        Me.PctTotalusr1.Size = New System.Drawing.Size(22, 24)
        Me.PctTotalusr1.TabIndex = 197
        Me.PctTotalusr1.TabStop = False
        '
        'PctTotalusr3
        '
        Me.PctTotalusr3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTotalusr3.Location = New System.Drawing.Point(688, 627)
        Me.PctTotalusr3.Name = "PctTotalusr3"
        Me.PctTotalusr3.Size = New System.Drawing.Size(22, 24)
        Me.PctTotalusr3.TabIndex = 196
        Me.PctTotalusr3.TabStop = False
        '
        'TxtFUsr3
        '
        Me.TxtFUsr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtFUsr3.Location = New System.Drawing.Point(1297, 511)
        Me.TxtFUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFUsr3.Name = "TxtFUsr3"
        Me.TxtFUsr3.Size = New System.Drawing.Size(84, 26)
        Me.TxtFUsr3.TabIndex = 186
        Me.TxtFUsr3.Text = "0,00"
        Me.TxtFUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PctTotalusr2
        '
        Me.PctTotalusr2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTotalusr2.Location = New System.Drawing.Point(529, 627)
        Me.PctTotalusr2.Name = "PctTotalusr2"
        Me.PctTotalusr2.Size = New System.Drawing.Size(22, 24)
        Me.PctTotalusr2.TabIndex = 195
        Me.PctTotalusr2.TabStop = False
        '
        'TxtFUsr2
        '
        Me.TxtFUsr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtFUsr2.Location = New System.Drawing.Point(1168, 511)
        Me.TxtFUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFUsr2.Name = "TxtFUsr2"
        Me.TxtFUsr2.Size = New System.Drawing.Size(84, 26)
        Me.TxtFUsr2.TabIndex = 187
        Me.TxtFUsr2.Text = "0,00"
        Me.TxtFUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFUsr1
        '
        Me.TxtFUsr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtFUsr1.Location = New System.Drawing.Point(1057, 511)
        Me.TxtFUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFUsr1.Name = "TxtFUsr1"
        Me.TxtFUsr1.Size = New System.Drawing.Size(84, 26)
        Me.TxtFUsr1.TabIndex = 188
        Me.TxtFUsr1.Text = "0,00"
        Me.TxtFUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTUsr3
        '
        Me.TxtTUsr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTUsr3.Location = New System.Drawing.Point(1297, 484)
        Me.TxtTUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTUsr3.Name = "TxtTUsr3"
        Me.TxtTUsr3.Size = New System.Drawing.Size(84, 26)
        Me.TxtTUsr3.TabIndex = 183
        Me.TxtTUsr3.Text = "0,00"
        Me.TxtTUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTUsr2
        '
        Me.TxtTUsr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTUsr2.Location = New System.Drawing.Point(1168, 484)
        Me.TxtTUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTUsr2.Name = "TxtTUsr2"
        Me.TxtTUsr2.Size = New System.Drawing.Size(84, 26)
        Me.TxtTUsr2.TabIndex = 184
        Me.TxtTUsr2.Text = "0,00"
        Me.TxtTUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTUsr1
        '
        Me.TxtTUsr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTUsr1.Location = New System.Drawing.Point(1057, 484)
        Me.TxtTUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTUsr1.Name = "TxtTUsr1"
        Me.TxtTUsr1.Size = New System.Drawing.Size(84, 26)
        Me.TxtTUsr1.TabIndex = 185
        Me.TxtTUsr1.Text = "0,00"
        Me.TxtTUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCUsr3
        '
        Me.TxtCUsr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCUsr3.Location = New System.Drawing.Point(1297, 457)
        Me.TxtCUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCUsr3.Name = "TxtCUsr3"
        Me.TxtCUsr3.Size = New System.Drawing.Size(84, 26)
        Me.TxtCUsr3.TabIndex = 180
        Me.TxtCUsr3.Text = "0,00"
        Me.TxtCUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCUsr2
        '
        Me.TxtCUsr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCUsr2.Location = New System.Drawing.Point(1168, 457)
        Me.TxtCUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCUsr2.Name = "TxtCUsr2"
        Me.TxtCUsr2.Size = New System.Drawing.Size(84, 26)
        Me.TxtCUsr2.TabIndex = 181
        Me.TxtCUsr2.Text = "0,00"
        Me.TxtCUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCUsr1
        '
        Me.TxtCUsr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCUsr1.Location = New System.Drawing.Point(1057, 457)
        Me.TxtCUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCUsr1.Name = "TxtCUsr1"
        Me.TxtCUsr1.Size = New System.Drawing.Size(84, 26)
        Me.TxtCUsr1.TabIndex = 182
        Me.TxtCUsr1.Text = "0,00"
        Me.TxtCUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEUsr3
        '
        Me.TxtEUsr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEUsr3.Location = New System.Drawing.Point(1297, 430)
        Me.TxtEUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEUsr3.Name = "TxtEUsr3"
        Me.TxtEUsr3.ReadOnly = True
        Me.TxtEUsr3.Size = New System.Drawing.Size(84, 26)
        Me.TxtEUsr3.TabIndex = 179
        Me.TxtEUsr3.Text = "0,00"
        Me.TxtEUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEUsr2
        '
        Me.TxtEUsr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEUsr2.Location = New System.Drawing.Point(1168, 430)
        Me.TxtEUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEUsr2.Name = "TxtEUsr2"
        Me.TxtEUsr2.ReadOnly = True
        Me.TxtEUsr2.Size = New System.Drawing.Size(84, 26)
        Me.TxtEUsr2.TabIndex = 179
        Me.TxtEUsr2.Text = "0,00"
        Me.TxtEUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEUsr1
        '
        Me.TxtEUsr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEUsr1.Location = New System.Drawing.Point(1057, 430)
        Me.TxtEUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEUsr1.Name = "TxtEUsr1"
        Me.TxtEUsr1.ReadOnly = True
        Me.TxtEUsr1.Size = New System.Drawing.Size(84, 26)
        Me.TxtEUsr1.TabIndex = 179
        Me.TxtEUsr1.Text = "0,00"
        Me.TxtEUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkUsr3
        '
        Me.ChkUsr3.AutoSize = True
        Me.ChkUsr3.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUsr3.Location = New System.Drawing.Point(1265, 406)
        Me.ChkUsr3.Name = "ChkUsr3"
        Me.ChkUsr3.Size = New System.Drawing.Size(18, 17)
        Me.ChkUsr3.TabIndex = 178
        Me.ChkUsr3.UseVisualStyleBackColor = True
        '
        'ChkUsr2
        '
        Me.ChkUsr2.AutoSize = True
        Me.ChkUsr2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUsr2.Location = New System.Drawing.Point(1166, 406)
        Me.ChkUsr2.Name = "ChkUsr2"
        Me.ChkUsr2.Size = New System.Drawing.Size(18, 17)
        Me.ChkUsr2.TabIndex = 178
        Me.ChkUsr2.UseVisualStyleBackColor = True
        '
        'ChkUsr1
        '
        Me.ChkUsr1.AutoSize = True
        Me.ChkUsr1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUsr1.Location = New System.Drawing.Point(1033, 406)
        Me.ChkUsr1.Name = "ChkUsr1"
        Me.ChkUsr1.Size = New System.Drawing.Size(18, 17)
        Me.ChkUsr1.TabIndex = 178
        Me.ChkUsr1.UseVisualStyleBackColor = True
        '
        'LblFinal
        '
        Me.LblFinal.AutoSize = True
        Me.LblFinal.BackColor = System.Drawing.Color.Transparent
        Me.LblFinal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFinal.ForeColor = System.Drawing.Color.Black
        Me.LblFinal.Location = New System.Drawing.Point(950, 655)
        Me.LblFinal.Name = "LblFinal"
        Me.LblFinal.Size = New System.Drawing.Size(46, 18)
        Me.LblFinal.TabIndex = 177
        Me.LblFinal.Text = "0,00"
        '
        'LblFinUsr3
        '
        Me.LblFinUsr3.AutoSize = True
        Me.LblFinUsr3.BackColor = System.Drawing.Color.Transparent
        Me.LblFinUsr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFinUsr3.ForeColor = System.Drawing.Color.Black
        Me.LblFinUsr3.Location = New System.Drawing.Point(615, 658)
        Me.LblFinUsr3.Name = "LblFinUsr3"
        Me.LblFinUsr3.Size = New System.Drawing.Size(46, 18)
        Me.LblFinUsr3.TabIndex = 176
        Me.LblFinUsr3.Text = "0,00"
        '
        'LblFinUsr2
        '
        Me.LblFinUsr2.AutoSize = True
        Me.LblFinUsr2.BackColor = System.Drawing.Color.Transparent
        Me.LblFinUsr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFinUsr2.ForeColor = System.Drawing.Color.Black
        Me.LblFinUsr2.Location = New System.Drawing.Point(456, 658)
        Me.LblFinUsr2.Name = "LblFinUsr2"
        Me.LblFinUsr2.Size = New System.Drawing.Size(46, 18)
        Me.LblFinUsr2.TabIndex = 175
        Me.LblFinUsr2.Text = "0,00"
        '
        'LblFinUsr1
        '
        Me.LblFinUsr1.AutoSize = True
        Me.LblFinUsr1.BackColor = System.Drawing.Color.Transparent
        Me.LblFinUsr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFinUsr1.ForeColor = System.Drawing.Color.Black
        Me.LblFinUsr1.Location = New System.Drawing.Point(303, 658)
        Me.LblFinUsr1.Name = "LblFinUsr1"
        Me.LblFinUsr1.Size = New System.Drawing.Size(46, 18)
        Me.LblFinUsr1.TabIndex = 174
        Me.LblFinUsr1.Text = "0,00"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(41, 658)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 18)
        Me.Label15.TabIndex = 173
        Me.Label15.Text = "RESULTADO :"
        '
        'TxtTotalCierre
        '
        Me.TxtTotalCierre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalCierre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotalCierre.Location = New System.Drawing.Point(927, 624)
        Me.TxtTotalCierre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotalCierre.Name = "TxtTotalCierre"
        Me.TxtTotalCierre.ReadOnly = True
        Me.TxtTotalCierre.Size = New System.Drawing.Size(92, 26)
        Me.TxtTotalCierre.TabIndex = 172
        Me.TxtTotalCierre.Text = "0,00"
        Me.TxtTotalCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotalusr3
        '
        Me.TxtTotalusr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotalusr3.Location = New System.Drawing.Point(595, 626)
        Me.TxtTotalusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotalusr3.Name = "TxtTotalusr3"
        Me.TxtTotalusr3.ReadOnly = True
        Me.TxtTotalusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotalusr3.TabIndex = 168
        Me.TxtTotalusr3.Text = "0,00"
        Me.TxtTotalusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotalusr2
        '
        Me.TxtTotalusr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotalusr2.Location = New System.Drawing.Point(436, 626)
        Me.TxtTotalusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotalusr2.Name = "TxtTotalusr2"
        Me.TxtTotalusr2.ReadOnly = True
        Me.TxtTotalusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotalusr2.TabIndex = 167
        Me.TxtTotalusr2.Text = "0,00"
        Me.TxtTotalusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotalusr1
        '
        Me.TxtTotalusr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotalusr1.Location = New System.Drawing.Point(283, 626)
        Me.TxtTotalusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotalusr1.Name = "TxtTotalusr1"
        Me.TxtTotalusr1.ReadOnly = True
        Me.TxtTotalusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotalusr1.TabIndex = 166
        Me.TxtTotalusr1.Text = "0,00"
        Me.TxtTotalusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(41, 630)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(217, 18)
        Me.Label73.TabIndex = 165
        Me.Label73.Text = "CIERRE DE CAJA TOTAL :"
        '
        'TxtConcilia
        '
        Me.TxtConcilia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcilia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtConcilia.Location = New System.Drawing.Point(927, 582)
        Me.TxtConcilia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtConcilia.Name = "TxtConcilia"
        Me.TxtConcilia.ReadOnly = True
        Me.TxtConcilia.Size = New System.Drawing.Size(92, 26)
        Me.TxtConcilia.TabIndex = 163
        Me.TxtConcilia.Text = "0,00"
        Me.TxtConcilia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTtra
        '
        Me.TxtTtra.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTtra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTtra.Location = New System.Drawing.Point(927, 541)
        Me.TxtTtra.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTtra.Name = "TxtTtra"
        Me.TxtTtra.ReadOnly = True
        Me.TxtTtra.Size = New System.Drawing.Size(92, 26)
        Me.TxtTtra.TabIndex = 162
        Me.TxtTtra.Text = "0,00"
        Me.TxtTtra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
