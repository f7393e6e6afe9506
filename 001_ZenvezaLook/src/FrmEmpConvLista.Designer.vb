<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmpConvLista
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEmpConvLista))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.CmbEmpresas = New System.Windows.Forms.ComboBox()
        Me.BtnElimina = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnAnexo = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BtnRegistrar = New System.Windows.Forms.Button()
        Me.grpControles = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtFinder = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.grpEmpleados = New System.Windows.Forms.GroupBox()
        Me.DtgvEmpleados = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TxtCel = New System.Windows.Forms.TextBox()
        Me.TxtContacto = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtTelef = New System.Windows.Forms.TextBox()
        Me.TxtRegion = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtProvis = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.TxtCiudad = New System.Windows.Forms.TextBox()
        Me.TxtDircli = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TxtRuc = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtEmpresa = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnEstado = New System.Windows.Forms.Button()
        Me.grpEmpresa = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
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
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControles.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEmpleados.SuspendLayout()
        CType(Me.DtgvEmpleados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEmpresa.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.Label1.Size = New System.Drawing.Size(517, 49)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "LISTA DE EMPRESAS"
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.Black
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnSalir.Location = New System.Drawing.Point(1087, 611)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(134, 45)
        Me.BtnSalir.TabIndex = 71
        Me.BtnSalir.Text = "SALIR"
        Me.BtnSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevo.ForeColor = System.Drawing.Color.Black
        Me.BtnNuevo.Image = CType(resources.GetObject("BtnNuevo.Image"), System.Drawing.Image)
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnNuevo.Location = New System.Drawing.Point(947, 611)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(134, 45)
        Me.BtnNuevo.TabIndex = 70
        Me.BtnNuevo.Text = "NUEVO"
        Me.BtnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'CmbEmpresas
        '
        Me.CmbEmpresas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmpresas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEmpresas.FormattingEnabled = True
        Me.CmbEmpresas.Location = New System.Drawing.Point(93, 161)
        Me.CmbEmpresas.Name = "CmbEmpresas"
        Me.CmbEmpresas.Size = New System.Drawing.Size(359, 26)
        Me.CmbEmpresas.TabIndex = 61
        '
        'BtnElimina
        '
        Me.BtnElimina.Enabled = False
        Me.BtnElimina.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimina.ForeColor = System.Drawing.Color.Black
        Me.BtnElimina.Image = CType(resources.GetObject("BtnElimina.Image"), System.Drawing.Image)
        Me.BtnElimina.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnElimina.Location = New System.Drawing.Point(807, 611)
        Me.BtnElimina.Name = "BtnElimina"
        Me.BtnElimina.Size = New System.Drawing.Size(134, 45)
        Me.BtnElimina.TabIndex = 69
        Me.BtnElimina.Text = "ELIMINAR"
        Me.BtnElimina.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnElimina.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(60, 138)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 20)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "EMPRESA :"
        '
        'BtnAnexo
        '
        Me.BtnAnexo.Enabled = False
        Me.BtnAnexo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnexo.ForeColor = System.Drawing.Color.Black
        Me.BtnAnexo.Image = CType(resources.GetObject("BtnAnexo.Image"), System.Drawing.Image)
        Me.BtnAnexo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnAnexo.Location = New System.Drawing.Point(1211, 662)
        Me.BtnAnexo.Name = "BtnAnexo"
        Me.BtnAnexo.Size = New System.Drawing.Size(134, 45)
        Me.BtnAnexo.TabIndex = 68
        Me.BtnAnexo.Text = "ANEXAR"
        Me.BtnAnexo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnAnexo.UseVisualStyleBackColor = True
        Me.BtnAnexo.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(30, 137)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 66
        Me.PictureBox3.TabStop = False
        '
        'BtnRegistrar
        '
        Me.BtnRegistrar.Enabled = False
        Me.BtnRegistrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegistrar.ForeColor = System.Drawing.Color.Black
        Me.BtnRegistrar.Image = CType(resources.GetObject("BtnRegistrar.Image"), System.Drawing.Image)
        Me.BtnRegistrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnRegistrar.Location = New System.Drawing.Point(667, 611)
        Me.BtnRegistrar.Name = "BtnRegistrar"
        Me.BtnRegistrar.Size = New System.Drawing.Size(134, 45)
        Me.BtnRegistrar.TabIndex = 67
        Me.BtnRegistrar.Text = "REGISTRAR"
        Me.BtnRegistrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnRegistrar.UseVisualStyleBackColor = True
        '
        'grpControles
        '
        Me.grpControles.BackColor = System.Drawing.Color.Transparent
        Me.grpControles.Controls.Add(Me.Label4)
        Me.grpControles.Controls.Add(Me.TxtFinder)
        Me.grpControles.Controls.Add(Me.PictureBox5)
        Me.grpControles.Enabled = False
        Me.grpControles.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpControles.ForeColor = System.Drawing.Color.Purple
        Me.grpControles.Location = New System.Drawing.Point(615, 527)
        Me.grpControles.Name = "grpControles"
        Me.grpControles.Size = New System.Drawing.Size(749, 71)
        Me.grpControles.TabIndex = 64
        Me.grpControles.TabStop = False
        Me.grpControles.Text = "CONTROLES"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(48, 28)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(203, 20)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "BUSCAR EMPLEADO:"
        '
        'TxtFinder
        '
        Me.TxtFinder.BackColor = System.Drawing.Color.White
        Me.TxtFinder.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFinder.Location = New System.Drawing.Point(277, 23)
        Me.TxtFinder.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFinder.MaxLength = 50
        Me.TxtFinder.Name = "TxtFinder"
        Me.TxtFinder.Size = New System.Drawing.Size(439, 30)
        Me.TxtFinder.TabIndex = 54
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(18, 27)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 56
        Me.PictureBox5.TabStop = False
        '
        'grpEmpleados
        '
        Me.grpEmpleados.BackColor = System.Drawing.Color.Transparent
        Me.grpEmpleados.Controls.Add(Me.DtgvEmpleados)
        Me.grpEmpleados.Enabled = False
        Me.grpEmpleados.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEmpleados.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpEmpleados.Location = New System.Drawing.Point(478, 138)
        Me.grpEmpleados.Name = "grpEmpleados"
        Me.grpEmpleados.Size = New System.Drawing.Size(1007, 383)
        Me.grpEmpleados.TabIndex = 63
        Me.grpEmpleados.TabStop = False
        Me.grpEmpleados.Text = "LISTADO DE EMPLEADOS"
        '
        'DtgvEmpleados
        '
        Me.DtgvEmpleados.AllowUserToAddRows = False
        Me.DtgvEmpleados.AllowUserToDeleteRows = False
        Me.DtgvEmpleados.ColumnHeadersHeight = 29
        Me.DtgvEmpleados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DtgvEmpleados.Location = New System.Drawing.Point(10, 21)
        Me.DtgvEmpleados.Name = "DtgvEmpleados"
        Me.DtgvEmpleados.RowHeadersWidth = 51
        Me.DtgvEmpleados.RowTemplate.Height = 24
        Me.DtgvEmpleados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvEmpleados.Size = New System.Drawing.Size(985, 351)
        Me.DtgvEmpleados.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "SLC"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 38
        '
        'TxtCel
        '
        Me.TxtCel.BackColor = System.Drawing.Color.White
        Me.TxtCel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCel.Location = New System.Drawing.Point(289, 313)
        Me.TxtCel.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCel.MaxLength = 11
        Me.TxtCel.Name = "TxtCel"
        Me.TxtCel.ReadOnly = True
        Me.TxtCel.Size = New System.Drawing.Size(132, 30)
        Me.TxtCel.TabIndex = 78
        Me.TxtCel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtContacto
        '
        Me.TxtContacto.BackColor = System.Drawing.Color.White
        Me.TxtContacto.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContacto.Location = New System.Drawing.Point(182, 92)
        Me.TxtContacto.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtContacto.MaxLength = 100
        Me.TxtContacto.Name = "TxtContacto"
        Me.TxtContacto.ReadOnly = True
        Me.TxtContacto.Size = New System.Drawing.Size(238, 30)
        Me.TxtContacto.TabIndex = 77
        Me.TxtContacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(37, 242)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 20)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "DIRECCION:"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(7, 241)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 76
        Me.PictureBox6.TabStop = False
        '
        'TxtCodigo
        '
        Me.TxtCodigo.BackColor = System.Drawing.Color.White
        Me.TxtCodigo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(311, 389)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodigo.MaxLength = 8
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnly = True
        Me.TxtCodigo.Size = New System.Drawing.Size(110, 30)
        Me.TxtCodigo.TabIndex = 10
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(7, 355)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'TxtMail
        '
        Me.TxtMail.BackColor = System.Drawing.Color.White
        Me.TxtMail.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(130, 351)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMail.MaxLength = 50
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.ReadOnly = True
        Me.TxtMail.Size = New System.Drawing.Size(291, 30)
        Me.TxtMail.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(37, 356)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(85, 20)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "E-MAIL:"
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(7, 317)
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
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(37, 318)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 20)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "TELF.:"
        '
        'TxtTelef
        '
        Me.TxtTelef.BackColor = System.Drawing.Color.White
        Me.TxtTelef.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelef.Location = New System.Drawing.Point(156, 313)
        Me.TxtTelef.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTelef.MaxLength = 11
        Me.TxtTelef.Name = "TxtTelef"
        Me.TxtTelef.ReadOnly = True
        Me.TxtTelef.Size = New System.Drawing.Size(125, 30)
        Me.TxtTelef.TabIndex = 8
        Me.TxtTelef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtRegion
        '
        Me.TxtRegion.BackColor = System.Drawing.Color.White
        Me.TxtRegion.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegion.Location = New System.Drawing.Point(182, 206)
        Me.TxtRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRegion.MaxLength = 7
        Me.TxtRegion.Name = "TxtRegion"
        Me.TxtRegion.ReadOnly = True
        Me.TxtRegion.Size = New System.Drawing.Size(238, 30)
        Me.TxtRegion.TabIndex = 6
        Me.TxtRegion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(37, 211)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 20)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "REGION:"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(7, 96)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 61
        Me.PictureBox11.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(37, 97)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 20)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "CONTACTO :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(37, 173)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 20)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "PROVINCIA:"
        '
        'TxtProvis
        '
        Me.TxtProvis.BackColor = System.Drawing.Color.White
        Me.TxtProvis.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProvis.Location = New System.Drawing.Point(182, 168)
        Me.TxtProvis.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProvis.MaxLength = 50
        Me.TxtProvis.Name = "TxtProvis"
        Me.TxtProvis.ReadOnly = True
        Me.TxtProvis.Size = New System.Drawing.Size(238, 30)
        Me.TxtProvis.TabIndex = 5
        Me.TxtProvis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(37, 135)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 20)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "CIUDAD:"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(7, 134)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 64
        Me.PictureBox7.TabStop = False
        '
        'TxtCiudad
        '
        Me.TxtCiudad.BackColor = System.Drawing.Color.White
        Me.TxtCiudad.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCiudad.Location = New System.Drawing.Point(182, 130)
        Me.TxtCiudad.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCiudad.MaxLength = 50
        Me.TxtCiudad.Name = "TxtCiudad"
        Me.TxtCiudad.ReadOnly = True
        Me.TxtCiudad.Size = New System.Drawing.Size(238, 30)
        Me.TxtCiudad.TabIndex = 4
        Me.TxtCiudad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDircli
        '
        Me.TxtDircli.BackColor = System.Drawing.Color.White
        Me.TxtDircli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDircli.Location = New System.Drawing.Point(182, 241)
        Me.TxtDircli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDircli.MaxLength = 200
        Me.TxtDircli.Multiline = True
        Me.TxtDircli.Name = "TxtDircli"
        Me.TxtDircli.ReadOnly = True
        Me.TxtDircli.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDircli.Size = New System.Drawing.Size(238, 64)
        Me.TxtDircli.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(37, 59)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 20)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Nº R.U.C. / CED.:"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(7, 58)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(31, 23)
        Me.PictureBox4.TabIndex = 56
        Me.PictureBox4.TabStop = False
        '
        'TxtRuc
        '
        Me.TxtRuc.BackColor = System.Drawing.Color.White
        Me.TxtRuc.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRuc.Location = New System.Drawing.Point(227, 54)
        Me.TxtRuc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRuc.MaxLength = 10
        Me.TxtRuc.Name = "TxtRuc"
        Me.TxtRuc.ReadOnly = True
        Me.TxtRuc.Size = New System.Drawing.Size(193, 30)
        Me.TxtRuc.TabIndex = 3
        Me.TxtRuc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(37, 21)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "EMPRESA :"
        '
        'TxtEmpresa
        '
        Me.TxtEmpresa.BackColor = System.Drawing.Color.White
        Me.TxtEmpresa.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmpresa.Location = New System.Drawing.Point(182, 16)
        Me.TxtEmpresa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEmpresa.MaxLength = 50
        Me.TxtEmpresa.Name = "TxtEmpresa"
        Me.TxtEmpresa.ReadOnly = True
        Me.TxtEmpresa.Size = New System.Drawing.Size(238, 30)
        Me.TxtEmpresa.TabIndex = 2
        Me.TxtEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(7, 20)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 53
        Me.PictureBox2.TabStop = False
        '
        'BtnEstado
        '
        Me.BtnEstado.Enabled = False
        Me.BtnEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEstado.ForeColor = System.Drawing.Color.Black
        Me.BtnEstado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnEstado.Location = New System.Drawing.Point(1230, 611)
        Me.BtnEstado.Name = "BtnEstado"
        Me.BtnEstado.Size = New System.Drawing.Size(134, 45)
        Me.BtnEstado.TabIndex = 72
        Me.BtnEstado.Text = "CAMBIAR ESTADO"
        Me.BtnEstado.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnEstado.UseVisualStyleBackColor = True
        '
        'grpEmpresa
        '
        Me.grpEmpresa.Controls.Add(Me.TabPage1)
        Me.grpEmpresa.Controls.Add(Me.TabPage2)
        Me.grpEmpresa.Location = New System.Drawing.Point(18, 203)
        Me.grpEmpresa.Name = "grpEmpresa"
        Me.grpEmpresa.SelectedIndex = 0
        Me.grpEmpresa.Size = New System.Drawing.Size(446, 468)
        Me.grpEmpresa.TabIndex = 73
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BtnModificar)
        Me.TabPage1.Controls.Add(Me.TxtCel)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.TxtContacto)
        Me.TabPage1.Controls.Add(Me.TxtEmpresa)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.PictureBox6)
        Me.TabPage1.Controls.Add(Me.TxtRuc)
        Me.TabPage1.Controls.Add(Me.TxtCodigo)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TxtMail)
        Me.TabPage1.Controls.Add(Me.TxtDircli)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TxtCiudad)
        Me.TabPage1.Controls.Add(Me.PictureBox12)
        Me.TabPage1.Controls.Add(Me.PictureBox7)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TxtTelef)
        Me.TabPage1.Controls.Add(Me.TxtProvis)
        Me.TabPage1.Controls.Add(Me.TxtRegion)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.PictureBox11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(438, 439)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Datos de la Empresa"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BtnModificar
        '
        Me.BtnModificar.Enabled = False
        Me.BtnModificar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.ForeColor = System.Drawing.Color.Black
        Me.BtnModificar.Image = CType(resources.GetObject("BtnModificar.Image"), System.Drawing.Image)
        Me.BtnModificar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnModificar.Location = New System.Drawing.Point(7, 389)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(297, 31)
        Me.BtnModificar.TabIndex = 74
        Me.BtnModificar.Text = "MODIFICAR DATOS"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.TxtLCon)
        Me.TabPage2.Controls.Add(Me.ChkLcon)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.TxtExaVal)
        Me.TabPage2.Controls.Add(Me.TxtRepu)
        Me.TabPage2.Controls.Add(Me.TxtTera)
        Me.TabPage2.Controls.Add(Me.TxtGafa)
        Me.TabPage2.Controls.Add(Me.TxtLen)
        Me.TabPage2.Controls.Add(Me.TxtArma)
        Me.TabPage2.Controls.Add(Me.TxtArmaLen)
        Me.TabPage2.Controls.Add(Me.ChkRepu)
        Me.TabPage2.Controls.Add(Me.ChkTera)
        Me.TabPage2.Controls.Add(Me.ChkGafa)
        Me.TabPage2.Controls.Add(Me.ChkLen)
        Me.TabPage2.Controls.Add(Me.ChkArma)
        Me.TabPage2.Controls.Add(Me.ChkArmaLen)
        Me.TabPage2.Controls.Add(Me.ChkExaVal)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(438, 439)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Descuentos y Beneficios"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(384, 236)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 29)
        Me.Label25.TabIndex = 98
        Me.Label25.Text = "%"
        '
        'TxtLCon
        '
        Me.TxtLCon.BackColor = System.Drawing.Color.White
        Me.TxtLCon.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCon.Location = New System.Drawing.Point(315, 233)
        Me.TxtLCon.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCon.MaxLength = 3
        Me.TxtLCon.Name = "TxtLCon"
        Me.TxtLCon.ReadOnly = True
        Me.TxtLCon.Size = New System.Drawing.Size(61, 34)
        Me.TxtLCon.TabIndex = 97
        Me.TxtLCon.Text = "0"
        Me.TxtLCon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkLcon
        '
        Me.ChkLcon.AutoSize = True
        Me.ChkLcon.Enabled = False
        Me.ChkLcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLcon.Location = New System.Drawing.Point(29, 234)
        Me.ChkLcon.Name = "ChkLcon"
        Me.ChkLcon.Size = New System.Drawing.Size(242, 33)
        Me.ChkLcon.TabIndex = 96
        Me.ChkLcon.Text = "Lentes de Contacto"
        Me.ChkLcon.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(384, 395)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 29)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "%"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(384, 342)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 29)
        Me.Label23.TabIndex = 94
        Me.Label23.Text = "%"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(384, 289)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 29)
        Me.Label22.TabIndex = 93
        Me.Label22.Text = "%"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(384, 183)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 29)
        Me.Label21.TabIndex = 92
        Me.Label21.Text = "%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(384, 130)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 29)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(384, 77)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 29)
        Me.Label19.TabIndex = 90
        Me.Label19.Text = "%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(384, 24)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 29)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "%"
        '
        'TxtExaVal
        '
        Me.TxtExaVal.BackColor = System.Drawing.Color.White
        Me.TxtExaVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExaVal.Location = New System.Drawing.Point(315, 21)
        Me.TxtExaVal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExaVal.MaxLength = 3
        Me.TxtExaVal.Name = "TxtExaVal"
        Me.TxtExaVal.ReadOnly = True
        Me.TxtExaVal.Size = New System.Drawing.Size(61, 34)
        Me.TxtExaVal.TabIndex = 88
        Me.TxtExaVal.Text = "0"
        Me.TxtExaVal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtRepu
        '
        Me.TxtRepu.BackColor = System.Drawing.Color.White
        Me.TxtRepu.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRepu.Location = New System.Drawing.Point(315, 392)
        Me.TxtRepu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRepu.MaxLength = 3
        Me.TxtRepu.Name = "TxtRepu"
        Me.TxtRepu.ReadOnly = True
        Me.TxtRepu.Size = New System.Drawing.Size(61, 34)
        Me.TxtRepu.TabIndex = 87
        Me.TxtRepu.Text = "0"
        Me.TxtRepu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTera
        '
        Me.TxtTera.BackColor = System.Drawing.Color.White
        Me.TxtTera.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTera.Location = New System.Drawing.Point(315, 339)
        Me.TxtTera.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTera.MaxLength = 3
        Me.TxtTera.Name = "TxtTera"
        Me.TxtTera.ReadOnly = True
        Me.TxtTera.Size = New System.Drawing.Size(61, 34)
        Me.TxtTera.TabIndex = 86
        Me.TxtTera.Text = "0"
        Me.TxtTera.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGafa
        '
        Me.TxtGafa.BackColor = System.Drawing.Color.White
        Me.TxtGafa.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGafa.Location = New System.Drawing.Point(315, 286)
        Me.TxtGafa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGafa.MaxLength = 3
        Me.TxtGafa.Name = "TxtGafa"
        Me.TxtGafa.ReadOnly = True
        Me.TxtGafa.Size = New System.Drawing.Size(61, 34)
        Me.TxtGafa.TabIndex = 85
        Me.TxtGafa.Text = "0"
        Me.TxtGafa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtLen
        '
        Me.TxtLen.BackColor = System.Drawing.Color.White
        Me.TxtLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLen.Location = New System.Drawing.Point(315, 180)
        Me.TxtLen.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLen.MaxLength = 3
        Me.TxtLen.Name = "TxtLen"
        Me.TxtLen.ReadOnly = True
        Me.TxtLen.Size = New System.Drawing.Size(61, 34)
        Me.TxtLen.TabIndex = 84
        Me.TxtLen.Text = "0"
        Me.TxtLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtArma
        '
        Me.TxtArma.BackColor = System.Drawing.Color.White
        Me.TxtArma.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArma.Location = New System.Drawing.Point(315, 127)
        Me.TxtArma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArma.MaxLength = 3
        Me.TxtArma.Name = "TxtArma"
        Me.TxtArma.ReadOnly = True
        Me.TxtArma.Size = New System.Drawing.Size(61, 34)
        Me.TxtArma.TabIndex = 83
        Me.TxtArma.Text = "0"
        Me.TxtArma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtArmaLen
        '
        Me.TxtArmaLen.BackColor = System.Drawing.Color.White
        Me.TxtArmaLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArmaLen.Location = New System.Drawing.Point(315, 74)
        Me.TxtArmaLen.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtArmaLen.MaxLength = 3
        Me.TxtArmaLen.Name = "TxtArmaLen"
        Me.TxtArmaLen.ReadOnly = True
        Me.TxtArmaLen.Size = New System.Drawing.Size(61, 34)
        Me.TxtArmaLen.TabIndex = 82
        Me.TxtArmaLen.Text = "0"
        Me.TxtArmaLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkRepu
        '
        Me.ChkRepu.AutoSize = True
        Me.ChkRepu.Enabled = False
        Me.ChkRepu.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkRepu.Location = New System.Drawing.Point(29, 393)
        Me.ChkRepu.Name = "ChkRepu"
        Me.ChkRepu.Size = New System.Drawing.Size(151, 33)
        Me.ChkRepu.TabIndex = 81
        Me.ChkRepu.Text = "Repuestos"
        Me.ChkRepu.UseVisualStyleBackColor = True
        '
        'ChkTera
        '
        Me.ChkTera.AutoSize = True
        Me.ChkTera.Enabled = False
        Me.ChkTera.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTera.Location = New System.Drawing.Point(29, 340)
        Me.ChkTera.Name = "ChkTera"
        Me.ChkTera.Size = New System.Drawing.Size(228, 33)
        Me.ChkTera.TabIndex = 80
        Me.ChkTera.Text = "Terapias Visuales"
        Me.ChkTera.UseVisualStyleBackColor = True
        '
        'ChkGafa
        '
        Me.ChkGafa.AutoSize = True
        Me.ChkGafa.Enabled = False
        Me.ChkGafa.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGafa.Location = New System.Drawing.Point(29, 287)
        Me.ChkGafa.Name = "ChkGafa"
        Me.ChkGafa.Size = New System.Drawing.Size(97, 33)
        Me.ChkGafa.TabIndex = 79
        Me.ChkGafa.Text = "Gafas"
        Me.ChkGafa.UseVisualStyleBackColor = True
        '
        'ChkLen
        '
        Me.ChkLen.AutoSize = True
        Me.ChkLen.Enabled = False
        Me.ChkLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLen.Location = New System.Drawing.Point(29, 181)
        Me.ChkLen.Name = "ChkLen"
        Me.ChkLen.Size = New System.Drawing.Size(107, 33)
        Me.ChkLen.TabIndex = 78
        Me.ChkLen.Text = "Lentes"
        Me.ChkLen.UseVisualStyleBackColor = True
        '
        'ChkArma
        '
        Me.ChkArma.AutoSize = True
        Me.ChkArma.Enabled = False
        Me.ChkArma.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkArma.Location = New System.Drawing.Point(29, 128)
        Me.ChkArma.Name = "ChkArma"
        Me.ChkArma.Size = New System.Drawing.Size(129, 33)
        Me.ChkArma.TabIndex = 77
        Me.ChkArma.Text = "Armazón"
        Me.ChkArma.UseVisualStyleBackColor = True
        '
        'ChkArmaLen
        '
        Me.ChkArmaLen.AutoSize = True
        Me.ChkArmaLen.Enabled = False
        Me.ChkArmaLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkArmaLen.Location = New System.Drawing.Point(29, 75)
        Me.ChkArmaLen.Name = "ChkArmaLen"
        Me.ChkArmaLen.Size = New System.Drawing.Size(233, 33)
        Me.ChkArmaLen.TabIndex = 76
        Me.ChkArmaLen.Text = "Armazón  + Lentes"
        Me.ChkArmaLen.UseVisualStyleBackColor = True
        '
        'ChkExaVal
        '
        Me.ChkExaVal.AutoSize = True
        Me.ChkExaVal.Enabled = False
        Me.ChkExaVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExaVal.Location = New System.Drawing.Point(29, 22)
        Me.ChkExaVal.Name = "ChkExaVal"
        Me.ChkExaVal.Size = New System.Drawing.Size(259, 33)
        Me.ChkExaVal.TabIndex = 75
        Me.ChkExaVal.Text = "Examen y Valoración"
        Me.ChkExaVal.UseVisualStyleBackColor = True
        '
        'FrmEmpConvLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1497, 743)
        Me.Controls.Add(Me.grpEmpresa)
        Me.Controls.Add(Me.BtnEstado)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.CmbEmpresas)
        Me.Controls.Add(Me.BtnElimina)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnAnexo)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.BtnRegistrar)
        Me.Controls.Add(Me.grpControles)
        Me.Controls.Add(Me.grpEmpleados)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEmpConvLista"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControles.ResumeLayout(False)
        Me.grpControles.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEmpleados.ResumeLayout(False)
        CType(Me.DtgvEmpleados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEmpresa.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnNuevo As System.Windows.Forms.Button
    Friend WithEvents CmbEmpresas As System.Windows.Forms.ComboBox
    Friend WithEvents BtnElimina As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnAnexo As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRegistrar As System.Windows.Forms.Button
    Friend WithEvents grpControles As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtFinder As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents grpEmpleados As System.Windows.Forms.GroupBox
    Friend WithEvents DtgvEmpleados As System.Windows.Forms.DataGridView
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtRuc As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NmcsecDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtCel As System.Windows.Forms.TextBox
    Friend WithEvents TxtContacto As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnEstado As System.Windows.Forms.Button
    Friend WithEvents grpEmpresa As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtLCon As System.Windows.Forms.TextBox
    Friend WithEvents ChkLcon As System.Windows.Forms.CheckBox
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
    Friend WithEvents ChkArma As System.Windows.Forms.CheckBox
    Friend WithEvents ChkArmaLen As System.Windows.Forms.CheckBox
    Friend WithEvents ChkExaVal As System.Windows.Forms.CheckBox
    Friend WithEvents BtnModificar As System.Windows.Forms.Button
End Class
