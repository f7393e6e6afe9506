<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmpConvenio
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEmpConvenio))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.grpNomina = New System.Windows.Forms.GroupBox()
        Me.BtnNomina = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.TxtValor = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtNomcli = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtApelcli = New System.Windows.Forms.TextBox()
        Me.TxtCedcli = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.grpEmpresa = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtContacto = New System.Windows.Forms.TextBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtCel = New System.Windows.Forms.TextBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.OptJuridico = New System.Windows.Forms.RadioButton()
        Me.OptNatural = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtTelef = New System.Windows.Forms.TextBox()
        Me.TxtRegion = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtProvis = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.TxtCiudad = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtDircli = New System.Windows.Forms.TextBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.ImgVisto = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtEmpresa = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BtnEmpresa = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtLCon = New System.Windows.Forms.TextBox()
        Me.ChkLcon = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtExaVal = New System.Windows.Forms.TextBox()
        Me.TxtRepu = New System.Windows.Forms.TextBox()
        Me.TxtTera = New System.Windows.Forms.TextBox()
        Me.TxtGafa = New System.Windows.Forms.TextBox()
        Me.TxtLen = New System.Windows.Forms.TextBox()
        Me.TxtArma = New System.Windows.Forms.TextBox()
        Me.TxtArmaLen = New System.Windows.Forms.TextBox()
        Me.ChkRepu = New System.Windows.Forms.CheckBox()
        Me.ChkTera = New System.Windows.Forms.CheckBox()
        Me.ChkGafa = New System.Windows.Forms.CheckBox()
        Me.ChkLen = New System.Windows.Forms.CheckBox()
        Me.ChkArma = New System.Windows.Forms.CheckBox()
        Me.ChkArmaLen = New System.Windows.Forms.CheckBox()
        Me.ChkExaVal = New System.Windows.Forms.CheckBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.TxtResCed = New System.Windows.Forms.TextBox()
        Me.grpNomina.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEmpresa.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgVisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Size = New System.Drawing.Size(636, 49)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "EMPRESAS DE CONVENIO"
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1138, 563)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(153, 33)
        Me.BtnSalir.TabIndex = 17
        Me.BtnSalir.Text = "Salir Módulo"
        Me.BtnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'grpNomina
        '
        Me.grpNomina.BackColor = System.Drawing.Color.Transparent
        Me.grpNomina.Controls.Add(Me.BtnNomina)
        Me.grpNomina.Controls.Add(Me.Label6)
        Me.grpNomina.Controls.Add(Me.PictureBox10)
        Me.grpNomina.Controls.Add(Me.TxtValor)
        Me.grpNomina.Controls.Add(Me.PictureBox6)
        Me.grpNomina.Controls.Add(Me.Label4)
        Me.grpNomina.Controls.Add(Me.TxtNomcli)
        Me.grpNomina.Controls.Add(Me.Label5)
        Me.grpNomina.Controls.Add(Me.PictureBox5)
        Me.grpNomina.Controls.Add(Me.PictureBox8)
        Me.grpNomina.Controls.Add(Me.Label2)
        Me.grpNomina.Controls.Add(Me.TxtApelcli)
        Me.grpNomina.Controls.Add(Me.TxtCedcli)
        Me.grpNomina.Controls.Add(Me.PictureBox3)
        Me.grpNomina.Enabled = False
        Me.grpNomina.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNomina.ForeColor = System.Drawing.Color.Purple
        Me.grpNomina.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.grpNomina.Location = New System.Drawing.Point(593, 368)
        Me.grpNomina.Name = "grpNomina"
        Me.grpNomina.Size = New System.Drawing.Size(713, 176)
        Me.grpNomina.TabIndex = 10
        Me.grpNomina.TabStop = False
        Me.grpNomina.Text = "NOMINA DE EMPLEADOS"
        '
        'BtnNomina
        '
        Me.BtnNomina.Enabled = False
        Me.BtnNomina.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNomina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNomina.Image = CType(resources.GetObject("BtnNomina.Image"), System.Drawing.Image)
        Me.BtnNomina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNomina.Location = New System.Drawing.Point(415, 133)
        Me.BtnNomina.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNomina.Name = "BtnNomina"
        Me.BtnNomina.Size = New System.Drawing.Size(284, 33)
        Me.BtnNomina.TabIndex = 16
        Me.BtnNomina.Text = "Registrar Trabajador(es)"
        Me.BtnNomina.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(47, 139)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(227, 20)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "VALOR A DESCUENTO :"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Location = New System.Drawing.Point(8, 138)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(31, 23)
        Me.PictureBox10.TabIndex = 64
        Me.PictureBox10.TabStop = False
        '
        'TxtValor
        '
        Me.TxtValor.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValor.Location = New System.Drawing.Point(310, 134)
        Me.TxtValor.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtValor.MaxLength = 10
        Me.TxtValor.Name = "TxtValor"
        Me.TxtValor.ReadOnly = True
        Me.TxtValor.Size = New System.Drawing.Size(97, 30)
        Me.TxtValor.TabIndex = 15
        Me.TxtValor.Text = "0,00"
        Me.TxtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.Location = New System.Drawing.Point(492, 20)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(33, 30)
        Me.PictureBox6.TabIndex = 62
        Me.PictureBox6.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(47, 99)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(231, 20)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "NOMBRES COMPLETOS:"
        '
        'TxtNomcli
        '
        Me.TxtNomcli.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomcli.Location = New System.Drawing.Point(309, 94)
        Me.TxtNomcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomcli.MaxLength = 50
        Me.TxtNomcli.Name = "TxtNomcli"
        Me.TxtNomcli.ReadOnly = True
        Me.TxtNomcli.Size = New System.Drawing.Size(389, 30)
        Me.TxtNomcli.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(47, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 20)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Nº CEDULA:"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(8, 98)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 56
        Me.PictureBox5.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(8, 24)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(31, 23)
        Me.PictureBox8.TabIndex = 60
        Me.PictureBox8.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(47, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(245, 20)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "APELLIDOS COMPLETOS:"
        '
        'TxtApelcli
        '
        Me.TxtApelcli.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApelcli.Location = New System.Drawing.Point(309, 57)
        Me.TxtApelcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApelcli.MaxLength = 50
        Me.TxtApelcli.Name = "TxtApelcli"
        Me.TxtApelcli.ReadOnly = True
        Me.TxtApelcli.Size = New System.Drawing.Size(389, 30)
        Me.TxtApelcli.TabIndex = 13
        '
        'TxtCedcli
        '
        Me.TxtCedcli.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCedcli.Location = New System.Drawing.Point(309, 20)
        Me.TxtCedcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCedcli.MaxLength = 10
        Me.TxtCedcli.Name = "TxtCedcli"
        Me.TxtCedcli.Size = New System.Drawing.Size(180, 30)
        Me.TxtCedcli.TabIndex = 12
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(8, 61)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 53
        Me.PictureBox3.TabStop = False
        '
        'grpEmpresa
        '
        Me.grpEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.grpEmpresa.Controls.Add(Me.Label17)
        Me.grpEmpresa.Controls.Add(Me.TxtContacto)
        Me.grpEmpresa.Controls.Add(Me.PictureBox15)
        Me.grpEmpresa.Controls.Add(Me.Label16)
        Me.grpEmpresa.Controls.Add(Me.TxtCel)
        Me.grpEmpresa.Controls.Add(Me.PictureBox13)
        Me.grpEmpresa.Controls.Add(Me.OptJuridico)
        Me.grpEmpresa.Controls.Add(Me.OptNatural)
        Me.grpEmpresa.Controls.Add(Me.Label13)
        Me.grpEmpresa.Controls.Add(Me.TxtCodigo)
        Me.grpEmpresa.Controls.Add(Me.PictureBox1)
        Me.grpEmpresa.Controls.Add(Me.TxtMail)
        Me.grpEmpresa.Controls.Add(Me.Label11)
        Me.grpEmpresa.Controls.Add(Me.PictureBox12)
        Me.grpEmpresa.Controls.Add(Me.Label12)
        Me.grpEmpresa.Controls.Add(Me.TxtTelef)
        Me.grpEmpresa.Controls.Add(Me.TxtRegion)
        Me.grpEmpresa.Controls.Add(Me.Label9)
        Me.grpEmpresa.Controls.Add(Me.Label10)
        Me.grpEmpresa.Controls.Add(Me.TxtProvis)
        Me.grpEmpresa.Controls.Add(Me.Label8)
        Me.grpEmpresa.Controls.Add(Me.PictureBox7)
        Me.grpEmpresa.Controls.Add(Me.TxtCiudad)
        Me.grpEmpresa.Controls.Add(Me.Label7)
        Me.grpEmpresa.Controls.Add(Me.TxtDircli)
        Me.grpEmpresa.Controls.Add(Me.PictureBox11)
        Me.grpEmpresa.Controls.Add(Me.ImgVisto)
        Me.grpEmpresa.Controls.Add(Me.Label3)
        Me.grpEmpresa.Controls.Add(Me.PictureBox4)
        Me.grpEmpresa.Controls.Add(Me.TxtRuc)
        Me.grpEmpresa.Controls.Add(Me.Label14)
        Me.grpEmpresa.Controls.Add(Me.TxtEmpresa)
        Me.grpEmpresa.Controls.Add(Me.PictureBox2)
        Me.grpEmpresa.Controls.Add(Me.Label15)
        Me.grpEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEmpresa.ForeColor = System.Drawing.Color.Purple
        Me.grpEmpresa.Location = New System.Drawing.Point(55, 110)
        Me.grpEmpresa.Name = "grpEmpresa"
        Me.grpEmpresa.Size = New System.Drawing.Size(1251, 237)
        Me.grpEmpresa.TabIndex = 0
        Me.grpEmpresa.TabStop = False
        Me.grpEmpresa.Text = "DATOS DE LA EMPRESA"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(42, 102)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 18)
        Me.Label17.TabIndex = 83
        Me.Label17.Text = "CONTACTO :"
        '
        'TxtContacto
        '
        Me.TxtContacto.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContacto.Location = New System.Drawing.Point(178, 97)
        Me.TxtContacto.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtContacto.MaxLength = 200
        Me.TxtContacto.Name = "TxtContacto"
        Me.TxtContacto.Size = New System.Drawing.Size(528, 28)
        Me.TxtContacto.TabIndex = 5
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImage = CType(resources.GetObject("PictureBox15.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.Location = New System.Drawing.Point(12, 100)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox15.TabIndex = 84
        Me.PictureBox15.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(355, 204)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 18)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "CEL."
        '
        'TxtCel
        '
        Me.TxtCel.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCel.Location = New System.Drawing.Point(413, 199)
        Me.TxtCel.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCel.MaxLength = 10
        Me.TxtCel.Name = "TxtCel"
        Me.TxtCel.Size = New System.Drawing.Size(144, 28)
        Me.TxtCel.TabIndex = 9
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.Location = New System.Drawing.Point(282, 16)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(28, 27)
        Me.PictureBox13.TabIndex = 78
        Me.PictureBox13.TabStop = False
        '
        'OptJuridico
        '
        Me.OptJuridico.AutoSize = True
        Me.OptJuridico.Checked = True
        Me.OptJuridico.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptJuridico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptJuridico.Location = New System.Drawing.Point(664, 18)
        Me.OptJuridico.Margin = New System.Windows.Forms.Padding(4)
        Me.OptJuridico.Name = "OptJuridico"
        Me.OptJuridico.Size = New System.Drawing.Size(113, 22)
        Me.OptJuridico.TabIndex = 1
        Me.OptJuridico.TabStop = True
        Me.OptJuridico.Text = "JURIDICO"
        Me.OptJuridico.UseVisualStyleBackColor = True
        '
        'OptNatural
        '
        Me.OptNatural.AutoSize = True
        Me.OptNatural.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNatural.ForeColor = System.Drawing.Color.Green
        Me.OptNatural.Location = New System.Drawing.Point(529, 18)
        Me.OptNatural.Margin = New System.Windows.Forms.Padding(4)
        Me.OptNatural.Name = "OptNatural"
        Me.OptNatural.Size = New System.Drawing.Size(109, 22)
        Me.OptNatural.TabIndex = 2
        Me.OptNatural.Text = "NATURAL"
        Me.OptNatural.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(318, 20)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(173, 18)
        Me.Label13.TabIndex = 75
        Me.Label13.Text = "TIPO DE EMPRESA :"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(923, 15)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodigo.MaxLength = 8
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnly = True
        Me.TxtCodigo.Size = New System.Drawing.Size(122, 28)
        Me.TxtCodigo.TabIndex = 2
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(570, 202)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'TxtMail
        '
        Me.TxtMail.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(698, 199)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMail.MaxLength = 50
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.Size = New System.Drawing.Size(489, 28)
        Me.TxtMail.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(603, 204)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 18)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "E-MAIL:"
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(12, 202)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox12.TabIndex = 71
        Me.PictureBox12.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(42, 204)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 18)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "TELF. CONV.:"
        '
        'TxtTelef
        '
        Me.TxtTelef.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelef.Location = New System.Drawing.Point(178, 199)
        Me.TxtTelef.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTelef.MaxLength = 11
        Me.TxtTelef.Name = "TxtTelef"
        Me.TxtTelef.Size = New System.Drawing.Size(144, 28)
        Me.TxtTelef.TabIndex = 8
        '
        'TxtRegion
        '
        Me.TxtRegion.BackColor = System.Drawing.Color.White
        Me.TxtRegion.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegion.Location = New System.Drawing.Point(1033, 131)
        Me.TxtRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRegion.MaxLength = 7
        Me.TxtRegion.Name = "TxtRegion"
        Me.TxtRegion.ReadOnly = True
        Me.TxtRegion.Size = New System.Drawing.Size(154, 28)
        Me.TxtRegion.TabIndex = 18
        Me.TxtRegion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(933, 136)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 18)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "REGION:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(497, 136)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 18)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "PROVINCIA:"
        '
        'TxtProvis
        '
        Me.TxtProvis.BackColor = System.Drawing.Color.White
        Me.TxtProvis.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvis.Location = New System.Drawing.Point(630, 131)
        Me.TxtProvis.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProvis.MaxLength = 50
        Me.TxtProvis.Name = "TxtProvis"
        Me.TxtProvis.ReadOnly = True
        Me.TxtProvis.Size = New System.Drawing.Size(274, 28)
        Me.TxtProvis.TabIndex = 17
        Me.TxtProvis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(42, 136)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 18)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "CIUDAD:"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(12, 134)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 64
        Me.PictureBox7.TabStop = False
        '
        'TxtCiudad
        '
        Me.TxtCiudad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCiudad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCiudad.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCiudad.Location = New System.Drawing.Point(178, 131)
        Me.TxtCiudad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCiudad.MaxLength = 50
        Me.TxtCiudad.Name = "TxtCiudad"
        Me.TxtCiudad.Size = New System.Drawing.Size(298, 28)
        Me.TxtCiudad.TabIndex = 6
        Me.TxtCiudad.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(42, 170)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 18)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "DIRECCION:"
        '
        'TxtDircli
        '
        Me.TxtDircli.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDircli.Location = New System.Drawing.Point(178, 165)
        Me.TxtDircli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDircli.MaxLength = 200
        Me.TxtDircli.Name = "TxtDircli"
        Me.TxtDircli.Size = New System.Drawing.Size(1009, 28)
        Me.TxtDircli.TabIndex = 7
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(12, 168)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 61
        Me.PictureBox11.TabStop = False
        '
        'ImgVisto
        '
        Me.ImgVisto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImgVisto.Location = New System.Drawing.Point(1154, 62)
        Me.ImgVisto.Name = "ImgVisto"
        Me.ImgVisto.Size = New System.Drawing.Size(33, 30)
        Me.ImgVisto.TabIndex = 58
        Me.ImgVisto.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(767, 68)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 18)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Nº R.U.C. / CED.:"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(728, 66)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(31, 23)
        Me.PictureBox4.TabIndex = 56
        Me.PictureBox4.TabStop = False
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(967, 63)
        Me.TxtRuc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRuc.MaxLength = 13
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.Size = New System.Drawing.Size(180, 28)
        Me.TxtRuc.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(42, 68)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 18)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "EMPRESA :"
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpresa.Location = New System.Drawing.Point(178, 63)
        Me.TxtEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEmpresa.MaxLength = 100
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.Size = New System.Drawing.Size(528, 28)
        Me.TxtEmpresa.TabIndex = 3
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(12, 66)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 53
        Me.PictureBox2.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(81, 32)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(823, 20)
        Me.Label15.TabIndex = 79
        Me.Label15.Text = "__________________________________________________________________________"
        '
        'BtnEmpresa
        '
        Me.BtnEmpresa.Enabled = False
        Me.BtnEmpresa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnEmpresa.Image = CType(resources.GetObject("BtnEmpresa.Image"), System.Drawing.Image)
        Me.BtnEmpresa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEmpresa.Location = New System.Drawing.Point(811, 563)
        Me.BtnEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEmpresa.Name = "BtnEmpresa"
        Me.BtnEmpresa.Size = New System.Drawing.Size(319, 33)
        Me.BtnEmpresa.TabIndex = 11
        Me.BtnEmpresa.Text = "Registrar Empresa y Beneficios"
        Me.BtnEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEmpresa.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TxtLCon)
        Me.GroupBox1.Controls.Add(Me.ChkLcon)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TxtExaVal)
        Me.GroupBox1.Controls.Add(Me.TxtRepu)
        Me.GroupBox1.Controls.Add(Me.TxtTera)
        Me.GroupBox1.Controls.Add(Me.TxtGafa)
        Me.GroupBox1.Controls.Add(Me.TxtLen)
        Me.GroupBox1.Controls.Add(Me.TxtArma)
        Me.GroupBox1.Controls.Add(Me.TxtArmaLen)
        Me.GroupBox1.Controls.Add(Me.ChkRepu)
        Me.GroupBox1.Controls.Add(Me.ChkTera)
        Me.GroupBox1.Controls.Add(Me.ChkGafa)
        Me.GroupBox1.Controls.Add(Me.ChkLen)
        Me.GroupBox1.Controls.Add(Me.ChkArma)
        Me.GroupBox1.Controls.Add(Me.ChkArmaLen)
        Me.GroupBox1.Controls.Add(Me.ChkExaVal)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(55, 353)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(322, 242)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DESCUENTOS Y BENEFICIOS"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(282, 135)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 16)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "%"
        '
        'TxtLCon
        '
        Me.TxtLCon.Enabled = False
        Me.TxtLCon.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCon.Location = New System.Drawing.Point(236, 132)
        Me.TxtLCon.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCon.MaxLength = 3
        Me.TxtLCon.Name = "TxtLCon"
        Me.TxtLCon.Size = New System.Drawing.Size(41, 22)
        Me.TxtLCon.TabIndex = 73
        Me.TxtLCon.Text = "0"
        Me.TxtLCon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkLcon
        '
        Me.ChkLcon.AutoSize = True
        Me.ChkLcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLcon.Location = New System.Drawing.Point(12, 132)
        Me.ChkLcon.Name = "ChkLcon"
        Me.ChkLcon.Size = New System.Drawing.Size(159, 22)
        Me.ChkLcon.TabIndex = 72
        Me.ChkLcon.Text = "Lentes de Contacto"
        Me.ChkLcon.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(282, 217)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 16)
        Me.Label24.TabIndex = 71
        Me.Label24.Text = "%"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(282, 189)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 16)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "%"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(282, 162)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 16)
        Me.Label22.TabIndex = 71
        Me.Label22.Text = "%"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(282, 108)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 16)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(282, 81)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 16)
        Me.Label20.TabIndex = 71
        Me.Label20.Text = "%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(282, 54)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 16)
        Me.Label19.TabIndex = 71
        Me.Label19.Text = "%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(282, 27)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 16)
        Me.Label18.TabIndex = 71
        Me.Label18.Text = "%"
        '
        'TxtExaVal
        '
        Me.TxtExaVal.Enabled = False
        Me.TxtExaVal.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExaVal.Location = New System.Drawing.Point(236, 24)
        Me.TxtExaVal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExaVal.MaxLength = 3
        Me.TxtExaVal.Name = "TxtExaVal"
        Me.TxtExaVal.Size = New System.Drawing.Size(41, 22)
        Me.TxtExaVal.TabIndex = 67
        Me.TxtExaVal.Text = "0"
        Me.TxtExaVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRepu
        '
        Me.TxtRepu.Enabled = False
        Me.TxtRepu.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepu.Location = New System.Drawing.Point(236, 214)
        Me.TxtRepu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRepu.MaxLength = 3
        Me.TxtRepu.Name = "TxtRepu"
        Me.TxtRepu.Size = New System.Drawing.Size(41, 22)
        Me.TxtRepu.TabIndex = 66
        Me.TxtRepu.Text = "0"
        Me.TxtRepu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTera
        '
        Me.TxtTera.Enabled = False
        Me.TxtTera.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTera.Location = New System.Drawing.Point(236, 186)
        Me.TxtTera.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTera.MaxLength = 3
        Me.TxtTera.Name = "TxtTera"
        Me.TxtTera.Size = New System.Drawing.Size(41, 22)
        Me.TxtTera.TabIndex = 65
        Me.TxtTera.Text = "0"
        Me.TxtTera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGafa
        '
        Me.TxtGafa.Enabled = False
        Me.TxtGafa.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGafa.Location = New System.Drawing.Point(236, 159)
        Me.TxtGafa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGafa.MaxLength = 3
        Me.TxtGafa.Name = "TxtGafa"
        Me.TxtGafa.Size = New System.Drawing.Size(41, 22)
        Me.TxtGafa.TabIndex = 64
        Me.TxtGafa.Text = "0"
        Me.TxtGafa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLen
        '
        Me.TxtLen.Enabled = False
        Me.TxtLen.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLen.Location = New System.Drawing.Point(236, 105)
        Me.TxtLen.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLen.MaxLength = 3
        Me.TxtLen.Name = "TxtLen"
        Me.TxtLen.Size = New System.Drawing.Size(41, 22)
        Me.TxtLen.TabIndex = 63
        Me.TxtLen.Text = "0"
        Me.TxtLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtArma
        '
        Me.TxtArma.Enabled = False
        Me.TxtArma.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArma.Location = New System.Drawing.Point(236, 78)
        Me.TxtArma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArma.MaxLength = 3
        Me.TxtArma.Name = "TxtArma"
        Me.TxtArma.Size = New System.Drawing.Size(41, 22)
        Me.TxtArma.TabIndex = 62
        Me.TxtArma.Text = "0"
        Me.TxtArma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtArmaLen
        '
        Me.TxtArmaLen.Enabled = False
        Me.TxtArmaLen.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmaLen.Location = New System.Drawing.Point(236, 51)
        Me.TxtArmaLen.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmaLen.MaxLength = 3
        Me.TxtArmaLen.Name = "TxtArmaLen"
        Me.TxtArmaLen.Size = New System.Drawing.Size(41, 22)
        Me.TxtArmaLen.TabIndex = 61
        Me.TxtArmaLen.Text = "0"
        Me.TxtArmaLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkRepu
        '
        Me.ChkRepu.AutoSize = True
        Me.ChkRepu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRepu.Location = New System.Drawing.Point(12, 214)
        Me.ChkRepu.Name = "ChkRepu"
        Me.ChkRepu.Size = New System.Drawing.Size(102, 22)
        Me.ChkRepu.TabIndex = 60
        Me.ChkRepu.Text = "Repuestos"
        Me.ChkRepu.UseVisualStyleBackColor = True
        '
        'ChkTera
        '
        Me.ChkTera.AutoSize = True
        Me.ChkTera.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTera.Location = New System.Drawing.Point(12, 186)
        Me.ChkTera.Name = "ChkTera"
        Me.ChkTera.Size = New System.Drawing.Size(146, 22)
        Me.ChkTera.TabIndex = 59
        Me.ChkTera.Text = "Terapias Visuales"
        Me.ChkTera.UseVisualStyleBackColor = True
        '
        'ChkGafa
        '
        Me.ChkGafa.AutoSize = True
        Me.ChkGafa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGafa.Location = New System.Drawing.Point(12, 159)
        Me.ChkGafa.Name = "ChkGafa"
        Me.ChkGafa.Size = New System.Drawing.Size(70, 22)
        Me.ChkGafa.TabIndex = 58
        Me.ChkGafa.Text = "Gafas"
        Me.ChkGafa.UseVisualStyleBackColor = True
        '
        'ChkLen
        '
        Me.ChkLen.AutoSize = True
        Me.ChkLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLen.Location = New System.Drawing.Point(12, 105)
        Me.ChkLen.Name = "ChkLen"
        Me.ChkLen.Size = New System.Drawing.Size(74, 22)
        Me.ChkLen.TabIndex = 57
        Me.ChkLen.Text = "Lentes"
        Me.ChkLen.UseVisualStyleBackColor = True
        '
        'ChkArma
        '
        Me.ChkArma.AutoSize = True
        Me.ChkArma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkArma.Location = New System.Drawing.Point(12, 78)
        Me.ChkArma.Name = "ChkArma"
        Me.ChkArma.Size = New System.Drawing.Size(90, 22)
        Me.ChkArma.TabIndex = 56
        Me.ChkArma.Text = "Armazón"
        Me.ChkArma.UseVisualStyleBackColor = True
        '
        'ChkArmaLen
        '
        Me.ChkArmaLen.AutoSize = True
        Me.ChkArmaLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkArmaLen.Location = New System.Drawing.Point(12, 51)
        Me.ChkArmaLen.Name = "ChkArmaLen"
        Me.ChkArmaLen.Size = New System.Drawing.Size(155, 22)
        Me.ChkArmaLen.TabIndex = 55
        Me.ChkArmaLen.Text = "Armazón  + Lentes"
        Me.ChkArmaLen.UseVisualStyleBackColor = True
        '
        'ChkExaVal
        '
        Me.ChkExaVal.AutoSize = True
        Me.ChkExaVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExaVal.Location = New System.Drawing.Point(12, 24)
        Me.ChkExaVal.Name = "ChkExaVal"
        Me.ChkExaVal.Size = New System.Drawing.Size(169, 22)
        Me.ChkExaVal.TabIndex = 54
        Me.ChkExaVal.Text = "Examen y Valoración"
        Me.ChkExaVal.UseVisualStyleBackColor = True
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(413, 370)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(173, 174)
        Me.PictureBox9.TabIndex = 61
        Me.PictureBox9.TabStop = False
        '
        'TxtResCed
        '
        Me.TxtResCed.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtResCed.Location = New System.Drawing.Point(917, 73)
        Me.TxtResCed.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtResCed.MaxLength = 200
        Me.TxtResCed.Name = "TxtResCed"
        Me.TxtResCed.Size = New System.Drawing.Size(389, 30)
        Me.TxtResCed.TabIndex = 62
        Me.TxtResCed.Visible = False
        '
        'FrmEmpConvenio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1346, 675)
        Me.Controls.Add(Me.TxtResCed)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.grpNomina)
        Me.Controls.Add(Me.grpEmpresa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnEmpresa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEmpConvenio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grpNomina.ResumeLayout(False)
        Me.grpNomina.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEmpresa.ResumeLayout(False)
        Me.grpEmpresa.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgVisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents grpNomina As System.Windows.Forms.GroupBox
    Friend WithEvents BtnNomina As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtValor As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtCedcli As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtNomcli As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtApelcli As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents grpEmpresa As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents OptJuridico As System.Windows.Forms.RadioButton
    Friend WithEvents OptNatural As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents BtnEmpresa As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtMail As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtTelef As System.Windows.Forms.TextBox
    Friend WithEvents TxtRegion As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtProvis As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtCiudad As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtDircli As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents ImgVisto As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtRuc As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtCel As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtContacto As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkArma As System.Windows.Forms.CheckBox
    Friend WithEvents ChkArmaLen As System.Windows.Forms.CheckBox
    Friend WithEvents ChkExaVal As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtExaVal As System.Windows.Forms.TextBox
    Friend WithEvents TxtRepu As System.Windows.Forms.TextBox
    Friend WithEvents TxtTera As System.Windows.Forms.TextBox
    Friend WithEvents TxtGafa As System.Windows.Forms.TextBox
    Friend WithEvents TxtLen As System.Windows.Forms.TextBox
    Friend WithEvents TxtArma As System.Windows.Forms.TextBox
    Friend WithEvents TxtArmaLen As System.Windows.Forms.TextBox
    Friend WithEvents ChkRepu As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTera As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGafa As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLen As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtLCon As System.Windows.Forms.TextBox
    Friend WithEvents ChkLcon As System.Windows.Forms.CheckBox
    Friend WithEvents TxtResCed As System.Windows.Forms.TextBox
End Class
