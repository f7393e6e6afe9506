<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProdLentecon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProdLentecon))
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnLencsalir = New System.Windows.Forms.Button()
        Me.BtnLencaceptar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtCaja = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CmbLentipo = New System.Windows.Forms.ComboBox()
        Me.BtnLentipo = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtLentipo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtCylmi = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtCylma = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtEscylmi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtEscylma = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtAddlmi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtAddlma = New System.Windows.Forms.TextBox()
        Me.TxtLencmini = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmbLencprove = New System.Windows.Forms.ComboBox()
        Me.CmbLenccolor = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtEsflmi = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtEsflma = New System.Windows.Forms.TextBox()
        Me.BtnLenccolor = New System.Windows.Forms.Button()
        Me.BtnLencmarca = New System.Windows.Forms.Button()
        Me.CmbLencmarca = New System.Windows.Forms.ComboBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.TxtLencprecio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtLenccolor = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtLencmarca = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtLencdiseno = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtLenccode = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblTitulo = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(470, 134)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(434, 40)
        Me.Label20.TabIndex = 78
        Me.Label20.Text = "LENTES DE CONTACTO"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(49, 120)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(124, 73)
        Me.PictureBox2.TabIndex = 77
        Me.PictureBox2.TabStop = False
        '
        'BtnLencsalir
        '
        Me.BtnLencsalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLencsalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLencsalir.Image = CType(resources.GetObject("BtnLencsalir.Image"), System.Drawing.Image)
        Me.BtnLencsalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLencsalir.Location = New System.Drawing.Point(517, 333)
        Me.BtnLencsalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLencsalir.Name = "BtnLencsalir"
        Me.BtnLencsalir.Size = New System.Drawing.Size(173, 34)
        Me.BtnLencsalir.TabIndex = 23
        Me.BtnLencsalir.Text = "Salir"
        Me.BtnLencsalir.UseVisualStyleBackColor = True
        '
        'BtnLencaceptar
        '
        Me.BtnLencaceptar.Enabled = False
        Me.BtnLencaceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLencaceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLencaceptar.Image = CType(resources.GetObject("BtnLencaceptar.Image"), System.Drawing.Image)
        Me.BtnLencaceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLencaceptar.Location = New System.Drawing.Point(336, 333)
        Me.BtnLencaceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLencaceptar.Name = "BtnLencaceptar"
        Me.BtnLencaceptar.Size = New System.Drawing.Size(173, 34)
        Me.BtnLencaceptar.TabIndex = 22
        Me.BtnLencaceptar.Text = "Registrar"
        Me.BtnLencaceptar.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TxtCaja)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.CmbLentipo)
        Me.GroupBox2.Controls.Add(Me.BtnLentipo)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.TxtLentipo)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.TxtLencmini)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.CmbLencprove)
        Me.GroupBox2.Controls.Add(Me.BtnLencsalir)
        Me.GroupBox2.Controls.Add(Me.CmbLenccolor)
        Me.GroupBox2.Controls.Add(Me.BtnLencaceptar)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.BtnLenccolor)
        Me.GroupBox2.Controls.Add(Me.BtnLencmarca)
        Me.GroupBox2.Controls.Add(Me.CmbLencmarca)
        Me.GroupBox2.Controls.Add(Me.PictureBox16)
        Me.GroupBox2.Controls.Add(Me.PictureBox17)
        Me.GroupBox2.Controls.Add(Me.PictureBox18)
        Me.GroupBox2.Controls.Add(Me.PictureBox19)
        Me.GroupBox2.Controls.Add(Me.PictureBox20)
        Me.GroupBox2.Controls.Add(Me.PictureBox21)
        Me.GroupBox2.Controls.Add(Me.TxtLencprecio)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TxtLenccolor)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TxtLencmarca)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TxtLencdiseno)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TxtLenccode)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Location = New System.Drawing.Point(49, 201)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(1223, 381)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalles del Producto"
        '
        'TxtCaja
        '
        Me.TxtCaja.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCaja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCaja.Location = New System.Drawing.Point(722, 282)
        Me.TxtCaja.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCaja.MaxLength = 6
        Me.TxtCaja.Name = "TxtCaja"
        Me.TxtCaja.Size = New System.Drawing.Size(42, 30)
        Me.TxtCaja.TabIndex = 73
        Me.TxtCaja.Text = "0"
        Me.TxtCaja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(523, 287)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(172, 20)
        Me.Label19.TabIndex = 74
        Me.Label19.Text = "Cantidad X Caja :"
        '
        'CmbLentipo
        '
        Me.CmbLentipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLentipo.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbLentipo.FormattingEnabled = True
        Me.CmbLentipo.Location = New System.Drawing.Point(178, 197)
        Me.CmbLentipo.Name = "CmbLentipo"
        Me.CmbLentipo.Size = New System.Drawing.Size(257, 31)
        Me.CmbLentipo.TabIndex = 8
        '
        'BtnLentipo
        '
        Me.BtnLentipo.Enabled = False
        Me.BtnLentipo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLentipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLentipo.Image = CType(resources.GetObject("BtnLentipo.Image"), System.Drawing.Image)
        Me.BtnLentipo.Location = New System.Drawing.Point(657, 197)
        Me.BtnLentipo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLentipo.Name = "BtnLentipo"
        Me.BtnLentipo.Size = New System.Drawing.Size(33, 31)
        Me.BtnLentipo.TabIndex = 10
        Me.BtnLentipo.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(31, 201)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 72
        Me.PictureBox1.TabStop = False
        '
        'TxtLentipo
        '
        Me.TxtLentipo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLentipo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLentipo.Location = New System.Drawing.Point(442, 197)
        Me.TxtLentipo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLentipo.MaxLength = 20
        Me.TxtLentipo.Name = "TxtLentipo"
        Me.TxtLentipo.Size = New System.Drawing.Size(207, 30)
        Me.TxtLentipo.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(64, 202)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(69, 20)
        Me.Label18.TabIndex = 71
        Me.Label18.Text = "TIPO :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TxtCylmi)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TxtCylma)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtEscylmi)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtEscylma)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(788, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(357, 122)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Esfera + Cylindro"
        '
        'TxtCylmi
        '
        Me.TxtCylmi.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCylmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCylmi.Location = New System.Drawing.Point(251, 77)
        Me.TxtCylmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCylmi.MaxLength = 6
        Me.TxtCylmi.Name = "TxtCylmi"
        Me.TxtCylmi.Size = New System.Drawing.Size(62, 30)
        Me.TxtCylmi.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(17, 82)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 20)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Cylindro :"
        '
        'TxtCylma
        '
        Me.TxtCylma.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCylma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCylma.Location = New System.Drawing.Point(121, 77)
        Me.TxtCylma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCylma.MaxLength = 6
        Me.TxtCylma.Name = "TxtCylma"
        Me.TxtCylma.Size = New System.Drawing.Size(62, 30)
        Me.TxtCylma.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(225, 18)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 20)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "Lim. Menor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(95, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Lim. Mayor"
        '
        'TxtEscylmi
        '
        Me.TxtEscylmi.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEscylmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEscylmi.Location = New System.Drawing.Point(251, 42)
        Me.TxtEscylmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEscylmi.MaxLength = 6
        Me.TxtEscylmi.Name = "TxtEscylmi"
        Me.TxtEscylmi.Size = New System.Drawing.Size(62, 30)
        Me.TxtEscylmi.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(17, 47)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 20)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Esfera :"
        '
        'TxtEscylma
        '
        Me.TxtEscylma.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEscylma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEscylma.Location = New System.Drawing.Point(121, 42)
        Me.TxtEscylma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEscylma.MaxLength = 6
        Me.TxtEscylma.Name = "TxtEscylma"
        Me.TxtEscylma.Size = New System.Drawing.Size(62, 30)
        Me.TxtEscylma.TabIndex = 16
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.TxtAddlmi)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.TxtAddlma)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(788, 232)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(357, 86)
        Me.GroupBox4.TabIndex = 19
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ADD"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(225, 18)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 20)
        Me.Label7.TabIndex = 68
        Me.Label7.Text = "Lim. Menor"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(95, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Lim. Mayor"
        '
        'TxtAddlmi
        '
        Me.TxtAddlmi.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddlmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAddlmi.Location = New System.Drawing.Point(251, 42)
        Me.TxtAddlmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAddlmi.MaxLength = 6
        Me.TxtAddlmi.Name = "TxtAddlmi"
        Me.TxtAddlmi.Size = New System.Drawing.Size(62, 30)
        Me.TxtAddlmi.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(17, 47)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "ADD:"
        '
        'TxtAddlma
        '
        Me.TxtAddlma.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddlma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAddlma.Location = New System.Drawing.Point(121, 42)
        Me.TxtAddlma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAddlma.MaxLength = 6
        Me.TxtAddlma.Name = "TxtAddlma"
        Me.TxtAddlma.Size = New System.Drawing.Size(62, 30)
        Me.TxtAddlma.TabIndex = 20
        '
        'TxtLencmini
        '
        Me.TxtLencmini.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLencmini.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLencmini.Location = New System.Drawing.Point(413, 282)
        Me.TxtLencmini.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLencmini.MaxLength = 6
        Me.TxtLencmini.Name = "TxtLencmini"
        Me.TxtLencmini.Size = New System.Drawing.Size(73, 30)
        Me.TxtLencmini.TabIndex = 13
        Me.TxtLencmini.Text = "0,00"
        Me.TxtLencmini.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(289, 287)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 20)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "P. Mínimo :"
        '
        'CmbLencprove
        '
        Me.CmbLencprove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLencprove.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbLencprove.FormattingEnabled = True
        Me.CmbLencprove.Location = New System.Drawing.Point(210, 238)
        Me.CmbLencprove.Name = "CmbLencprove"
        Me.CmbLencprove.Size = New System.Drawing.Size(480, 31)
        Me.CmbLencprove.TabIndex = 11
        '
        'CmbLenccolor
        '
        Me.CmbLenccolor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLenccolor.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbLenccolor.FormattingEnabled = True
        Me.CmbLenccolor.Location = New System.Drawing.Point(178, 157)
        Me.CmbLenccolor.Name = "CmbLenccolor"
        Me.CmbLenccolor.Size = New System.Drawing.Size(257, 31)
        Me.CmbLenccolor.TabIndex = 5
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.TxtEsflmi)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.TxtEsflma)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(788, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(357, 86)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Esfera"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(225, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 20)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Lim. Menor"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(95, 18)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 20)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "Lim. Mayor"
        '
        'TxtEsflmi
        '
        Me.TxtEsflmi.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsflmi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEsflmi.Location = New System.Drawing.Point(251, 42)
        Me.TxtEsflmi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEsflmi.MaxLength = 6
        Me.TxtEsflmi.Name = "TxtEsflmi"
        Me.TxtEsflmi.Size = New System.Drawing.Size(62, 30)
        Me.TxtEsflmi.TabIndex = 15
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(17, 47)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 20)
        Me.Label33.TabIndex = 66
        Me.Label33.Text = "Esfera :"
        '
        'TxtEsflma
        '
        Me.TxtEsflma.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsflma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEsflma.Location = New System.Drawing.Point(121, 42)
        Me.TxtEsflma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEsflma.MaxLength = 6
        Me.TxtEsflma.Name = "TxtEsflma"
        Me.TxtEsflma.Size = New System.Drawing.Size(62, 30)
        Me.TxtEsflma.TabIndex = 14
        '
        'BtnLenccolor
        '
        Me.BtnLenccolor.Enabled = False
        Me.BtnLenccolor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLenccolor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLenccolor.Image = CType(resources.GetObject("BtnLenccolor.Image"), System.Drawing.Image)
        Me.BtnLenccolor.Location = New System.Drawing.Point(657, 157)
        Me.BtnLenccolor.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLenccolor.Name = "BtnLenccolor"
        Me.BtnLenccolor.Size = New System.Drawing.Size(33, 31)
        Me.BtnLenccolor.TabIndex = 7
        Me.BtnLenccolor.UseVisualStyleBackColor = True
        '
        'BtnLencmarca
        '
        Me.BtnLencmarca.Enabled = False
        Me.BtnLencmarca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLencmarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLencmarca.Image = CType(resources.GetObject("BtnLencmarca.Image"), System.Drawing.Image)
        Me.BtnLencmarca.Location = New System.Drawing.Point(657, 118)
        Me.BtnLencmarca.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnLencmarca.Name = "BtnLencmarca"
        Me.BtnLencmarca.Size = New System.Drawing.Size(33, 31)
        Me.BtnLencmarca.TabIndex = 4
        Me.BtnLencmarca.UseVisualStyleBackColor = True
        '
        'CmbLencmarca
        '
        Me.CmbLencmarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLencmarca.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbLencmarca.FormattingEnabled = True
        Me.CmbLencmarca.Location = New System.Drawing.Point(178, 118)
        Me.CmbLencmarca.Name = "CmbLencmarca"
        Me.CmbLencmarca.Size = New System.Drawing.Size(257, 31)
        Me.CmbLencmarca.TabIndex = 2
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox16.Location = New System.Drawing.Point(31, 286)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox16.TabIndex = 65
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = CType(resources.GetObject("PictureBox17.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.Location = New System.Drawing.Point(31, 242)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox17.TabIndex = 64
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackgroundImage = CType(resources.GetObject("PictureBox18.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox18.Location = New System.Drawing.Point(31, 161)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox18.TabIndex = 63
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox19.Location = New System.Drawing.Point(31, 122)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox19.TabIndex = 62
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox20.Location = New System.Drawing.Point(31, 84)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox20.TabIndex = 61
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackgroundImage = CType(resources.GetObject("PictureBox21.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox21.Location = New System.Drawing.Point(31, 46)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox21.TabIndex = 60
        Me.PictureBox21.TabStop = False
        '
        'TxtLencprecio
        '
        Me.TxtLencprecio.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLencprecio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLencprecio.Location = New System.Drawing.Point(178, 282)
        Me.TxtLencprecio.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLencprecio.MaxLength = 6
        Me.TxtLencprecio.Name = "TxtLencprecio"
        Me.TxtLencprecio.Size = New System.Drawing.Size(83, 30)
        Me.TxtLencprecio.TabIndex = 12
        Me.TxtLencprecio.Text = "0,00"
        Me.TxtLencprecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(64, 287)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 20)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "P. Venta :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(64, 243)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(139, 20)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "PROVEEDOR :"
        '
        'TxtLenccolor
        '
        Me.TxtLenccolor.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenccolor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLenccolor.Location = New System.Drawing.Point(442, 157)
        Me.TxtLenccolor.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenccolor.MaxLength = 30
        Me.TxtLenccolor.Name = "TxtLenccolor"
        Me.TxtLenccolor.Size = New System.Drawing.Size(207, 30)
        Me.TxtLenccolor.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(64, 162)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 20)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "COLOR :"
        '
        'TxtLencmarca
        '
        Me.TxtLencmarca.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLencmarca.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLencmarca.Location = New System.Drawing.Point(442, 118)
        Me.TxtLencmarca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLencmarca.MaxLength = 30
        Me.TxtLencmarca.Name = "TxtLencmarca"
        Me.TxtLencmarca.Size = New System.Drawing.Size(207, 30)
        Me.TxtLencmarca.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(64, 123)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 20)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "MARCA :"
        '
        'TxtLencdiseno
        '
        Me.TxtLencdiseno.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLencdiseno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLencdiseno.Location = New System.Drawing.Point(178, 80)
        Me.TxtLencdiseno.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLencdiseno.MaxLength = 30
        Me.TxtLencdiseno.Name = "TxtLencdiseno"
        Me.TxtLencdiseno.ReadOnly = True
        Me.TxtLencdiseno.Size = New System.Drawing.Size(512, 30)
        Me.TxtLencdiseno.TabIndex = 1
        Me.TxtLencdiseno.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(64, 85)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 20)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "DISEÑO :"
        '
        'TxtLenccode
        '
        Me.TxtLenccode.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenccode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLenccode.Location = New System.Drawing.Point(315, 42)
        Me.TxtLenccode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenccode.MaxLength = 10
        Me.TxtLenccode.Name = "TxtLenccode"
        Me.TxtLenccode.Size = New System.Drawing.Size(211, 30)
        Me.TxtLenccode.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(64, 47)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(210, 20)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "CODIGO PRINCIPAL :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Verdana", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(202, 134)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(262, 40)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "CATEGORIA :"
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
        Me.LblTitulo.TabIndex = 79
        Me.LblTitulo.Text = "NUEVOS PRODUCTOS"
        '
        'FrmProdLentecon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1303, 665)
        Me.Controls.Add(Me.LblTitulo)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label17)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProdLentecon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label20 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents BtnLencsalir As Button
    Friend WithEvents BtnLencaceptar As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CmbLencprove As ComboBox
    Friend WithEvents CmbLenccolor As ComboBox
    Friend WithEvents BtnLenccolor As Button
    Friend WithEvents BtnLencmarca As Button
    Friend WithEvents CmbLencmarca As ComboBox
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents TxtLencprecio As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtLenccolor As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtLencmarca As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TxtLencdiseno As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtLenccode As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents LblTitulo As Label
    Friend WithEvents TxtLencmini As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtAddlmi As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtAddlma As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TxtCylmi As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtCylma As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtEscylmi As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtEscylma As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtEsflmi As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents TxtEsflma As TextBox
    Friend WithEvents CmbLentipo As ComboBox
    Friend WithEvents BtnLentipo As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TxtLentipo As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TxtCaja As TextBox
    Friend WithEvents Label19 As Label
End Class
