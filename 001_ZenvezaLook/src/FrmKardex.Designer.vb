<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKardex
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKardex))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CmbGrupo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbArmmarca = New System.Windows.Forms.ComboBox()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.TxtArmcod = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dtgvKardex = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblStock = New System.Windows.Forms.Label()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.OptSsal = New System.Windows.Forms.RadioButton()
        Me.OptPrin = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TbcTablero = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmbTmarca = New System.Windows.Forms.ComboBox()
        Me.BtnTtransferir = New System.Windows.Forms.Button()
        Me.CmbTingresa = New System.Windows.Forms.ComboBox()
        Me.CmbTdsalida = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnTcodigo = New System.Windows.Forms.Button()
        Me.TxtTcodigo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dtgvKardex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbcTablero.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 28.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 44)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "KARDEX"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmbGrupo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CmbArmmarca)
        Me.GroupBox1.Controls.Add(Me.BtnBuscar)
        Me.GroupBox1.Controls.Add(Me.TxtArmcod)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(51, 164)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1013, 61)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opciones"
        '
        'CmbGrupo
        '
        Me.CmbGrupo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbGrupo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbGrupo.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbGrupo.FormattingEnabled = True
        Me.CmbGrupo.Location = New System.Drawing.Point(436, 19)
        Me.CmbGrupo.Name = "CmbGrupo"
        Me.CmbGrupo.Size = New System.Drawing.Size(62, 31)
        Me.CmbGrupo.TabIndex = 99
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(337, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 20)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "GRUPO :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(7, 24)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 20)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "MARCA :"
        '
        'CmbArmmarca
        '
        Me.CmbArmmarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbArmmarca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbArmmarca.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbArmmarca.FormattingEnabled = True
        Me.CmbArmmarca.Location = New System.Drawing.Point(103, 19)
        Me.CmbArmmarca.Name = "CmbArmmarca"
        Me.CmbArmmarca.Size = New System.Drawing.Size(199, 31)
        Me.CmbArmmarca.TabIndex = 99
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Enabled = False
        Me.BtnBuscar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBuscar.Image = CType(resources.GetObject("BtnBuscar.Image"), System.Drawing.Image)
        Me.BtnBuscar.Location = New System.Drawing.Point(969, 20)
        Me.BtnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(33, 28)
        Me.BtnBuscar.TabIndex = 94
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'TxtArmcod
        '
        Me.TxtArmcod.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmcod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtArmcod.Location = New System.Drawing.Point(786, 19)
        Me.TxtArmcod.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmcod.MaxLength = 15
        Me.TxtArmcod.Name = "TxtArmcod"
        Me.TxtArmcod.Size = New System.Drawing.Size(175, 30)
        Me.TxtArmcod.TabIndex = 94
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(535, 24)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(243, 20)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "CODIGO DEL ARMAZON :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.dtgvKardex)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1164, 276)
        Me.GroupBox2.TabIndex = 94
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Movimientos"
        '
        'dtgvKardex
        '
        Me.dtgvKardex.AllowUserToAddRows = False
        Me.dtgvKardex.AllowUserToDeleteRows = False
        Me.dtgvKardex.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvKardex.Location = New System.Drawing.Point(9, 21)
        Me.dtgvKardex.Name = "dtgvKardex"
        Me.dtgvKardex.ReadOnly = True
        Me.dtgvKardex.RowHeadersWidth = 51
        Me.dtgvKardex.RowTemplate.Height = 24
        Me.dtgvKardex.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dtgvKardex.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dtgvKardex.Size = New System.Drawing.Size(1149, 243)
        Me.dtgvKardex.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(107, 576)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 25)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "STOCK ACTUAL :"
        '
        'LblStock
        '
        Me.LblStock.AutoSize = True
        Me.LblStock.BackColor = System.Drawing.Color.Transparent
        Me.LblStock.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStock.ForeColor = System.Drawing.Color.Maroon
        Me.LblStock.Location = New System.Drawing.Point(312, 576)
        Me.LblStock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblStock.Name = "LblStock"
        Me.LblStock.Size = New System.Drawing.Size(26, 25)
        Me.LblStock.TabIndex = 97
        Me.LblStock.Text = "0"
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(953, 569)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(140, 38)
        Me.BtnSalir.TabIndex = 98
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnNuevo.Image = CType(resources.GetObject("BtnNuevo.Image"), System.Drawing.Image)
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnNuevo.Location = New System.Drawing.Point(805, 569)
        Me.BtnNuevo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(140, 38)
        Me.BtnNuevo.TabIndex = 99
        Me.BtnNuevo.Text = "Nuevo"
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'OptSsal
        '
        Me.OptSsal.AutoSize = True
        Me.OptSsal.BackColor = System.Drawing.Color.Transparent
        Me.OptSsal.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptSsal.ForeColor = System.Drawing.Color.Teal
        Me.OptSsal.Location = New System.Drawing.Point(460, 129)
        Me.OptSsal.Name = "OptSsal"
        Me.OptSsal.Size = New System.Drawing.Size(143, 32)
        Me.OptSsal.TabIndex = 102
        Me.OptSsal.TabStop = True
        Me.OptSsal.Text = "Sucursal"
        Me.OptSsal.UseVisualStyleBackColor = False
        '
        'OptPrin
        '
        Me.OptPrin.AutoSize = True
        Me.OptPrin.BackColor = System.Drawing.Color.Transparent
        Me.OptPrin.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPrin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptPrin.Location = New System.Drawing.Point(275, 129)
        Me.OptPrin.Name = "OptPrin"
        Me.OptPrin.Size = New System.Drawing.Size(146, 32)
        Me.OptPrin.TabIndex = 101
        Me.OptPrin.TabStop = True
        Me.OptPrin.Text = "Principal"
        Me.OptPrin.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(53, 125)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(146, 36)
        Me.Label12.TabIndex = 100
        Me.Label12.Text = "LOCAL :"
        '
        'TbcTablero
        '
        Me.TbcTablero.Controls.Add(Me.TabPage1)
        Me.TbcTablero.Controls.Add(Me.TabPage2)
        Me.TbcTablero.Location = New System.Drawing.Point(20, 231)
        Me.TbcTablero.Name = "TbcTablero"
        Me.TbcTablero.SelectedIndex = 0
        Me.TbcTablero.Size = New System.Drawing.Size(1188, 322)
        Me.TbcTablero.TabIndex = 103
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1180, 293)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Movimientos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.CmbTmarca)
        Me.TabPage2.Controls.Add(Me.BtnTtransferir)
        Me.TabPage2.Controls.Add(Me.CmbTingresa)
        Me.TabPage2.Controls.Add(Me.CmbTdsalida)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.BtnTcodigo)
        Me.TabPage2.Controls.Add(Me.TxtTcodigo)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1180, 293)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Transferencias"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(537, 153)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(98, 44)
        Me.PictureBox1.TabIndex = 109
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(626, 30)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 20)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "MARCA :"
        '
        'CmbTmarca
        '
        Me.CmbTmarca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTmarca.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTmarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTmarca.Enabled = False
        Me.CmbTmarca.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.CmbTmarca.FormattingEnabled = True
        Me.CmbTmarca.Location = New System.Drawing.Point(722, 25)
        Me.CmbTmarca.Name = "CmbTmarca"
        Me.CmbTmarca.Size = New System.Drawing.Size(199, 31)
        Me.CmbTmarca.TabIndex = 108
        '
        'BtnTtransferir
        '
        Me.BtnTtransferir.Enabled = False
        Me.BtnTtransferir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTtransferir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnTtransferir.Image = CType(resources.GetObject("BtnTtransferir.Image"), System.Drawing.Image)
        Me.BtnTtransferir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTtransferir.Location = New System.Drawing.Point(494, 236)
        Me.BtnTtransferir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnTtransferir.Name = "BtnTtransferir"
        Me.BtnTtransferir.Size = New System.Drawing.Size(211, 38)
        Me.BtnTtransferir.TabIndex = 106
        Me.BtnTtransferir.Text = "TRANSFERIR"
        Me.BtnTtransferir.UseVisualStyleBackColor = True
        '
        'CmbTingresa
        '
        Me.CmbTingresa.AutoCompleteCustomSource.AddRange(New String() {"PRINCIPAL", "SUCURSAL"})
        Me.CmbTingresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTingresa.Enabled = False
        Me.CmbTingresa.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTingresa.FormattingEnabled = True
        Me.CmbTingresa.Items.AddRange(New Object() {"Principal", "Sucursal"})
        Me.CmbTingresa.Location = New System.Drawing.Point(912, 153)
        Me.CmbTingresa.Name = "CmbTingresa"
        Me.CmbTingresa.Size = New System.Drawing.Size(241, 44)
        Me.CmbTingresa.TabIndex = 105
        '
        'CmbTdsalida
        '
        Me.CmbTdsalida.AutoCompleteCustomSource.AddRange(New String() {"PRINCIPAL", "SUCURSAL"})
        Me.CmbTdsalida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTdsalida.Enabled = False
        Me.CmbTdsalida.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTdsalida.FormattingEnabled = True
        Me.CmbTdsalida.Items.AddRange(New Object() {"Principal", "Sucursal"})
        Me.CmbTdsalida.Location = New System.Drawing.Point(259, 153)
        Me.CmbTdsalida.Name = "CmbTdsalida"
        Me.CmbTdsalida.Size = New System.Drawing.Size(241, 44)
        Me.CmbTdsalida.TabIndex = 104
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(668, 157)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(213, 36)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "INGRESA A:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(29, 157)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(210, 36)
        Me.Label8.TabIndex = 102
        Me.Label8.Text = "SALIDA DE:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(376, 92)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(409, 36)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "TRANSFERIR ARMAZON"
        '
        'BtnTcodigo
        '
        Me.BtnTcodigo.Enabled = False
        Me.BtnTcodigo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTcodigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnTcodigo.Image = CType(resources.GetObject("BtnTcodigo.Image"), System.Drawing.Image)
        Me.BtnTcodigo.Location = New System.Drawing.Point(465, 26)
        Me.BtnTcodigo.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnTcodigo.Name = "BtnTcodigo"
        Me.BtnTcodigo.Size = New System.Drawing.Size(33, 28)
        Me.BtnTcodigo.TabIndex = 96
        Me.BtnTcodigo.UseVisualStyleBackColor = True
        '
        'TxtTcodigo
        '
        Me.TxtTcodigo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTcodigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTcodigo.Location = New System.Drawing.Point(282, 25)
        Me.TxtTcodigo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTcodigo.MaxLength = 15
        Me.TxtTcodigo.Name = "TxtTcodigo"
        Me.TxtTcodigo.Size = New System.Drawing.Size(175, 30)
        Me.TxtTcodigo.TabIndex = 97
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(31, 30)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(243, 20)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "CODIGO DEL ARMAZON :"
        '
        'FrmKardex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1222, 670)
        Me.Controls.Add(Me.TbcTablero)
        Me.Controls.Add(Me.OptSsal)
        Me.Controls.Add(Me.OptPrin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.LblStock)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmKardex"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dtgvKardex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbcTablero.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TxtArmcod As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents dtgvKardex As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents LblStock As Label
    Friend WithEvents BtnSalir As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents CmbArmmarca As ComboBox
    Friend WithEvents CmbGrupo As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents OptSsal As RadioButton
    Friend WithEvents OptPrin As RadioButton
    Friend WithEvents Label12 As Label
    Friend WithEvents TbcTablero As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label7 As Label
    Friend WithEvents BtnTcodigo As Button
    Friend WithEvents TxtTcodigo As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents BtnTtransferir As Button
    Friend WithEvents CmbTingresa As ComboBox
    Friend WithEvents CmbTdsalida As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents CmbTmarca As ComboBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
