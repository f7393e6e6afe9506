Partial Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenTrabajo))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OptCertificado = New System.Windows.Forms.RadioButton()
        Me.OptCredito = New System.Windows.Forms.RadioButton()
        Me.OptOrden = New System.Windows.Forms.RadioButton()
        Me.OptVenta = New System.Windows.Forms.RadioButton()
        Me.OptExam = New System.Windows.Forms.RadioButton()
        Me.OptRepa = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblEmployer = New System.Windows.Forms.Label()
        Me.TxtPass = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tablero = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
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
        Me.BtnCargalente = New System.Windows.Forms.Button()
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
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.DtpOptica = New System.Windows.Forms.DateTimePicker()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnOptica = New System.Windows.Forms.Button()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.TxtOptica = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.CmbEmprevin = New System.Windows.Forms.ComboBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.BtnVinculo = New System.Windows.Forms.Button()
        Me.ChkVinculo = New System.Windows.Forms.CheckBox()
        Me.TxtNomvinc = New System.Windows.Forms.TextBox()
        Me.TxtProfe = New System.Windows.Forms.TextBox()
        Me.TxtOcupa = New System.Windows.Forms.TextBox()
        Me.TxtLutraba = New System.Windows.Forms.TextBox()
        Me.TxtCelu = New System.Windows.Forms.TextBox()
        Me.TxtTelef = New System.Windows.Forms.TextBox()
        Me.TxtProv = New System.Windows.Forms.TextBox()
        Me.TxtCity = New System.Windows.Forms.TextBox()
        Me.TxtDire = New System.Windows.Forms.TextBox()
        Me.TxtEdad = New System.Windows.Forms.TextBox()
        Me.TxtFecnac = New System.Windows.Forms.TextBox()
        Me.TxtCedula = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TxtCliente = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnPaciente = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.grpRxFi = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CmboiBasep = New System.Windows.Forms.ComboBox()
        Me.CmbodBasep = New System.Windows.Forms.ComboBox()
        Me.RxfAdd = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.RxfodEsf = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.RxfodCyl = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TxtLCoime2 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TxtLCoimh2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimg2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimf2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimd2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimc2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoimb2 = New System.Windows.Forms.TextBox()
        Me.TxtLCoima2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodme2 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TxtLCodmh2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmg2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmf2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmd2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmc2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodmb2 = New System.Windows.Forms.TextBox()
        Me.TxtLCodma2 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.RxfodEje = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.RxfoiEsf = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.RxfoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfoiBasep = New System.Windows.Forms.TextBox()
        Me.RxfoiEje = New System.Windows.Forms.TextBox()
        Me.RxfoiEjep = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.RxfoiValp = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.RxfodBasep = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.RxfodEjep = New System.Windows.Forms.TextBox()
        Me.RxfDp = New System.Windows.Forms.TextBox()
        Me.RxfodValp = New System.Windows.Forms.TextBox()
        Me.RxfAlt = New System.Windows.Forms.TextBox()
        Me.LblPrecio = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.RxfodAv = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.RxfoiAv = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtLender = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtLenIzq = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtFechaexa = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TxtHistoria = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.RxfodAvc = New System.Windows.Forms.TextBox()
        Me.RxfoiAvc = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.LblOptometra = New System.Windows.Forms.Label()
        Me.grpLentes = New System.Windows.Forms.GroupBox()
        Me.Lbllvista = New System.Windows.Forms.Label()
        Me.LbllOdt = New System.Windows.Forms.Label()
        Me.RxlAdd = New System.Windows.Forms.TextBox()
        Me.RxlDp = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.RxloiAvc = New System.Windows.Forms.TextBox()
        Me.RxloiEje = New System.Windows.Forms.TextBox()
        Me.RxloiCyl = New System.Windows.Forms.TextBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.RxloiEsf = New System.Windows.Forms.TextBox()
        Me.RxloiAv = New System.Windows.Forms.TextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.RxlodAvc = New System.Windows.Forms.TextBox()
        Me.RxlodEje = New System.Windows.Forms.TextBox()
        Me.RxlodCyl = New System.Windows.Forms.TextBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.RxlodEsf = New System.Windows.Forms.TextBox()
        Me.RxlodAv = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.TxtLenOix = New System.Windows.Forms.TextBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.TxtLenOdx = New System.Windows.Forms.TextBox()
        Me.TxtFecExa = New System.Windows.Forms.TextBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RxfaoiEje = New System.Windows.Forms.TextBox()
        Me.RxfaoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfaAdd = New System.Windows.Forms.TextBox()
        Me.RxfaoiEsf = New System.Windows.Forms.TextBox()
        Me.RxfaaoAvc = New System.Windows.Forms.TextBox()
        Me.RxfaaoAv = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.RxfaoiAvc = New System.Windows.Forms.TextBox()
        Me.RxfaDp = New System.Windows.Forms.TextBox()
        Me.RxfaodAvc = New System.Windows.Forms.TextBox()
        Me.RxfaodEje = New System.Windows.Forms.TextBox()
        Me.RxfaodCyl = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.RxfaodEsf = New System.Windows.Forms.TextBox()
        Me.RxfaoiAv = New System.Windows.Forms.TextBox()
        Me.RxfaodAv = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.OptVla = New System.Windows.Forms.CheckBox()
        Me.OptMla = New System.Windows.Forms.CheckBox()
        Me.OptVca = New System.Windows.Forms.CheckBox()
        Me.LblTipvis = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtDiferencia = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TxtNtrans = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.TxtTransfer = New System.Windows.Forms.TextBox()
        Me.BtnElimTransfer = New System.Windows.Forms.Button()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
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
        Me.TxtEfectivo = New System.Windows.Forms.TextBox()
        Me.TxttEfectivo = New System.Windows.Forms.TextBox()
        Me.TxtTraspaval = New System.Windows.Forms.TextBox()
        Me.ChkTraspaso = New System.Windows.Forms.RadioButton()
        Me.BtnElimTraspa = New System.Windows.Forms.Button()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.TxtTraspaso = New System.Windows.Forms.TextBox()
        Me.ChkTarDeb = New System.Windows.Forms.RadioButton()
        Me.ChkEfectivo = New System.Windows.Forms.RadioButton()
        Me.ChkTarCred = New System.Windows.Forms.RadioButton()
        Me.ChkCheque = New System.Windows.Forms.RadioButton()
        Me.CmbTransfer = New System.Windows.Forms.ComboBox()
        Me.BtnElimefec = New System.Windows.Forms.Button()
        Me.BtnElimtardeb = New System.Windows.Forms.Button()
        Me.BtnElimTarcred = New System.Windows.Forms.Button()
        Me.BtnElimche = New System.Windows.Forms.Button()
        Me.LblNches = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.TxtTarDeb = New System.Windows.Forms.TextBox()
        Me.TxtTarCred = New System.Windows.Forms.TextBox()
        Me.TxtCheque = New System.Windows.Forms.TextBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.CmbArmmarca = New System.Windows.Forms.ComboBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.TxtObserva = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.TxtPrecio = New System.Windows.Forms.TextBox()
        Me.TxtCanti = New System.Windows.Forms.TextBox()
        Me.TxtDescrip = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.TxtProducto = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.BtnCambi = New System.Windows.Forms.Button()
        Me.TxtTotacambi = New System.Windows.Forms.TextBox()
        Me.TxtDestocambi = New System.Windows.Forms.TextBox()
        Me.TxtCangrilla = New System.Windows.Forms.TextBox()
        Me.TxtPremeno = New System.Windows.Forms.TextBox()
        Me.TxtPreuor = New System.Windows.Forms.TextBox()
        Me.TxtPreucambi = New System.Windows.Forms.TextBox()
        Me.TxtCodecambi = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.BtnDesEmpresa = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TxtLentes = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.BtnProductos = New System.Windows.Forms.Button()
        Me.Valores = New System.Windows.Forms.GroupBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.TxtTotal = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtSubto = New System.Windows.Forms.TextBox()
        Me.TxtDescu = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtIva = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtBase = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DtgvProductos = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TxtCategoria = New System.Windows.Forms.TextBox()
        Me.TxtRecibe = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.OptArmN = New System.Windows.Forms.RadioButton()
        Me.OptArmS = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LblUsrautor = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TxtKeyauthorized = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.ChkAutorizado = New System.Windows.Forms.CheckBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnPrinter = New System.Windows.Forms.Button()
        Me.BtnRegistrar = New System.Windows.Forms.Button()
        Me.LblEntrega = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtNomploy = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TxtApelploy = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TxtUsuario = New System.Windows.Forms.TextBox()
        Me.PtbFoto = New System.Windows.Forms.PictureBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.LblPorce = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TxtSaldo = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtOrden = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtCargardatos = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LblNumorden = New System.Windows.Forms.Label()
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.TxtLenrecder = New System.Windows.Forms.TextBox()
        Me.TxtLenrecizq = New System.Windows.Forms.TextBox()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.TxtLenrecizqc = New System.Windows.Forms.TextBox()
        Me.TxtLenrecderc = New System.Windows.Forms.TextBox()
        Me.Lineas = New System.Windows.Forms.TextBox()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.optSuc = New System.Windows.Forms.RadioButton()
        Me.optPrin = New System.Windows.Forms.RadioButton()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tablero.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRxFi.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpLentes.SuspendLayout()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Valores.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtgvProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PtbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.SuspendLayout()
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(19, 46)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(407, 40)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "ORDEN DE TRABAJO"
        'GroupBox2
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.OptCertificado)
        Me.GroupBox2.Controls.Add(Me.OptCredito)
        Me.GroupBox2.Controls.Add(Me.OptOrden)
        Me.GroupBox2.Controls.Add(Me.OptVenta)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(638, 84)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(205, 60)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo de Orden"
        'OptCertificado
        Me.OptCertificado.AutoSize = True
        Me.OptCertificado.Location = New System.Drawing.Point(12, 36)
        Me.OptCertificado.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptCertificado.Name = "OptCertificado"
        Me.OptCertificado.Size = New System.Drawing.Size(80, 17)
        Me.OptCertificado.TabIndex = 5
        Me.OptCertificado.Text = "Certificados"
        Me.OptCertificado.UseVisualStyleBackColor = True
        'OptCredito
        Me.OptCredito.AutoSize = True
        Me.OptCredito.Location = New System.Drawing.Point(106, 16)
        Me.OptCredito.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptCredito.Name = "OptCredito"
        Me.OptCredito.Size = New System.Drawing.Size(81, 17)
        Me.OptCredito.TabIndex = 3
        Me.OptCredito.Text = "Ord. Credito"
        Me.OptCredito.UseVisualStyleBackColor = True
        'OptOrden
        Me.OptOrden.AutoSize = True
        Me.OptOrden.Checked = True
        Me.OptOrden.Location = New System.Drawing.Point(12, 16)
        Me.OptOrden.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptOrden.Name = "OptOrden"
        Me.OptOrden.Size = New System.Drawing.Size(84, 17)
        Me.OptOrden.TabIndex = 2
        Me.OptOrden.TabStop = True
        Me.OptOrden.Text = "Ord. Trabajo"
        Me.OptOrden.UseVisualStyleBackColor = True
        'OptVenta
        Me.OptVenta.AutoSize = True
        Me.OptVenta.Location = New System.Drawing.Point(106, 36)
        Me.OptVenta.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptVenta.Name = "OptVenta"
        Me.OptVenta.Size = New System.Drawing.Size(53, 17)
        Me.OptVenta.TabIndex = 4
        Me.OptVenta.Text = "Venta"
        Me.OptVenta.UseVisualStyleBackColor = True
        Me.OptVenta.Visible = False
        'OptExam
        Me.OptExam.AutoSize = True
        Me.OptExam.Location = New System.Drawing.Point(461, 33)
        Me.OptExam.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptExam.Name = "OptExam"
        Me.OptExam.Size = New System.Drawing.Size(94, 17)
        Me.OptExam.TabIndex = 7
        Me.OptExam.Text = "Examen Visual"
        Me.OptExam.UseVisualStyleBackColor = True
        Me.OptExam.Visible = False
        'OptRepa
        Me.OptRepa.AutoSize = True
        Me.OptRepa.Location = New System.Drawing.Point(461, 14)
        Me.OptRepa.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptRepa.Name = "OptRepa"
        Me.OptRepa.Size = New System.Drawing.Size(91, 17)
        Me.OptRepa.TabIndex = 6
        Me.OptRepa.Text = "Reparaciones"
        Me.OptRepa.UseVisualStyleBackColor = True
        Me.OptRepa.Visible = False
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.LblEmployer)
        Me.GroupBox1.Controls.Add(Me.TxtPass)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(56, 85)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(316, 59)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Acceso"
        'PictureBox2
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(5, 37)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox2.TabIndex = 51
        Me.PictureBox2.TabStop = False
        'LblEmployer
        Me.LblEmployer.BackColor = System.Drawing.Color.Transparent
        Me.LblEmployer.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmployer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblEmployer.Location = New System.Drawing.Point(28, 37)
        Me.LblEmployer.Name = "LblEmployer"
        Me.LblEmployer.Size = New System.Drawing.Size(293, 20)
        Me.LblEmployer.TabIndex = 54
        Me.LblEmployer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'TxtPass
        Me.TxtPass.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtPass.Location = New System.Drawing.Point(158, 12)
        Me.TxtPass.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPass.MaxLength = 25
        Me.TxtPass.Name = "TxtPass"
        Me.TxtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtPass.Size = New System.Drawing.Size(146, 21)
        Me.TxtPass.TabIndex = 0
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 14)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "CLAVE DE ACCESO :"
        'tablero
        Me.tablero.Controls.Add(Me.TabPage1)
        Me.tablero.Controls.Add(Me.TabPage2)
        Me.tablero.Controls.Add(Me.TabPage3)
        Me.tablero.Enabled = False
        Me.tablero.Location = New System.Drawing.Point(55, 148)
        Me.tablero.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tablero.Name = "tablero"
        Me.tablero.SelectedIndex = 0
        Me.tablero.Size = New System.Drawing.Size(1165, 588)
        Me.tablero.TabIndex = 5
        'TabPage1
        Me.TabPage1.Controls.Add(Me.GroupBox17)
        Me.TabPage1.Controls.Add(Me.PictureBox21)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.grpRxFi)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage1.Size = New System.Drawing.Size(1157, 562)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datos Principales"
        Me.TabPage1.UseVisualStyleBackColor = True
        'GroupBox17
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
        Me.GroupBox17.Controls.Add(Me.BtnCargalente)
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
        Me.GroupBox17.Location = New System.Drawing.Point(813, 235)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox17.Size = New System.Drawing.Size(335, 302)
        Me.GroupBox17.TabIndex = 267
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Datos Spark Mi"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(47, 20)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(96, 17)
        Me.Label61.TabIndex = 251
        Me.Label61.Text = "Ojo Derecho"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtHbox
        Me.TxtHbox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHbox.Location = New System.Drawing.Point(182, 211)
        Me.TxtHbox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtHbox.MaxLength = 6
        Me.TxtHbox.Name = "TxtHbox"
        Me.TxtHbox.ReadOnly = True
        Me.TxtHbox.Size = New System.Drawing.Size(46, 21)
        Me.TxtHbox.TabIndex = 81
        Me.TxtHbox.Text = "-"
        Me.TxtHbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtPuente
        Me.TxtPuente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuente.Location = New System.Drawing.Point(133, 211)
        Me.TxtPuente.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPuente.MaxLength = 6
        Me.TxtPuente.Name = "TxtPuente"
        Me.TxtPuente.ReadOnly = True
        Me.TxtPuente.Size = New System.Drawing.Size(46, 21)
        Me.TxtPuente.TabIndex = 83
        Me.TxtPuente.Text = "-"
        Me.TxtPuente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Purple
        Me.Label53.Location = New System.Drawing.Point(190, 195)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(35, 15)
        Me.Label53.TabIndex = 85
        Me.Label53.Text = "Hbox"
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Purple
        Me.Label50.Location = New System.Drawing.Point(135, 195)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(46, 15)
        Me.Label50.TabIndex = 88
        Me.Label50.Text = "Puente"
        'TxtDiam
        Me.TxtDiam.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiam.Location = New System.Drawing.Point(281, 211)
        Me.TxtDiam.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDiam.MaxLength = 6
        Me.TxtDiam.Name = "TxtDiam"
        Me.TxtDiam.ReadOnly = True
        Me.TxtDiam.Size = New System.Drawing.Size(46, 21)
        Me.TxtDiam.TabIndex = 89
        Me.TxtDiam.Text = "-"
        Me.TxtDiam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Purple
        Me.Label55.Location = New System.Drawing.Point(7, 258)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(74, 15)
        Me.Label55.TabIndex = 91
        Me.Label55.Text = "Panorámico"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Purple
        Me.Label54.Location = New System.Drawing.Point(278, 195)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(58, 15)
        Me.Label54.TabIndex = 92
        Me.Label54.Text = "Diámetro"
        'TxtPano
        Me.TxtPano.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPano.Location = New System.Drawing.Point(16, 275)
        Me.TxtPano.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPano.MaxLength = 6
        Me.TxtPano.Name = "TxtPano"
        Me.TxtPano.ReadOnly = True
        Me.TxtPano.Size = New System.Drawing.Size(46, 21)
        Me.TxtPano.TabIndex = 90
        Me.TxtPano.Text = "-"
        Me.TxtPano.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtVertice
        Me.TxtVertice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVertice.Location = New System.Drawing.Point(178, 274)
        Me.TxtVertice.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtVertice.MaxLength = 6
        Me.TxtVertice.Name = "TxtVertice"
        Me.TxtVertice.ReadOnly = True
        Me.TxtVertice.Size = New System.Drawing.Size(46, 21)
        Me.TxtVertice.TabIndex = 94
        Me.TxtVertice.Text = "-"
        Me.TxtVertice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtEspejo
        Me.TxtEspejo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEspejo.Location = New System.Drawing.Point(230, 274)
        Me.TxtEspejo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtEspejo.MaxLength = 6
        Me.TxtEspejo.Name = "TxtEspejo"
        Me.TxtEspejo.ReadOnly = True
        Me.TxtEspejo.Size = New System.Drawing.Size(46, 21)
        Me.TxtEspejo.TabIndex = 95
        Me.TxtEspejo.Text = "-"
        Me.TxtEspejo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Purple
        Me.Label59.Location = New System.Drawing.Point(181, 258)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(44, 15)
        Me.Label59.TabIndex = 99
        Me.Label59.Text = "Vértice"
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Purple
        Me.Label58.Location = New System.Drawing.Point(233, 258)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(46, 15)
        Me.Label58.TabIndex = 100
        Me.Label58.Text = "Espejo"
        'BtnCargalente
        Me.BtnCargalente.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCargalente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCargalente.Image = CType(resources.GetObject("BtnCargalente.Image"), System.Drawing.Image)
        Me.BtnCargalente.Location = New System.Drawing.Point(281, 245)
        Me.BtnCargalente.Name = "BtnCargalente"
        Me.BtnCargalente.Size = New System.Drawing.Size(44, 49)
        Me.BtnCargalente.TabIndex = 107
        Me.BtnCargalente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCargalente.UseVisualStyleBackColor = True
        'TxtNasleder
        Me.TxtNasleder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasleder.Location = New System.Drawing.Point(43, 76)
        Me.TxtNasleder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNasleder.MaxLength = 6
        Me.TxtNasleder.Name = "TxtNasleder"
        Me.TxtNasleder.ReadOnly = True
        Me.TxtNasleder.Size = New System.Drawing.Size(46, 21)
        Me.TxtNasleder.TabIndex = 223
        Me.TxtNasleder.Text = "-"
        Me.TxtNasleder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label88
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Purple
        Me.Label88.Location = New System.Drawing.Point(56, 40)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(75, 15)
        Me.Label88.TabIndex = 224
        Me.Label88.Text = "Nasopupilar"
        'Label95
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Purple
        Me.Label95.Location = New System.Drawing.Point(50, 59)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(38, 15)
        Me.Label95.TabIndex = 225
        Me.Label95.Text = "Lejos"
        'TxtNasceder
        Me.TxtNasceder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasceder.Location = New System.Drawing.Point(92, 76)
        Me.TxtNasceder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNasceder.MaxLength = 6
        Me.TxtNasceder.Name = "TxtNasceder"
        Me.TxtNasceder.ReadOnly = True
        Me.TxtNasceder.Size = New System.Drawing.Size(46, 21)
        Me.TxtNasceder.TabIndex = 226
        Me.TxtNasceder.Text = "-"
        Me.TxtNasceder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label110
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(195, 20)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(104, 17)
        Me.Label110.TabIndex = 252
        Me.Label110.Text = "Ojo Izquierdo"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label97
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Purple
        Me.Label97.Location = New System.Drawing.Point(97, 59)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(40, 15)
        Me.Label97.TabIndex = 227
        Me.Label97.Text = "Cerca"
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(184, 245)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(88, 15)
        Me.Label60.TabIndex = 250
        Me.Label60.Text = "DISTANCIA  AL"
        'TxtNasleizq
        Me.TxtNasleizq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasleizq.Location = New System.Drawing.Point(195, 76)
        Me.TxtNasleizq.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNasleizq.MaxLength = 6
        Me.TxtNasleizq.Name = "TxtNasleizq"
        Me.TxtNasleizq.ReadOnly = True
        Me.TxtNasleizq.Size = New System.Drawing.Size(46, 21)
        Me.TxtNasleizq.TabIndex = 228
        Me.TxtNasleizq.Text = "-"
        Me.TxtNasleizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(50, 245)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(63, 15)
        Me.Label57.TabIndex = 249
        Me.Label57.Text = "ÁNGULOS"
        'Label100
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Purple
        Me.Label100.Location = New System.Drawing.Point(212, 40)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(75, 15)
        Me.Label100.TabIndex = 229
        Me.Label100.Text = "Nasopupilar"
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(172, 182)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(117, 15)
        Me.Label56.TabIndex = 248
        Me.Label56.Text = "TAMAÑO MONTURA"
        'Label99
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Purple
        Me.Label99.Location = New System.Drawing.Point(202, 59)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(38, 15)
        Me.Label99.TabIndex = 230
        Me.Label99.Text = "Lejos"
        'Label107
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Purple
        Me.Label107.Location = New System.Drawing.Point(63, 195)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(40, 15)
        Me.Label107.TabIndex = 247
        Me.Label107.Text = "Cerca"
        'TxtNasceizq
        Me.TxtNasceizq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNasceizq.Location = New System.Drawing.Point(244, 76)
        Me.TxtNasceizq.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNasceizq.MaxLength = 6
        Me.TxtNasceizq.Name = "TxtNasceizq"
        Me.TxtNasceizq.ReadOnly = True
        Me.TxtNasceizq.Size = New System.Drawing.Size(46, 21)
        Me.TxtNasceizq.TabIndex = 231
        Me.TxtNasceizq.Text = "-"
        Me.TxtNasceizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TxtInterce
        Me.TxtInterce.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInterce.Location = New System.Drawing.Point(58, 211)
        Me.TxtInterce.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtInterce.MaxLength = 6
        Me.TxtInterce.Name = "TxtInterce"
        Me.TxtInterce.ReadOnly = True
        Me.TxtInterce.Size = New System.Drawing.Size(46, 21)
        Me.TxtInterce.TabIndex = 246
        Me.TxtInterce.Text = "-"
        Me.TxtInterce.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label98
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Purple
        Me.Label98.Location = New System.Drawing.Point(249, 59)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(40, 15)
        Me.Label98.TabIndex = 232
        Me.Label98.Text = "Cerca"
        'Label108
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Purple
        Me.Label108.Location = New System.Drawing.Point(16, 195)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(38, 15)
        Me.Label108.TabIndex = 245
        Me.Label108.Text = "Lejos"
        'TxtAltmder
        Me.TxtAltmder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltmder.Location = New System.Drawing.Point(43, 138)
        Me.TxtAltmder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtAltmder.MaxLength = 6
        Me.TxtAltmder.Name = "TxtAltmder"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
