<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SrptMedidas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SrptMedidas))
        Me.LblTitulo = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnPaciente = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.grpRxFi = New System.Windows.Forms.GroupBox()
        Me.LblRev = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RxfoiBasep = New System.Windows.Forms.TextBox()
        Me.RxfodBasep = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.RxfoiEjep = New System.Windows.Forms.TextBox()
        Me.RxfoiValp = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.RxfodEjep = New System.Windows.Forms.TextBox()
        Me.RxfodValp = New System.Windows.Forms.TextBox()
        Me.TxtFechaexa = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TxtHistoria = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.RxfoiAvc = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.RxfodAvc = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RxfoiAv = New System.Windows.Forms.TextBox()
        Me.RxfodAv = New System.Windows.Forms.TextBox()
        Me.RxfAdd = New System.Windows.Forms.TextBox()
        Me.RxfDp = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.RxfoiEje = New System.Windows.Forms.TextBox()
        Me.RxfoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfoiEsf = New System.Windows.Forms.TextBox()
        Me.RxfodEje = New System.Windows.Forms.TextBox()
        Me.RxfodCyl = New System.Windows.Forms.TextBox()
        Me.RxfodEsf = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DtgvMedidas = New System.Windows.Forms.DataGridView()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnRevisar = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRxFi.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DtgvMedidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.LblTitulo.Size = New System.Drawing.Size(533, 53)
        Me.LblTitulo.TabIndex = 19
        Me.LblTitulo.Text = "PACIENTES MEDIDAS"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.BtnPaciente)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.TxtPaciente)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Location = New System.Drawing.Point(30, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1254, 53)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Búsqueda del Paciente"
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Enabled = False
        Me.BtnPaciente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPaciente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPaciente.Image = CType(resources.GetObject("BtnPaciente.Image"), System.Drawing.Image)
        Me.BtnPaciente.Location = New System.Drawing.Point(1215, 15)
        Me.BtnPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(32, 30)
        Me.BtnPaciente.TabIndex = 1
        Me.BtnPaciente.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(21, 19)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'TxtPaciente
        '
        Me.TxtPaciente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(546, 17)
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.Size = New System.Drawing.Size(640, 26)
        Me.TxtPaciente.TabIndex = 0
        Me.TxtPaciente.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(54, 21)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(450, 18)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "DIGITE LOS APELLIDOS Y NOMBRES DEL PACIENTE :"
        '
        'grpRxFi
        '
        Me.grpRxFi.BackColor = System.Drawing.Color.Transparent
        Me.grpRxFi.Controls.Add(Me.LblRev)
        Me.grpRxFi.Controls.Add(Me.Label1)
        Me.grpRxFi.Controls.Add(Me.RxfoiBasep)
        Me.grpRxFi.Controls.Add(Me.RxfodBasep)
        Me.grpRxFi.Controls.Add(Me.Label115)
        Me.grpRxFi.Controls.Add(Me.Label116)
        Me.grpRxFi.Controls.Add(Me.Label117)
        Me.grpRxFi.Controls.Add(Me.Label118)
        Me.grpRxFi.Controls.Add(Me.RxfoiEjep)
        Me.grpRxFi.Controls.Add(Me.RxfoiValp)
        Me.grpRxFi.Controls.Add(Me.Label111)
        Me.grpRxFi.Controls.Add(Me.Label112)
        Me.grpRxFi.Controls.Add(Me.Label113)
        Me.grpRxFi.Controls.Add(Me.Label114)
        Me.grpRxFi.Controls.Add(Me.RxfodEjep)
        Me.grpRxFi.Controls.Add(Me.RxfodValp)
        Me.grpRxFi.Controls.Add(Me.TxtFechaexa)
        Me.grpRxFi.Controls.Add(Me.Label72)
        Me.grpRxFi.Controls.Add(Me.TxtHistoria)
        Me.grpRxFi.Controls.Add(Me.Label71)
        Me.grpRxFi.Controls.Add(Me.RxfoiAvc)
        Me.grpRxFi.Controls.Add(Me.Label67)
        Me.grpRxFi.Controls.Add(Me.RxfodAvc)
        Me.grpRxFi.Controls.Add(Me.Label66)
        Me.grpRxFi.Controls.Add(Me.Label63)
        Me.grpRxFi.Controls.Add(Me.Label62)
        Me.grpRxFi.Controls.Add(Me.Label16)
        Me.grpRxFi.Controls.Add(Me.Label17)
        Me.grpRxFi.Controls.Add(Me.Label18)
        Me.grpRxFi.Controls.Add(Me.Label19)
        Me.grpRxFi.Controls.Add(Me.RxfoiAv)
        Me.grpRxFi.Controls.Add(Me.RxfodAv)
        Me.grpRxFi.Controls.Add(Me.RxfAdd)
        Me.grpRxFi.Controls.Add(Me.RxfDp)
        Me.grpRxFi.Controls.Add(Me.Label89)
        Me.grpRxFi.Controls.Add(Me.Label91)
        Me.grpRxFi.Controls.Add(Me.Label92)
        Me.grpRxFi.Controls.Add(Me.Label93)
        Me.grpRxFi.Controls.Add(Me.Label94)
        Me.grpRxFi.Controls.Add(Me.Label96)
        Me.grpRxFi.Controls.Add(Me.RxfoiEje)
        Me.grpRxFi.Controls.Add(Me.RxfoiCyl)
        Me.grpRxFi.Controls.Add(Me.RxfoiEsf)
        Me.grpRxFi.Controls.Add(Me.RxfodEje)
        Me.grpRxFi.Controls.Add(Me.RxfodCyl)
        Me.grpRxFi.Controls.Add(Me.RxfodEsf)
        Me.grpRxFi.Enabled = False
        Me.grpRxFi.Location = New System.Drawing.Point(109, 211)
        Me.grpRxFi.Name = "grpRxFi"
        Me.grpRxFi.Size = New System.Drawing.Size(1080, 220)
        Me.grpRxFi.TabIndex = 30
        Me.grpRxFi.TabStop = False
        Me.grpRxFi.Text = "MEDIDAS"
        '
        'LblRev
        '
        Me.LblRev.AutoSize = True
        Me.LblRev.BackColor = System.Drawing.Color.Transparent
        Me.LblRev.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRev.ForeColor = System.Drawing.Color.Maroon
        Me.LblRev.Location = New System.Drawing.Point(115, 25)
        Me.LblRev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRev.Name = "LblRev"
        Me.LblRev.Size = New System.Drawing.Size(15, 18)
        Me.LblRev.TabIndex = 284
        Me.LblRev.Text = "-"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(24, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 18)
        Me.Label1.TabIndex = 283
        Me.Label1.Text = "Usuario:"
        '
        'RxfoiBasep
        '
        Me.RxfoiBasep.BackColor = System.Drawing.Color.White
        Me.RxfoiBasep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiBasep.Location = New System.Drawing.Point(824, 181)
        Me.RxfoiBasep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfoiBasep.MaxLength = 6
        Me.RxfoiBasep.Name = "RxfoiBasep"
        Me.RxfoiBasep.ReadOnly = True
        Me.RxfoiBasep.Size = New System.Drawing.Size(193, 25)
        Me.RxfoiBasep.TabIndex = 282
        '
        'RxfodBasep
        '
        Me.RxfodBasep.BackColor = System.Drawing.Color.White
        Me.RxfodBasep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodBasep.Location = New System.Drawing.Point(256, 181)
        Me.RxfodBasep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfodBasep.MaxLength = 6
        Me.RxfodBasep.Name = "RxfodBasep"
        Me.RxfodBasep.ReadOnly = True
        Me.RxfodBasep.Size = New System.Drawing.Size(193, 25)
        Me.RxfodBasep.TabIndex = 281
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Purple
        Me.Label115.Location = New System.Drawing.Point(599, 183)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(77, 20)
        Me.Label115.TabIndex = 280
        Me.Label115.Text = "PRISMA"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Navy
        Me.Label116.Location = New System.Drawing.Point(769, 162)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(38, 17)
        Me.Label116.TabIndex = 279
        Me.Label116.Text = "Eje º"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Navy
        Me.Label117.Location = New System.Drawing.Point(827, 162)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(42, 17)
        Me.Label117.TabIndex = 278
        Me.Label117.Text = "Base"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Navy
        Me.Label118.Location = New System.Drawing.Point(702, 162)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(40, 17)
        Me.Label118.TabIndex = 277
        Me.Label118.Text = "Valor"
        '
        'RxfoiEjep
        '
        Me.RxfoiEjep.BackColor = System.Drawing.Color.White
        Me.RxfoiEjep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEjep.Location = New System.Drawing.Point(758, 181)
        Me.RxfoiEjep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfoiEjep.MaxLength = 6
        Me.RxfoiEjep.Name = "RxfoiEjep"
        Me.RxfoiEjep.ReadOnly = True
        Me.RxfoiEjep.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiEjep.TabIndex = 276
        Me.RxfoiEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiValp
        '
        Me.RxfoiValp.BackColor = System.Drawing.Color.White
        Me.RxfoiValp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiValp.Location = New System.Drawing.Point(692, 181)
        Me.RxfoiValp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfoiValp.MaxLength = 6
        Me.RxfoiValp.Name = "RxfoiValp"
        Me.RxfoiValp.ReadOnly = True
        Me.RxfoiValp.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiValp.TabIndex = 275
        Me.RxfoiValp.Text = "0"
        Me.RxfoiValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Purple
        Me.Label111.Location = New System.Drawing.Point(32, 183)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(77, 20)
        Me.Label111.TabIndex = 274
        Me.Label111.Text = "PRISMA"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Navy
        Me.Label112.Location = New System.Drawing.Point(201, 162)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(38, 17)
        Me.Label112.TabIndex = 273
        Me.Label112.Text = "Eje º"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Navy
        Me.Label113.Location = New System.Drawing.Point(260, 162)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(42, 17)
        Me.Label113.TabIndex = 272
        Me.Label113.Text = "Base"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Navy
        Me.Label114.Location = New System.Drawing.Point(134, 162)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(40, 17)
        Me.Label114.TabIndex = 271
        Me.Label114.Text = "Valor"
        '
        'RxfodEjep
        '
        Me.RxfodEjep.BackColor = System.Drawing.Color.White
        Me.RxfodEjep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEjep.Location = New System.Drawing.Point(190, 181)
        Me.RxfodEjep.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfodEjep.MaxLength = 6
        Me.RxfodEjep.Name = "RxfodEjep"
        Me.RxfodEjep.ReadOnly = True
        Me.RxfodEjep.Size = New System.Drawing.Size(60, 25)
        Me.RxfodEjep.TabIndex = 270
        Me.RxfodEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodValp
        '
        Me.RxfodValp.BackColor = System.Drawing.Color.White
        Me.RxfodValp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodValp.Location = New System.Drawing.Point(124, 181)
        Me.RxfodValp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RxfodValp.MaxLength = 6
        Me.RxfodValp.Name = "RxfodValp"
        Me.RxfodValp.ReadOnly = True
        Me.RxfodValp.Size = New System.Drawing.Size(60, 25)
        Me.RxfodValp.TabIndex = 269
        Me.RxfodValp.Text = "0"
        Me.RxfodValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFechaexa
        '
        Me.TxtFechaexa.BackColor = System.Drawing.Color.White
        Me.TxtFechaexa.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFechaexa.Location = New System.Drawing.Point(848, 21)
        Me.TxtFechaexa.MaxLength = 50
        Me.TxtFechaexa.Name = "TxtFechaexa"
        Me.TxtFechaexa.ReadOnly = True
        Me.TxtFechaexa.Size = New System.Drawing.Size(209, 26)
        Me.TxtFechaexa.TabIndex = 115
        Me.TxtFechaexa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Navy
        Me.Label72.Location = New System.Drawing.Point(667, 25)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(167, 18)
        Me.Label72.TabIndex = 114
        Me.Label72.Text = "Fecha del Examen :"
        '
        'TxtHistoria
        '
        Me.TxtHistoria.BackColor = System.Drawing.Color.White
        Me.TxtHistoria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHistoria.Location = New System.Drawing.Point(467, 21)
        Me.TxtHistoria.MaxLength = 50
        Me.TxtHistoria.Name = "TxtHistoria"
        Me.TxtHistoria.ReadOnly = True
        Me.TxtHistoria.Size = New System.Drawing.Size(118, 26)
        Me.TxtHistoria.TabIndex = 113
        Me.TxtHistoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Navy
        Me.Label71.Location = New System.Drawing.Point(352, 25)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(103, 18)
        Me.Label71.TabIndex = 112
        Me.Label71.Text = "Nº Historia:"
        '
        'RxfoiAvc
        '
        Me.RxfoiAvc.BackColor = System.Drawing.Color.White
        Me.RxfoiAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAvc.Location = New System.Drawing.Point(976, 81)
        Me.RxfoiAvc.MaxLength = 6
        Me.RxfoiAvc.Name = "RxfoiAvc"
        Me.RxfoiAvc.ReadOnly = True
        Me.RxfoiAvc.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiAvc.TabIndex = 110
        Me.RxfoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Green
        Me.Label67.Location = New System.Drawing.Point(978, 61)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(57, 17)
        Me.Label67.TabIndex = 111
        Me.Label67.Text = "AV / VC"
        '
        'RxfodAvc
        '
        Me.RxfodAvc.BackColor = System.Drawing.Color.White
        Me.RxfodAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAvc.Location = New System.Drawing.Point(415, 81)
        Me.RxfodAvc.MaxLength = 6
        Me.RxfodAvc.Name = "RxfodAvc"
        Me.RxfodAvc.ReadOnly = True
        Me.RxfodAvc.Size = New System.Drawing.Size(60, 25)
        Me.RxfodAvc.TabIndex = 108
        Me.RxfodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Green
        Me.Label66.Location = New System.Drawing.Point(417, 61)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(57, 17)
        Me.Label66.TabIndex = 109
        Me.Label66.Text = "AV / VC"
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(568, 61)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(134, 45)
        Me.Label63.TabIndex = 106
        Me.Label63.Text = "OJO IZQUIERDO"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(22, 61)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(123, 45)
        Me.Label62.TabIndex = 105
        Me.Label62.Text = "OJO DERECHO"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(855, 61)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 17)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "Eje º"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Green
        Me.Label17.Location = New System.Drawing.Point(792, 61)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 17)
        Me.Label17.TabIndex = 76
        Me.Label17.Text = "Cyl."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(913, 61)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 17)
        Me.Label18.TabIndex = 75
        Me.Label18.Text = "AV / VL"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(725, 61)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 17)
        Me.Label19.TabIndex = 74
        Me.Label19.Text = "Esf."
        '
        'RxfoiAv
        '
        Me.RxfoiAv.BackColor = System.Drawing.Color.White
        Me.RxfoiAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAv.Location = New System.Drawing.Point(910, 81)
        Me.RxfoiAv.MaxLength = 6
        Me.RxfoiAv.Name = "RxfoiAv"
        Me.RxfoiAv.ReadOnly = True
        Me.RxfoiAv.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiAv.TabIndex = 37
        Me.RxfoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodAv
        '
        Me.RxfodAv.BackColor = System.Drawing.Color.White
        Me.RxfodAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAv.Location = New System.Drawing.Point(349, 81)
        Me.RxfodAv.MaxLength = 6
        Me.RxfodAv.Name = "RxfodAv"
        Me.RxfodAv.ReadOnly = True
        Me.RxfodAv.Size = New System.Drawing.Size(60, 25)
        Me.RxfodAv.TabIndex = 33
        Me.RxfodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfAdd
        '
        Me.RxfAdd.BackColor = System.Drawing.Color.White
        Me.RxfAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfAdd.Location = New System.Drawing.Point(558, 127)
        Me.RxfAdd.MaxLength = 6
        Me.RxfAdd.Name = "RxfAdd"
        Me.RxfAdd.ReadOnly = True
        Me.RxfAdd.Size = New System.Drawing.Size(60, 25)
        Me.RxfAdd.TabIndex = 40
        Me.RxfAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfDp
        '
        Me.RxfDp.BackColor = System.Drawing.Color.White
        Me.RxfDp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfDp.Location = New System.Drawing.Point(447, 127)
        Me.RxfDp.MaxLength = 6
        Me.RxfDp.Name = "RxfDp"
        Me.RxfDp.ReadOnly = True
        Me.RxfDp.Size = New System.Drawing.Size(60, 25)
        Me.RxfDp.TabIndex = 38
        Me.RxfDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(520, 131)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(37, 17)
        Me.Label89.TabIndex = 73
        Me.Label89.Text = "Add."
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(409, 131)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(31, 17)
        Me.Label91.TabIndex = 71
        Me.Label91.Text = "DP."
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Green
        Me.Label92.Location = New System.Drawing.Point(294, 61)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(38, 17)
        Me.Label92.TabIndex = 67
        Me.Label92.Text = "Eje º"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Green
        Me.Label93.Location = New System.Drawing.Point(231, 61)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(33, 17)
        Me.Label93.TabIndex = 66
        Me.Label93.Text = "Cyl."
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Green
        Me.Label94.Location = New System.Drawing.Point(352, 61)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(54, 17)
        Me.Label94.TabIndex = 65
        Me.Label94.Text = "AV / VL"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Green
        Me.Label96.Location = New System.Drawing.Point(164, 61)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(34, 17)
        Me.Label96.TabIndex = 63
        Me.Label96.Text = "Esf."
        '
        'RxfoiEje
        '
        Me.RxfoiEje.BackColor = System.Drawing.Color.White
        Me.RxfoiEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEje.Location = New System.Drawing.Point(844, 81)
        Me.RxfoiEje.MaxLength = 6
        Me.RxfoiEje.Name = "RxfoiEje"
        Me.RxfoiEje.ReadOnly = True
        Me.RxfoiEje.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiEje.TabIndex = 36
        Me.RxfoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiCyl
        '
        Me.RxfoiCyl.BackColor = System.Drawing.Color.White
        Me.RxfoiCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiCyl.Location = New System.Drawing.Point(778, 81)
        Me.RxfoiCyl.MaxLength = 6
        Me.RxfoiCyl.Name = "RxfoiCyl"
        Me.RxfoiCyl.ReadOnly = True
        Me.RxfoiCyl.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiCyl.TabIndex = 35
        Me.RxfoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEsf
        '
        Me.RxfoiEsf.BackColor = System.Drawing.Color.White
        Me.RxfoiEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEsf.Location = New System.Drawing.Point(712, 81)
        Me.RxfoiEsf.MaxLength = 6
        Me.RxfoiEsf.Name = "RxfoiEsf"
        Me.RxfoiEsf.ReadOnly = True
        Me.RxfoiEsf.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiEsf.TabIndex = 34
        Me.RxfoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEje
        '
        Me.RxfodEje.BackColor = System.Drawing.Color.White
        Me.RxfodEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEje.Location = New System.Drawing.Point(283, 81)
        Me.RxfodEje.MaxLength = 6
        Me.RxfodEje.Name = "RxfodEje"
        Me.RxfodEje.ReadOnly = True
        Me.RxfodEje.Size = New System.Drawing.Size(60, 25)
        Me.RxfodEje.TabIndex = 32
        Me.RxfodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodCyl
        '
        Me.RxfodCyl.BackColor = System.Drawing.Color.White
        Me.RxfodCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodCyl.Location = New System.Drawing.Point(217, 81)
        Me.RxfodCyl.MaxLength = 6
        Me.RxfodCyl.Name = "RxfodCyl"
        Me.RxfodCyl.ReadOnly = True
        Me.RxfodCyl.Size = New System.Drawing.Size(60, 25)
        Me.RxfodCyl.TabIndex = 31
        Me.RxfodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEsf
        '
        Me.RxfodEsf.BackColor = System.Drawing.Color.White
        Me.RxfodEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEsf.Location = New System.Drawing.Point(151, 81)
        Me.RxfodEsf.MaxLength = 6
        Me.RxfodEsf.Name = "RxfodEsf"
        Me.RxfodEsf.ReadOnly = True
        Me.RxfodEsf.Size = New System.Drawing.Size(60, 25)
        Me.RxfodEsf.TabIndex = 30
        Me.RxfodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.DtgvMedidas)
        Me.GroupBox1.Location = New System.Drawing.Point(109, 437)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1079, 207)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "HISTORIAS"
        '
        'DtgvMedidas
        '
        Me.DtgvMedidas.AllowUserToAddRows = False
        Me.DtgvMedidas.AllowUserToDeleteRows = False
        Me.DtgvMedidas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvMedidas.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DtgvMedidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvMedidas.Location = New System.Drawing.Point(27, 21)
        Me.DtgvMedidas.Name = "DtgvMedidas"
        Me.DtgvMedidas.ReadOnly = True
        Me.DtgvMedidas.RowHeadersWidth = 51
        Me.DtgvMedidas.RowTemplate.Height = 24
        Me.DtgvMedidas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvMedidas.Size = New System.Drawing.Size(1030, 169)
        Me.DtgvMedidas.TabIndex = 0
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1080, 656)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(136, 35)
        Me.BtnSalir.TabIndex = 115
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnRevisar
        '
        Me.BtnRevisar.Enabled = False
        Me.BtnRevisar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRevisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRevisar.Image = CType(resources.GetObject("BtnRevisar.Image"), System.Drawing.Image)
        Me.BtnRevisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRevisar.Location = New System.Drawing.Point(817, 656)
        Me.BtnRevisar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRevisar.Name = "BtnRevisar"
        Me.BtnRevisar.Size = New System.Drawing.Size(257, 35)
        Me.BtnRevisar.TabIndex = 116
        Me.BtnRevisar.Text = "Revisar todo el Examen"
        Me.BtnRevisar.UseVisualStyleBackColor = True
        '
        'SrptMedidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1296, 736)
        Me.Controls.Add(Me.BtnRevisar)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpRxFi)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LblTitulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SrptMedidas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRxFi.ResumeLayout(False)
        Me.grpRxFi.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DtgvMedidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTitulo As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnPaciente As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TxtPaciente As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents grpRxFi As GroupBox
    Friend WithEvents TxtFechaexa As TextBox
    Friend WithEvents Label72 As Label
    Friend WithEvents TxtHistoria As TextBox
    Friend WithEvents Label71 As Label
    Friend WithEvents RxfoiAvc As TextBox
    Friend WithEvents Label67 As Label
    Friend WithEvents RxfodAvc As TextBox
    Friend WithEvents Label66 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents RxfoiAv As TextBox
    Friend WithEvents RxfodAv As TextBox
    Friend WithEvents RxfAdd As TextBox
    Friend WithEvents RxfDp As TextBox
    Friend WithEvents Label89 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents RxfoiEje As TextBox
    Friend WithEvents RxfoiCyl As TextBox
    Friend WithEvents RxfoiEsf As TextBox
    Friend WithEvents RxfodEje As TextBox
    Friend WithEvents RxfodCyl As TextBox
    Friend WithEvents RxfodEsf As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DtgvMedidas As DataGridView
    Friend WithEvents BtnSalir As Button
    Friend WithEvents BtnRevisar As Button
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents RxfoiEjep As TextBox
    Friend WithEvents RxfoiValp As TextBox
    Friend WithEvents Label111 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents RxfodEjep As TextBox
    Friend WithEvents RxfodValp As TextBox
    Friend WithEvents RxfoiBasep As TextBox
    Friend WithEvents RxfodBasep As TextBox
    Friend WithEvents LblRev As Label
    Friend WithEvents Label1 As Label
End Class
