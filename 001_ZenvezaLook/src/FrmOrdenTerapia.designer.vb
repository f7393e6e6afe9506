Partial Class FrmOrdenTerapia
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTerapia = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblFecul = New System.Windows.Forms.Label()
        Me.grpdats = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtNomcli = New System.Windows.Forms.TextBox()
        Me.BtnBuscli = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TxtHistoria = New System.Windows.Forms.TextBox()
        Me.grpRxFi = New System.Windows.Forms.GroupBox()
        Me.RxfaoAvc = New System.Windows.Forms.TextBox()
        Me.RxfaoAv = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.RxfoiAvc = New System.Windows.Forms.TextBox()
        Me.RxfodAvc = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.RxfoiAv = New System.Windows.Forms.TextBox()
        Me.RxfodAv = New System.Windows.Forms.TextBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.RxfAdd = New System.Windows.Forms.TextBox()
        Me.RxfDp = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.RxfoiEje = New System.Windows.Forms.TextBox()
        Me.RxfoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfoiEsf = New System.Windows.Forms.TextBox()
        Me.RxfodEje = New System.Windows.Forms.TextBox()
        Me.RxfodCyl = New System.Windows.Forms.TextBox()
        Me.RxfodEsf = New System.Windows.Forms.TextBox()
        Me.RxfAlt = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.AgdOic = New System.Windows.Forms.TextBox()
        Me.AgdOdc = New System.Windows.Forms.TextBox()
        Me.AgdOi = New System.Windows.Forms.TextBox()
        Me.AgdOd = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.LblCieOi = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.LblCieOd = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtDiagoi = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtDiagod = New System.Windows.Forms.TextBox()
        Me.TxtMotil = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tablero = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LstTera = New System.Windows.Forms.ListBox()
        Me.LstTercasa = New System.Windows.Forms.ListBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.AgvOic = New System.Windows.Forms.TextBox()
        Me.AgvOdc = New System.Windows.Forms.TextBox()
        Me.AgvOil = New System.Windows.Forms.TextBox()
        Me.AgvOdl = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.DsvOie = New System.Windows.Forms.TextBox()
        Me.DsvOde = New System.Windows.Forms.TextBox()
        Me.DsvOib = New System.Windows.Forms.TextBox()
        Me.DsvOdb = New System.Windows.Forms.TextBox()
        Me.DsvOim = New System.Windows.Forms.TextBox()
        Me.DsvOdm = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RiOi = New System.Windows.Forms.TextBox()
        Me.RiOd = New System.Windows.Forms.TextBox()
        Me.OiOi = New System.Windows.Forms.TextBox()
        Me.OiOd = New System.Windows.Forms.TextBox()
        Me.RtOi = New System.Windows.Forms.TextBox()
        Me.RtOd = New System.Windows.Forms.TextBox()
        Me.OsOi = New System.Windows.Forms.TextBox()
        Me.OsOd = New System.Windows.Forms.TextBox()
        Me.RsOi = New System.Windows.Forms.TextBox()
        Me.RsOd = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtProgre = New System.Windows.Forms.TextBox()
        Me.BtnReghisto = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LstEjer = New System.Windows.Forms.ListBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtCoter = New System.Windows.Forms.TextBox()
        Me.TxtEjer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblTime = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DudFin = New System.Windows.Forms.DomainUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DudIni = New System.Windows.Forms.DomainUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PcbIma = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LstObj = New System.Windows.Forms.ListBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LstEtap = New System.Windows.Forms.ListBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LstMater = New System.Windows.Forms.ListBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.LstProce = New System.Windows.Forms.ListBox()
        Me.LstDema = New System.Windows.Forms.ListBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TxtDetap = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.DtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.BtnRegistrar = New System.Windows.Forms.Button()
        Me.TxtCoter2 = New System.Windows.Forms.TextBox()
        Me.TxtCoter3 = New System.Windows.Forms.TextBox()
        Me.TxtMaterial = New System.Windows.Forms.TextBox()
        Me.TxtDemanda = New System.Windows.Forms.TextBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpdats.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRxFi.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tablero.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PcbIma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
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
        Me.Label1.Size = New System.Drawing.Size(540, 49)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TERAPIAS VISUALES"
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.Color.Transparent
        Me.LblFecha.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblFecha.Location = New System.Drawing.Point(30, 20)
        Me.LblFecha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(12, 17)
        Me.LblFecha.TabIndex = 1
        Me.LblFecha.Text = "-"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(770, 28)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(800, 30)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nº TERAPIA :"
        '
        'TxtTerapia
        '
        Me.TxtTerapia.BackColor = System.Drawing.Color.White
        Me.TxtTerapia.Location = New System.Drawing.Point(930, 26)
        Me.TxtTerapia.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTerapia.MaxLength = 10
        Me.TxtTerapia.Name = "TxtTerapia"
        Me.TxtTerapia.ReadOnly = True
        Me.TxtTerapia.Size = New System.Drawing.Size(130, 22)
        Me.TxtTerapia.TabIndex = 4
        Me.TxtTerapia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(770, 68)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox4.TabIndex = 5
        Me.PictureBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(800, 70)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "FECHA :"
        '
        'LblFecul
        '
        Me.LblFecul.AutoSize = True
        Me.LblFecul.BackColor = System.Drawing.Color.Transparent
        Me.LblFecul.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecul.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblFecul.Location = New System.Drawing.Point(880, 70)
        Me.LblFecul.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFecul.Name = "LblFecul"
        Me.LblFecul.Size = New System.Drawing.Size(12, 17)
        Me.LblFecul.TabIndex = 7
        Me.LblFecul.Text = "-"
        '
        'grpdats
        '
        Me.grpdats.Controls.Add(Me.PictureBox2)
        Me.grpdats.Controls.Add(Me.Label4)
        Me.grpdats.Controls.Add(Me.TxtNomcli)
        Me.grpdats.Controls.Add(Me.BtnBuscli)
        Me.grpdats.Controls.Add(Me.Label7)
        Me.grpdats.Controls.Add(Me.TxtPaciente)
        Me.grpdats.Controls.Add(Me.Label52)
        Me.grpdats.Controls.Add(Me.TxtHistoria)
        Me.grpdats.Location = New System.Drawing.Point(25, 110)
        Me.grpdats.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpdats.Name = "grpdats"
        Me.grpdats.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpdats.Size = New System.Drawing.Size(1180, 60)
        Me.grpdats.TabIndex = 8
        Me.grpdats.TabStop = False
        Me.grpdats.Text = "Paciente"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(15, 22)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(45, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "PACIENTE :"
        '
        'TxtNomcli
        '
        Me.TxtNomcli.Location = New System.Drawing.Point(150, 20)
        Me.TxtNomcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomcli.MaxLength = 100
        Me.TxtNomcli.Name = "TxtNomcli"
        Me.TxtNomcli.Size = New System.Drawing.Size(560, 22)
        Me.TxtNomcli.TabIndex = 0
        '
        'BtnBuscli
        '
        Me.BtnBuscli.Enabled = False
        Me.BtnBuscli.Location = New System.Drawing.Point(715, 16)
        Me.BtnBuscli.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscli.Name = "BtnBuscli"
        Me.BtnBuscli.Size = New System.Drawing.Size(45, 30)
        Me.BtnBuscli.TabIndex = 1
        Me.BtnBuscli.Text = "..."
        Me.BtnBuscli.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(770, 24)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 17)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "CÓDIGO :"
        '
        'TxtPaciente
        '
        Me.TxtPaciente.BackColor = System.Drawing.Color.White
        Me.TxtPaciente.Location = New System.Drawing.Point(860, 20)
        Me.TxtPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPaciente.MaxLength = 10
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.ReadOnly = True
        Me.TxtPaciente.Size = New System.Drawing.Size(110, 22)
        Me.TxtPaciente.TabIndex = 2
        Me.TxtPaciente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(985, 24)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(76, 17)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "Nº Hist.:"
        '
        'TxtHistoria
        '
        Me.TxtHistoria.BackColor = System.Drawing.Color.White
        Me.TxtHistoria.Location = New System.Drawing.Point(1065, 20)
        Me.TxtHistoria.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHistoria.MaxLength = 10
        Me.TxtHistoria.Name = "TxtHistoria"
        Me.TxtHistoria.ReadOnly = True
        Me.TxtHistoria.Size = New System.Drawing.Size(100, 22)
        Me.TxtHistoria.TabIndex = 3
        Me.TxtHistoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpRxFi
        '
        Me.grpRxFi.Controls.Add(Me.RxfaoAvc)
        Me.grpRxFi.Controls.Add(Me.RxfaoAv)
        Me.grpRxFi.Controls.Add(Me.Label76)
        Me.grpRxFi.Controls.Add(Me.RxfoiAvc)
        Me.grpRxFi.Controls.Add(Me.RxfodAvc)
        Me.grpRxFi.Controls.Add(Me.Label59)
        Me.grpRxFi.Controls.Add(Me.RxfoiAv)
        Me.grpRxFi.Controls.Add(Me.RxfodAv)
        Me.grpRxFi.Controls.Add(Me.PictureBox19)
        Me.grpRxFi.Controls.Add(Me.RxfAdd)
        Me.grpRxFi.Controls.Add(Me.RxfDp)
        Me.grpRxFi.Controls.Add(Me.Label89)
        Me.grpRxFi.Controls.Add(Me.Label91)
        Me.grpRxFi.Controls.Add(Me.Label92)
        Me.grpRxFi.Controls.Add(Me.Label93)
        Me.grpRxFi.Controls.Add(Me.Label94)
        Me.grpRxFi.Controls.Add(Me.Label95)
        Me.grpRxFi.Controls.Add(Me.Label96)
        Me.grpRxFi.Controls.Add(Me.Label97)
        Me.grpRxFi.Controls.Add(Me.RxfoiEje)
        Me.grpRxFi.Controls.Add(Me.RxfoiCyl)
        Me.grpRxFi.Controls.Add(Me.RxfoiEsf)
        Me.grpRxFi.Controls.Add(Me.RxfodEje)
        Me.grpRxFi.Controls.Add(Me.RxfodCyl)
        Me.grpRxFi.Controls.Add(Me.RxfodEsf)
        Me.grpRxFi.Controls.Add(Me.RxfAlt)
        Me.grpRxFi.Location = New System.Drawing.Point(25, 175)
        Me.grpRxFi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxFi.Name = "grpRxFi"
        Me.grpRxFi.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxFi.Size = New System.Drawing.Size(680, 125)
        Me.grpRxFi.TabIndex = 13
        Me.grpRxFi.TabStop = False
        Me.grpRxFi.Text = "Rx Final"
        '
        'RxfaoAvc
        '
        Me.RxfaoAvc.BackColor = System.Drawing.Color.White
        Me.RxfaoAvc.Location = New System.Drawing.Point(346, 92)
        Me.RxfaoAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoAvc.MaxLength = 8
        Me.RxfaoAvc.Name = "RxfaoAvc"
        Me.RxfaoAvc.ReadOnly = True
        Me.RxfaoAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxfaoAvc.TabIndex = 13
        Me.RxfaoAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoAv
        '
        Me.RxfaoAv.BackColor = System.Drawing.Color.White
        Me.RxfaoAv.Location = New System.Drawing.Point(266, 92)
        Me.RxfaoAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoAv.MaxLength = 8
        Me.RxfaoAv.Name = "RxfaoAv"
        Me.RxfaoAv.ReadOnly = True
        Me.RxfaoAv.Size = New System.Drawing.Size(76, 22)
        Me.RxfaoAv.TabIndex = 12
        Me.RxfaoAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Location = New System.Drawing.Point(12, 95)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(20, 17)
        Me.Label76.TabIndex = 40
        Me.Label76.Text = "AO"
        '
        'RxfoiAvc
        '
        Me.RxfoiAvc.BackColor = System.Drawing.Color.White
        Me.RxfoiAvc.Location = New System.Drawing.Point(346, 64)
        Me.RxfoiAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiAvc.MaxLength = 8
        Me.RxfoiAvc.Name = "RxfoiAvc"
        Me.RxfoiAvc.ReadOnly = True
        Me.RxfoiAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxfoiAvc.TabIndex = 11
        Me.RxfoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodAvc
        '
        Me.RxfodAvc.BackColor = System.Drawing.Color.White
        Me.RxfodAvc.Location = New System.Drawing.Point(346, 36)
        Me.RxfodAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodAvc.MaxLength = 8
        Me.RxfodAvc.Name = "RxfodAvc"
        Me.RxfodAvc.ReadOnly = True
        Me.RxfodAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxfodAvc.TabIndex = 10
        Me.RxfodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(354, 16)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 17)
        Me.Label59.TabIndex = 41
        Me.Label59.Text = "AV / VC"
        '
        'RxfoiAv
        '
        Me.RxfoiAv.BackColor = System.Drawing.Color.White
        Me.RxfoiAv.Location = New System.Drawing.Point(266, 64)
        Me.RxfoiAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiAv.MaxLength = 8
        Me.RxfoiAv.Name = "RxfoiAv"
        Me.RxfoiAv.ReadOnly = True
        Me.RxfoiAv.Size = New System.Drawing.Size(76, 22)
        Me.RxfoiAv.TabIndex = 9
        Me.RxfoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodAv
        '
        Me.RxfodAv.BackColor = System.Drawing.Color.White
        Me.RxfodAv.Location = New System.Drawing.Point(266, 36)
        Me.RxfodAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodAv.MaxLength = 8
        Me.RxfodAv.Name = "RxfodAv"
        Me.RxfodAv.ReadOnly = True
        Me.RxfodAv.Size = New System.Drawing.Size(76, 22)
        Me.RxfodAv.TabIndex = 3
        Me.RxfodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(640, 92)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox19.TabIndex = 42
        Me.PictureBox19.TabStop = False
        '
        'RxfAdd
        '
        Me.RxfAdd.BackColor = System.Drawing.Color.White
        Me.RxfAdd.Location = New System.Drawing.Point(520, 64)
        Me.RxfAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfAdd.MaxLength = 6
        Me.RxfAdd.Name = "RxfAdd"
        Me.RxfAdd.ReadOnly = True
        Me.RxfAdd.Size = New System.Drawing.Size(68, 22)
        Me.RxfAdd.TabIndex = 7
        Me.RxfAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfDp
        '
        Me.RxfDp.BackColor = System.Drawing.Color.White
        Me.RxfDp.Location = New System.Drawing.Point(520, 36)
        Me.RxfDp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfDp.MaxLength = 6
        Me.RxfDp.Name = "RxfDp"
        Me.RxfDp.ReadOnly = True
        Me.RxfDp.Size = New System.Drawing.Size(68, 22)
        Me.RxfDp.TabIndex = 14
        Me.RxfDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Location = New System.Drawing.Point(440, 67)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(36, 17)
        Me.Label89.TabIndex = 43
        Me.Label89.Text = "Add."
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Location = New System.Drawing.Point(440, 39)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(76, 17)
        Me.Label91.TabIndex = 44
        Me.Label91.Text = "DP / Alt."
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Location = New System.Drawing.Point(210, 16)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(44, 17)
        Me.Label92.TabIndex = 45
        Me.Label92.Text = "Eje º"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Location = New System.Drawing.Point(140, 16)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(36, 17)
        Me.Label93.TabIndex = 46
        Me.Label93.Text = "Cyl."
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Location = New System.Drawing.Point(274, 16)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(60, 17)
        Me.Label94.TabIndex = 47
        Me.Label94.Text = "AV / VL"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Location = New System.Drawing.Point(12, 67)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(20, 17)
        Me.Label95.TabIndex = 48
        Me.Label95.Text = "OI"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Location = New System.Drawing.Point(68, 16)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(36, 17)
        Me.Label96.TabIndex = 49
        Me.Label96.Text = "Esf."
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Location = New System.Drawing.Point(12, 39)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(20, 17)
        Me.Label97.TabIndex = 50
        Me.Label97.Text = "OD"
        '
        'RxfoiEje
        '
        Me.RxfoiEje.BackColor = System.Drawing.Color.White
        Me.RxfoiEje.Location = New System.Drawing.Point(194, 64)
        Me.RxfoiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiEje.MaxLength = 6
        Me.RxfoiEje.Name = "RxfoiEje"
        Me.RxfoiEje.ReadOnly = True
        Me.RxfoiEje.Size = New System.Drawing.Size(68, 22)
        Me.RxfoiEje.TabIndex = 6
        Me.RxfoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiCyl
        '
        Me.RxfoiCyl.BackColor = System.Drawing.Color.White
        Me.RxfoiCyl.Location = New System.Drawing.Point(122, 64)
        Me.RxfoiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiCyl.MaxLength = 6
        Me.RxfoiCyl.Name = "RxfoiCyl"
        Me.RxfoiCyl.ReadOnly = True
        Me.RxfoiCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxfoiCyl.TabIndex = 5
        Me.RxfoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEsf
        '
        Me.RxfoiEsf.BackColor = System.Drawing.Color.White
        Me.RxfoiEsf.Location = New System.Drawing.Point(50, 64)
        Me.RxfoiEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiEsf.MaxLength = 6
        Me.RxfoiEsf.Name = "RxfoiEsf"
        Me.RxfoiEsf.ReadOnly = True
        Me.RxfoiEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxfoiEsf.TabIndex = 4
        Me.RxfoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEje
        '
        Me.RxfodEje.BackColor = System.Drawing.Color.White
        Me.RxfodEje.Location = New System.Drawing.Point(194, 36)
        Me.RxfodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodEje.MaxLength = 6
        Me.RxfodEje.Name = "RxfodEje"
        Me.RxfodEje.ReadOnly = True
        Me.RxfodEje.Size = New System.Drawing.Size(68, 22)
        Me.RxfodEje.TabIndex = 2
        Me.RxfodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodCyl
        '
        Me.RxfodCyl.BackColor = System.Drawing.Color.White
        Me.RxfodCyl.Location = New System.Drawing.Point(122, 36)
        Me.RxfodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodCyl.MaxLength = 6
        Me.RxfodCyl.Name = "RxfodCyl"
        Me.RxfodCyl.ReadOnly = True
        Me.RxfodCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxfodCyl.TabIndex = 1
        Me.RxfodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEsf
        '
        Me.RxfodEsf.BackColor = System.Drawing.Color.White
        Me.RxfodEsf.Location = New System.Drawing.Point(50, 36)
        Me.RxfodEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodEsf.MaxLength = 6
        Me.RxfodEsf.Name = "RxfodEsf"
        Me.RxfodEsf.ReadOnly = True
        Me.RxfodEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxfodEsf.TabIndex = 0
        Me.RxfodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfAlt
        '
        Me.RxfAlt.BackColor = System.Drawing.Color.White
        Me.RxfAlt.Location = New System.Drawing.Point(592, 36)
        Me.RxfAlt.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfAlt.MaxLength = 6
        Me.RxfAlt.Name = "RxfAlt"
        Me.RxfAlt.ReadOnly = True
        Me.RxfAlt.Size = New System.Drawing.Size(68, 22)
        Me.RxfAlt.TabIndex = 15
        Me.RxfAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.AgdOic)
        Me.GroupBox3.Controls.Add(Me.AgdOdc)
        Me.GroupBox3.Controls.Add(Me.AgdOi)
        Me.GroupBox3.Controls.Add(Me.AgdOd)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(715, 175)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(490, 125)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Agudeza Visual"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Location = New System.Drawing.Point(130, 20)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(44, 17)
        Me.Label58.TabIndex = 4
        Me.Label58.Text = "Lejos"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(282, 20)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 17)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Cerca"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Location = New System.Drawing.Point(15, 47)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(20, 17)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "OD"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Location = New System.Drawing.Point(15, 79)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(20, 17)
        Me.Label57.TabIndex = 7
        Me.Label57.Text = "OI"
        '
        'AgdOic
        '
        Me.AgdOic.BackColor = System.Drawing.Color.White
        Me.AgdOic.Location = New System.Drawing.Point(250, 76)
        Me.AgdOic.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOic.MaxLength = 8
        Me.AgdOic.Name = "AgdOic"
        Me.AgdOic.ReadOnly = True
        Me.AgdOic.Size = New System.Drawing.Size(120, 22)
        Me.AgdOic.TabIndex = 3
        Me.AgdOic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgdOdc
        '
        Me.AgdOdc.BackColor = System.Drawing.Color.White
        Me.AgdOdc.Location = New System.Drawing.Point(250, 44)
        Me.AgdOdc.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOdc.MaxLength = 8
        Me.AgdOdc.Name = "AgdOdc"
        Me.AgdOdc.ReadOnly = True
        Me.AgdOdc.Size = New System.Drawing.Size(120, 22)
        Me.AgdOdc.TabIndex = 2
        Me.AgdOdc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgdOi
        '
        Me.AgdOi.BackColor = System.Drawing.Color.White
        Me.AgdOi.Location = New System.Drawing.Point(100, 76)
        Me.AgdOi.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOi.MaxLength = 8
        Me.AgdOi.Name = "AgdOi"
        Me.AgdOi.ReadOnly = True
        Me.AgdOi.Size = New System.Drawing.Size(120, 22)
        Me.AgdOi.TabIndex = 1
        Me.AgdOi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgdOd
        '
        Me.AgdOd.BackColor = System.Drawing.Color.White
        Me.AgdOd.Location = New System.Drawing.Point(100, 44)
        Me.AgdOd.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOd.MaxLength = 8
        Me.AgdOd.Name = "AgdOd"
        Me.AgdOd.ReadOnly = True
        Me.AgdOd.Size = New System.Drawing.Size(120, 22)
        Me.AgdOd.TabIndex = 0
        Me.AgdOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(385, 47)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(116, 17)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "sin corrección"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.LblCieOi)
        Me.GroupBox7.Controls.Add(Me.Label117)
        Me.GroupBox7.Controls.Add(Me.LblCieOd)
        Me.GroupBox7.Controls.Add(Me.PictureBox14)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.TxtDiagoi)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.TxtDiagod)
        Me.GroupBox7.Controls.Add(Me.TxtMotil)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Location = New System.Drawing.Point(25, 305)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(1180, 110)
        Me.GroupBox7.TabIndex = 15
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Diagnóstico"
        '
        'LblCieOi
        '
        Me.LblCieOi.AutoSize = True
        Me.LblCieOi.BackColor = System.Drawing.Color.Transparent
        Me.LblCieOi.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCieOi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCieOi.Location = New System.Drawing.Point(730, 62)
        Me.LblCieOi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCieOi.Name = "LblCieOi"
        Me.LblCieOi.Size = New System.Drawing.Size(12, 17)
        Me.LblCieOi.TabIndex = 0
        Me.LblCieOi.Text = "-"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(730, 14)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(52, 17)
        Me.Label117.TabIndex = 1
        Me.Label117.Text = "CIE 10"
        '
        'LblCieOd
        '
        Me.LblCieOd.AutoSize = True
        Me.LblCieOd.BackColor = System.Drawing.Color.Transparent
        Me.LblCieOd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCieOd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCieOd.Location = New System.Drawing.Point(730, 30)
        Me.LblCieOd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCieOd.Name = "LblCieOd"
        Me.LblCieOd.Size = New System.Drawing.Size(12, 17)
        Me.LblCieOd.TabIndex = 2
        Me.LblCieOd.Text = "-"
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(1140, 14)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox14.TabIndex = 3
        Me.PictureBox14.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(15, 62)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(28, 17)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "OI."
        '
        'TxtDiagoi
        '
        Me.TxtDiagoi.BackColor = System.Drawing.Color.White
        Me.TxtDiagoi.Location = New System.Drawing.Point(60, 58)
        Me.TxtDiagoi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiagoi.MaxLength = 200
        Me.TxtDiagoi.Name = "TxtDiagoi"
        Me.TxtDiagoi.ReadOnly = True
        Me.TxtDiagoi.Size = New System.Drawing.Size(650, 22)
        Me.TxtDiagoi.TabIndex = 5
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(15, 30)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(28, 17)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "OD."
        '
        'TxtDiagod
        '
        Me.TxtDiagod.BackColor = System.Drawing.Color.White
        Me.TxtDiagod.Location = New System.Drawing.Point(60, 26)
        Me.TxtDiagod.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiagod.MaxLength = 200
        Me.TxtDiagod.Name = "TxtDiagod"
        Me.TxtDiagod.ReadOnly = True
        Me.TxtDiagod.Size = New System.Drawing.Size(650, 22)
        Me.TxtDiagod.TabIndex = 7
        '
        'TxtMotil
        '
        Me.TxtMotil.BackColor = System.Drawing.Color.White
        Me.TxtMotil.Location = New System.Drawing.Point(880, 36)
        Me.TxtMotil.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMotil.MaxLength = 200
        Me.TxtMotil.Multiline = True
        Me.TxtMotil.Name = "TxtMotil"
        Me.TxtMotil.ReadOnly = True
        Me.TxtMotil.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMotil.Size = New System.Drawing.Size(285, 60)
        Me.TxtMotil.TabIndex = 8
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(880, 14)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(76, 17)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "Motilidad"
        '
        'tablero
        '
        Me.tablero.Controls.Add(Me.TabPage1)
        Me.tablero.Controls.Add(Me.TabPage2)
        Me.tablero.Location = New System.Drawing.Point(25, 420)
        Me.tablero.Name = "tablero"
        Me.tablero.SelectedIndex = 0
        Me.tablero.Size = New System.Drawing.Size(1180, 390)
        Me.tablero.TabIndex = 16
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.TxtProgre)
        Me.TabPage1.Controls.Add(Me.BtnReghisto)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Size = New System.Drawing.Size(1172, 361)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Historial de Terapias"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LstTera)
        Me.GroupBox4.Controls.Add(Me.LstTercasa)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(360, 345)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Terapias Realizadas"
        '
        'LstTera
        '
        Me.LstTera.FormattingEnabled = True
        Me.LstTera.ItemHeight = 16
        Me.LstTera.Location = New System.Drawing.Point(10, 22)
        Me.LstTera.Margin = New System.Windows.Forms.Padding(4)
        Me.LstTera.Name = "LstTera"
        Me.LstTera.Size = New System.Drawing.Size(340, 148)
        Me.LstTera.TabIndex = 0
        '
        'LstTercasa
        '
        Me.LstTercasa.FormattingEnabled = True
        Me.LstTercasa.ItemHeight = 16
        Me.LstTercasa.Location = New System.Drawing.Point(10, 182)
        Me.LstTercasa.Margin = New System.Windows.Forms.Padding(4)
        Me.LstTercasa.Name = "LstTercasa"
        Me.LstTercasa.Size = New System.Drawing.Size(340, 148)
        Me.LstTercasa.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.AgvOic)
        Me.GroupBox6.Controls.Add(Me.AgvOdc)
        Me.GroupBox6.Controls.Add(Me.AgvOil)
        Me.GroupBox6.Controls.Add(Me.AgvOdl)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Location = New System.Drawing.Point(380, 8)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(380, 110)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Agudeza Visual"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(255, 20)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 17)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Cerca"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(15, 20)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 17)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "cc"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(15, 47)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 17)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "OD"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(15, 77)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 17)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "OI"
        '
        'AgvOic
        '
        Me.AgvOic.Location = New System.Drawing.Point(220, 74)
        Me.AgvOic.Margin = New System.Windows.Forms.Padding(4)
        Me.AgvOic.MaxLength = 8
        Me.AgvOic.Name = "AgvOic"
        Me.AgvOic.Size = New System.Drawing.Size(120, 22)
        Me.AgvOic.TabIndex = 3
        Me.AgvOic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgvOdc
        '
        Me.AgvOdc.Location = New System.Drawing.Point(220, 44)
        Me.AgvOdc.Margin = New System.Windows.Forms.Padding(4)
        Me.AgvOdc.MaxLength = 8
        Me.AgvOdc.Name = "AgvOdc"
        Me.AgvOdc.Size = New System.Drawing.Size(120, 22)
        Me.AgvOdc.TabIndex = 1
        Me.AgvOdc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgvOil
        '
        Me.AgvOil.Location = New System.Drawing.Point(80, 74)
        Me.AgvOil.Margin = New System.Windows.Forms.Padding(4)
        Me.AgvOil.MaxLength = 8
        Me.AgvOil.Name = "AgvOil"
        Me.AgvOil.Size = New System.Drawing.Size(120, 22)
        Me.AgvOil.TabIndex = 2
        Me.AgvOil.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgvOdl
        '
        Me.AgvOdl.Location = New System.Drawing.Point(80, 44)
        Me.AgvOdl.Margin = New System.Windows.Forms.Padding(4)
        Me.AgvOdl.MaxLength = 8
        Me.AgvOdl.Name = "AgvOdl"
        Me.AgvOdl.Size = New System.Drawing.Size(120, 22)
        Me.AgvOdl.TabIndex = 0
        Me.AgvOdl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(118, 20)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 17)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "Lejos"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DsvOie)
        Me.GroupBox8.Controls.Add(Me.DsvOde)
        Me.GroupBox8.Controls.Add(Me.DsvOib)
        Me.GroupBox8.Controls.Add(Me.DsvOdb)
        Me.GroupBox8.Controls.Add(Me.DsvOim)
        Me.GroupBox8.Controls.Add(Me.DsvOdm)
        Me.GroupBox8.Controls.Add(Me.Label31)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.Location = New System.Drawing.Point(770, 8)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox8.Size = New System.Drawing.Size(392, 110)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Desviación"
        '
        'DsvOie
        '
        Me.DsvOie.Location = New System.Drawing.Point(170, 74)
        Me.DsvOie.Margin = New System.Windows.Forms.Padding(4)
        Me.DsvOie.MaxLength = 10
        Me.DsvOie.Name = "DsvOie"
        Me.DsvOie.Size = New System.Drawing.Size(100, 22)
        Me.DsvOie.TabIndex = 4
        Me.DsvOie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DsvOde
        '
        Me.DsvOde.Location = New System.Drawing.Point(170, 44)
        Me.DsvOde.Margin = New System.Windows.Forms.Padding(4)
        Me.DsvOde.MaxLength = 10
        Me.DsvOde.Name = "DsvOde"
        Me.DsvOde.Size = New System.Drawing.Size(100, 22)
        Me.DsvOde.TabIndex = 1
        Me.DsvOde.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DsvOib
        '
        Me.DsvOib.Location = New System.Drawing.Point(280, 74)
        Me.DsvOib.Margin = New System.Windows.Forms.Padding(4)
        Me.DsvOib.MaxLength = 10
        Me.DsvOib.Name = "DsvOib"
        Me.DsvOib.Size = New System.Drawing.Size(100, 22)
        Me.DsvOib.TabIndex = 5
        Me.DsvOib.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DsvOdb
        '
        Me.DsvOdb.Location = New System.Drawing.Point(280, 44)
        Me.DsvOdb.Margin = New System.Windows.Forms.Padding(4)
        Me.DsvOdb.MaxLength = 10
        Me.DsvOdb.Name = "DsvOdb"
        Me.DsvOdb.Size = New System.Drawing.Size(100, 22)
        Me.DsvOdb.TabIndex = 2
        Me.DsvOdb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DsvOim
        '
        Me.DsvOim.Location = New System.Drawing.Point(60, 74)
        Me.DsvOim.Margin = New System.Windows.Forms.Padding(4)
        Me.DsvOim.MaxLength = 10
        Me.DsvOim.Name = "DsvOim"
        Me.DsvOim.Size = New System.Drawing.Size(100, 22)
        Me.DsvOim.TabIndex = 3
        Me.DsvOim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DsvOdm
        '
        Me.DsvOdm.Location = New System.Drawing.Point(60, 44)
        Me.DsvOdm.Margin = New System.Windows.Forms.Padding(4)
        Me.DsvOdm.MaxLength = 10
        Me.DsvOdm.Name = "DsvOdm"
        Me.DsvOdm.Size = New System.Drawing.Size(100, 22)
        Me.DsvOdm.TabIndex = 0
        Me.DsvOdm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(15, 77)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 17)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "OI"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(15, 47)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 17)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "OD"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(78, 20)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(242, 17)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Medida         Eje            Base"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RiOi)
        Me.GroupBox5.Controls.Add(Me.RiOd)
        Me.GroupBox5.Controls.Add(Me.OiOi)
        Me.GroupBox5.Controls.Add(Me.OiOd)
        Me.GroupBox5.Controls.Add(Me.RtOi)
        Me.GroupBox5.Controls.Add(Me.RtOd)
        Me.GroupBox5.Controls.Add(Me.OsOi)
        Me.GroupBox5.Controls.Add(Me.OsOd)
        Me.GroupBox5.Controls.Add(Me.RsOi)
        Me.GroupBox5.Controls.Add(Me.RsOd)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Location = New System.Drawing.Point(380, 125)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(782, 110)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Motilidad Ocular"
        '
        'RiOi
        '
        Me.RiOi.Location = New System.Drawing.Point(620, 74)
        Me.RiOi.Margin = New System.Windows.Forms.Padding(4)
        Me.RiOi.MaxLength = 2
        Me.RiOi.Name = "RiOi"
        Me.RiOi.Size = New System.Drawing.Size(120, 22)
        Me.RiOi.TabIndex = 9
        Me.RiOi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RiOd
        '
        Me.RiOd.Location = New System.Drawing.Point(620, 44)
        Me.RiOd.Margin = New System.Windows.Forms.Padding(4)
        Me.RiOd.MaxLength = 2
        Me.RiOd.Name = "RiOd"
        Me.RiOd.Size = New System.Drawing.Size(120, 22)
        Me.RiOd.TabIndex = 4
        Me.RiOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OiOi
        '
        Me.OiOi.Location = New System.Drawing.Point(480, 74)
        Me.OiOi.Margin = New System.Windows.Forms.Padding(4)
        Me.OiOi.MaxLength = 2
        Me.OiOi.Name = "OiOi"
        Me.OiOi.Size = New System.Drawing.Size(120, 22)
        Me.OiOi.TabIndex = 8
        Me.OiOi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OiOd
        '
        Me.OiOd.Location = New System.Drawing.Point(480, 44)
        Me.OiOd.Margin = New System.Windows.Forms.Padding(4)
        Me.OiOd.MaxLength = 2
        Me.OiOd.Name = "OiOd"
        Me.OiOd.Size = New System.Drawing.Size(120, 22)
        Me.OiOd.TabIndex = 3
        Me.OiOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RtOi
        '
        Me.RtOi.Location = New System.Drawing.Point(340, 74)
        Me.RtOi.Margin = New System.Windows.Forms.Padding(4)
        Me.RtOi.MaxLength = 2
        Me.RtOi.Name = "RtOi"
        Me.RtOi.Size = New System.Drawing.Size(120, 22)
        Me.RtOi.TabIndex = 7
        Me.RtOi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RtOd
        '
        Me.RtOd.Location = New System.Drawing.Point(340, 44)
        Me.RtOd.Margin = New System.Windows.Forms.Padding(4)
        Me.RtOd.MaxLength = 2
        Me.RtOd.Name = "RtOd"
        Me.RtOd.Size = New System.Drawing.Size(120, 22)
        Me.RtOd.TabIndex = 2
        Me.RtOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OsOi
        '
        Me.OsOi.Location = New System.Drawing.Point(200, 74)
        Me.OsOi.Margin = New System.Windows.Forms.Padding(4)
        Me.OsOi.MaxLength = 2
        Me.OsOi.Name = "OsOi"
        Me.OsOi.Size = New System.Drawing.Size(120, 22)
        Me.OsOi.TabIndex = 6
        Me.OsOi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OsOd
        '
        Me.OsOd.Location = New System.Drawing.Point(200, 44)
        Me.OsOd.Margin = New System.Windows.Forms.Padding(4)
        Me.OsOd.MaxLength = 2
        Me.OsOd.Name = "OsOd"
        Me.OsOd.Size = New System.Drawing.Size(120, 22)
        Me.OsOd.TabIndex = 1
        Me.OsOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RsOi
        '
        Me.RsOi.Location = New System.Drawing.Point(60, 74)
        Me.RsOi.Margin = New System.Windows.Forms.Padding(4)
        Me.RsOi.MaxLength = 2
        Me.RsOi.Name = "RsOi"
        Me.RsOi.Size = New System.Drawing.Size(120, 22)
        Me.RsOi.TabIndex = 5
        Me.RsOi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RsOd
        '
        Me.RsOd.Location = New System.Drawing.Point(60, 44)
        Me.RsOd.Margin = New System.Windows.Forms.Padding(4)
        Me.RsOd.MaxLength = 2
        Me.RsOd.Name = "RsOd"
        Me.RsOd.Size = New System.Drawing.Size(120, 22)
        Me.RsOd.TabIndex = 0
        Me.RsOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(108, 20)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 17)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "RS"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(248, 20)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 17)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "OS"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(388, 20)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 17)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "RT"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(530, 20)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 17)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "OI"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(668, 20)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 17)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "RI"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(15, 47)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 17)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "OD"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(15, 77)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 17)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "OI"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(380, 245)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(180, 17)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "Evolución / Progreso :"
        '
        'TxtProgre
        '
        Me.TxtProgre.Location = New System.Drawing.Point(380, 265)
        Me.TxtProgre.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProgre.MaxLength = 250
        Me.TxtProgre.Multiline = True
        Me.TxtProgre.Name = "TxtProgre"
        Me.TxtProgre.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtProgre.Size = New System.Drawing.Size(600, 80)
        Me.TxtProgre.TabIndex = 5
        '
        'BtnReghisto
        '
        Me.BtnReghisto.Enabled = False
        Me.BtnReghisto.Location = New System.Drawing.Point(990, 280)
        Me.BtnReghisto.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnReghisto.Name = "BtnReghisto"
        Me.BtnReghisto.Size = New System.Drawing.Size(172, 50)
        Me.BtnReghisto.TabIndex = 6
        Me.BtnReghisto.Text = "Registrar Evolución"
        Me.BtnReghisto.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.DtpFecha)
        Me.TabPage2.Controls.Add(Me.BtnRegistrar)
        Me.TabPage2.Controls.Add(Me.TxtCoter2)
        Me.TabPage2.Controls.Add(Me.TxtCoter3)
        Me.TabPage2.Controls.Add(Me.TxtMaterial)
        Me.TabPage2.Controls.Add(Me.TxtDemanda)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(1172, 361)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Nueva Terapia"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.LstEjer)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TxtCoter)
        Me.GroupBox1.Controls.Add(Me.TxtEjer)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.LblTime)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.DudFin)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DudIni)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(420, 345)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ejercicios"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(10, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(196, 17)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Ejercicios Disponibles :"
        '
        'LstEjer
        '
        Me.LstEjer.FormattingEnabled = True
        Me.LstEjer.ItemHeight = 16
        Me.LstEjer.Location = New System.Drawing.Point(10, 40)
        Me.LstEjer.Margin = New System.Windows.Forms.Padding(4)
        Me.LstEjer.Name = "LstEjer"
        Me.LstEjer.Size = New System.Drawing.Size(400, 164)
        Me.LstEjer.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(10, 212)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(164, 17)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Código / Ejercicio :"
        '
        'TxtCoter
        '
        Me.TxtCoter.BackColor = System.Drawing.Color.White
        Me.TxtCoter.Location = New System.Drawing.Point(10, 232)
        Me.TxtCoter.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCoter.MaxLength = 5
        Me.TxtCoter.Name = "TxtCoter"
        Me.TxtCoter.ReadOnly = True
        Me.TxtCoter.Size = New System.Drawing.Size(80, 22)
        Me.TxtCoter.TabIndex = 1
        Me.TxtCoter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEjer
        '
        Me.TxtEjer.BackColor = System.Drawing.Color.White
        Me.TxtEjer.Location = New System.Drawing.Point(95, 232)
        Me.TxtEjer.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEjer.MaxLength = 50
        Me.TxtEjer.Name = "TxtEjer"
        Me.TxtEjer.ReadOnly = True
        Me.TxtEjer.Size = New System.Drawing.Size(315, 22)
        Me.TxtEjer.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(10, 268)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 17)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Tiempo :"
        '
        'LblTime
        '
        Me.LblTime.AutoSize = True
        Me.LblTime.BackColor = System.Drawing.Color.Transparent
        Me.LblTime.Location = New System.Drawing.Point(80, 268)
        Me.LblTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTime.Name = "LblTime"
        Me.LblTime.Size = New System.Drawing.Size(12, 17)
        Me.LblTime.TabIndex = 13
        Me.LblTime.Text = "-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(305, 305)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 17)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "min."
        '
        'DudFin
        '
        Me.DudFin.Location = New System.Drawing.Point(225, 302)
        Me.DudFin.Margin = New System.Windows.Forms.Padding(4)
        Me.DudFin.Name = "DudFin"
        Me.DudFin.Size = New System.Drawing.Size(70, 22)
        Me.DudFin.TabIndex = 4
        Me.DudFin.Text = "0"
        Me.DudFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DudFin.Items.Add("60")
        Me.DudFin.Items.Add("55")
        Me.DudFin.Items.Add("50")
        Me.DudFin.Items.Add("45")
        Me.DudFin.Items.Add("40")
        Me.DudFin.Items.Add("35")
        Me.DudFin.Items.Add("30")
        Me.DudFin.Items.Add("25")
        Me.DudFin.Items.Add("20")
        Me.DudFin.Items.Add("15")
        Me.DudFin.Items.Add("10")
        Me.DudFin.Items.Add("5")
        Me.DudFin.Items.Add("0")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(160, 305)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 17)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Hasta :"
        '
        'DudIni
        '
        Me.DudIni.Location = New System.Drawing.Point(75, 302)
        Me.DudIni.Margin = New System.Windows.Forms.Padding(4)
        Me.DudIni.Name = "DudIni"
        Me.DudIni.Size = New System.Drawing.Size(70, 22)
        Me.DudIni.TabIndex = 3
        Me.DudIni.Text = "0"
        Me.DudIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DudIni.Items.Add("60")
        Me.DudIni.Items.Add("55")
        Me.DudIni.Items.Add("50")
        Me.DudIni.Items.Add("45")
        Me.DudIni.Items.Add("40")
        Me.DudIni.Items.Add("35")
        Me.DudIni.Items.Add("30")
        Me.DudIni.Items.Add("25")
        Me.DudIni.Items.Add("20")
        Me.DudIni.Items.Add("15")
        Me.DudIni.Items.Add("10")
        Me.DudIni.Items.Add("5")
        Me.DudIni.Items.Add("0")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(10, 305)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 17)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Desde :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PcbIma)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.LstObj)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.LstEtap)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.LstMater)
        Me.GroupBox2.Location = New System.Drawing.Point(440, 8)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(390, 345)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalle del Ejercicio"
        '
        'PcbIma
        '
        Me.PcbIma.BackColor = System.Drawing.Color.White
        Me.PcbIma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PcbIma.Location = New System.Drawing.Point(10, 20)
        Me.PcbIma.Margin = New System.Windows.Forms.Padding(4)
        Me.PcbIma.Name = "PcbIma"
        Me.PcbIma.Size = New System.Drawing.Size(370, 150)
        Me.PcbIma.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PcbIma.TabIndex = 0
        Me.PcbIma.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(10, 176)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 17)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Objetivos :"
        '
        'LstObj
        '
        Me.LstObj.FormattingEnabled = True
        Me.LstObj.ItemHeight = 16
        Me.LstObj.Location = New System.Drawing.Point(10, 196)
        Me.LstObj.Margin = New System.Windows.Forms.Padding(4)
        Me.LstObj.Name = "LstObj"
        Me.LstObj.Size = New System.Drawing.Size(180, 84)
        Me.LstObj.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(200, 176)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 17)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Etapa :"
        '
        'LstEtap
        '
        Me.LstEtap.FormattingEnabled = True
        Me.LstEtap.ItemHeight = 16
        Me.LstEtap.Location = New System.Drawing.Point(200, 196)
        Me.LstEtap.Margin = New System.Windows.Forms.Padding(4)
        Me.LstEtap.Name = "LstEtap"
        Me.LstEtap.Size = New System.Drawing.Size(180, 84)
        Me.LstEtap.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(10, 284)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 17)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Materiales :"
        '
        'LstMater
        '
        Me.LstMater.FormattingEnabled = True
        Me.LstMater.ItemHeight = 16
        Me.LstMater.Location = New System.Drawing.Point(110, 284)
        Me.LstMater.Margin = New System.Windows.Forms.Padding(4)
        Me.LstMater.Name = "LstMater"
        Me.LstMater.Size = New System.Drawing.Size(270, 52)
        Me.LstMater.TabIndex = 3
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.LstProce)
        Me.GroupBox12.Controls.Add(Me.LstDema)
        Me.GroupBox12.Controls.Add(Me.Label32)
        Me.GroupBox12.Location = New System.Drawing.Point(840, 8)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Size = New System.Drawing.Size(322, 175)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Demandas y Procedimientos"
        '
        'LstProce
        '
        Me.LstProce.FormattingEnabled = True
        Me.LstProce.ItemHeight = 16
        Me.LstProce.Location = New System.Drawing.Point(10, 108)
        Me.LstProce.Margin = New System.Windows.Forms.Padding(4)
        Me.LstProce.Name = "LstProce"
        Me.LstProce.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.LstProce.Size = New System.Drawing.Size(302, 52)
        Me.LstProce.TabIndex = 1
        '
        'LstDema
        '
        Me.LstDema.FormattingEnabled = True
        Me.LstDema.ItemHeight = 16
        Me.LstDema.Location = New System.Drawing.Point(10, 22)
        Me.LstDema.Margin = New System.Windows.Forms.Padding(4)
        Me.LstDema.Name = "LstDema"
        Me.LstDema.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.LstDema.Size = New System.Drawing.Size(302, 52)
        Me.LstDema.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(10, 86)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(132, 17)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Procedimientos :"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TxtDetap)
        Me.GroupBox13.Location = New System.Drawing.Point(840, 188)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(322, 85)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Detalle del Procedimiento"
        '
        'TxtDetap
        '
        Me.TxtDetap.BackColor = System.Drawing.Color.White
        Me.TxtDetap.Location = New System.Drawing.Point(10, 20)
        Me.TxtDetap.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDetap.MaxLength = 500
        Me.TxtDetap.Multiline = True
        Me.TxtDetap.Name = "TxtDetap"
        Me.TxtDetap.ReadOnly = True
        Me.TxtDetap.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDetap.Size = New System.Drawing.Size(302, 57)
        Me.TxtDetap.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(840, 284)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(60, 17)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "Fecha :"
        '
        'DtpFecha
        '
        Me.DtpFecha.Location = New System.Drawing.Point(920, 280)
        Me.DtpFecha.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpFecha.Name = "DtpFecha"
        Me.DtpFecha.Size = New System.Drawing.Size(242, 22)
        Me.DtpFecha.TabIndex = 5
        '
        'BtnRegistrar
        '
        Me.BtnRegistrar.Enabled = False
        Me.BtnRegistrar.Location = New System.Drawing.Point(840, 310)
        Me.BtnRegistrar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRegistrar.Name = "BtnRegistrar"
        Me.BtnRegistrar.Size = New System.Drawing.Size(322, 40)
        Me.BtnRegistrar.TabIndex = 6
        Me.BtnRegistrar.Text = "Registrar Ejercicio"
        Me.BtnRegistrar.UseVisualStyleBackColor = True
        '
        'TxtCoter2
        '
        Me.TxtCoter2.Location = New System.Drawing.Point(10, 0)
        Me.TxtCoter2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCoter2.MaxLength = 5
        Me.TxtCoter2.Name = "TxtCoter2"
        Me.TxtCoter2.ReadOnly = True
        Me.TxtCoter2.Size = New System.Drawing.Size(60, 22)
        Me.TxtCoter2.TabIndex = 7
        Me.TxtCoter2.Visible = False
        '
        'TxtCoter3
        '
        Me.TxtCoter3.Location = New System.Drawing.Point(80, 0)
        Me.TxtCoter3.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCoter3.MaxLength = 7
        Me.TxtCoter3.Name = "TxtCoter3"
        Me.TxtCoter3.ReadOnly = True
        Me.TxtCoter3.Size = New System.Drawing.Size(60, 22)
        Me.TxtCoter3.TabIndex = 8
        Me.TxtCoter3.Visible = False
        '
        'TxtMaterial
        '
        Me.TxtMaterial.Location = New System.Drawing.Point(150, 0)
        Me.TxtMaterial.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMaterial.Name = "TxtMaterial"
        Me.TxtMaterial.ReadOnly = True
        Me.TxtMaterial.Size = New System.Drawing.Size(60, 22)
        Me.TxtMaterial.TabIndex = 9
        Me.TxtMaterial.Visible = False
        '
        'TxtDemanda
        '
        Me.TxtDemanda.Location = New System.Drawing.Point(220, 0)
        Me.TxtDemanda.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDemanda.Name = "TxtDemanda"
        Me.TxtDemanda.ReadOnly = True
        Me.TxtDemanda.Size = New System.Drawing.Size(60, 22)
        Me.TxtDemanda.TabIndex = 10
        Me.TxtDemanda.Visible = False
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(1005, 818)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(200, 40)
        Me.BtnSalir.TabIndex = 17
        Me.BtnSalir.Text = "Finalizar Terapia"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'FrmOrdenTerapia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1232, 868)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.tablero)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grpRxFi)
        Me.Controls.Add(Me.grpdats)
        Me.Controls.Add(Me.LblFecul)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.TxtTerapia)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FrmOrdenTerapia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdats.ResumeLayout(False)
        Me.grpdats.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRxFi.ResumeLayout(False)
        Me.grpRxFi.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tablero.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PcbIma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents TxtPaciente As TextBox
    Friend WithEvents grpdats As GroupBox
    Friend WithEvents TxtHistoria As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtNomcli As TextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents LblCieOi As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents LblCieOd As Label
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents Label39 As Label
    Friend WithEvents TxtDiagoi As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents TxtDiagod As TextBox
    Friend WithEvents TxtMotil As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents grpRxFi As GroupBox
    Friend WithEvents RxfaoAvc As TextBox
    Friend WithEvents RxfaoAv As TextBox
    Friend WithEvents Label76 As Label
    Friend WithEvents RxfoiAvc As TextBox
    Friend WithEvents RxfodAvc As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents RxfoiAv As TextBox
    Friend WithEvents RxfodAv As TextBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents RxfAdd As TextBox
    Friend WithEvents RxfDp As TextBox
    Friend WithEvents Label89 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents RxfoiEje As TextBox
    Friend WithEvents RxfoiCyl As TextBox
    Friend WithEvents RxfoiEsf As TextBox
    Friend WithEvents RxfodEje As TextBox
    Friend WithEvents RxfodCyl As TextBox
    Friend WithEvents RxfodEsf As TextBox
    Friend WithEvents RxfAlt As TextBox
    Friend WithEvents LblFecha As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents tablero As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents LblTime As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LstEjer As ListBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents DudFin As DomainUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents DudIni As DomainUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents PcbIma As PictureBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label13 As Label
End Class
