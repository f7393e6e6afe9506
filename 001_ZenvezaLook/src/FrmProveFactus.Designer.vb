<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProveFactus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProveFactus))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmbProve = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DtgvFacturas = New System.Windows.Forms.DataGridView()
        Me.LblTotalfac = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DtgvDetalle = New System.Windows.Forms.DataGridView()
        Me.BtnPagar = New System.Windows.Forms.Button()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnElimina = New System.Windows.Forms.Button()
        Me.grpDatos = New System.Windows.Forms.GroupBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.OptTran = New System.Windows.Forms.RadioButton()
        Me.OptCheque = New System.Windows.Forms.RadioButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.TxtEfectivo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtCheque = New System.Windows.Forms.TextBox()
        Me.TxtProvi = New System.Windows.Forms.TextBox()
        Me.TxtValche = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Dtpfecha = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtBanco = New System.Windows.Forms.Label()
        Me.CmbBanco = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnCheque = New System.Windows.Forms.Button()
        Me.TxtValpago = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblCheque = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DtgvCheques = New System.Windows.Forms.DataGridView()
        Me.TxtValor = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DtgvFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DtgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDatos.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtgvCheques, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Size = New System.Drawing.Size(531, 49)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "CUENTAS POR PAGAR"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmbProve)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(53, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(713, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Selección del Proveedor"
        '
        'CmbProve
        '
        Me.CmbProve.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProve.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProve.FormattingEnabled = True
        Me.CmbProve.Location = New System.Drawing.Point(304, 17)
        Me.CmbProve.Name = "CmbProve"
        Me.CmbProve.Size = New System.Drawing.Size(399, 27)
        Me.CmbProve.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(51, 21)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(234, 18)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "SELECCIONE EL PROVEEDOR :"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(24, 19)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 57
        Me.PictureBox3.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.DtgvFacturas)
        Me.GroupBox2.Controls.Add(Me.LblTotalfac)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(23, 170)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(743, 260)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Facturas Recibidas "
        '
        'DtgvFacturas
        '
        Me.DtgvFacturas.AllowUserToAddRows = False
        Me.DtgvFacturas.AllowUserToDeleteRows = False
        Me.DtgvFacturas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvFacturas.Location = New System.Drawing.Point(6, 21)
        Me.DtgvFacturas.Name = "DtgvFacturas"
        Me.DtgvFacturas.ReadOnly = True
        Me.DtgvFacturas.RowHeadersWidth = 51
        Me.DtgvFacturas.RowTemplate.Height = 24
        Me.DtgvFacturas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvFacturas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvFacturas.Size = New System.Drawing.Size(727, 207)
        Me.DtgvFacturas.TabIndex = 0
        '
        'LblTotalfac
        '
        Me.LblTotalfac.AutoSize = True
        Me.LblTotalfac.BackColor = System.Drawing.Color.Transparent
        Me.LblTotalfac.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotalfac.ForeColor = System.Drawing.Color.Navy
        Me.LblTotalfac.Location = New System.Drawing.Point(409, 232)
        Me.LblTotalfac.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalfac.Name = "LblTotalfac"
        Me.LblTotalfac.Size = New System.Drawing.Size(61, 25)
        Me.LblTotalfac.TabIndex = 71
        Me.LblTotalfac.Text = "0,00"
        Me.LblTotalfac.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 231)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(370, 25)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "VALOR TOTAL DE FACTURAS : $"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.DtgvDetalle)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(23, 434)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(743, 211)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detalle por Factura"
        '
        'DtgvDetalle
        '
        Me.DtgvDetalle.AllowUserToAddRows = False
        Me.DtgvDetalle.AllowUserToDeleteRows = False
        Me.DtgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvDetalle.Location = New System.Drawing.Point(6, 21)
        Me.DtgvDetalle.Name = "DtgvDetalle"
        Me.DtgvDetalle.RowHeadersWidth = 51
        Me.DtgvDetalle.RowTemplate.Height = 24
        Me.DtgvDetalle.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvDetalle.Size = New System.Drawing.Size(727, 184)
        Me.DtgvDetalle.TabIndex = 0
        '
        'BtnPagar
        '
        Me.BtnPagar.Enabled = False
        Me.BtnPagar.Image = CType(resources.GetObject("BtnPagar.Image"), System.Drawing.Image)
        Me.BtnPagar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPagar.Location = New System.Drawing.Point(1063, 616)
        Me.BtnPagar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPagar.Name = "BtnPagar"
        Me.BtnPagar.Size = New System.Drawing.Size(167, 29)
        Me.BtnPagar.TabIndex = 11
        Me.BtnPagar.Text = "Generar Pago"
        Me.BtnPagar.UseVisualStyleBackColor = True
        '
        'BtnSalir
        '
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1234, 616)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(115, 29)
        Me.BtnSalir.TabIndex = 12
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnElimina
        '
        Me.BtnElimina.Enabled = False
        Me.BtnElimina.Image = CType(resources.GetObject("BtnElimina.Image"), System.Drawing.Image)
        Me.BtnElimina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnElimina.Location = New System.Drawing.Point(787, 616)
        Me.BtnElimina.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElimina.Name = "BtnElimina"
        Me.BtnElimina.Size = New System.Drawing.Size(157, 29)
        Me.BtnElimina.TabIndex = 10
        Me.BtnElimina.Text = "Eliminar Cheque"
        Me.BtnElimina.UseVisualStyleBackColor = True
        '
        'grpDatos
        '
        Me.grpDatos.BackColor = System.Drawing.Color.Transparent
        Me.grpDatos.Controls.Add(Me.PictureBox9)
        Me.grpDatos.Controls.Add(Me.PictureBox8)
        Me.grpDatos.Controls.Add(Me.OptTran)
        Me.grpDatos.Controls.Add(Me.OptCheque)
        Me.grpDatos.Controls.Add(Me.PictureBox7)
        Me.grpDatos.Controls.Add(Me.TxtEfectivo)
        Me.grpDatos.Controls.Add(Me.Label13)
        Me.grpDatos.Controls.Add(Me.PictureBox6)
        Me.grpDatos.Controls.Add(Me.PictureBox5)
        Me.grpDatos.Controls.Add(Me.PictureBox4)
        Me.grpDatos.Controls.Add(Me.PictureBox2)
        Me.grpDatos.Controls.Add(Me.PictureBox1)
        Me.grpDatos.Controls.Add(Me.TxtCheque)
        Me.grpDatos.Controls.Add(Me.TxtProvi)
        Me.grpDatos.Controls.Add(Me.TxtValche)
        Me.grpDatos.Controls.Add(Me.Label11)
        Me.grpDatos.Controls.Add(Me.Label10)
        Me.grpDatos.Controls.Add(Me.Dtpfecha)
        Me.grpDatos.Controls.Add(Me.Label9)
        Me.grpDatos.Controls.Add(Me.TxtBanco)
        Me.grpDatos.Controls.Add(Me.CmbBanco)
        Me.grpDatos.Controls.Add(Me.Label7)
        Me.grpDatos.Controls.Add(Me.Label6)
        Me.grpDatos.Enabled = False
        Me.grpDatos.Location = New System.Drawing.Point(787, 155)
        Me.grpDatos.Name = "grpDatos"
        Me.grpDatos.Size = New System.Drawing.Size(564, 258)
        Me.grpDatos.TabIndex = 2
        Me.grpDatos.TabStop = False
        Me.grpDatos.Text = "Formas de Pago"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(264, 76)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox9.TabIndex = 76
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(69, 76)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox8.TabIndex = 75
        Me.PictureBox8.TabStop = False
        '
        'OptTran
        '
        Me.OptTran.AutoSize = True
        Me.OptTran.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OptTran.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptTran.Location = New System.Drawing.Point(295, 75)
        Me.OptTran.Name = "OptTran"
        Me.OptTran.Size = New System.Drawing.Size(159, 24)
        Me.OptTran.TabIndex = 74
        Me.OptTran.TabStop = True
        Me.OptTran.Text = "Transferencia"
        Me.OptTran.UseVisualStyleBackColor = True
        '
        'OptCheque
        '
        Me.OptCheque.AutoSize = True
        Me.OptCheque.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.OptCheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptCheque.Location = New System.Drawing.Point(100, 75)
        Me.OptCheque.Name = "OptCheque"
        Me.OptCheque.Size = New System.Drawing.Size(100, 24)
        Me.OptCheque.TabIndex = 74
        Me.OptCheque.TabStop = True
        Me.OptCheque.Text = "Cheque"
        Me.OptCheque.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(292, 224)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox7.TabIndex = 73
        Me.PictureBox7.TabStop = False
        '
        'TxtEfectivo
        '
        Me.TxtEfectivo.BackColor = System.Drawing.Color.White
        Me.TxtEfectivo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEfectivo.Location = New System.Drawing.Point(153, 220)
        Me.TxtEfectivo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEfectivo.MaxLength = 10
        Me.TxtEfectivo.Name = "TxtEfectivo"
        Me.TxtEfectivo.Size = New System.Drawing.Size(97, 30)
        Me.TxtEfectivo.TabIndex = 7
        Me.TxtEfectivo.Text = "0,00"
        Me.TxtEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(46, 225)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 20)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "Efectivo :"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(9, 224)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox6.TabIndex = 70
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(9, 188)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox5.TabIndex = 69
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(9, 153)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox4.TabIndex = 68
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(9, 117)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox2.TabIndex = 67
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(9, 29)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 23)
        Me.PictureBox1.TabIndex = 66
        Me.PictureBox1.TabStop = False
        '
        'TxtCheque
        '
        Me.TxtCheque.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCheque.Location = New System.Drawing.Point(219, 151)
        Me.TxtCheque.MaxLength = 10
        Me.TxtCheque.Name = "TxtCheque"
        Me.TxtCheque.ReadOnly = True
        Me.TxtCheque.Size = New System.Drawing.Size(197, 29)
        Me.TxtCheque.TabIndex = 5
        Me.TxtCheque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtProvi
        '
        Me.TxtProvi.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvi.Location = New System.Drawing.Point(219, 26)
        Me.TxtProvi.MaxLength = 4
        Me.TxtProvi.Name = "TxtProvi"
        Me.TxtProvi.ReadOnly = True
        Me.TxtProvi.Size = New System.Drawing.Size(166, 29)
        Me.TxtProvi.TabIndex = 3
        Me.TxtProvi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtValche
        '
        Me.TxtValche.BackColor = System.Drawing.SystemColors.Window
        Me.TxtValche.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValche.Location = New System.Drawing.Point(424, 220)
        Me.TxtValche.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtValche.MaxLength = 10
        Me.TxtValche.Name = "TxtValche"
        Me.TxtValche.ReadOnly = True
        Me.TxtValche.Size = New System.Drawing.Size(97, 30)
        Me.TxtValche.TabIndex = 8
        Me.TxtValche.Text = "0,00"
        Me.TxtValche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(324, 225)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 20)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "Cheque :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(41, 189)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(159, 20)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "Fecha de Pago :"
        '
        'Dtpfecha
        '
        Me.Dtpfecha.Enabled = False
        Me.Dtpfecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtpfecha.Location = New System.Drawing.Point(219, 186)
        Me.Dtpfecha.Name = "Dtpfecha"
        Me.Dtpfecha.Size = New System.Drawing.Size(339, 27)
        Me.Dtpfecha.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(41, 154)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(171, 20)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Nº Cheq/Transf :"
        '
        'TxtBanco
        '
        Me.TxtBanco.AutoSize = True
        Me.TxtBanco.BackColor = System.Drawing.Color.Transparent
        Me.TxtBanco.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBanco.ForeColor = System.Drawing.Color.Purple
        Me.TxtBanco.Location = New System.Drawing.Point(533, 68)
        Me.TxtBanco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TxtBanco.Name = "TxtBanco"
        Me.TxtBanco.Size = New System.Drawing.Size(13, 17)
        Me.TxtBanco.TabIndex = 8
        Me.TxtBanco.Text = " "
        Me.TxtBanco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbBanco
        '
        Me.CmbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBanco.Enabled = False
        Me.CmbBanco.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBanco.FormattingEnabled = True
        Me.CmbBanco.Items.AddRange(New Object() {"Bco. Pichincha", "Bco. Guayaquil", "Bco. Pacífico", "Mutualista Pichincha"})
        Me.CmbBanco.Location = New System.Drawing.Point(219, 114)
        Me.CmbBanco.Name = "CmbBanco"
        Me.CmbBanco.Size = New System.Drawing.Size(312, 28)
        Me.CmbBanco.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(41, 118)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 20)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Selección Banco :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(41, 30)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(158, 20)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Nº Provisional :"
        '
        'BtnCheque
        '
        Me.BtnCheque.Enabled = False
        Me.BtnCheque.Image = CType(resources.GetObject("BtnCheque.Image"), System.Drawing.Image)
        Me.BtnCheque.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCheque.Location = New System.Drawing.Point(952, 616)
        Me.BtnCheque.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCheque.Name = "BtnCheque"
        Me.BtnCheque.Size = New System.Drawing.Size(103, 29)
        Me.BtnCheque.TabIndex = 9
        Me.BtnCheque.Text = "Registrar"
        Me.BtnCheque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCheque.UseVisualStyleBackColor = True
        '
        'TxtValpago
        '
        Me.TxtValpago.BackColor = System.Drawing.Color.White
        Me.TxtValpago.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValpago.Location = New System.Drawing.Point(1063, 118)
        Me.TxtValpago.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtValpago.MaxLength = 9
        Me.TxtValpago.Name = "TxtValpago"
        Me.TxtValpago.ReadOnly = True
        Me.TxtValpago.Size = New System.Drawing.Size(140, 30)
        Me.TxtValpago.TabIndex = 1
        Me.TxtValpago.Text = " 0,00"
        Me.TxtValpago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(867, 123)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(194, 20)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "VALOR A PAGAR : $"
        '
        'LblCheque
        '
        Me.LblCheque.AutoSize = True
        Me.LblCheque.BackColor = System.Drawing.Color.Transparent
        Me.LblCheque.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCheque.ForeColor = System.Drawing.Color.Green
        Me.LblCheque.Location = New System.Drawing.Point(1240, 569)
        Me.LblCheque.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCheque.Name = "LblCheque"
        Me.LblCheque.Size = New System.Drawing.Size(51, 20)
        Me.LblCheque.TabIndex = 75
        Me.LblCheque.Text = "0,00"
        Me.LblCheque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(1078, 569)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(154, 20)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "VALOR TOTAL :"
        '
        'DtgvCheques
        '
        Me.DtgvCheques.AllowUserToAddRows = False
        Me.DtgvCheques.AllowUserToDeleteRows = False
        Me.DtgvCheques.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvCheques.Location = New System.Drawing.Point(787, 423)
        Me.DtgvCheques.Name = "DtgvCheques"
        Me.DtgvCheques.ReadOnly = True
        Me.DtgvCheques.RowHeadersWidth = 51
        Me.DtgvCheques.RowTemplate.Height = 24
        Me.DtgvCheques.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvCheques.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvCheques.Size = New System.Drawing.Size(564, 136)
        Me.DtgvCheques.TabIndex = 73
        '
        'TxtValor
        '
        Me.TxtValor.BackColor = System.Drawing.Color.White
        Me.TxtValor.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtValor.Location = New System.Drawing.Point(1205, 118)
        Me.TxtValor.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtValor.MaxLength = 9
        Me.TxtValor.Name = "TxtValor"
        Me.TxtValor.ReadOnly = True
        Me.TxtValor.Size = New System.Drawing.Size(140, 30)
        Me.TxtValor.TabIndex = 78
        Me.TxtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtValor.Visible = False
        '
        'FrmProveFactus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1360, 706)
        Me.Controls.Add(Me.TxtValor)
        Me.Controls.Add(Me.LblCheque)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DtgvCheques)
        Me.Controls.Add(Me.BtnPagar)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnElimina)
        Me.Controls.Add(Me.grpDatos)
        Me.Controls.Add(Me.TxtValpago)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.BtnCheque)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProveFactus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DtgvFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DtgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDatos.ResumeLayout(False)
        Me.grpDatos.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtgvCheques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CmbProve As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents DtgvFacturas As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents DtgvDetalle As DataGridView
    Friend WithEvents LblTotalfac As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnPagar As Button
    Friend WithEvents BtnSalir As Button
    Friend WithEvents BtnElimina As Button
    Friend WithEvents grpDatos As GroupBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents TxtEfectivo As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TxtCheque As TextBox
    Friend WithEvents TxtProvi As TextBox
    Friend WithEvents TxtValche As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Dtpfecha As DateTimePicker
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtBanco As Label
    Friend WithEvents CmbBanco As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnCheque As Button
    Friend WithEvents TxtValpago As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents LblCheque As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents DtgvCheques As DataGridView
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents OptTran As RadioButton
    Friend WithEvents OptCheque As RadioButton
    Friend WithEvents TxtValor As TextBox
End Class
