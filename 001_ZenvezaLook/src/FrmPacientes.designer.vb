<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPacientes
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtBuscCI = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtBuscar = New System.Windows.Forms.TextBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.grpDatos = New System.Windows.Forms.GroupBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OptSidoc = New System.Windows.Forms.RadioButton()
        Me.OptNodoc = New System.Windows.Forms.RadioButton()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.OptCedul = New System.Windows.Forms.RadioButton()
        Me.OptRuc = New System.Windows.Forms.RadioButton()
        Me.OptPasapo = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.ImgVisto = New System.Windows.Forms.PictureBox()
        Me.grpdats = New System.Windows.Forms.GroupBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.TxtNomcli = New System.Windows.Forms.TextBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.TxtApelcli = New System.Windows.Forms.TextBox()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtDircli = New System.Windows.Forms.TextBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.TxtTelef = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TxtCelu = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LblCodigo = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TxtHistoria = New System.Windows.Forms.TextBox()
        Me.TxtCiudad = New System.Windows.Forms.TextBox()
        Me.TxtRegion = New System.Windows.Forms.TextBox()
        Me.CmbDiscapa = New System.Windows.Forms.ComboBox()
        Me.TxtProvis = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbGenero = New System.Windows.Forms.ComboBox()
        Me.CmbDia = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CmbMes = New System.Windows.Forms.ComboBox()
        Me.CmbProfe = New System.Windows.Forms.ComboBox()
        Me.CmbAnio = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CmbEstado = New System.Windows.Forms.ComboBox()
        Me.TxtEdad = New System.Windows.Forms.TextBox()
        Me.CmbOcupa = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CmbMail = New System.Windows.Forms.ComboBox()
        Me.TxtMaild = New System.Windows.Forms.TextBox()
        Me.TxtFecnac = New System.Windows.Forms.TextBox()
        Me.grpLabores = New System.Windows.Forms.GroupBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.TxtEmpresa = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtNocupa = New System.Windows.Forms.TextBox()
        Me.BtnOcupa = New System.Windows.Forms.Button()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtNprofe = New System.Windows.Forms.TextBox()
        Me.BtnProfe = New System.Windows.Forms.Button()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LblUlt = New System.Windows.Forms.Label()
        Me.BtnActualiza = New System.Windows.Forms.Button()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDatos.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgVisto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpdats.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLabores.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Size = New System.Drawing.Size(640, 49)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "REGISTRO DE PACIENTES"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox22)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.TxtBuscCI)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.TxtBuscar)
        Me.GroupBox2.Controls.Add(Me.BtnBuscar)
        Me.GroupBox2.Location = New System.Drawing.Point(30, 110)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(1080, 60)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Búsqueda del Paciente"
        '
        'PictureBox22
        '
        Me.PictureBox22.Location = New System.Drawing.Point(15, 22)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox22.TabIndex = 5
        Me.PictureBox22.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(45, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 18)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "CÉDULA :"
        '
        'TxtBuscCI
        '
        Me.TxtBuscCI.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBuscCI.Location = New System.Drawing.Point(130, 20)
        Me.TxtBuscCI.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBuscCI.MaxLength = 10
        Me.TxtBuscCI.Name = "TxtBuscCI"
        Me.TxtBuscCI.Size = New System.Drawing.Size(140, 26)
        Me.TxtBuscCI.TabIndex = 0
        Me.TxtBuscCI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(290, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 18)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "PACIENTE :"
        '
        'TxtBuscar
        '
        Me.TxtBuscar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBuscar.Location = New System.Drawing.Point(395, 20)
        Me.TxtBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBuscar.MaxLength = 100
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.Size = New System.Drawing.Size(555, 26)
        Me.TxtBuscar.TabIndex = 1
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Enabled = False
        Me.BtnBuscar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBuscar.Location = New System.Drawing.Point(960, 17)
        Me.BtnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(105, 32)
        Me.BtnBuscar.TabIndex = 2
        Me.BtnBuscar.Text = "Buscar"
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'grpDatos
        '
        Me.grpDatos.Controls.Add(Me.PictureBox15)
        Me.grpDatos.Controls.Add(Me.GroupBox1)
        Me.grpDatos.Controls.Add(Me.PictureBox10)
        Me.grpDatos.Controls.Add(Me.GroupBox3)
        Me.grpDatos.Controls.Add(Me.PictureBox1)
        Me.grpDatos.Controls.Add(Me.Label18)
        Me.grpDatos.Controls.Add(Me.TxtRuc)
        Me.grpDatos.Controls.Add(Me.ImgVisto)
        Me.grpDatos.Enabled = False
        Me.grpDatos.Location = New System.Drawing.Point(30, 175)
        Me.grpDatos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpDatos.Name = "grpDatos"
        Me.grpDatos.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpDatos.Size = New System.Drawing.Size(1080, 80)
        Me.grpDatos.TabIndex = 2
        Me.grpDatos.TabStop = False
        Me.grpDatos.Text = "Documento de Identidad"
        '
        'PictureBox15
        '
        Me.PictureBox15.Location = New System.Drawing.Point(12, 38)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox15.TabIndex = 5
        Me.PictureBox15.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OptSidoc)
        Me.GroupBox1.Controls.Add(Me.OptNodoc)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 16)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(325, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'OptSidoc
        '
        Me.OptSidoc.AutoSize = True
        Me.OptSidoc.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSidoc.Location = New System.Drawing.Point(12, 22)
        Me.OptSidoc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptSidoc.Name = "OptSidoc"
        Me.OptSidoc.Size = New System.Drawing.Size(141, 20)
        Me.OptSidoc.TabIndex = 0
        Me.OptSidoc.TabStop = True
        Me.OptSidoc.Text = "CON DOCUMENTO"
        Me.OptSidoc.UseVisualStyleBackColor = True
        '
        'OptNodoc
        '
        Me.OptNodoc.AutoSize = True
        Me.OptNodoc.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNodoc.Location = New System.Drawing.Point(170, 22)
        Me.OptNodoc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptNodoc.Name = "OptNodoc"
        Me.OptNodoc.Size = New System.Drawing.Size(141, 20)
        Me.OptNodoc.TabIndex = 1
        Me.OptNodoc.TabStop = True
        Me.OptNodoc.Text = "SIN DOCUMENTO"
        Me.OptNodoc.UseVisualStyleBackColor = True
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(377, 38)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox10.TabIndex = 6
        Me.PictureBox10.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OptCedul)
        Me.GroupBox3.Controls.Add(Me.OptRuc)
        Me.GroupBox3.Controls.Add(Me.OptPasapo)
        Me.GroupBox3.Location = New System.Drawing.Point(407, 16)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(370, 55)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'OptCedul
        '
        Me.OptCedul.AutoSize = True
        Me.OptCedul.Enabled = False
        Me.OptCedul.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCedul.Location = New System.Drawing.Point(12, 22)
        Me.OptCedul.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptCedul.Name = "OptCedul"
        Me.OptCedul.Size = New System.Drawing.Size(78, 20)
        Me.OptCedul.TabIndex = 0
        Me.OptCedul.TabStop = True
        Me.OptCedul.Text = "CÉDULA"
        Me.OptCedul.UseVisualStyleBackColor = True
        '
        'OptRuc
        '
        Me.OptRuc.AutoSize = True
        Me.OptRuc.Enabled = False
        Me.OptRuc.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptRuc.Location = New System.Drawing.Point(125, 22)
        Me.OptRuc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptRuc.Name = "OptRuc"
        Me.OptRuc.Size = New System.Drawing.Size(51, 20)
        Me.OptRuc.TabIndex = 1
        Me.OptRuc.TabStop = True
        Me.OptRuc.Text = "RUC"
        Me.OptRuc.UseVisualStyleBackColor = True
        '
        'OptPasapo
        '
        Me.OptPasapo.AutoSize = True
        Me.OptPasapo.Enabled = False
        Me.OptPasapo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPasapo.Location = New System.Drawing.Point(215, 22)
        Me.OptPasapo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptPasapo.Name = "OptPasapo"
        Me.OptPasapo.Size = New System.Drawing.Size(105, 20)
        Me.OptPasapo.TabIndex = 2
        Me.OptPasapo.TabStop = True
        Me.OptPasapo.Text = "PASAPORTE"
        Me.OptPasapo.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(787, 38)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(817, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 18)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Nº :"
        '
        'TxtRuc
        '
        Me.TxtRuc.BackColor = System.Drawing.Color.White
        Me.TxtRuc.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(860, 36)
        Me.TxtRuc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRuc.MaxLength = 13
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.ReadOnly = True
        Me.TxtRuc.Size = New System.Drawing.Size(145, 26)
        Me.TxtRuc.TabIndex = 2
        Me.TxtRuc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImgVisto
        '
        Me.ImgVisto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ImgVisto.Location = New System.Drawing.Point(1015, 33)
        Me.ImgVisto.Margin = New System.Windows.Forms.Padding(4)
        Me.ImgVisto.Name = "ImgVisto"
        Me.ImgVisto.Size = New System.Drawing.Size(32, 32)
        Me.ImgVisto.TabIndex = 9
        Me.ImgVisto.TabStop = False
        '
        'grpdats
        '
        Me.grpdats.Controls.Add(Me.PictureBox18)
        Me.grpdats.Controls.Add(Me.Label3)
        Me.grpdats.Controls.Add(Me.PictureBox14)
        Me.grpdats.Controls.Add(Me.TxtNomcli)
        Me.grpdats.Controls.Add(Me.PictureBox13)
        Me.grpdats.Controls.Add(Me.Label4)
        Me.grpdats.Controls.Add(Me.PictureBox12)
        Me.grpdats.Controls.Add(Me.TxtApelcli)
        Me.grpdats.Controls.Add(Me.TxtMail)
        Me.grpdats.Controls.Add(Me.Label7)
        Me.grpdats.Controls.Add(Me.Label11)
        Me.grpdats.Controls.Add(Me.TxtDircli)
        Me.grpdats.Controls.Add(Me.PictureBox11)
        Me.grpdats.Controls.Add(Me.Label8)
        Me.grpdats.Controls.Add(Me.Label9)
        Me.grpdats.Controls.Add(Me.PictureBox9)
        Me.grpdats.Controls.Add(Me.Label10)
        Me.grpdats.Controls.Add(Me.PictureBox8)
        Me.grpdats.Controls.Add(Me.Label12)
        Me.grpdats.Controls.Add(Me.PictureBox7)
        Me.grpdats.Controls.Add(Me.TxtTelef)
        Me.grpdats.Controls.Add(Me.PictureBox6)
        Me.grpdats.Controls.Add(Me.Label13)
        Me.grpdats.Controls.Add(Me.PictureBox5)
        Me.grpdats.Controls.Add(Me.TxtCelu)
        Me.grpdats.Controls.Add(Me.PictureBox3)
        Me.grpdats.Controls.Add(Me.LblCodigo)
        Me.grpdats.Controls.Add(Me.PictureBox2)
        Me.grpdats.Controls.Add(Me.TxtHistoria)
        Me.grpdats.Controls.Add(Me.TxtCiudad)
        Me.grpdats.Controls.Add(Me.TxtRegion)
        Me.grpdats.Controls.Add(Me.CmbDiscapa)
        Me.grpdats.Controls.Add(Me.TxtProvis)
        Me.grpdats.Controls.Add(Me.Label17)
        Me.grpdats.Controls.Add(Me.Label5)
        Me.grpdats.Controls.Add(Me.CmbGenero)
        Me.grpdats.Controls.Add(Me.CmbDia)
        Me.grpdats.Controls.Add(Me.Label16)
        Me.grpdats.Controls.Add(Me.CmbMes)
        Me.grpdats.Controls.Add(Me.CmbProfe)
        Me.grpdats.Controls.Add(Me.CmbAnio)
        Me.grpdats.Controls.Add(Me.Label21)
        Me.grpdats.Controls.Add(Me.Label14)
        Me.grpdats.Controls.Add(Me.CmbEstado)
        Me.grpdats.Controls.Add(Me.TxtEdad)
        Me.grpdats.Controls.Add(Me.CmbOcupa)
        Me.grpdats.Controls.Add(Me.Label23)
        Me.grpdats.Controls.Add(Me.Label15)
        Me.grpdats.Controls.Add(Me.CmbMail)
        Me.grpdats.Controls.Add(Me.TxtMaild)
        Me.grpdats.Controls.Add(Me.TxtFecnac)
        Me.grpdats.Enabled = False
        Me.grpdats.Location = New System.Drawing.Point(30, 260)
        Me.grpdats.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpdats.Name = "grpdats"
        Me.grpdats.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpdats.Size = New System.Drawing.Size(1080, 252)
        Me.grpdats.TabIndex = 3
        Me.grpdats.TabStop = False
        Me.grpdats.Text = "Datos Personales"
        '
        'PictureBox18
        '
        Me.PictureBox18.Location = New System.Drawing.Point(15, 25)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox18.TabIndex = 30
        Me.PictureBox18.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(500, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 18)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "NOMBRES :"
        '
        'PictureBox14
        '
        Me.PictureBox14.Location = New System.Drawing.Point(470, 25)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox14.TabIndex = 32
        Me.PictureBox14.TabStop = False
        '
        'TxtNomcli
        '
        Me.TxtNomcli.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomcli.Location = New System.Drawing.Point(605, 23)
        Me.TxtNomcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomcli.MaxLength = 50
        Me.TxtNomcli.Name = "TxtNomcli"
        Me.TxtNomcli.Size = New System.Drawing.Size(270, 26)
        Me.TxtNomcli.TabIndex = 1
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(15, 57)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox13.TabIndex = 33
        Me.PictureBox13.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(45, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 18)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "APELLIDOS :"
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(15, 89)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox12.TabIndex = 35
        Me.PictureBox12.TabStop = False
        '
        'TxtApelcli
        '
        Me.TxtApelcli.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApelcli.Location = New System.Drawing.Point(165, 23)
        Me.TxtApelcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApelcli.MaxLength = 50
        Me.TxtApelcli.Name = "TxtApelcli"
        Me.TxtApelcli.Size = New System.Drawing.Size(290, 26)
        Me.TxtApelcli.TabIndex = 0
        '
        'TxtMail
        '
        Me.TxtMail.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(585, 150)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMail.MaxLength = 60
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.Size = New System.Drawing.Size(245, 26)
        Me.TxtMail.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(500, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 18)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "E-MAIL :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(45, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 18)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "DIRECCIÓN :"
        '
        'TxtDircli
        '
        Me.TxtDircli.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDircli.Location = New System.Drawing.Point(165, 182)
        Me.TxtDircli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDircli.MaxLength = 150
        Me.TxtDircli.Name = "TxtDircli"
        Me.TxtDircli.Size = New System.Drawing.Size(905, 26)
        Me.TxtDircli.TabIndex = 16
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(15, 121)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 38
        Me.PictureBox11.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(45, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "CIUDAD :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(390, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 18)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "PROVINCIA :"
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(15, 153)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox9.TabIndex = 41
        Me.PictureBox9.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(710, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "REGIÓN :"
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(680, 121)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox8.TabIndex = 43
        Me.PictureBox8.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(45, 217)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 18)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "TELÉFONO :"
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(15, 185)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 45
        Me.PictureBox7.TabStop = False
        '
        'TxtTelef
        '
        Me.TxtTelef.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelef.Location = New System.Drawing.Point(165, 214)
        Me.TxtTelef.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTelef.MaxLength = 15
        Me.TxtTelef.Name = "TxtTelef"
        Me.TxtTelef.Size = New System.Drawing.Size(200, 26)
        Me.TxtTelef.TabIndex = 17
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(15, 217)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 46
        Me.PictureBox6.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(405, 217)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 18)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "CELULAR :"
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(375, 217)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 48
        Me.PictureBox5.TabStop = False
        '
        'TxtCelu
        '
        Me.TxtCelu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCelu.Location = New System.Drawing.Point(500, 214)
        Me.TxtCelu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCelu.MaxLength = 15
        Me.TxtCelu.Name = "TxtCelu"
        Me.TxtCelu.Size = New System.Drawing.Size(190, 26)
        Me.TxtCelu.TabIndex = 18
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(880, 25)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 49
        Me.PictureBox3.TabStop = False
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.Color.Transparent
        Me.LblCodigo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCodigo.Location = New System.Drawing.Point(910, 27)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(80, 18)
        Me.LblCodigo.TabIndex = 50
        Me.LblCodigo.Text = "CÓDIGO :"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(680, 57)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 51
        Me.PictureBox2.TabStop = False
        '
        'TxtHistoria
        '
        Me.TxtHistoria.BackColor = System.Drawing.Color.White
        Me.TxtHistoria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHistoria.Location = New System.Drawing.Point(995, 23)
        Me.TxtHistoria.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHistoria.MaxLength = 8
        Me.TxtHistoria.Name = "TxtHistoria"
        Me.TxtHistoria.ReadOnly = True
        Me.TxtHistoria.Size = New System.Drawing.Size(75, 26)
        Me.TxtHistoria.TabIndex = 52
        Me.TxtHistoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCiudad
        '
        Me.TxtCiudad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCiudad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCiudad.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCiudad.Location = New System.Drawing.Point(165, 86)
        Me.TxtCiudad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCiudad.MaxLength = 50
        Me.TxtCiudad.Name = "TxtCiudad"
        Me.TxtCiudad.Size = New System.Drawing.Size(200, 26)
        Me.TxtCiudad.TabIndex = 6
        '
        'TxtRegion
        '
        Me.TxtRegion.BackColor = System.Drawing.Color.White
        Me.TxtRegion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegion.Location = New System.Drawing.Point(800, 86)
        Me.TxtRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRegion.MaxLength = 30
        Me.TxtRegion.Name = "TxtRegion"
        Me.TxtRegion.ReadOnly = True
        Me.TxtRegion.Size = New System.Drawing.Size(270, 26)
        Me.TxtRegion.TabIndex = 8
        '
        'CmbDiscapa
        '
        Me.CmbDiscapa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDiscapa.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDiscapa.FormattingEnabled = True
        Me.CmbDiscapa.Items.AddRange(New Object() {"NINGUNA", "AUDITIVA", "VISUAL", "LENGUAJE", "MOTRIZ"})
        Me.CmbDiscapa.Location = New System.Drawing.Point(540, 118)
        Me.CmbDiscapa.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDiscapa.Name = "CmbDiscapa"
        Me.CmbDiscapa.Size = New System.Drawing.Size(130, 26)
        Me.CmbDiscapa.TabIndex = 10
        '
        'TxtProvis
        '
        Me.TxtProvis.BackColor = System.Drawing.Color.White
        Me.TxtProvis.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvis.Location = New System.Drawing.Point(500, 86)
        Me.TxtProvis.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProvis.MaxLength = 30
        Me.TxtProvis.Name = "TxtProvis"
        Me.TxtProvis.ReadOnly = True
        Me.TxtProvis.Size = New System.Drawing.Size(190, 26)
        Me.TxtProvis.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(390, 121)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 18)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = "DISCAPAC. :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(45, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 18)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "GÉNERO :"
        '
        'CmbGenero
        '
        Me.CmbGenero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGenero.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGenero.FormattingEnabled = True
        Me.CmbGenero.Items.AddRange(New Object() {"MASCULINO", "FEMENINO", "INDISTINTO"})
        Me.CmbGenero.Location = New System.Drawing.Point(165, 118)
        Me.CmbGenero.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbGenero.Name = "CmbGenero"
        Me.CmbGenero.Size = New System.Drawing.Size(200, 26)
        Me.CmbGenero.TabIndex = 9
        '
        'CmbDia
        '
        Me.CmbDia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDia.FormattingEnabled = True
        Me.CmbDia.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.CmbDia.Location = New System.Drawing.Point(165, 54)
        Me.CmbDia.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDia.MaxLength = 2
        Me.CmbDia.Name = "CmbDia"
        Me.CmbDia.Size = New System.Drawing.Size(60, 26)
        Me.CmbDia.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(45, 57)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 18)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "FECHA NAC. :"
        '
        'CmbMes
        '
        Me.CmbMes.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMes.FormattingEnabled = True
        Me.CmbMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.CmbMes.Location = New System.Drawing.Point(230, 54)
        Me.CmbMes.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbMes.MaxLength = 10
        Me.CmbMes.Name = "CmbMes"
        Me.CmbMes.Size = New System.Drawing.Size(140, 26)
        Me.CmbMes.TabIndex = 3
        '
        'CmbProfe
        '
        Me.CmbProfe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbProfe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProfe.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProfe.FormattingEnabled = True
        Me.CmbProfe.Location = New System.Drawing.Point(165, 150)
        Me.CmbProfe.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbProfe.Name = "CmbProfe"
        Me.CmbProfe.Size = New System.Drawing.Size(320, 26)
        Me.CmbProfe.TabIndex = 12
        '
        'CmbAnio
        '
        Me.CmbAnio.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbAnio.FormattingEnabled = True
        Me.CmbAnio.Location = New System.Drawing.Point(375, 54)
        Me.CmbAnio.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbAnio.MaxLength = 4
        Me.CmbAnio.Name = "CmbAnio"
        Me.CmbAnio.Size = New System.Drawing.Size(85, 26)
        Me.CmbAnio.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(45, 153)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 18)
        Me.Label21.TabIndex = 56
        Me.Label21.Text = "PROFESIÓN :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(710, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 18)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "ESTADO CIVIL :"
        '
        'CmbEstado
        '
        Me.CmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEstado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstado.FormattingEnabled = True
        Me.CmbEstado.Items.AddRange(New Object() {"SOLTER@", "CASAD@", "DIVORCIAD@", "UNIÓN LIBRE", "VIUD@"})
        Me.CmbEstado.Location = New System.Drawing.Point(850, 54)
        Me.CmbEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEstado.Name = "CmbEstado"
        Me.CmbEstado.Size = New System.Drawing.Size(220, 26)
        Me.CmbEstado.TabIndex = 5
        '
        'TxtEdad
        '
        Me.TxtEdad.BackColor = System.Drawing.Color.White
        Me.TxtEdad.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEdad.Location = New System.Drawing.Point(555, 54)
        Me.TxtEdad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEdad.MaxLength = 20
        Me.TxtEdad.Name = "TxtEdad"
        Me.TxtEdad.ReadOnly = True
        Me.TxtEdad.Size = New System.Drawing.Size(115, 26)
        Me.TxtEdad.TabIndex = 58
        Me.TxtEdad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmbOcupa
        '
        Me.CmbOcupa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbOcupa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbOcupa.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOcupa.FormattingEnabled = True
        Me.CmbOcupa.Location = New System.Drawing.Point(820, 118)
        Me.CmbOcupa.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbOcupa.Name = "CmbOcupa"
        Me.CmbOcupa.Size = New System.Drawing.Size(250, 26)
        Me.CmbOcupa.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(490, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 18)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "EDAD :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(710, 121)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 18)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "OCUPACIÓN :"
        '
        'CmbMail
        '
        Me.CmbMail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMail.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMail.FormattingEnabled = True
        Me.CmbMail.Location = New System.Drawing.Point(835, 150)
        Me.CmbMail.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbMail.Name = "CmbMail"
        Me.CmbMail.Size = New System.Drawing.Size(235, 26)
        Me.CmbMail.TabIndex = 14
        '
        'TxtMaild
        '
        Me.TxtMaild.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMaild.Location = New System.Drawing.Point(835, 150)
        Me.TxtMaild.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMaild.MaxLength = 40
        Me.TxtMaild.Name = "TxtMaild"
        Me.TxtMaild.Size = New System.Drawing.Size(235, 26)
        Me.TxtMaild.TabIndex = 15
        Me.TxtMaild.Visible = False
        '
        'TxtFecnac
        '
        Me.TxtFecnac.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecnac.Location = New System.Drawing.Point(835, 214)
        Me.TxtFecnac.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFecnac.MaxLength = 30
        Me.TxtFecnac.Name = "TxtFecnac"
        Me.TxtFecnac.ReadOnly = True
        Me.TxtFecnac.Size = New System.Drawing.Size(235, 26)
        Me.TxtFecnac.TabIndex = 61
        Me.TxtFecnac.Visible = False
        '
        'grpLabores
        '
        Me.grpLabores.Controls.Add(Me.PictureBox19)
        Me.grpLabores.Controls.Add(Me.TxtEmpresa)
        Me.grpLabores.Controls.Add(Me.Label2)
        Me.grpLabores.Controls.Add(Me.PictureBox21)
        Me.grpLabores.Controls.Add(Me.PictureBox16)
        Me.grpLabores.Controls.Add(Me.Label19)
        Me.grpLabores.Controls.Add(Me.TxtNocupa)
        Me.grpLabores.Controls.Add(Me.BtnOcupa)
        Me.grpLabores.Controls.Add(Me.PictureBox20)
        Me.grpLabores.Controls.Add(Me.Label20)
        Me.grpLabores.Controls.Add(Me.TxtNprofe)
        Me.grpLabores.Controls.Add(Me.BtnProfe)
        Me.grpLabores.Enabled = False
        Me.grpLabores.Location = New System.Drawing.Point(30, 517)
        Me.grpLabores.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpLabores.Name = "grpLabores"
        Me.grpLabores.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpLabores.Size = New System.Drawing.Size(1080, 95)
        Me.grpLabores.TabIndex = 4
        Me.grpLabores.TabStop = False
        Me.grpLabores.Text = "Datos Laborales"
        '
        'PictureBox19
        '
        Me.PictureBox19.Location = New System.Drawing.Point(15, 25)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox19.TabIndex = 10
        Me.PictureBox19.TabStop = False
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpresa.Location = New System.Drawing.Point(165, 22)
        Me.TxtEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEmpresa.MaxLength = 100
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.Size = New System.Drawing.Size(860, 26)
        Me.TxtEmpresa.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(45, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 18)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "EMPRESA :"
        '
        'PictureBox21
        '
        Me.PictureBox21.Location = New System.Drawing.Point(1040, 25)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox21.TabIndex = 12
        Me.PictureBox21.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Location = New System.Drawing.Point(15, 59)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox16.TabIndex = 13
        Me.PictureBox16.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(45, 61)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(156, 18)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "OTRA OCUPACIÓN :"
        '
        'TxtNocupa
        '
        Me.TxtNocupa.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNocupa.Location = New System.Drawing.Point(215, 57)
        Me.TxtNocupa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNocupa.MaxLength = 50
        Me.TxtNocupa.Name = "TxtNocupa"
        Me.TxtNocupa.Size = New System.Drawing.Size(255, 26)
        Me.TxtNocupa.TabIndex = 1
        '
        'BtnOcupa
        '
        Me.BtnOcupa.Enabled = False
        Me.BtnOcupa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOcupa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOcupa.Location = New System.Drawing.Point(475, 54)
        Me.BtnOcupa.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOcupa.Name = "BtnOcupa"
        Me.BtnOcupa.Size = New System.Drawing.Size(45, 32)
        Me.BtnOcupa.TabIndex = 2
        Me.BtnOcupa.Text = "+"
        Me.BtnOcupa.UseVisualStyleBackColor = True
        '
        'PictureBox20
        '
        Me.PictureBox20.Location = New System.Drawing.Point(540, 59)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox20.TabIndex = 15
        Me.PictureBox20.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(570, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(156, 18)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "OTRA PROFESIÓN :"
        '
        'TxtNprofe
        '
        Me.TxtNprofe.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNprofe.Location = New System.Drawing.Point(735, 57)
        Me.TxtNprofe.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNprofe.MaxLength = 50
        Me.TxtNprofe.Name = "TxtNprofe"
        Me.TxtNprofe.Size = New System.Drawing.Size(280, 26)
        Me.TxtNprofe.TabIndex = 3
        '
        'BtnProfe
        '
        Me.BtnProfe.Enabled = False
        Me.BtnProfe.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProfe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProfe.Location = New System.Drawing.Point(1020, 54)
        Me.BtnProfe.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnProfe.Name = "BtnProfe"
        Me.BtnProfe.Size = New System.Drawing.Size(45, 32)
        Me.BtnProfe.TabIndex = 4
        Me.BtnProfe.Text = "+"
        Me.BtnProfe.UseVisualStyleBackColor = True
        '
        'PictureBox24
        '
        Me.PictureBox24.Location = New System.Drawing.Point(30, 630)
        Me.PictureBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox24.TabIndex = 9
        Me.PictureBox24.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(60, 632)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(146, 18)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "ÚLTIMO EXAMEN :"
        '
        'LblUlt
        '
        Me.LblUlt.AutoSize = True
        Me.LblUlt.BackColor = System.Drawing.Color.Transparent
        Me.LblUlt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUlt.ForeColor = System.Drawing.Color.Maroon
        Me.LblUlt.Location = New System.Drawing.Point(215, 632)
        Me.LblUlt.Name = "LblUlt"
        Me.LblUlt.Size = New System.Drawing.Size(12, 18)
        Me.LblUlt.TabIndex = 11
        Me.LblUlt.Text = "-"
        Me.LblUlt.Visible = False
        '
        'BtnActualiza
        '
        Me.BtnActualiza.Enabled = False
        Me.BtnActualiza.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnActualiza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnActualiza.Location = New System.Drawing.Point(555, 622)
        Me.BtnActualiza.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnActualiza.Name = "BtnActualiza"
        Me.BtnActualiza.Size = New System.Drawing.Size(210, 40)
        Me.BtnActualiza.TabIndex = 6
        Me.BtnActualiza.Text = "Actualizar Datos"
        Me.BtnActualiza.UseVisualStyleBackColor = True
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Enabled = False
        Me.BtnAceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAceptar.Location = New System.Drawing.Point(775, 622)
        Me.BtnAceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(180, 40)
        Me.BtnAceptar.TabIndex = 7
        Me.BtnAceptar.Text = "Registrar"
        Me.BtnAceptar.UseVisualStyleBackColor = True
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Location = New System.Drawing.Point(965, 622)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(145, 40)
        Me.BtnSalir.TabIndex = 8
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'FrmPacientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1139, 680)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.BtnActualiza)
        Me.Controls.Add(Me.LblUlt)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.grpLabores)
        Me.Controls.Add(Me.grpdats)
        Me.Controls.Add(Me.grpDatos)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FrmPacientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDatos.ResumeLayout(False)
        Me.grpDatos.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgVisto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdats.ResumeLayout(False)
        Me.grpdats.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLabores.ResumeLayout(False)
        Me.grpLabores.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpdats As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtNomcli As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtApelcli As System.Windows.Forms.TextBox
    Friend WithEvents TxtMail As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtDircli As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtTelef As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtCelu As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LblCodigo As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtHistoria As System.Windows.Forms.TextBox
    Friend WithEvents TxtCiudad As System.Windows.Forms.TextBox
    Friend WithEvents TxtRegion As System.Windows.Forms.TextBox
    Friend WithEvents CmbDiscapa As System.Windows.Forms.ComboBox
    Friend WithEvents TxtProvis As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbGenero As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDia As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CmbMes As System.Windows.Forms.ComboBox
    Friend WithEvents CmbProfe As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAnio As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CmbEstado As System.Windows.Forms.ComboBox
    Friend WithEvents TxtEdad As System.Windows.Forms.TextBox
    Friend WithEvents CmbOcupa As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents grpLabores As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpDatos As System.Windows.Forms.GroupBox
    Friend WithEvents OptPasapo As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
