<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdArmazon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdArmazon))
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.PcbArm = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtCantidad = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtLetra = New System.Windows.Forms.TextBox()
        Me.CmbArmMater = New System.Windows.Forms.ComboBox()
        Me.BtnArmMater = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtArmMater = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ChkAdicional = New System.Windows.Forms.CheckBox()
        Me.CmbGrupo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbArmProvee = New System.Windows.Forms.ComboBox()
        Me.CmbArmmodelo = New System.Windows.Forms.ComboBox()
        Me.BtnArmmodelo = New System.Windows.Forms.Button()
        Me.BtnArmmarca = New System.Windows.Forms.Button()
        Me.CmbArmmarca = New System.Windows.Forms.ComboBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.TxtArmprecio = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtArmmini = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtArmmodelo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtArmmarca = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtArmnom = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtArmcod = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblCategamono = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtBarras = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.OptPrin = New System.Windows.Forms.RadioButton()
        Me.OptSsal = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcbArm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox14.Location = New System.Drawing.Point(49, 120)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(124, 73)
        Me.PictureBox14.TabIndex = 71
        Me.PictureBox14.TabStop = False
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(563, 505)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(173, 34)
        Me.BtnSalir.TabIndex = 16
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Enabled = False
        Me.BtnAceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAceptar.Image = CType(resources.GetObject("BtnAceptar.Image"), System.Drawing.Image)
        Me.BtnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAceptar.Location = New System.Drawing.Point(382, 505)
        Me.BtnAceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(173, 34)
        Me.BtnAceptar.TabIndex = 15
        Me.BtnAceptar.Text = "Registrar"
        Me.BtnAceptar.UseVisualStyleBackColor = True
        '
        'PcbArm
        '
        Me.PcbArm.BackColor = System.Drawing.Color.Transparent
        Me.PcbArm.BackgroundImage = CType(resources.GetObject("PcbArm.BackgroundImage"), System.Drawing.Image)
        Me.PcbArm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PcbArm.Location = New System.Drawing.Point(784, 147)
        Me.PcbArm.Margin = New System.Windows.Forms.Padding(4)
        Me.PcbArm.Name = "PcbArm"
        Me.PcbArm.Size = New System.Drawing.Size(484, 258)
        Me.PcbArm.TabIndex = 70
        Me.PcbArm.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TxtCantidad)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TxtLetra)
        Me.GroupBox1.Controls.Add(Me.CmbArmMater)
        Me.GroupBox1.Controls.Add(Me.BtnArmMater)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.TxtArmMater)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ChkAdicional)
        Me.GroupBox1.Controls.Add(Me.CmbGrupo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CmbArmProvee)
        Me.GroupBox1.Controls.Add(Me.CmbArmmodelo)
        Me.GroupBox1.Controls.Add(Me.BtnArmmodelo)
        Me.GroupBox1.Controls.Add(Me.BtnArmmarca)
        Me.GroupBox1.Controls.Add(Me.CmbArmmarca)
        Me.GroupBox1.Controls.Add(Me.PictureBox13)
        Me.GroupBox1.Controls.Add(Me.PictureBox12)
        Me.GroupBox1.Controls.Add(Me.PictureBox11)
        Me.GroupBox1.Controls.Add(Me.PictureBox10)
        Me.GroupBox1.Controls.Add(Me.PictureBox9)
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.TxtArmprecio)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TxtArmmini)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtArmmodelo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtArmmarca)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtArmnom)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtArmcod)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(49, 201)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(686, 294)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Detalles del Producto"
        '
        'TxtCantidad
        '
        Me.TxtCantidad.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCantidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCantidad.Location = New System.Drawing.Point(600, 211)
        Me.TxtCantidad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCantidad.MaxLength = 6
        Me.TxtCantidad.Name = "TxtCantidad"
        Me.TxtCantidad.Size = New System.Drawing.Size(73, 30)
        Me.TxtCantidad.TabIndex = 75
        Me.TxtCantidad.Text = "1"
        Me.TxtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(476, 216)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 20)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "Cantidad"
        '
        'TxtLetra
        '
        Me.TxtLetra.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLetra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLetra.Location = New System.Drawing.Point(600, 24)
        Me.TxtLetra.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLetra.MaxLength = 1
        Me.TxtLetra.Name = "TxtLetra"
        Me.TxtLetra.Size = New System.Drawing.Size(32, 30)
        Me.TxtLetra.TabIndex = 74
        '
        'CmbArmMater
        '
        Me.CmbArmMater.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbArmMater.Enabled = False
        Me.CmbArmMater.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbArmMater.FormattingEnabled = True
        Me.CmbArmMater.Location = New System.Drawing.Point(178, 173)
        Me.CmbArmMater.Name = "CmbArmMater"
        Me.CmbArmMater.Size = New System.Drawing.Size(240, 31)
        Me.CmbArmMater.TabIndex = 9
        '
        'BtnArmMater
        '
        Me.BtnArmMater.Enabled = False
        Me.BtnArmMater.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnArmMater.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnArmMater.Image = CType(resources.GetObject("BtnArmMater.Image"), System.Drawing.Image)
        Me.BtnArmMater.Location = New System.Drawing.Point(640, 173)
        Me.BtnArmMater.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnArmMater.Name = "BtnArmMater"
        Me.BtnArmMater.Size = New System.Drawing.Size(33, 31)
        Me.BtnArmMater.TabIndex = 11
        Me.BtnArmMater.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(14, 177)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 72
        Me.PictureBox1.TabStop = False
        '
        'TxtArmMater
        '
        Me.TxtArmMater.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmMater.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmMater.Location = New System.Drawing.Point(425, 173)
        Me.TxtArmMater.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmMater.MaxLength = 30
        Me.TxtArmMater.Name = "TxtArmMater"
        Me.TxtArmMater.Size = New System.Drawing.Size(207, 30)
        Me.TxtArmMater.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(47, 178)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 20)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "MATERIAL :"
        '
        'ChkAdicional
        '
        Me.ChkAdicional.AutoSize = True
        Me.ChkAdicional.Checked = True
        Me.ChkAdicional.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAdicional.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ChkAdicional.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChkAdicional.Location = New System.Drawing.Point(16, 253)
        Me.ChkAdicional.Name = "ChkAdicional"
        Me.ChkAdicional.Size = New System.Drawing.Size(210, 24)
        Me.ChkAdicional.TabIndex = 13
        Me.ChkAdicional.Text = "INCLUYE ESTUCHE"
        Me.ChkAdicional.UseVisualStyleBackColor = True
        '
        'CmbGrupo
        '
        Me.CmbGrupo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbGrupo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbGrupo.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbGrupo.FormattingEnabled = True
        Me.CmbGrupo.Location = New System.Drawing.Point(178, 61)
        Me.CmbGrupo.MaxLength = 1
        Me.CmbGrupo.Name = "CmbGrupo"
        Me.CmbGrupo.Size = New System.Drawing.Size(62, 31)
        Me.CmbGrupo.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(47, 66)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 20)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "GRUPO :"
        '
        'CmbArmProvee
        '
        Me.CmbArmProvee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbArmProvee.Enabled = False
        Me.CmbArmProvee.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbArmProvee.FormattingEnabled = True
        Me.CmbArmProvee.Location = New System.Drawing.Point(193, 211)
        Me.CmbArmProvee.Name = "CmbArmProvee"
        Me.CmbArmProvee.Size = New System.Drawing.Size(275, 31)
        Me.CmbArmProvee.TabIndex = 12
        '
        'CmbArmmodelo
        '
        Me.CmbArmmodelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbArmmodelo.Enabled = False
        Me.CmbArmmodelo.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbArmmodelo.FormattingEnabled = True
        Me.CmbArmmodelo.Location = New System.Drawing.Point(178, 135)
        Me.CmbArmmodelo.Name = "CmbArmmodelo"
        Me.CmbArmmodelo.Size = New System.Drawing.Size(240, 31)
        Me.CmbArmmodelo.TabIndex = 6
        '
        'BtnArmmodelo
        '
        Me.BtnArmmodelo.Enabled = False
        Me.BtnArmmodelo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnArmmodelo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnArmmodelo.Image = CType(resources.GetObject("BtnArmmodelo.Image"), System.Drawing.Image)
        Me.BtnArmmodelo.Location = New System.Drawing.Point(640, 135)
        Me.BtnArmmodelo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnArmmodelo.Name = "BtnArmmodelo"
        Me.BtnArmmodelo.Size = New System.Drawing.Size(33, 31)
        Me.BtnArmmodelo.TabIndex = 8
        Me.BtnArmmodelo.UseVisualStyleBackColor = True
        '
        'BtnArmmarca
        '
        Me.BtnArmmarca.Enabled = False
        Me.BtnArmmarca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnArmmarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnArmmarca.Image = CType(resources.GetObject("BtnArmmarca.Image"), System.Drawing.Image)
        Me.BtnArmmarca.Location = New System.Drawing.Point(640, 24)
        Me.BtnArmmarca.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnArmmarca.Name = "BtnArmmarca"
        Me.BtnArmmarca.Size = New System.Drawing.Size(33, 31)
        Me.BtnArmmarca.TabIndex = 2
        Me.BtnArmmarca.UseVisualStyleBackColor = True
        '
        'CmbArmmarca
        '
        Me.CmbArmmarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbArmmarca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbArmmarca.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbArmmarca.FormattingEnabled = True
        Me.CmbArmmarca.Location = New System.Drawing.Point(178, 24)
        Me.CmbArmmarca.Name = "CmbArmmarca"
        Me.CmbArmmarca.Size = New System.Drawing.Size(240, 31)
        Me.CmbArmmarca.TabIndex = 0
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.Location = New System.Drawing.Point(253, 254)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox13.TabIndex = 65
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(14, 215)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox12.TabIndex = 64
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox11.Location = New System.Drawing.Point(14, 139)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 63
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox10.Location = New System.Drawing.Point(14, 28)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox10.TabIndex = 62
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(14, 103)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox9.TabIndex = 61
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(14, 65)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox8.TabIndex = 60
        Me.PictureBox8.TabStop = False
        '
        'TxtArmprecio
        '
        Me.TxtArmprecio.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmprecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmprecio.Location = New System.Drawing.Point(395, 250)
        Me.TxtArmprecio.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmprecio.MaxLength = 6
        Me.TxtArmprecio.Name = "TxtArmprecio"
        Me.TxtArmprecio.Size = New System.Drawing.Size(73, 30)
        Me.TxtArmprecio.TabIndex = 13
        Me.TxtArmprecio.Text = "0,00"
        Me.TxtArmprecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(286, 255)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 20)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "P. Venta :"
        '
        'TxtArmmini
        '
        Me.TxtArmmini.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmmini.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmmini.Location = New System.Drawing.Point(600, 250)
        Me.TxtArmmini.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmmini.MaxLength = 6
        Me.TxtArmmini.Name = "TxtArmmini"
        Me.TxtArmmini.Size = New System.Drawing.Size(73, 30)
        Me.TxtArmmini.TabIndex = 14
        Me.TxtArmmini.Text = "0,00"
        Me.TxtArmmini.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(476, 255)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 20)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "P. Mínimo :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(47, 216)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 20)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "PROVEEDOR :"
        '
        'TxtArmmodelo
        '
        Me.TxtArmmodelo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmmodelo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmmodelo.Location = New System.Drawing.Point(425, 135)
        Me.TxtArmmodelo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmmodelo.MaxLength = 30
        Me.TxtArmmodelo.Name = "TxtArmmodelo"
        Me.TxtArmmodelo.Size = New System.Drawing.Size(207, 30)
        Me.TxtArmmodelo.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(47, 140)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 20)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "MODELO :"
        '
        'TxtArmmarca
        '
        Me.TxtArmmarca.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmmarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmmarca.Location = New System.Drawing.Point(425, 24)
        Me.TxtArmmarca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmmarca.MaxLength = 30
        Me.TxtArmmarca.Name = "TxtArmmarca"
        Me.TxtArmmarca.Size = New System.Drawing.Size(167, 30)
        Me.TxtArmmarca.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(47, 29)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 20)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "MARCA :"
        '
        'TxtArmnom
        '
        Me.TxtArmnom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtArmnom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtArmnom.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmnom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmnom.Location = New System.Drawing.Point(178, 99)
        Me.TxtArmnom.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmnom.MaxLength = 70
        Me.TxtArmnom.Name = "TxtArmnom"
        Me.TxtArmnom.ReadOnly = True
        Me.TxtArmnom.Size = New System.Drawing.Size(495, 30)
        Me.TxtArmnom.TabIndex = 5
        Me.TxtArmnom.Text = "-"
        Me.TxtArmnom.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(47, 104)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "NOMBRE :"
        '
        'TxtArmcod
        '
        Me.TxtArmcod.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmcod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmcod.Location = New System.Drawing.Point(462, 61)
        Me.TxtArmcod.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmcod.MaxLength = 10
        Me.TxtArmcod.Name = "TxtArmcod"
        Me.TxtArmcod.ReadOnly = True
        Me.TxtArmcod.Size = New System.Drawing.Size(211, 30)
        Me.TxtArmcod.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(262, 66)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "CODIGO ARMAZON :"
        '
        'LblCategamono
        '
        Me.LblCategamono.AutoSize = True
        Me.LblCategamono.BackColor = System.Drawing.Color.Transparent
        Me.LblCategamono.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCategamono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblCategamono.Location = New System.Drawing.Point(438, 110)
        Me.LblCategamono.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCategamono.Name = "LblCategamono"
        Me.LblCategamono.Size = New System.Drawing.Size(226, 36)
        Me.LblCategamono.TabIndex = 69
        Me.LblCategamono.Text = "ARMAZONES"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(181, 110)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(235, 36)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "CATEGORIA :"
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.LblTitulo.Font = New System.Drawing.Font("Nasalization", 33.75!, CType((System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.Maroon
        Me.LblTitulo.Location = New System.Drawing.Point(54, 48)
        Me.LblTitulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(535, 53)
        Me.LblTitulo.TabIndex = 72
        Me.LblTitulo.Text = "NUEVOS PRODUCTOS"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtBarras)
        Me.GroupBox2.Location = New System.Drawing.Point(786, 418)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(481, 120)
        Me.GroupBox2.TabIndex = 73
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Código de Barras"
        '
        'TxtBarras
        '
        Me.TxtBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBarras.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtBarras.Location = New System.Drawing.Point(18, 22)
        Me.TxtBarras.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBarras.MaxLength = 12
        Me.TxtBarras.Name = "TxtBarras"
        Me.TxtBarras.Size = New System.Drawing.Size(451, 98)
        Me.TxtBarras.TabIndex = 2
        Me.TxtBarras.Text = "1234567890-1"
        Me.TxtBarras.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(181, 157)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(146, 36)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "LOCAL :"
        '
        'OptPrin
        '
        Me.OptPrin.AutoSize = True
        Me.OptPrin.BackColor = System.Drawing.Color.Transparent
        Me.OptPrin.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPrin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptPrin.Location = New System.Drawing.Point(419, 161)
        Me.OptPrin.Name = "OptPrin"
        Me.OptPrin.Size = New System.Drawing.Size(146, 32)
        Me.OptPrin.TabIndex = 75
        Me.OptPrin.TabStop = True
        Me.OptPrin.Text = "Principal"
        Me.OptPrin.UseVisualStyleBackColor = False
        '
        'OptSsal
        '
        Me.OptSsal.AutoSize = True
        Me.OptSsal.BackColor = System.Drawing.Color.Transparent
        Me.OptSsal.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSsal.ForeColor = System.Drawing.Color.Teal
        Me.OptSsal.Location = New System.Drawing.Point(592, 161)
        Me.OptSsal.Name = "OptSsal"
        Me.OptSsal.Size = New System.Drawing.Size(143, 32)
        Me.OptSsal.TabIndex = 76
        Me.OptSsal.TabStop = True
        Me.OptSsal.Text = "Sucursal"
        Me.OptSsal.UseVisualStyleBackColor = False
        Me.OptSsal.Visible = False
        '
        'FrmProdArmazon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1303, 606)
        Me.Controls.Add(Me.OptSsal)
        Me.Controls.Add(Me.OptPrin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.PcbArm)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblCategamono)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdArmazon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcbArm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents PcbArm As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbArmProvee As System.Windows.Forms.ComboBox
    Friend WithEvents CmbArmmodelo As System.Windows.Forms.ComboBox
    Friend WithEvents BtnArmmodelo As System.Windows.Forms.Button
    Friend WithEvents BtnArmmarca As System.Windows.Forms.Button
    Friend WithEvents CmbArmmarca As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtArmprecio As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtArmmini As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtArmmodelo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtArmmarca As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtArmnom As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtArmcod As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblCategamono As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblTitulo As System.Windows.Forms.Label
    Friend WithEvents CmbGrupo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkAdicional As System.Windows.Forms.CheckBox
    Friend WithEvents CmbArmMater As System.Windows.Forms.ComboBox
    Friend WithEvents BtnArmMater As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtArmMater As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtBarras As System.Windows.Forms.TextBox
    Friend WithEvents TxtLetra As System.Windows.Forms.TextBox
    Friend WithEvents TxtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents OptPrin As System.Windows.Forms.RadioButton
    Friend WithEvents OptSsal As System.Windows.Forms.RadioButton
End Class
