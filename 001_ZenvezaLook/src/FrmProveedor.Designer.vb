<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProveedor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProveedor))
        Me.grpDatos = New System.Windows.Forms.GroupBox()
        Me.TxtSecu = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtOtracity = New System.Windows.Forms.TextBox()
        Me.TxtCodprov = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtCasilla = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtProvis = New System.Windows.Forms.TextBox()
        Me.TxtRegion = New System.Windows.Forms.TextBox()
        Me.TxtCiudad = New System.Windows.Forms.TextBox()
        Me.TxtTelefb = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtEmpresa = New System.Windows.Forms.TextBox()
        Me.ChkInter = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtPais = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtObs = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtCelu = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtTelef = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtDiremp = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtRepre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTelefp = New System.Windows.Forms.TextBox()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OptInter = New System.Windows.Forms.RadioButton()
        Me.OptCedul = New System.Windows.Forms.RadioButton()
        Me.OptRuc = New System.Windows.Forms.RadioButton()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OptJuridico = New System.Windows.Forms.RadioButton()
        Me.OptNatural = New System.Windows.Forms.RadioButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.grpDatos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpDatos
        '
        Me.grpDatos.BackColor = System.Drawing.Color.Transparent
        Me.grpDatos.Controls.Add(Me.TxtSecu)
        Me.grpDatos.Controls.Add(Me.Label6)
        Me.grpDatos.Controls.Add(Me.TxtOtracity)
        Me.grpDatos.Controls.Add(Me.TxtCodprov)
        Me.grpDatos.Controls.Add(Me.Label16)
        Me.grpDatos.Controls.Add(Me.TxtCasilla)
        Me.grpDatos.Controls.Add(Me.Label5)
        Me.grpDatos.Controls.Add(Me.TxtProvis)
        Me.grpDatos.Controls.Add(Me.TxtRegion)
        Me.grpDatos.Controls.Add(Me.TxtCiudad)
        Me.grpDatos.Controls.Add(Me.TxtTelefb)
        Me.grpDatos.Controls.Add(Me.Label1)
        Me.grpDatos.Controls.Add(Me.Label14)
        Me.grpDatos.Controls.Add(Me.TxtEmpresa)
        Me.grpDatos.Controls.Add(Me.ChkInter)
        Me.grpDatos.Controls.Add(Me.Label15)
        Me.grpDatos.Controls.Add(Me.TxtPais)
        Me.grpDatos.Controls.Add(Me.Label4)
        Me.grpDatos.Controls.Add(Me.TxtObs)
        Me.grpDatos.Controls.Add(Me.Label2)
        Me.grpDatos.Controls.Add(Me.TxtCelu)
        Me.grpDatos.Controls.Add(Me.Label13)
        Me.grpDatos.Controls.Add(Me.TxtTelef)
        Me.grpDatos.Controls.Add(Me.Label12)
        Me.grpDatos.Controls.Add(Me.TxtMail)
        Me.grpDatos.Controls.Add(Me.Label11)
        Me.grpDatos.Controls.Add(Me.Label10)
        Me.grpDatos.Controls.Add(Me.Label9)
        Me.grpDatos.Controls.Add(Me.Label8)
        Me.grpDatos.Controls.Add(Me.TxtDiremp)
        Me.grpDatos.Controls.Add(Me.Label7)
        Me.grpDatos.Controls.Add(Me.TxtRepre)
        Me.grpDatos.Controls.Add(Me.Label3)
        Me.grpDatos.Controls.Add(Me.TxtTelefp)
        Me.grpDatos.Enabled = False
        Me.grpDatos.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDatos.ForeColor = System.Drawing.Color.Red
        Me.grpDatos.Location = New System.Drawing.Point(44, 201)
        Me.grpDatos.Margin = New System.Windows.Forms.Padding(4)
        Me.grpDatos.Name = "grpDatos"
        Me.grpDatos.Padding = New System.Windows.Forms.Padding(4)
        Me.grpDatos.Size = New System.Drawing.Size(1252, 370)
        Me.grpDatos.TabIndex = 0
        Me.grpDatos.TabStop = False
        Me.grpDatos.Text = "Datos del Proveedor"
        '
        'TxtSecu
        '
        Me.TxtSecu.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecu.Location = New System.Drawing.Point(287, 324)
        Me.TxtSecu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSecu.MaxLength = 8
        Me.TxtSecu.Name = "TxtSecu"
        Me.TxtSecu.Size = New System.Drawing.Size(132, 30)
        Me.TxtSecu.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 329)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(250, 20)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "FACTURA ELECTRONICA :"
        '
        'TxtOtracity
        '
        Me.TxtOtracity.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtracity.Location = New System.Drawing.Point(691, 121)
        Me.TxtOtracity.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtOtracity.MaxLength = 30
        Me.TxtOtracity.Name = "TxtOtracity"
        Me.TxtOtracity.ReadOnly = True
        Me.TxtOtracity.Size = New System.Drawing.Size(219, 30)
        Me.TxtOtracity.TabIndex = 46
        '
        'TxtCodprov
        '
        Me.TxtCodprov.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCodprov.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodprov.Location = New System.Drawing.Point(1085, 122)
        Me.TxtCodprov.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodprov.MaxLength = 7
        Me.TxtCodprov.Name = "TxtCodprov"
        Me.TxtCodprov.ReadOnly = True
        Me.TxtCodprov.Size = New System.Drawing.Size(144, 30)
        Me.TxtCodprov.TabIndex = 16
        Me.TxtCodprov.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(979, 128)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 20)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "CODIGO :"
        '
        'TxtCasilla
        '
        Me.TxtCasilla.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCasilla.Location = New System.Drawing.Point(953, 202)
        Me.TxtCasilla.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCasilla.MaxLength = 10
        Me.TxtCasilla.Name = "TxtCasilla"
        Me.TxtCasilla.Size = New System.Drawing.Size(276, 30)
        Me.TxtCasilla.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(784, 208)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 20)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Nº DE CASILLA :"
        '
        'TxtProvis
        '
        Me.TxtProvis.BackColor = System.Drawing.Color.White
        Me.TxtProvis.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvis.Location = New System.Drawing.Point(563, 161)
        Me.TxtProvis.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProvis.MaxLength = 30
        Me.TxtProvis.Name = "TxtProvis"
        Me.TxtProvis.ReadOnly = True
        Me.TxtProvis.Size = New System.Drawing.Size(392, 30)
        Me.TxtProvis.TabIndex = 42
        Me.TxtProvis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtRegion
        '
        Me.TxtRegion.BackColor = System.Drawing.Color.White
        Me.TxtRegion.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegion.Location = New System.Drawing.Point(1085, 161)
        Me.TxtRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRegion.MaxLength = 7
        Me.TxtRegion.Name = "TxtRegion"
        Me.TxtRegion.ReadOnly = True
        Me.TxtRegion.Size = New System.Drawing.Size(144, 30)
        Me.TxtRegion.TabIndex = 41
        Me.TxtRegion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCiudad
        '
        Me.TxtCiudad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCiudad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCiudad.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCiudad.Location = New System.Drawing.Point(129, 161)
        Me.TxtCiudad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCiudad.MaxLength = 50
        Me.TxtCiudad.Name = "TxtCiudad"
        Me.TxtCiudad.Size = New System.Drawing.Size(279, 30)
        Me.TxtCiudad.TabIndex = 3
        '
        'TxtTelefb
        '
        Me.TxtTelefb.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefb.Location = New System.Drawing.Point(736, 284)
        Me.TxtTelefb.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTelefb.MaxLength = 11
        Me.TxtTelefb.Name = "TxtTelefb"
        Me.TxtTelefb.Size = New System.Drawing.Size(132, 30)
        Me.TxtTelefb.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(477, 290)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 20)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "TELF. CONVENCIONAL :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(24, 44)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(296, 23)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "NOMBRE DE LA EMPRESA :"
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpresa.Location = New System.Drawing.Point(344, 39)
        Me.TxtEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEmpresa.MaxLength = 50
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.Size = New System.Drawing.Size(885, 30)
        Me.TxtEmpresa.TabIndex = 0
        '
        'ChkInter
        '
        Me.ChkInter.AutoSize = True
        Me.ChkInter.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChkInter.Location = New System.Drawing.Point(107, 127)
        Me.ChkInter.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkInter.Name = "ChkInter"
        Me.ChkInter.Size = New System.Drawing.Size(145, 22)
        Me.ChkInter.TabIndex = 13
        Me.ChkInter.Text = "EXTRANJERO "
        Me.ChkInter.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Enabled = False
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(459, 128)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(228, 20)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "CIUDAD EXTRANJERA :"
        '
        'TxtPais
        '
        Me.TxtPais.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPais.Location = New System.Drawing.Point(272, 122)
        Me.TxtPais.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPais.MaxLength = 30
        Me.TxtPais.Name = "TxtPais"
        Me.TxtPais.ReadOnly = True
        Me.TxtPais.Size = New System.Drawing.Size(177, 30)
        Me.TxtPais.TabIndex = 14
        Me.TxtPais.Text = "ECUADOR"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(31, 128)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 20)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "PAIS :"
        '
        'TxtObs
        '
        Me.TxtObs.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObs.Location = New System.Drawing.Point(649, 324)
        Me.TxtObs.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtObs.MaxLength = 100
        Me.TxtObs.Name = "TxtObs"
        Me.TxtObs.Size = New System.Drawing.Size(580, 30)
        Me.TxtObs.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(447, 331)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 20)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "OBSERVACIONES :"
        '
        'TxtCelu
        '
        Me.TxtCelu.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCelu.Location = New System.Drawing.Point(1085, 284)
        Me.TxtCelu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCelu.MaxLength = 12
        Me.TxtCelu.Name = "TxtCelu"
        Me.TxtCelu.Size = New System.Drawing.Size(144, 30)
        Me.TxtCelu.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(923, 290)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(166, 20)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "TELF. CELULAR :"
        '
        'TxtTelef
        '
        Me.TxtTelef.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelef.Location = New System.Drawing.Point(287, 284)
        Me.TxtTelef.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTelef.MaxLength = 11
        Me.TxtTelef.Name = "TxtTelef"
        Me.TxtTelef.Size = New System.Drawing.Size(132, 30)
        Me.TxtTelef.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(18, 290)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(232, 20)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "TELF. CONVENCIONAL :"
        '
        'TxtMail
        '
        Me.TxtMail.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(280, 202)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMail.MaxLength = 50
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.Size = New System.Drawing.Size(352, 30)
        Me.TxtMail.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(18, 208)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(241, 20)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "CORREO ELECTRONICO :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(28, 167)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "CIUDAD :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(424, 167)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "PROVINCIA :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(980, 167)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 20)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "REGION :"
        '
        'TxtDiremp
        '
        Me.TxtDiremp.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiremp.Location = New System.Drawing.Point(308, 242)
        Me.TxtDiremp.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiremp.MaxLength = 200
        Me.TxtDiremp.Name = "TxtDiremp"
        Me.TxtDiremp.Size = New System.Drawing.Size(921, 30)
        Me.TxtDiremp.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 249)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(289, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "DIRECCION DE LA EMPRESA :"
        '
        'TxtRepre
        '
        Me.TxtRepre.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepre.Location = New System.Drawing.Point(631, 79)
        Me.TxtRepre.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRepre.MaxLength = 50
        Me.TxtRepre.Name = "TxtRepre"
        Me.TxtRepre.Size = New System.Drawing.Size(599, 30)
        Me.TxtRepre.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(18, 85)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(619, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "NOMBRES Y APELLIDOS DEL REPRESENTANTE DE LA EMPRESA :"
        '
        'TxtTelefp
        '
        Me.TxtTelefp.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefp.Location = New System.Drawing.Point(1085, 284)
        Me.TxtTelefp.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTelefp.MaxLength = 12
        Me.TxtTelefp.Name = "TxtTelefp"
        Me.TxtTelefp.Size = New System.Drawing.Size(143, 30)
        Me.TxtTelefp.TabIndex = 47
        Me.TxtTelefp.Visible = False
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.LblTitulo.Font = New System.Drawing.Font("Nasalization", 33.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.Maroon
        Me.LblTitulo.Location = New System.Drawing.Point(25, 57)
        Me.LblTitulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(610, 53)
        Me.LblTitulo.TabIndex = 7
        Me.LblTitulo.Text = "NUEVOS PROVEEDORES"
        '
        'btnSalir
        '
        Me.btnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalir.Location = New System.Drawing.Point(1108, 578)
        Me.btnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(173, 33)
        Me.btnSalir.TabIndex = 13
        Me.btnSalir.Text = "Salir Módulo"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Enabled = False
        Me.BtnAceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAceptar.Image = CType(resources.GetObject("BtnAceptar.Image"), System.Drawing.Image)
        Me.BtnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAceptar.Location = New System.Drawing.Point(927, 578)
        Me.BtnAceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(173, 33)
        Me.BtnAceptar.TabIndex = 12
        Me.BtnAceptar.Text = "Registrar"
        Me.BtnAceptar.UseVisualStyleBackColor = True
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.Color.Transparent
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblFecha.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFecha.Location = New System.Drawing.Point(893, 100)
        Me.LblFecha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(0, 20)
        Me.LblFecha.TabIndex = 14
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.OptInter)
        Me.GroupBox2.Controls.Add(Me.OptCedul)
        Me.GroupBox2.Controls.Add(Me.OptRuc)
        Me.GroupBox2.Controls.Add(Me.TxtRuc)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(477, 130)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(665, 63)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Número"
        '
        'OptInter
        '
        Me.OptInter.AutoSize = True
        Me.OptInter.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptInter.ForeColor = System.Drawing.Color.Olive
        Me.OptInter.Location = New System.Drawing.Point(269, 25)
        Me.OptInter.Margin = New System.Windows.Forms.Padding(4)
        Me.OptInter.Name = "OptInter"
        Me.OptInter.Size = New System.Drawing.Size(96, 24)
        Me.OptInter.TabIndex = 6
        Me.OptInter.Text = "INTER."
        Me.OptInter.UseVisualStyleBackColor = True
        '
        'OptCedul
        '
        Me.OptCedul.AutoSize = True
        Me.OptCedul.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCedul.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptCedul.Location = New System.Drawing.Point(30, 25)
        Me.OptCedul.Margin = New System.Windows.Forms.Padding(4)
        Me.OptCedul.Name = "OptCedul"
        Me.OptCedul.Size = New System.Drawing.Size(112, 24)
        Me.OptCedul.TabIndex = 4
        Me.OptCedul.Text = "CEDULA "
        Me.OptCedul.UseVisualStyleBackColor = True
        '
        'OptRuc
        '
        Me.OptRuc.AutoSize = True
        Me.OptRuc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptRuc.ForeColor = System.Drawing.Color.Teal
        Me.OptRuc.Location = New System.Drawing.Point(157, 25)
        Me.OptRuc.Margin = New System.Windows.Forms.Padding(4)
        Me.OptRuc.Name = "OptRuc"
        Me.OptRuc.Size = New System.Drawing.Size(87, 24)
        Me.OptRuc.TabIndex = 3
        Me.OptRuc.Text = "R.U.C."
        Me.OptRuc.UseVisualStyleBackColor = True
        '
        'TxtRuc
        '
        Me.TxtRuc.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(385, 19)
        Me.TxtRuc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRuc.MaxLength = 9
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.ReadOnly = True
        Me.TxtRuc.Size = New System.Drawing.Size(271, 36)
        Me.TxtRuc.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.OptJuridico)
        Me.GroupBox1.Controls.Add(Me.OptNatural)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(44, 130)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(372, 63)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo Proveedor"
        '
        'OptJuridico
        '
        Me.OptJuridico.AutoSize = True
        Me.OptJuridico.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptJuridico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptJuridico.Location = New System.Drawing.Point(215, 31)
        Me.OptJuridico.Margin = New System.Windows.Forms.Padding(4)
        Me.OptJuridico.Name = "OptJuridico"
        Me.OptJuridico.Size = New System.Drawing.Size(124, 24)
        Me.OptJuridico.TabIndex = 2
        Me.OptJuridico.Text = "JURIDICO"
        Me.OptJuridico.UseVisualStyleBackColor = True
        '
        'OptNatural
        '
        Me.OptNatural.AutoSize = True
        Me.OptNatural.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNatural.ForeColor = System.Drawing.Color.Green
        Me.OptNatural.Location = New System.Drawing.Point(69, 31)
        Me.OptNatural.Margin = New System.Windows.Forms.Padding(4)
        Me.OptNatural.Name = "OptNatural"
        Me.OptNatural.Size = New System.Drawing.Size(120, 24)
        Me.OptNatural.TabIndex = 1
        Me.OptNatural.Text = "NATURAL"
        Me.OptNatural.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(1169, 130)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(105, 73)
        Me.PictureBox3.TabIndex = 33
        Me.PictureBox3.TabStop = False
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNuevo.Image = CType(resources.GetObject("BtnNuevo.Image"), System.Drawing.Image)
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNuevo.Location = New System.Drawing.Point(746, 578)
        Me.BtnNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(173, 33)
        Me.BtnNuevo.TabIndex = 34
        Me.BtnNuevo.Text = "Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'FrmProveedor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1312, 678)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.grpDatos)
        Me.Controls.Add(Me.LblTitulo)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProveedor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grpDatos.ResumeLayout(False)
        Me.grpDatos.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpDatos As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtEmpresa As TextBox
    Friend WithEvents ChkInter As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtPais As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtObs As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtCelu As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtTelef As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtMail As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtDiremp As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtRepre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents LblTitulo As Label
    Friend WithEvents TxtTelefb As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtCasilla As TextBox
    Friend WithEvents TxtCiudad As TextBox
    Friend WithEvents TxtRegion As TextBox
    Friend WithEvents TxtProvis As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtCodprov As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents btnSalir As Button
    Friend WithEvents BtnAceptar As Button
    Friend WithEvents TxtOtracity As TextBox
    Friend WithEvents TxtTelefp As TextBox
    Friend WithEvents LblFecha As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents OptCedul As RadioButton
    Friend WithEvents OptRuc As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents OptJuridico As RadioButton
    Friend WithEvents OptNatural As RadioButton
    Friend WithEvents TxtRuc As TextBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents OptInter As RadioButton
    Friend WithEvents TxtSecu As TextBox
    Friend WithEvents Label6 As Label
End Class
