<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExapactua
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExapactua))
        Me.TxtNom = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtApel = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtFecna = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCity = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtProvi = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtRegi = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtEstado = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtGene = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtDisca = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtProfe = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtOcupa = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtDire = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtTeleA = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtPrise = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnActualiza = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CmbOcupa = New System.Windows.Forms.ComboBox()
        Me.CmbProfe = New System.Windows.Forms.ComboBox()
        Me.CmbEstado = New System.Windows.Forms.ComboBox()
        Me.TxtCode = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.TxtTeleC = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtCedu = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnFecna = New System.Windows.Forms.Button()
        Me.Dtpfecna = New System.Windows.Forms.DateTimePicker()
        Me.LblTipo = New System.Windows.Forms.Label()
        Me.BtnOcupa = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtNocupa = New System.Windows.Forms.TextBox()
        Me.BtnProfe = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtNprofe = New System.Windows.Forms.TextBox()
        Me.CmbGenero = New System.Windows.Forms.ComboBox()
        Me.CmbDisca = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNom
        '
        Me.TxtNom.BackColor = System.Drawing.Color.White
        Me.TxtNom.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNom.Location = New System.Drawing.Point(177, 130)
        Me.TxtNom.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNom.MaxLength = 50
        Me.TxtNom.Name = "TxtNom"
        Me.TxtNom.Size = New System.Drawing.Size(337, 26)
        Me.TxtNom.TabIndex = 0
        Me.TxtNom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(594, 134)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(116, 18)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "APELLIDOS :"
        '
        'TxtApel
        '
        Me.TxtApel.BackColor = System.Drawing.Color.White
        Me.TxtApel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApel.Location = New System.Drawing.Point(718, 130)
        Me.TxtApel.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApel.MaxLength = 50
        Me.TxtApel.Name = "TxtApel"
        Me.TxtApel.Size = New System.Drawing.Size(337, 26)
        Me.TxtApel.TabIndex = 1
        Me.TxtApel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(53, 134)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 18)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "NOMBRES :"
        '
        'TxtFecna
        '
        Me.TxtFecna.BackColor = System.Drawing.Color.White
        Me.TxtFecna.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecna.Location = New System.Drawing.Point(215, 164)
        Me.TxtFecna.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFecna.MaxLength = 18
        Me.TxtFecna.Name = "TxtFecna"
        Me.TxtFecna.ReadOnly = True
        Me.TxtFecna.Size = New System.Drawing.Size(254, 26)
        Me.TxtFecna.TabIndex = 2
        Me.TxtFecna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(53, 168)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 18)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "FECHA DE NAC."
        '
        'TxtCity
        '
        Me.TxtCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCity.BackColor = System.Drawing.Color.White
        Me.TxtCity.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCity.Location = New System.Drawing.Point(147, 198)
        Me.TxtCity.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCity.MaxLength = 50
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.Size = New System.Drawing.Size(182, 26)
        Me.TxtCity.TabIndex = 4
        Me.TxtCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCity.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(53, 202)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 18)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "CIUDAD :"
        '
        'TxtProvi
        '
        Me.TxtProvi.BackColor = System.Drawing.Color.White
        Me.TxtProvi.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvi.Location = New System.Drawing.Point(524, 198)
        Me.TxtProvi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProvi.MaxLength = 50
        Me.TxtProvi.Name = "TxtProvi"
        Me.TxtProvi.ReadOnly = True
        Me.TxtProvi.Size = New System.Drawing.Size(182, 26)
        Me.TxtProvi.TabIndex = 5
        Me.TxtProvi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(384, 202)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 18)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "PROVINCIA :"
        '
        'TxtRegi
        '
        Me.TxtRegi.BackColor = System.Drawing.Color.White
        Me.TxtRegi.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegi.Location = New System.Drawing.Point(855, 198)
        Me.TxtRegi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRegi.MaxLength = 7
        Me.TxtRegi.Name = "TxtRegi"
        Me.TxtRegi.ReadOnly = True
        Me.TxtRegi.Size = New System.Drawing.Size(125, 26)
        Me.TxtRegi.TabIndex = 6
        Me.TxtRegi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(751, 202)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 18)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "REGION :"
        '
        'TxtEstado
        '
        Me.TxtEstado.BackColor = System.Drawing.Color.White
        Me.TxtEstado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEstado.Location = New System.Drawing.Point(147, 232)
        Me.TxtEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEstado.MaxLength = 11
        Me.TxtEstado.Name = "TxtEstado"
        Me.TxtEstado.ReadOnly = True
        Me.TxtEstado.Size = New System.Drawing.Size(182, 26)
        Me.TxtEstado.TabIndex = 7
        Me.TxtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(53, 236)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 18)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "ESTADO :"
        '
        'TxtGene
        '
        Me.TxtGene.BackColor = System.Drawing.Color.White
        Me.TxtGene.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGene.Location = New System.Drawing.Point(511, 232)
        Me.TxtGene.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGene.MaxLength = 10
        Me.TxtGene.Name = "TxtGene"
        Me.TxtGene.ReadOnly = True
        Me.TxtGene.Size = New System.Drawing.Size(182, 26)
        Me.TxtGene.TabIndex = 8
        Me.TxtGene.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(384, 236)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 18)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "GENERO :"
        '
        'TxtDisca
        '
        Me.TxtDisca.BackColor = System.Drawing.Color.White
        Me.TxtDisca.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDisca.Location = New System.Drawing.Point(915, 232)
        Me.TxtDisca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDisca.MaxLength = 8
        Me.TxtDisca.Name = "TxtDisca"
        Me.TxtDisca.ReadOnly = True
        Me.TxtDisca.Size = New System.Drawing.Size(185, 26)
        Me.TxtDisca.TabIndex = 9
        Me.TxtDisca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(751, 236)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(151, 18)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "DISCAPACIDAD :"
        '
        'TxtMail
        '
        Me.TxtMail.BackColor = System.Drawing.Color.White
        Me.TxtMail.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(839, 266)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMail.MaxLength = 50
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.Size = New System.Drawing.Size(261, 26)
        Me.TxtMail.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(751, 270)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "E-MAIL :"
        '
        'TxtProfe
        '
        Me.TxtProfe.BackColor = System.Drawing.Color.White
        Me.TxtProfe.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProfe.Location = New System.Drawing.Point(511, 266)
        Me.TxtProfe.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProfe.MaxLength = 30
        Me.TxtProfe.Name = "TxtProfe"
        Me.TxtProfe.Size = New System.Drawing.Size(182, 26)
        Me.TxtProfe.TabIndex = 11
        Me.TxtProfe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(384, 270)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 18)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "PROFESION :"
        '
        'TxtOcupa
        '
        Me.TxtOcupa.BackColor = System.Drawing.Color.White
        Me.TxtOcupa.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOcupa.Location = New System.Drawing.Point(183, 266)
        Me.TxtOcupa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtOcupa.MaxLength = 40
        Me.TxtOcupa.Name = "TxtOcupa"
        Me.TxtOcupa.Size = New System.Drawing.Size(182, 26)
        Me.TxtOcupa.TabIndex = 10
        Me.TxtOcupa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(53, 270)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 18)
        Me.Label11.TabIndex = 80
        Me.Label11.Text = "OCUPACION :"
        '
        'TxtDire
        '
        Me.TxtDire.BackColor = System.Drawing.Color.White
        Me.TxtDire.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDire.Location = New System.Drawing.Point(183, 334)
        Me.TxtDire.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDire.MaxLength = 200
        Me.TxtDire.Name = "TxtDire"
        Me.TxtDire.Size = New System.Drawing.Size(917, 26)
        Me.TxtDire.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(53, 338)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 18)
        Me.Label12.TabIndex = 89
        Me.Label12.Text = "DIRECCION :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(495, 372)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 18)
        Me.Label13.TabIndex = 95
        Me.Label13.Text = "TLF. CELULAR :"
        '
        'TxtTeleA
        '
        Me.TxtTeleA.BackColor = System.Drawing.Color.White
        Me.TxtTeleA.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTeleA.Location = New System.Drawing.Point(280, 368)
        Me.TxtTeleA.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTeleA.MaxLength = 12
        Me.TxtTeleA.Name = "TxtTeleA"
        Me.TxtTeleA.Size = New System.Drawing.Size(149, 26)
        Me.TxtTeleA.TabIndex = 14
        Me.TxtTeleA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(53, 372)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(194, 18)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "TLF. CONVENCIONAL :"
        '
        'TxtPrise
        '
        Me.TxtPrise.BackColor = System.Drawing.Color.White
        Me.TxtPrise.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrise.Location = New System.Drawing.Point(183, 402)
        Me.TxtPrise.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPrise.MaxLength = 100
        Me.TxtPrise.Name = "TxtPrise"
        Me.TxtPrise.Size = New System.Drawing.Size(510, 26)
        Me.TxtPrise.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(53, 406)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 18)
        Me.Label16.TabIndex = 97
        Me.Label16.Text = "EMPRESA :"
        '
        'BtnActualiza
        '
        Me.BtnActualiza.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnActualiza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnActualiza.Image = CType(resources.GetObject("BtnActualiza.Image"), System.Drawing.Image)
        Me.BtnActualiza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnActualiza.Location = New System.Drawing.Point(753, 428)
        Me.BtnActualiza.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnActualiza.Name = "BtnActualiza"
        Me.BtnActualiza.Size = New System.Drawing.Size(207, 33)
        Me.BtnActualiza.TabIndex = 18
        Me.BtnActualiza.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(31, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(485, 49)
        Me.Label17.TabIndex = 100
        Me.Label17.Text = "ACTUALIZAR DATOS"
        '
        'CmbOcupa
        '
        Me.CmbOcupa.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbOcupa.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbOcupa.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOcupa.FormattingEnabled = True
        Me.CmbOcupa.Location = New System.Drawing.Point(183, 266)
        Me.CmbOcupa.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbOcupa.Name = "CmbOcupa"
        Me.CmbOcupa.Size = New System.Drawing.Size(182, 26)
        Me.CmbOcupa.TabIndex = 20
        Me.CmbOcupa.Visible = False
        '
        'CmbProfe
        '
        Me.CmbProfe.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbProfe.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProfe.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProfe.FormattingEnabled = True
        Me.CmbProfe.Location = New System.Drawing.Point(511, 266)
        Me.CmbProfe.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbProfe.Name = "CmbProfe"
        Me.CmbProfe.Size = New System.Drawing.Size(182, 26)
        Me.CmbProfe.TabIndex = 21
        Me.CmbProfe.Visible = False
        '
        'CmbEstado
        '
        Me.CmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEstado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstado.FormattingEnabled = True
        Me.CmbEstado.Items.AddRange(New Object() {"SOLTER@", "CASAD@", "DIVORCIAD@", "UNIÓN LIBRE", "VIUD@"})
        Me.CmbEstado.Location = New System.Drawing.Point(147, 232)
        Me.CmbEstado.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEstado.Name = "CmbEstado"
        Me.CmbEstado.Size = New System.Drawing.Size(182, 26)
        Me.CmbEstado.TabIndex = 19
        Me.CmbEstado.Visible = False
        '
        'TxtCode
        '
        Me.TxtCode.BackColor = System.Drawing.Color.White
        Me.TxtCode.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCode.Location = New System.Drawing.Point(970, 368)
        Me.TxtCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCode.MaxLength = 8
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.ReadOnly = True
        Me.TxtCode.Size = New System.Drawing.Size(130, 26)
        Me.TxtCode.TabIndex = 16
        Me.TxtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(872, 372)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 18)
        Me.Label18.TabIndex = 105
        Me.Label18.Text = "CODIGO :"
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.Location = New System.Drawing.Point(20, 404)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox19.TabIndex = 117
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox18.BackgroundImage = CType(resources.GetObject("PictureBox18.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox18.Location = New System.Drawing.Point(718, 268)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox18.TabIndex = 116
        Me.PictureBox18.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.Location = New System.Drawing.Point(839, 370)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox14.TabIndex = 115
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.BackgroundImage = CType(resources.GetObject("PictureBox15.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.Location = New System.Drawing.Point(462, 370)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox15.TabIndex = 114
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox16.Location = New System.Drawing.Point(20, 370)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox16.TabIndex = 113
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox17.BackgroundImage = CType(resources.GetObject("PictureBox17.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.Location = New System.Drawing.Point(20, 336)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox17.TabIndex = 112
        Me.PictureBox17.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox20.Location = New System.Drawing.Point(718, 234)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox20.TabIndex = 111
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.BackgroundImage = CType(resources.GetObject("PictureBox21.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox21.Location = New System.Drawing.Point(20, 268)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox21.TabIndex = 110
        Me.PictureBox21.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox22.BackgroundImage = CType(resources.GetObject("PictureBox22.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox22.Location = New System.Drawing.Point(20, 234)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox22.TabIndex = 109
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox23.BackgroundImage = CType(resources.GetObject("PictureBox23.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox23.Location = New System.Drawing.Point(20, 200)
        Me.PictureBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox23.TabIndex = 108
        Me.PictureBox23.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox24.BackgroundImage = CType(resources.GetObject("PictureBox24.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox24.Location = New System.Drawing.Point(20, 166)
        Me.PictureBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox24.TabIndex = 107
        Me.PictureBox24.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox25.Location = New System.Drawing.Point(20, 132)
        Me.PictureBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox25.TabIndex = 106
        Me.PictureBox25.TabStop = False
        '
        'TxtTeleC
        '
        Me.TxtTeleC.BackColor = System.Drawing.Color.White
        Me.TxtTeleC.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTeleC.Location = New System.Drawing.Point(645, 368)
        Me.TxtTeleC.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTeleC.MaxLength = 12
        Me.TxtTeleC.Name = "TxtTeleC"
        Me.TxtTeleC.Size = New System.Drawing.Size(149, 26)
        Me.TxtTeleC.TabIndex = 15
        Me.TxtTeleC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(561, 166)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 121
        Me.PictureBox1.TabStop = False
        '
        'TxtCedu
        '
        Me.TxtCedu.BackColor = System.Drawing.Color.White
        Me.TxtCedu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCedu.Location = New System.Drawing.Point(718, 164)
        Me.TxtCedu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCedu.MaxLength = 10
        Me.TxtCedu.Name = "TxtCedu"
        Me.TxtCedu.Size = New System.Drawing.Size(174, 26)
        Me.TxtCedu.TabIndex = 3
        Me.TxtCedu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(594, 168)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 18)
        Me.Label19.TabIndex = 120
        Me.Label19.Text = "Nº CEDULA :"
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(969, 428)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(131, 33)
        Me.BtnSalir.TabIndex = 122
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnFecna
        '
        Me.BtnFecna.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFecna.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnFecna.Image = CType(resources.GetObject("BtnFecna.Image"), System.Drawing.Image)
        Me.BtnFecna.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFecna.Location = New System.Drawing.Point(477, 164)
        Me.BtnFecna.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnFecna.Name = "BtnFecna"
        Me.BtnFecna.Size = New System.Drawing.Size(24, 26)
        Me.BtnFecna.TabIndex = 123
        Me.BtnFecna.UseVisualStyleBackColor = True
        '
        'Dtpfecna
        '
        Me.Dtpfecna.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtpfecna.Location = New System.Drawing.Point(195, 164)
        Me.Dtpfecna.Name = "Dtpfecna"
        Me.Dtpfecna.Size = New System.Drawing.Size(341, 26)
        Me.Dtpfecna.TabIndex = 124
        Me.Dtpfecna.Visible = False
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.BackColor = System.Drawing.Color.Transparent
        Me.LblTipo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTipo.Location = New System.Drawing.Point(53, 418)
        Me.LblTipo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(0, 18)
        Me.LblTipo.TabIndex = 125
        Me.LblTipo.Visible = False
        '
        'BtnOcupa
        '
        Me.BtnOcupa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOcupa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOcupa.Image = CType(resources.GetObject("BtnOcupa.Image"), System.Drawing.Image)
        Me.BtnOcupa.Location = New System.Drawing.Point(511, 298)
        Me.BtnOcupa.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOcupa.Name = "BtnOcupa"
        Me.BtnOcupa.Size = New System.Drawing.Size(34, 31)
        Me.BtnOcupa.TabIndex = 129
        Me.BtnOcupa.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(20, 302)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 128
        Me.PictureBox2.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(53, 304)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(174, 18)
        Me.Label20.TabIndex = 127
        Me.Label20.Text = "OTRA OCUPACIÓN :"
        '
        'TxtNocupa
        '
        Me.TxtNocupa.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtNocupa.Location = New System.Drawing.Point(250, 300)
        Me.TxtNocupa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNocupa.MaxLength = 40
        Me.TxtNocupa.Name = "TxtNocupa"
        Me.TxtNocupa.Size = New System.Drawing.Size(251, 26)
        Me.TxtNocupa.TabIndex = 126
        '
        'BtnProfe
        '
        Me.BtnProfe.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProfe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProfe.Image = CType(resources.GetObject("BtnProfe.Image"), System.Drawing.Image)
        Me.BtnProfe.Location = New System.Drawing.Point(1066, 298)
        Me.BtnProfe.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnProfe.Name = "BtnProfe"
        Me.BtnProfe.Size = New System.Drawing.Size(34, 31)
        Me.BtnProfe.TabIndex = 133
        Me.BtnProfe.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(616, 302)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 132
        Me.PictureBox3.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(649, 304)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(171, 18)
        Me.Label21.TabIndex = 131
        Me.Label21.Text = "OTRA PROFESIÓN :"
        '
        'TxtNprofe
        '
        Me.TxtNprofe.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtNprofe.Location = New System.Drawing.Point(839, 300)
        Me.TxtNprofe.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNprofe.MaxLength = 30
        Me.TxtNprofe.Name = "TxtNprofe"
        Me.TxtNprofe.Size = New System.Drawing.Size(223, 26)
        Me.TxtNprofe.TabIndex = 130
        '
        'CmbGenero
        '
        Me.CmbGenero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGenero.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGenero.FormattingEnabled = True
        Me.CmbGenero.Items.AddRange(New Object() {"MASCULINO", "FEMENINO", "INDISTINTO"})
        Me.CmbGenero.Location = New System.Drawing.Point(511, 232)
        Me.CmbGenero.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbGenero.Name = "CmbGenero"
        Me.CmbGenero.Size = New System.Drawing.Size(182, 26)
        Me.CmbGenero.TabIndex = 134
        Me.CmbGenero.Visible = False
        '
        'CmbDisca
        '
        Me.CmbDisca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDisca.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDisca.FormattingEnabled = True
        Me.CmbDisca.Items.AddRange(New Object() {"NINGUNA", "AUDITIVA", "VISUAL", "LENGUAJE", "MOTRIZ"})
        Me.CmbDisca.Location = New System.Drawing.Point(915, 232)
        Me.CmbDisca.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDisca.Name = "CmbDisca"
        Me.CmbDisca.Size = New System.Drawing.Size(185, 26)
        Me.CmbDisca.TabIndex = 135
        Me.CmbDisca.Visible = False
        '
        'FrmExapactua
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1139, 507)
        Me.Controls.Add(Me.CmbDisca)
        Me.Controls.Add(Me.CmbGenero)
        Me.Controls.Add(Me.BtnProfe)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TxtNprofe)
        Me.Controls.Add(Me.BtnOcupa)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TxtNocupa)
        Me.Controls.Add(Me.LblTipo)
        Me.Controls.Add(Me.Dtpfecna)
        Me.Controls.Add(Me.BtnFecna)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TxtCedu)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TxtTeleC)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.TxtCode)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CmbEstado)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BtnActualiza)
        Me.Controls.Add(Me.TxtPrise)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TxtTeleA)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TxtDire)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TxtMail)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtDisca)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtGene)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtEstado)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxtRegi)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtProvi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtCity)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtFecna)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtApel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNom)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CmbProfe)
        Me.Controls.Add(Me.TxtProfe)
        Me.Controls.Add(Me.CmbOcupa)
        Me.Controls.Add(Me.TxtOcupa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExapactua"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtNom As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtApel As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtFecna As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtProvi As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtRegi As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtEstado As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtGene As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtDisca As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtMail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtProfe As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtOcupa As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtDire As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtTeleA As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtPrise As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BtnActualiza As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CmbOcupa As System.Windows.Forms.ComboBox
    Friend WithEvents CmbProfe As System.Windows.Forms.ComboBox
    Friend WithEvents CmbEstado As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtTeleC As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtCedu As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnFecna As System.Windows.Forms.Button
    Friend WithEvents Dtpfecna As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblTipo As System.Windows.Forms.Label
    Friend WithEvents BtnOcupa As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtNocupa As System.Windows.Forms.TextBox
    Friend WithEvents BtnProfe As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtNprofe As System.Windows.Forms.TextBox
    Friend WithEvents CmbGenero As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDisca As System.Windows.Forms.ComboBox
End Class
