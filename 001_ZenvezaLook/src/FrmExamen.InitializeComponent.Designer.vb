Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExamen))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtHistoria = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.tablero = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.BtnTodohist = New System.Windows.Forms.Button()
        Me.BtnModifica = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtLCoime2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtLCoimh2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimg2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimf2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimd2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimc2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimb2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoima2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodme2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtLCodmh2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmg2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmf2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmd2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmc2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmb2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodma2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.LblAtendio = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TxtAnterior = New System.Windows.Forms.TextBox()
        Me.LblOptica = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.RxfaoiEjeS = New System.Windows.Forms.TextBox()
        Me.RxfaoiCylS = New System.Windows.Forms.TextBox()
        Me.RxfaoiEsfS = New System.Windows.Forms.TextBox()
        Me.RxfaodEjeS = New System.Windows.Forms.TextBox()
        Me.RxfaodCylS = New System.Windows.Forms.TextBox()
        Me.RxfaodEsfS = New System.Windows.Forms.TextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.TxtLenOix = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.TxtLenOdx = New System.Windows.Forms.TextBox()
        Me.TxtFecExa = New System.Windows.Forms.TextBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtObserx = New System.Windows.Forms.TextBox()
        Me.TxtSignox = New System.Windows.Forms.TextBox()
        Me.TxtSintox = New System.Windows.Forms.TextBox()
        Me.TxtAntex = New System.Windows.Forms.TextBox()
        Me.TxtMpcx = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.TxtoiBasep = New System.Windows.Forms.TextBox()
        Me.TxtodBasep = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.TxtoiEjep = New System.Windows.Forms.TextBox()
        Me.TxtoiValp = New System.Windows.Forms.TextBox()
        Me.TxtodEjep = New System.Windows.Forms.TextBox()
        Me.RxtodValp = New System.Windows.Forms.TextBox()
        Me.RxfaoiEje = New System.Windows.Forms.TextBox()
        Me.RxfaoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfaAdd = New System.Windows.Forms.TextBox()
        Me.RxfaoiEsf = New System.Windows.Forms.TextBox()
        Me.RxfaaoAvc = New System.Windows.Forms.TextBox()
        Me.RxfaaoAv = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.RxfaoiAvc = New System.Windows.Forms.TextBox()
        Me.RxfaDp = New System.Windows.Forms.TextBox()
        Me.RxfaodAvc = New System.Windows.Forms.TextBox()
        Me.RxfaodEje = New System.Windows.Forms.TextBox()
        Me.RxfaodCyl = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.RxfaodEsf = New System.Windows.Forms.TextBox()
        Me.RxfaoiAv = New System.Windows.Forms.TextBox()
        Me.RxfaodAv = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.DtgvHistoria = New System.Windows.Forms.DataGridView()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.TxtUltexr = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.lblTitu = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TxtSignos = New System.Windows.Forms.TextBox()
        Me.TxtSinto = New System.Windows.Forms.TextBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.TxtAnte = New System.Windows.Forms.TextBox()
        Me.TxtMpc = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CmboiBasep = New System.Windows.Forms.ComboBox()
        Me.CmbodBasep = New System.Windows.Forms.ComboBox()
        Me.RxfoiBasep = New System.Windows.Forms.TextBox()
        Me.RxfodBasep = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.RxfoiEjep = New System.Windows.Forms.TextBox()
        Me.RxfoiValp = New System.Windows.Forms.TextBox()
        Me.RxfodEjep = New System.Windows.Forms.TextBox()
        Me.RxfodValp = New System.Windows.Forms.TextBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.KeroiCyl = New System.Windows.Forms.TextBox()
        Me.KeroiEje = New System.Windows.Forms.TextBox()
        Me.KeroiVerti = New System.Windows.Forms.TextBox()
        Me.KeroiHori = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.KerodCyl = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.KerodEje = New System.Windows.Forms.TextBox()
        Me.KerodVerti = New System.Windows.Forms.TextBox()
        Me.KerodHori = New System.Windows.Forms.TextBox()
        Me.grpRxpa = New System.Windows.Forms.GroupBox()
        Me.RxpaoAvc = New System.Windows.Forms.TextBox()
        Me.RxpaoAv = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.RxpoiAvc = New System.Windows.Forms.TextBox()
        Me.RxpodAvc = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.RxpoiAv = New System.Windows.Forms.TextBox()
        Me.RxpodAv = New System.Windows.Forms.TextBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.RxpAdd = New System.Windows.Forms.TextBox()
        Me.RxpDp = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.RxpoiEje = New System.Windows.Forms.TextBox()
        Me.RxpoiCyl = New System.Windows.Forms.TextBox()
        Me.RxpoiEsf = New System.Windows.Forms.TextBox()
        Me.RxpodEje = New System.Windows.Forms.TextBox()
        Me.RxpodCyl = New System.Windows.Forms.TextBox()
        Me.RxpodEsf = New System.Windows.Forms.TextBox()
        Me.RxpAlt = New System.Windows.Forms.TextBox()
        Me.grpRxto = New System.Windows.Forms.GroupBox()
        Me.RxtaoAvc = New System.Windows.Forms.TextBox()
        Me.RxtaoAv = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.RxtoiAvc = New System.Windows.Forms.TextBox()
        Me.RxtodAvc = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.RxtoiAv = New System.Windows.Forms.TextBox()
        Me.RxtodAv = New System.Windows.Forms.TextBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.RxtAdd = New System.Windows.Forms.TextBox()
        Me.RxtDp = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.RxtoiEje = New System.Windows.Forms.TextBox()
        Me.RxtoiCyl = New System.Windows.Forms.TextBox()
        Me.RxtoiEsf = New System.Windows.Forms.TextBox()
        Me.RxtodEje = New System.Windows.Forms.TextBox()
        Me.RxtodCyl = New System.Windows.Forms.TextBox()
        Me.RxtodEsf = New System.Windows.Forms.TextBox()
        Me.RxtAlt = New System.Windows.Forms.TextBox()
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
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.AutoiEje = New System.Windows.Forms.TextBox()
        Me.AutoiCyl = New System.Windows.Forms.TextBox()
        Me.AutoiEsf = New System.Windows.Forms.TextBox()
        Me.AutodEje = New System.Windows.Forms.TextBox()
        Me.AutodCyl = New System.Windows.Forms.TextBox()
        Me.AutodEsf = New System.Windows.Forms.TextBox()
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
        Me.grpRxan = New System.Windows.Forms.GroupBox()
        Me.RxaoiBasep = New System.Windows.Forms.TextBox()
        Me.RxaodBasep = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RxaoiEjep = New System.Windows.Forms.TextBox()
        Me.RxaoiValp = New System.Windows.Forms.TextBox()
        Me.RxaodEjep = New System.Windows.Forms.TextBox()
        Me.RxaodValp = New System.Windows.Forms.TextBox()
        Me.RxaaoAvc = New System.Windows.Forms.TextBox()
        Me.RxaaoAv = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.RxaoiAvc = New System.Windows.Forms.TextBox()
        Me.RxaodAvc = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RxaObs = New System.Windows.Forms.TextBox()
        Me.RxaoiAv = New System.Windows.Forms.TextBox()
        Me.RxaodAv = New System.Windows.Forms.TextBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.RxaAdd = New System.Windows.Forms.TextBox()
        Me.RxaDp = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.RxaoiEje = New System.Windows.Forms.TextBox()
        Me.RxaoiCyl = New System.Windows.Forms.TextBox()
        Me.RxaoiEsf = New System.Windows.Forms.TextBox()
        Me.RxaodEje = New System.Windows.Forms.TextBox()
        Me.RxaodCyl = New System.Windows.Forms.TextBox()
        Me.RxaodEsf = New System.Windows.Forms.TextBox()
        Me.RxaAlt = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.BtnMensaje = New System.Windows.Forms.Button()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.BtnRegistrar = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.DtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Calendario = New System.Windows.Forms.MonthCalendar()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.TxtProxima = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.OptDoce = New System.Windows.Forms.RadioButton()
        Me.OptNueve = New System.Windows.Forms.RadioButton()
        Me.OptSeis = New System.Windows.Forms.RadioButton()
        Me.OptTres = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.BtnTerapia = New System.Windows.Forms.Button()
        Me.LblCieOi = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.LblCieOd = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TxtLicod = New System.Windows.Forms.TextBox()
        Me.TxtLdcod = New System.Windows.Forms.TextBox()
        Me.TxtLiadd = New System.Windows.Forms.TextBox()
        Me.TxtLdadd = New System.Windows.Forms.TextBox()
        Me.OptMula = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.OptVla = New System.Windows.Forms.RadioButton()
        Me.TxtLder = New System.Windows.Forms.TextBox()
        Me.OptVca = New System.Windows.Forms.RadioButton()
        Me.TxtLizq = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.BtnRecomendar = New System.Windows.Forms.Button()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.TxtVisioncro = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtTest = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ChkDiagnos = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.OptImgsi = New System.Windows.Forms.RadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.OptImgno = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtDiagoi = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtPpc = New System.Windows.Forms.TextBox()
        Me.TxtOftal = New System.Windows.Forms.TextBox()
        Me.TxtDiagod = New System.Windows.Forms.TextBox()
        Me.TxtTrata = New System.Windows.Forms.TextBox()
        Me.TxtMotil = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TxtExamen = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtObser = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtLCodme = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtLCodmh = New System.Windows.Forms.TextBox()
        Me.TxtLCodmg = New System.Windows.Forms.TextBox()
        Me.TxtLCodmf = New System.Windows.Forms.TextBox()
        Me.TxtLCodmd = New System.Windows.Forms.TextBox()
        Me.TxtLCodmc = New System.Windows.Forms.TextBox()
        Me.TxtLCodmb = New System.Windows.Forms.TextBox()
        Me.TxtLCodma = New System.Windows.Forms.TextBox()
        Me.TxtKtmEEld = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TxtKtmrdi3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmrdi2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmrdi1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmrcb3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmrcb2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmrcb1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmotrd = New System.Windows.Forms.TextBox()
        Me.TxtKtmav3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmav2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmcold = New System.Windows.Forms.TextBox()
        Me.TxtKtmav1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmee3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmee2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmmatd = New System.Windows.Forms.TextBox()
        Me.TxtKtmee1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmsob3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmsob2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmdisld = New System.Windows.Forms.TextBox()
        Me.TxtKtmsob1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmdis3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmdis2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmdimld = New System.Windows.Forms.TextBox()
        Me.TxtKtmdis1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmdim3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmdim2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmcbld = New System.Windows.Forms.TextBox()
        Me.TxtKtmdim1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmcb3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmcb2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmpdld = New System.Windows.Forms.TextBox()
        Me.TxtKtmcb1d = New System.Windows.Forms.TextBox()
        Me.TxtKtmpd3d = New System.Windows.Forms.TextBox()
        Me.TxtKtmpd2d = New System.Windows.Forms.TextBox()
        Me.TxtKtmpd1d = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TxtLCoime = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtLCoimh = New System.Windows.Forms.TextBox()
        Me.TxtLCoimg = New System.Windows.Forms.TextBox()
        Me.TxtLCoimf = New System.Windows.Forms.TextBox()
        Me.TxtLCoimd = New System.Windows.Forms.TextBox()
        Me.TxtLCoimc = New System.Windows.Forms.TextBox()
        Me.TxtLCoimb = New System.Windows.Forms.TextBox()
        Me.TxtLCoima = New System.Windows.Forms.TextBox()
        Me.TxtKtmEEli = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TxtKtmrdi3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmrdi2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmrdi1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmrcb3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmrcb2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmrcb1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmotri = New System.Windows.Forms.TextBox()
        Me.TxtKtmav3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmav2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmcoli = New System.Windows.Forms.TextBox()
        Me.TxtKtmav1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmee3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmee2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmmati = New System.Windows.Forms.TextBox()
        Me.TxtKtmee1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmsob3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmsob2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmdisli = New System.Windows.Forms.TextBox()
        Me.TxtKtmsob1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmdis3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmdis2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmdimli = New System.Windows.Forms.TextBox()
        Me.TxtKtmdis1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmdim3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmdim2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmcbli = New System.Windows.Forms.TextBox()
        Me.TxtKtmdim1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmcb3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmcb2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmpdli = New System.Windows.Forms.TextBox()
        Me.TxtKtmcb1i = New System.Windows.Forms.TextBox()
        Me.TxtKtmpd3i = New System.Windows.Forms.TextBox()
        Me.TxtKtmpd2i = New System.Windows.Forms.TextBox()
        Me.TxtKtmpd1i = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.grpdats = New System.Windows.Forms.GroupBox()
        Me.TxtFecnac = New System.Windows.Forms.TextBox()
        Me.TxtProfe = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtNomcli = New System.Windows.Forms.TextBox()
        Me.TxtApelcli = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TxtEdad = New System.Windows.Forms.TextBox()
        Me.BtnBuscli = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtBuscapaci = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BtnUnir = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TxtPass = New System.Windows.Forms.TextBox()
        Me.LblUsuario = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tablero.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.DtgvHistoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.grpRxpa.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRxto.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRxFi.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpRxan.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.grpdats.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Size = New System.Drawing.Size(421, 49)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "NUEVO EXAMEN"
        '
        'TxtHistoria
        '
        Me.TxtHistoria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHistoria.Location = New System.Drawing.Point(1285, 15)
        Me.TxtHistoria.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHistoria.MaxLength = 7
        Me.TxtHistoria.Name = "TxtHistoria"
        Me.TxtHistoria.ReadOnly = True
        Me.TxtHistoria.Size = New System.Drawing.Size(119, 26)
        Me.TxtHistoria.TabIndex = 63
        Me.TxtHistoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(1197, 18)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(90, 20)
        Me.Label52.TabIndex = 62
        Me.Label52.Text = "Nº Hist.:"
        '
        'tablero
        '
        Me.tablero.Controls.Add(Me.TabPage6)
        Me.tablero.Controls.Add(Me.TabPage5)
        Me.tablero.Controls.Add(Me.TabPage3)
        Me.tablero.Controls.Add(Me.TabPage4)
        Me.tablero.Controls.Add(Me.TabPage2)
        Me.tablero.Location = New System.Drawing.Point(45, 233)
        Me.tablero.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tablero.Name = "tablero"
        Me.tablero.SelectedIndex = 0
        Me.tablero.Size = New System.Drawing.Size(1419, 566)
        Me.tablero.TabIndex = 59
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.BtnTodohist)
        Me.TabPage6.Controls.Add(Me.BtnModifica)
        Me.TabPage6.Controls.Add(Me.GroupBox1)
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Controls.Add(Me.GroupBox12)
        Me.TabPage6.Controls.Add(Me.PictureBox32)
        Me.TabPage6.Controls.Add(Me.Label129)
        Me.TabPage6.Controls.Add(Me.TxtUltexr)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage6.Size = New System.Drawing.Size(1411, 537)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Historias"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'BtnTodohist
        '
        Me.BtnTodohist.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTodohist.Image = CType(resources.GetObject("BtnTodohist.Image"), System.Drawing.Image)
        Me.BtnTodohist.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTodohist.Location = New System.Drawing.Point(17, 498)
        Me.BtnTodohist.Name = "BtnTodohist"
        Me.BtnTodohist.Size = New System.Drawing.Size(301, 30)
        Me.BtnTodohist.TabIndex = 66
        Me.BtnTodohist.Text = "Revisar Historial"
        Me.BtnTodohist.UseVisualStyleBackColor = True
        '
        'BtnModifica
        '
        Me.BtnModifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnModifica.Image = CType(resources.GetObject("BtnModifica.Image"), System.Drawing.Image)
        Me.BtnModifica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnModifica.Location = New System.Drawing.Point(17, 463)
        Me.BtnModifica.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnModifica.Name = "BtnModifica"
        Me.BtnModifica.Size = New System.Drawing.Size(301, 30)
        Me.BtnModifica.TabIndex = 197
        Me.BtnModifica.Text = "Modificar Datos del Examen"
        Me.BtnModifica.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtLCoime2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TxtLCoimh2)
        Me.GroupBox1.Controls.Add(Me.TxtLCoimg2)
        Me.GroupBox1.Controls.Add(Me.TxtLCoimf2)
        Me.GroupBox1.Controls.Add(Me.TxtLCoimd2)
        Me.GroupBox1.Controls.Add(Me.TxtLCoimc2)
        Me.GroupBox1.Controls.Add(Me.TxtLCoimb2)
        Me.GroupBox1.Controls.Add(Me.TxtLCoima2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodme2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodmh2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodmg2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodmf2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodmd2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodmc2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodmb2)
        Me.GroupBox1.Controls.Add(Me.TxtLCodma2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(335, 430)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(1065, 98)
        Me.GroupBox1.TabIndex = 195
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lentes de Contacto"
        '
        'TxtLCoime2
        '
        Me.TxtLCoime2.BackColor = System.Drawing.Color.White
        Me.TxtLCoime2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoime2.Location = New System.Drawing.Point(532, 66)
        Me.TxtLCoime2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoime2.MaxLength = 6
        Me.TxtLCoime2.Name = "TxtLCoime2"
        Me.TxtLCoime2.ReadOnly = True
        Me.TxtLCoime2.Size = New System.Drawing.Size(101, 24)
        Me.TxtLCoime2.TabIndex = 200
        Me.TxtLCoime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(12, 69)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 17)
        Me.Label10.TabIndex = 195
        Me.Label10.Text = "OJO IZQ. :"
        '
        'TxtLCoimh2
        '
        Me.TxtLCoimh2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimh2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimh2.Location = New System.Drawing.Point(921, 66)
        Me.TxtLCoimh2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimh2.MaxLength = 20
        Me.TxtLCoimh2.Name = "TxtLCoimh2"
        Me.TxtLCoimh2.ReadOnly = True
        Me.TxtLCoimh2.Size = New System.Drawing.Size(125, 24)
        Me.TxtLCoimh2.TabIndex = 203
        Me.TxtLCoimh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimg2
        '
        Me.TxtLCoimg2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimg2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimg2.Location = New System.Drawing.Point(820, 66)
        Me.TxtLCoimg2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimg2.MaxLength = 20
        Me.TxtLCoimg2.Name = "TxtLCoimg2"
        Me.TxtLCoimg2.ReadOnly = True
        Me.TxtLCoimg2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimg2.TabIndex = 202
        Me.TxtLCoimg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimf2
        '
        Me.TxtLCoimf2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimf2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimf2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimf2.Location = New System.Drawing.Point(641, 66)
        Me.TxtLCoimf2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimf2.MaxLength = 20
        Me.TxtLCoimf2.Name = "TxtLCoimf2"
        Me.TxtLCoimf2.ReadOnly = True
        Me.TxtLCoimf2.Size = New System.Drawing.Size(171, 24)
        Me.TxtLCoimf2.TabIndex = 201
        Me.TxtLCoimf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimd2
        '
        Me.TxtLCoimd2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimd2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimd2.Location = New System.Drawing.Point(431, 66)
        Me.TxtLCoimd2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimd2.MaxLength = 6
        Me.TxtLCoimd2.Name = "TxtLCoimd2"
        Me.TxtLCoimd2.ReadOnly = True
        Me.TxtLCoimd2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimd2.TabIndex = 199
        Me.TxtLCoimd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimc2
        '
        Me.TxtLCoimc2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimc2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimc2.Location = New System.Drawing.Point(328, 66)
        Me.TxtLCoimc2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimc2.MaxLength = 6
        Me.TxtLCoimc2.Name = "TxtLCoimc2"
        Me.TxtLCoimc2.ReadOnly = True
        Me.TxtLCoimc2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimc2.TabIndex = 198
        Me.TxtLCoimc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimb2
        '
        Me.TxtLCoimb2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimb2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimb2.Location = New System.Drawing.Point(225, 66)
        Me.TxtLCoimb2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimb2.MaxLength = 6
        Me.TxtLCoimb2.Name = "TxtLCoimb2"
        Me.TxtLCoimb2.ReadOnly = True
        Me.TxtLCoimb2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimb2.TabIndex = 197
        Me.TxtLCoimb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoima2
        '
        Me.TxtLCoima2.BackColor = System.Drawing.Color.White
        Me.TxtLCoima2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoima2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoima2.Location = New System.Drawing.Point(123, 66)
        Me.TxtLCoima2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoima2.MaxLength = 6
        Me.TxtLCoima2.Name = "TxtLCoima2"
        Me.TxtLCoima2.ReadOnly = True
        Me.TxtLCoima2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoima2.TabIndex = 196
        Me.TxtLCoima2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodme2
        '
        Me.TxtLCodme2.BackColor = System.Drawing.Color.White
        Me.TxtLCodme2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodme2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodme2.Location = New System.Drawing.Point(532, 34)
        Me.TxtLCodme2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodme2.MaxLength = 6
        Me.TxtLCodme2.Name = "TxtLCodme2"
        Me.TxtLCodme2.ReadOnly = True
        Me.TxtLCodme2.Size = New System.Drawing.Size(101, 24)
        Me.TxtLCodme2.TabIndex = 191
        Me.TxtLCodme2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 37)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 17)
        Me.Label2.TabIndex = 186
        Me.Label2.Text = "OJO DER. :"
        '
        'TxtLCodmh2
        '
        Me.TxtLCodmh2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmh2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmh2.Location = New System.Drawing.Point(921, 34)
        Me.TxtLCodmh2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmh2.MaxLength = 20
        Me.TxtLCodmh2.Name = "TxtLCodmh2"
        Me.TxtLCodmh2.ReadOnly = True
        Me.TxtLCodmh2.Size = New System.Drawing.Size(125, 24)
        Me.TxtLCodmh2.TabIndex = 194
        Me.TxtLCodmh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmg2
        '
        Me.TxtLCodmg2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmg2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmg2.Location = New System.Drawing.Point(820, 34)
        Me.TxtLCodmg2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmg2.MaxLength = 20
        Me.TxtLCodmg2.Name = "TxtLCodmg2"
        Me.TxtLCodmg2.ReadOnly = True
        Me.TxtLCodmg2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmg2.TabIndex = 193
        Me.TxtLCodmg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmf2
        '
        Me.TxtLCodmf2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmf2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmf2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmf2.Location = New System.Drawing.Point(641, 34)
        Me.TxtLCodmf2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmf2.MaxLength = 20
        Me.TxtLCodmf2.Name = "TxtLCodmf2"
        Me.TxtLCodmf2.ReadOnly = True
        Me.TxtLCodmf2.Size = New System.Drawing.Size(171, 24)
        Me.TxtLCodmf2.TabIndex = 192
        Me.TxtLCodmf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmd2
        '
        Me.TxtLCodmd2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmd2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmd2.Location = New System.Drawing.Point(431, 34)
        Me.TxtLCodmd2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmd2.MaxLength = 6
        Me.TxtLCodmd2.Name = "TxtLCodmd2"
        Me.TxtLCodmd2.ReadOnly = True
        Me.TxtLCodmd2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmd2.TabIndex = 190
        Me.TxtLCodmd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmc2
        '
        Me.TxtLCodmc2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmc2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmc2.Location = New System.Drawing.Point(328, 34)
        Me.TxtLCodmc2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmc2.MaxLength = 6
        Me.TxtLCodmc2.Name = "TxtLCodmc2"
        Me.TxtLCodmc2.ReadOnly = True
        Me.TxtLCodmc2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmc2.TabIndex = 189
        Me.TxtLCodmc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmb2
        '
        Me.TxtLCodmb2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmb2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmb2.Location = New System.Drawing.Point(225, 34)
        Me.TxtLCodmb2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmb2.MaxLength = 6
        Me.TxtLCodmb2.Name = "TxtLCodmb2"
        Me.TxtLCodmb2.ReadOnly = True
        Me.TxtLCodmb2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmb2.TabIndex = 188
        Me.TxtLCodmb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodma2
        '
        Me.TxtLCodma2.BackColor = System.Drawing.Color.White
        Me.TxtLCodma2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodma2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodma2.Location = New System.Drawing.Point(123, 34)
        Me.TxtLCodma2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodma2.MaxLength = 6
        Me.TxtLCodma2.Name = "TxtLCodma2"
        Me.TxtLCodma2.ReadOnly = True
        Me.TxtLCodma2.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodma2.TabIndex = 187
        Me.TxtLCodma2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(140, 15)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(886, 17)
        Me.Label9.TabIndex = 185
        Me.Label9.Text = "PODER                 C.B.               DIAMETRO            DISEÑO                  EE                          MATERIAL                        COLOR                   OTROS"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.LblAtendio)
        Me.GroupBox13.Controls.Add(Me.PictureBox9)
        Me.GroupBox13.Controls.Add(Me.Label108)
        Me.GroupBox13.Controls.Add(Me.TxtAnterior)
        Me.GroupBox13.Controls.Add(Me.LblOptica)
        Me.GroupBox13.Controls.Add(Me.Label146)
        Me.GroupBox13.Controls.Add(Me.RxfaoiEjeS)
        Me.GroupBox13.Controls.Add(Me.RxfaoiCylS)
        Me.GroupBox13.Controls.Add(Me.RxfaoiEsfS)
        Me.GroupBox13.Controls.Add(Me.RxfaodEjeS)
        Me.GroupBox13.Controls.Add(Me.RxfaodCylS)
        Me.GroupBox13.Controls.Add(Me.RxfaodEsfS)
        Me.GroupBox13.Controls.Add(Me.Label143)
        Me.GroupBox13.Controls.Add(Me.Label144)
        Me.GroupBox13.Controls.Add(Me.Label145)
        Me.GroupBox13.Controls.Add(Me.Label132)
        Me.GroupBox13.Controls.Add(Me.TxtLenOix)
        Me.GroupBox13.Controls.Add(Me.Label134)
        Me.GroupBox13.Controls.Add(Me.Label133)
        Me.GroupBox13.Controls.Add(Me.TxtLenOdx)
        Me.GroupBox13.Controls.Add(Me.TxtFecExa)
        Me.GroupBox13.Controls.Add(Me.PictureBox31)
        Me.GroupBox13.Controls.Add(Me.Label131)
        Me.GroupBox13.Controls.Add(Me.Label130)
        Me.GroupBox13.Controls.Add(Me.PictureBox23)
        Me.GroupBox13.Controls.Add(Me.Label118)
        Me.GroupBox13.Controls.Add(Me.PictureBox7)
        Me.GroupBox13.Controls.Add(Me.Label8)
        Me.GroupBox13.Controls.Add(Me.PictureBox6)
        Me.GroupBox13.Controls.Add(Me.Label7)
        Me.GroupBox13.Controls.Add(Me.PictureBox4)
        Me.GroupBox13.Controls.Add(Me.Label6)
        Me.GroupBox13.Controls.Add(Me.TxtObserx)
        Me.GroupBox13.Controls.Add(Me.TxtSignox)
        Me.GroupBox13.Controls.Add(Me.TxtSintox)
        Me.GroupBox13.Controls.Add(Me.TxtAntex)
        Me.GroupBox13.Controls.Add(Me.TxtMpcx)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Location = New System.Drawing.Point(17, 135)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(1383, 288)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Detalle Individual"
        '
        'LblAtendio
        '
        Me.LblAtendio.AutoSize = True
        Me.LblAtendio.BackColor = System.Drawing.Color.Transparent
        Me.LblAtendio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAtendio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblAtendio.Location = New System.Drawing.Point(265, 23)
        Me.LblAtendio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAtendio.Name = "LblAtendio"
        Me.LblAtendio.Size = New System.Drawing.Size(15, 18)
        Me.LblAtendio.TabIndex = 199
        Me.LblAtendio.Text = "-"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(31, 21)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox9.TabIndex = 198
        Me.PictureBox9.TabStop = False
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(61, 22)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(146, 20)
        Me.Label108.TabIndex = 197
        Me.Label108.Text = "Atendido por :"
        '
        'TxtAnterior
        '
        Me.TxtAnterior.BackColor = System.Drawing.Color.White
        Me.TxtAnterior.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnterior.Location = New System.Drawing.Point(749, 200)
        Me.TxtAnterior.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAnterior.MaxLength = 200
        Me.TxtAnterior.Multiline = True
        Me.TxtAnterior.Name = "TxtAnterior"
        Me.TxtAnterior.ReadOnly = True
        Me.TxtAnterior.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAnterior.Size = New System.Drawing.Size(619, 49)
        Me.TxtAnterior.TabIndex = 81
        Me.TxtAnterior.Visible = False
        '
        'LblOptica
        '
        Me.LblOptica.AutoSize = True
        Me.LblOptica.BackColor = System.Drawing.Color.Transparent
        Me.LblOptica.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOptica.ForeColor = System.Drawing.Color.Navy
        Me.LblOptica.Location = New System.Drawing.Point(459, 258)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
