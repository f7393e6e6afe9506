<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrdenConsul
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenConsul))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DtgvOrdenes = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RxfoiAvc = New System.Windows.Forms.TextBox()
        Me.RxfoiAv = New System.Windows.Forms.TextBox()
        Me.RxfodAvc = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.RxfodAv = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.RxfAdd = New System.Windows.Forms.TextBox()
        Me.RxfDp = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.RxfoiEje = New System.Windows.Forms.TextBox()
        Me.RxfoiCyl = New System.Windows.Forms.TextBox()
        Me.RxfoiEsf = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.RxfodEje = New System.Windows.Forms.TextBox()
        Me.RxfodCyl = New System.Windows.Forms.TextBox()
        Me.RxfodEsf = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DtgvProdus = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnOrden = New System.Windows.Forms.Button()
        Me.TxtOrden = New System.Windows.Forms.TextBox()
        Me.BtnPaciente = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LblTras = New System.Windows.Forms.Label()
        Me.TxtOpti = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.tablero = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LblEstadoV = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RxfAddV = New System.Windows.Forms.TextBox()
        Me.RxfDpV = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RxfoiEjeV = New System.Windows.Forms.TextBox()
        Me.RxfoiCylV = New System.Windows.Forms.TextBox()
        Me.RxfoiEsfV = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.RxfodEjeV = New System.Windows.Forms.TextBox()
        Me.RxfodCylV = New System.Windows.Forms.TextBox()
        Me.RxfodEsfV = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtPoi = New System.Windows.Forms.TextBox()
        Me.TxtPod = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblEstado = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtPacy = New System.Windows.Forms.TextBox()
        Me.TxtCodigo = New System.Windows.Forms.TextBox()
        Me.TxtCelu = New System.Windows.Forms.TextBox()
        Me.TxtTelef = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtCity = New System.Windows.Forms.TextBox()
        Me.TxtDire = New System.Windows.Forms.TextBox()
        Me.TxtCedula = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.BtnEntrega = New System.Windows.Forms.Button()
        Me.BtnCaja = New System.Windows.Forms.Button()
        Me.TxtUsr = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DtgvOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DtgvProdus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tablero.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label1.Size = New System.Drawing.Size(801, 49)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "CONSULTAR ORDEN DE TRABAJO"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.DtgvOrdenes)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 189)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(740, 306)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'DtgvOrdenes
        '
        Me.DtgvOrdenes.AllowUserToAddRows = False
        Me.DtgvOrdenes.AllowUserToDeleteRows = False
        Me.DtgvOrdenes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvOrdenes.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DtgvOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvOrdenes.Location = New System.Drawing.Point(7, 12)
        Me.DtgvOrdenes.Name = "DtgvOrdenes"
        Me.DtgvOrdenes.ReadOnly = True
        Me.DtgvOrdenes.RowHeadersWidth = 51
        Me.DtgvOrdenes.RowTemplate.Height = 24
        Me.DtgvOrdenes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvOrdenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvOrdenes.Size = New System.Drawing.Size(727, 285)
        Me.DtgvOrdenes.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.RxfoiAvc)
        Me.GroupBox3.Controls.Add(Me.RxfoiAv)
        Me.GroupBox3.Controls.Add(Me.RxfodAvc)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.RxfodAv)
        Me.GroupBox3.Controls.Add(Me.Label94)
        Me.GroupBox3.Controls.Add(Me.RxfAdd)
        Me.GroupBox3.Controls.Add(Me.RxfDp)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.Label91)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.RxfoiEje)
        Me.GroupBox3.Controls.Add(Me.RxfoiCyl)
        Me.GroupBox3.Controls.Add(Me.RxfoiEsf)
        Me.GroupBox3.Controls.Add(Me.Label62)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.RxfodEje)
        Me.GroupBox3.Controls.Add(Me.RxfodCyl)
        Me.GroupBox3.Controls.Add(Me.RxfodEsf)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 26)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(636, 103)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        '
        'RxfoiAvc
        '
        Me.RxfoiAvc.BackColor = System.Drawing.Color.White
        Me.RxfoiAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAvc.Location = New System.Drawing.Point(413, 68)
        Me.RxfoiAvc.MaxLength = 6
        Me.RxfoiAvc.Name = "RxfoiAvc"
        Me.RxfoiAvc.ReadOnly = True
        Me.RxfoiAvc.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiAvc.TabIndex = 130
        Me.RxfoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiAv
        '
        Me.RxfoiAv.BackColor = System.Drawing.Color.White
        Me.RxfoiAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAv.Location = New System.Drawing.Point(347, 68)
        Me.RxfoiAv.MaxLength = 6
        Me.RxfoiAv.Name = "RxfoiAv"
        Me.RxfoiAv.ReadOnly = True
        Me.RxfoiAv.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiAv.TabIndex = 128
        Me.RxfoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodAvc
        '
        Me.RxfodAvc.BackColor = System.Drawing.Color.White
        Me.RxfodAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAvc.Location = New System.Drawing.Point(413, 38)
        Me.RxfodAvc.MaxLength = 6
        Me.RxfodAvc.Name = "RxfodAvc"
        Me.RxfodAvc.ReadOnly = True
        Me.RxfodAvc.Size = New System.Drawing.Size(60, 25)
        Me.RxfodAvc.TabIndex = 126
        Me.RxfodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Green
        Me.Label66.Location = New System.Drawing.Point(415, 18)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(57, 17)
        Me.Label66.TabIndex = 127
        Me.Label66.Text = "AV / VC"
        '
        'RxfodAv
        '
        Me.RxfodAv.BackColor = System.Drawing.Color.White
        Me.RxfodAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAv.Location = New System.Drawing.Point(347, 38)
        Me.RxfodAv.MaxLength = 6
        Me.RxfodAv.Name = "RxfodAv"
        Me.RxfodAv.ReadOnly = True
        Me.RxfodAv.Size = New System.Drawing.Size(60, 25)
        Me.RxfodAv.TabIndex = 124
        Me.RxfodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Green
        Me.Label94.Location = New System.Drawing.Point(350, 18)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(54, 17)
        Me.Label94.TabIndex = 125
        Me.Label94.Text = "AV / VL"
        '
        'RxfAdd
        '
        Me.RxfAdd.BackColor = System.Drawing.Color.White
        Me.RxfAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfAdd.Location = New System.Drawing.Point(551, 64)
        Me.RxfAdd.MaxLength = 6
        Me.RxfAdd.Name = "RxfAdd"
        Me.RxfAdd.ReadOnly = True
        Me.RxfAdd.Size = New System.Drawing.Size(60, 25)
        Me.RxfAdd.TabIndex = 121
        Me.RxfAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfDp
        '
        Me.RxfDp.BackColor = System.Drawing.Color.White
        Me.RxfDp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfDp.Location = New System.Drawing.Point(551, 28)
        Me.RxfDp.MaxLength = 6
        Me.RxfDp.Name = "RxfDp"
        Me.RxfDp.ReadOnly = True
        Me.RxfDp.Size = New System.Drawing.Size(60, 25)
        Me.RxfDp.TabIndex = 120
        Me.RxfDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(513, 68)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(37, 17)
        Me.Label89.TabIndex = 123
        Me.Label89.Text = "Add."
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(513, 32)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(31, 17)
        Me.Label91.TabIndex = 122
        Me.Label91.Text = "DP."
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(7, 72)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(123, 17)
        Me.Label63.TabIndex = 119
        Me.Label63.Text = "OJO IZQUIERDO"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RxfoiEje
        '
        Me.RxfoiEje.BackColor = System.Drawing.Color.White
        Me.RxfoiEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEje.Location = New System.Drawing.Point(281, 68)
        Me.RxfoiEje.MaxLength = 6
        Me.RxfoiEje.Name = "RxfoiEje"
        Me.RxfoiEje.ReadOnly = True
        Me.RxfoiEje.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiEje.TabIndex = 115
        Me.RxfoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiCyl
        '
        Me.RxfoiCyl.BackColor = System.Drawing.Color.White
        Me.RxfoiCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiCyl.Location = New System.Drawing.Point(215, 68)
        Me.RxfoiCyl.MaxLength = 6
        Me.RxfoiCyl.Name = "RxfoiCyl"
        Me.RxfoiCyl.ReadOnly = True
        Me.RxfoiCyl.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiCyl.TabIndex = 114
        Me.RxfoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEsf
        '
        Me.RxfoiEsf.BackColor = System.Drawing.Color.White
        Me.RxfoiEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEsf.Location = New System.Drawing.Point(149, 68)
        Me.RxfoiEsf.MaxLength = 6
        Me.RxfoiEsf.Name = "RxfoiEsf"
        Me.RxfoiEsf.ReadOnly = True
        Me.RxfoiEsf.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiEsf.TabIndex = 113
        Me.RxfoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(7, 42)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(111, 17)
        Me.Label62.TabIndex = 112
        Me.Label62.Text = "OJO DERECHO"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Green
        Me.Label92.Location = New System.Drawing.Point(292, 18)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(38, 17)
        Me.Label92.TabIndex = 111
        Me.Label92.Text = "Eje º"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Green
        Me.Label93.Location = New System.Drawing.Point(229, 18)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(33, 17)
        Me.Label93.TabIndex = 110
        Me.Label93.Text = "Cyl."
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Green
        Me.Label96.Location = New System.Drawing.Point(162, 18)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(34, 17)
        Me.Label96.TabIndex = 109
        Me.Label96.Text = "Esf."
        '
        'RxfodEje
        '
        Me.RxfodEje.BackColor = System.Drawing.Color.White
        Me.RxfodEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEje.Location = New System.Drawing.Point(281, 38)
        Me.RxfodEje.MaxLength = 6
        Me.RxfodEje.Name = "RxfodEje"
        Me.RxfodEje.ReadOnly = True
        Me.RxfodEje.Size = New System.Drawing.Size(60, 25)
        Me.RxfodEje.TabIndex = 108
        Me.RxfodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodCyl
        '
        Me.RxfodCyl.BackColor = System.Drawing.Color.White
        Me.RxfodCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodCyl.Location = New System.Drawing.Point(215, 38)
        Me.RxfodCyl.MaxLength = 6
        Me.RxfodCyl.Name = "RxfodCyl"
        Me.RxfodCyl.ReadOnly = True
        Me.RxfodCyl.Size = New System.Drawing.Size(60, 25)
        Me.RxfodCyl.TabIndex = 107
        Me.RxfodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEsf
        '
        Me.RxfodEsf.BackColor = System.Drawing.Color.White
        Me.RxfodEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEsf.Location = New System.Drawing.Point(149, 38)
        Me.RxfodEsf.MaxLength = 6
        Me.RxfodEsf.Name = "RxfodEsf"
        Me.RxfodEsf.ReadOnly = True
        Me.RxfodEsf.Size = New System.Drawing.Size(60, 25)
        Me.RxfodEsf.TabIndex = 106
        Me.RxfodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.DtgvProdus)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 201)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(635, 131)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        '
        'DtgvProdus
        '
        Me.DtgvProdus.AllowUserToAddRows = False
        Me.DtgvProdus.AllowUserToDeleteRows = False
        Me.DtgvProdus.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvProdus.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DtgvProdus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvProdus.Location = New System.Drawing.Point(6, 13)
        Me.DtgvProdus.Name = "DtgvProdus"
        Me.DtgvProdus.ReadOnly = True
        Me.DtgvProdus.RowHeadersWidth = 51
        Me.DtgvProdus.RowTemplate.Height = 24
        Me.DtgvProdus.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvProdus.Size = New System.Drawing.Size(620, 110)
        Me.DtgvProdus.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.BtnOrden)
        Me.GroupBox5.Controls.Add(Me.TxtOrden)
        Me.GroupBox5.Controls.Add(Me.BtnPaciente)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.TxtPaciente)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Location = New System.Drawing.Point(44, 114)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1439, 53)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Búsqueda del Paciente"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(1171, 21)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 18)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "Nº ORDEN :"
        '
        'BtnOrden
        '
        Me.BtnOrden.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOrden.Image = CType(resources.GetObject("BtnOrden.Image"), System.Drawing.Image)
        Me.BtnOrden.Location = New System.Drawing.Point(1400, 15)
        Me.BtnOrden.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOrden.Name = "BtnOrden"
        Me.BtnOrden.Size = New System.Drawing.Size(32, 30)
        Me.BtnOrden.TabIndex = 97
        Me.BtnOrden.UseVisualStyleBackColor = True
        '
        'TxtOrden
        '
        Me.TxtOrden.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrden.Location = New System.Drawing.Point(1295, 16)
        Me.TxtOrden.Name = "TxtOrden"
        Me.TxtOrden.Size = New System.Drawing.Size(98, 28)
        Me.TxtOrden.TabIndex = 96
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Enabled = False
        Me.BtnPaciente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPaciente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPaciente.Image = CType(resources.GetObject("BtnPaciente.Image"), System.Drawing.Image)
        Me.BtnPaciente.Location = New System.Drawing.Point(1098, 15)
        Me.BtnPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(32, 30)
        Me.BtnPaciente.TabIndex = 8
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
        Me.TxtPaciente.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(421, 16)
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.Size = New System.Drawing.Size(670, 28)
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
        Me.Label21.Size = New System.Drawing.Size(346, 18)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "APELLIDOS Y NOMBRES DEL PACIENTE :"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.TxtUsr)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.PictureBox4)
        Me.GroupBox6.Controls.Add(Me.LblTras)
        Me.GroupBox6.Controls.Add(Me.TxtOpti)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.tablero)
        Me.GroupBox6.Controls.Add(Me.TxtPacy)
        Me.GroupBox6.Controls.Add(Me.TxtCodigo)
        Me.GroupBox6.Controls.Add(Me.TxtCelu)
        Me.GroupBox6.Controls.Add(Me.TxtTelef)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.PictureBox10)
        Me.GroupBox6.Controls.Add(Me.PictureBox9)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.TxtCity)
        Me.GroupBox6.Controls.Add(Me.TxtDire)
        Me.GroupBox6.Controls.Add(Me.TxtCedula)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.PictureBox7)
        Me.GroupBox6.Controls.Add(Me.PictureBox6)
        Me.GroupBox6.Controls.Add(Me.PictureBox3)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.GroupBox2)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(44, 172)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1439, 505)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        '
        'LblTras
        '
        Me.LblTras.AutoSize = True
        Me.LblTras.BackColor = System.Drawing.Color.Transparent
        Me.LblTras.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTras.ForeColor = System.Drawing.Color.Teal
        Me.LblTras.Location = New System.Drawing.Point(756, 92)
        Me.LblTras.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTras.Name = "LblTras"
        Me.LblTras.Size = New System.Drawing.Size(15, 18)
        Me.LblTras.TabIndex = 100
        Me.LblTras.Text = "-"
        '
        'TxtOpti
        '
        Me.TxtOpti.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOpti.Location = New System.Drawing.Point(1254, 20)
        Me.TxtOpti.Name = "TxtOpti"
        Me.TxtOpti.ReadOnly = True
        Me.TxtOpti.Size = New System.Drawing.Size(163, 26)
        Me.TxtOpti.TabIndex = 97
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(1161, 24)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 18)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = "OPTICA :"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(1142, 22)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 98
        Me.PictureBox2.TabStop = False
        '
        'tablero
        '
        Me.tablero.Controls.Add(Me.TabPage2)
        Me.tablero.Controls.Add(Me.TabPage1)
        Me.tablero.Location = New System.Drawing.Point(759, 127)
        Me.tablero.Name = "tablero"
        Me.tablero.SelectedIndex = 0
        Me.tablero.Size = New System.Drawing.Size(668, 368)
        Me.tablero.TabIndex = 96
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LblEstadoV)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(660, 339)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Producto Vendido"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LblEstadoV
        '
        Me.LblEstadoV.AutoSize = True
        Me.LblEstadoV.BackColor = System.Drawing.Color.Transparent
        Me.LblEstadoV.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstadoV.ForeColor = System.Drawing.Color.Navy
        Me.LblEstadoV.Location = New System.Drawing.Point(252, 140)
        Me.LblEstadoV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEstadoV.Name = "LblEstadoV"
        Me.LblEstadoV.Size = New System.Drawing.Size(19, 23)
        Me.LblEstadoV.TabIndex = 91
        Me.LblEstadoV.Text = "-"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RxfAddV)
        Me.GroupBox1.Controls.Add(Me.RxfDpV)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.RxfoiEjeV)
        Me.GroupBox1.Controls.Add(Me.RxfoiCylV)
        Me.GroupBox1.Controls.Add(Me.RxfoiEsfV)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.RxfodEjeV)
        Me.GroupBox1.Controls.Add(Me.RxfodCylV)
        Me.GroupBox1.Controls.Add(Me.RxfodEsfV)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(636, 103)
        Me.GroupBox1.TabIndex = 86
        Me.GroupBox1.TabStop = False
        '
        'RxfAddV
        '
        Me.RxfAddV.BackColor = System.Drawing.Color.White
        Me.RxfAddV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfAddV.Location = New System.Drawing.Point(551, 64)
        Me.RxfAddV.MaxLength = 6
        Me.RxfAddV.Name = "RxfAddV"
        Me.RxfAddV.ReadOnly = True
        Me.RxfAddV.Size = New System.Drawing.Size(60, 25)
        Me.RxfAddV.TabIndex = 121
        Me.RxfAddV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfDpV
        '
        Me.RxfDpV.BackColor = System.Drawing.Color.White
        Me.RxfDpV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfDpV.Location = New System.Drawing.Point(551, 28)
        Me.RxfDpV.MaxLength = 6
        Me.RxfDpV.Name = "RxfDpV"
        Me.RxfDpV.ReadOnly = True
        Me.RxfDpV.Size = New System.Drawing.Size(60, 25)
        Me.RxfDpV.TabIndex = 120
        Me.RxfDpV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(513, 68)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 17)
        Me.Label16.TabIndex = 123
        Me.Label16.Text = "Add."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(513, 32)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 17)
        Me.Label17.TabIndex = 122
        Me.Label17.Text = "DP."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(7, 72)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(123, 17)
        Me.Label18.TabIndex = 119
        Me.Label18.Text = "OJO IZQUIERDO"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RxfoiEjeV
        '
        Me.RxfoiEjeV.BackColor = System.Drawing.Color.White
        Me.RxfoiEjeV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEjeV.Location = New System.Drawing.Point(281, 68)
        Me.RxfoiEjeV.MaxLength = 6
        Me.RxfoiEjeV.Name = "RxfoiEjeV"
        Me.RxfoiEjeV.ReadOnly = True
        Me.RxfoiEjeV.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiEjeV.TabIndex = 115
        Me.RxfoiEjeV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiCylV
        '
        Me.RxfoiCylV.BackColor = System.Drawing.Color.White
        Me.RxfoiCylV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiCylV.Location = New System.Drawing.Point(215, 68)
        Me.RxfoiCylV.MaxLength = 6
        Me.RxfoiCylV.Name = "RxfoiCylV"
        Me.RxfoiCylV.ReadOnly = True
        Me.RxfoiCylV.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiCylV.TabIndex = 114
        Me.RxfoiCylV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEsfV
        '
        Me.RxfoiEsfV.BackColor = System.Drawing.Color.White
        Me.RxfoiEsfV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEsfV.Location = New System.Drawing.Point(149, 68)
        Me.RxfoiEsfV.MaxLength = 6
        Me.RxfoiEsfV.Name = "RxfoiEsfV"
        Me.RxfoiEsfV.ReadOnly = True
        Me.RxfoiEsfV.Size = New System.Drawing.Size(60, 25)
        Me.RxfoiEsfV.TabIndex = 113
        Me.RxfoiEsfV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 42)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 17)
        Me.Label19.TabIndex = 112
        Me.Label19.Text = "OJO DERECHO"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(292, 18)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 17)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Eje º"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Green
        Me.Label22.Location = New System.Drawing.Point(229, 18)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 17)
        Me.Label22.TabIndex = 110
        Me.Label22.Text = "Cyl."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(162, 18)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 17)
        Me.Label23.TabIndex = 109
        Me.Label23.Text = "Esf."
        '
        'RxfodEjeV
        '
        Me.RxfodEjeV.BackColor = System.Drawing.Color.White
        Me.RxfodEjeV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEjeV.Location = New System.Drawing.Point(281, 38)
        Me.RxfodEjeV.MaxLength = 6
        Me.RxfodEjeV.Name = "RxfodEjeV"
        Me.RxfodEjeV.ReadOnly = True
        Me.RxfodEjeV.Size = New System.Drawing.Size(60, 25)
        Me.RxfodEjeV.TabIndex = 108
        Me.RxfodEjeV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodCylV
        '
        Me.RxfodCylV.BackColor = System.Drawing.Color.White
        Me.RxfodCylV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodCylV.Location = New System.Drawing.Point(215, 38)
        Me.RxfodCylV.MaxLength = 6
        Me.RxfodCylV.Name = "RxfodCylV"
        Me.RxfodCylV.ReadOnly = True
        Me.RxfodCylV.Size = New System.Drawing.Size(60, 25)
        Me.RxfodCylV.TabIndex = 107
        Me.RxfodCylV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEsfV
        '
        Me.RxfodEsfV.BackColor = System.Drawing.Color.White
        Me.RxfodEsfV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEsfV.Location = New System.Drawing.Point(149, 38)
        Me.RxfodEsfV.MaxLength = 6
        Me.RxfodEsfV.Name = "RxfodEsfV"
        Me.RxfodEsfV.ReadOnly = True
        Me.RxfodEsfV.Size = New System.Drawing.Size(60, 25)
        Me.RxfodEsfV.TabIndex = 106
        Me.RxfodEsfV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(17, 140)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(211, 23)
        Me.Label24.TabIndex = 90
        Me.Label24.Text = "ESTADO DE LUNAS :"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.TxtPoi)
        Me.GroupBox7.Controls.Add(Me.TxtPod)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 201)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(635, 131)
        Me.GroupBox7.TabIndex = 87
        Me.GroupBox7.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(7, 90)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 17)
        Me.Label28.TabIndex = 113
        Me.Label28.Text = "OI :"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(7, 33)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 17)
        Me.Label27.TabIndex = 113
        Me.Label27.Text = "OD: "
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPoi
        '
        Me.TxtPoi.BackColor = System.Drawing.Color.White
        Me.TxtPoi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPoi.Location = New System.Drawing.Point(69, 75)
        Me.TxtPoi.MaxLength = 700
        Me.TxtPoi.Multiline = True
        Me.TxtPoi.Name = "TxtPoi"
        Me.TxtPoi.ReadOnly = True
        Me.TxtPoi.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtPoi.Size = New System.Drawing.Size(560, 47)
        Me.TxtPoi.TabIndex = 107
        '
        'TxtPod
        '
        Me.TxtPod.BackColor = System.Drawing.Color.White
        Me.TxtPod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPod.Location = New System.Drawing.Point(69, 18)
        Me.TxtPod.MaxLength = 700
        Me.TxtPod.Multiline = True
        Me.TxtPod.Name = "TxtPod"
        Me.TxtPod.ReadOnly = True
        Me.TxtPod.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtPod.Size = New System.Drawing.Size(560, 47)
        Me.TxtPod.TabIndex = 107
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(115, 7)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(427, 18)
        Me.Label25.TabIndex = 88
        Me.Label25.Text = "MEDIDAS DE LA ORDEN DE TRABAJO SOLICITADA"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(118, 180)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(422, 18)
        Me.Label26.TabIndex = 89
        Me.Label26.Text = "DETALLE DE LA ORDEN DE TRABAJO SOLICITADA"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LblEstado)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(660, 339)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Producto Original"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.BackColor = System.Drawing.Color.Transparent
        Me.LblEstado.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstado.ForeColor = System.Drawing.Color.Navy
        Me.LblEstado.Location = New System.Drawing.Point(252, 140)
        Me.LblEstado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(19, 23)
        Me.LblEstado.TabIndex = 85
        Me.LblEstado.Text = "-"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(17, 140)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(211, 23)
        Me.Label12.TabIndex = 84
        Me.Label12.Text = "ESTADO DE LUNAS :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(181, 7)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(315, 18)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "MEDIDAS DE LA ORDEN DE TRABAJO"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(118, 180)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(447, 18)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "DETALLE DE LA ORDEN DE TRABAJO SELECCIONADA"
        '
        'TxtPacy
        '
        Me.TxtPacy.BackColor = System.Drawing.Color.White
        Me.TxtPacy.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPacy.Location = New System.Drawing.Point(450, 19)
        Me.TxtPacy.Name = "TxtPacy"
        Me.TxtPacy.ReadOnly = True
        Me.TxtPacy.Size = New System.Drawing.Size(670, 28)
        Me.TxtPacy.TabIndex = 83
        Me.TxtPacy.Visible = False
        '
        'TxtCodigo
        '
        Me.TxtCodigo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.Location = New System.Drawing.Point(605, 87)
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnly = True
        Me.TxtCodigo.Size = New System.Drawing.Size(127, 28)
        Me.TxtCodigo.TabIndex = 82
        Me.TxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCodigo.Visible = False
        '
        'TxtCelu
        '
        Me.TxtCelu.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCelu.Location = New System.Drawing.Point(436, 87)
        Me.TxtCelu.Name = "TxtCelu"
        Me.TxtCelu.ReadOnly = True
        Me.TxtCelu.Size = New System.Drawing.Size(163, 28)
        Me.TxtCelu.TabIndex = 76
        Me.TxtCelu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTelef
        '
        Me.TxtTelef.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelef.Location = New System.Drawing.Point(121, 87)
        Me.TxtTelef.Name = "TxtTelef"
        Me.TxtTelef.ReadOnly = True
        Me.TxtTelef.Size = New System.Drawing.Size(163, 28)
        Me.TxtTelef.TabIndex = 75
        Me.TxtTelef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(343, 92)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 18)
        Me.Label10.TabIndex = 80
        Me.Label10.Text = "CELULAR :"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Location = New System.Drawing.Point(324, 90)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox10.TabIndex = 79
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(21, 90)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox9.TabIndex = 77
        Me.PictureBox9.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(41, 92)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 18)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "TELEF.:"
        '
        'TxtCity
        '
        Me.TxtCity.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCity.Location = New System.Drawing.Point(1254, 53)
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.ReadOnly = True
        Me.TxtCity.Size = New System.Drawing.Size(163, 28)
        Me.TxtCity.TabIndex = 68
        Me.TxtCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDire
        '
        Me.TxtDire.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDire.Location = New System.Drawing.Point(317, 53)
        Me.TxtDire.Name = "TxtDire"
        Me.TxtDire.ReadOnly = True
        Me.TxtDire.Size = New System.Drawing.Size(803, 28)
        Me.TxtDire.TabIndex = 67
        '
        'TxtCedula
        '
        Me.TxtCedula.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCedula.Location = New System.Drawing.Point(317, 19)
        Me.TxtCedula.Name = "TxtCedula"
        Me.TxtCedula.ReadOnly = True
        Me.TxtCedula.Size = New System.Drawing.Size(127, 28)
        Me.TxtCedula.TabIndex = 66
        Me.TxtCedula.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(1161, 58)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 18)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "CIUDAD :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(41, 58)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 18)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "DIRECCION DOMICILIARIA :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(41, 24)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 18)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "NUMERO DE IDENTIFICACION :"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(1142, 56)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 73
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(21, 56)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 71
        Me.PictureBox6.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(21, 22)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 69
        Me.PictureBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(223, 173)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(306, 18)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "ORDENES DE TRABAJO GENERADAS"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(45, 127)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(602, 18)
        Me.Label8.TabIndex = 81
        Me.Label8.Text = "______________________________________________________"
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(1356, 684)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(105, 35)
        Me.BtnSalir.TabIndex = 95
        Me.BtnSalir.Text = "   Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnEntrega
        '
        Me.BtnEntrega.Enabled = False
        Me.BtnEntrega.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEntrega.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnEntrega.Image = CType(resources.GetObject("BtnEntrega.Image"), System.Drawing.Image)
        Me.BtnEntrega.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEntrega.Location = New System.Drawing.Point(931, 684)
        Me.BtnEntrega.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEntrega.Name = "BtnEntrega"
        Me.BtnEntrega.Size = New System.Drawing.Size(185, 35)
        Me.BtnEntrega.TabIndex = 94
        Me.BtnEntrega.Text = "Estado Entregado"
        Me.BtnEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEntrega.UseVisualStyleBackColor = True
        '
        'BtnCaja
        '
        Me.BtnCaja.Enabled = False
        Me.BtnCaja.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCaja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCaja.Image = CType(resources.GetObject("BtnCaja.Image"), System.Drawing.Image)
        Me.BtnCaja.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCaja.Location = New System.Drawing.Point(1131, 684)
        Me.BtnCaja.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCaja.Name = "BtnCaja"
        Me.BtnCaja.Size = New System.Drawing.Size(217, 35)
        Me.BtnCaja.TabIndex = 93
        Me.BtnCaja.Text = "Comprobante de Caja"
        Me.BtnCaja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCaja.UseVisualStyleBackColor = True
        '
        'TxtUsr
        '
        Me.TxtUsr.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsr.Location = New System.Drawing.Point(1254, 87)
        Me.TxtUsr.Name = "TxtUsr"
        Me.TxtUsr.ReadOnly = True
        Me.TxtUsr.Size = New System.Drawing.Size(163, 28)
        Me.TxtUsr.TabIndex = 101
        Me.TxtUsr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(1161, 92)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 18)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "USUARIO:"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(1142, 90)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox4.TabIndex = 102
        Me.PictureBox4.TabStop = False
        '
        'FrmOrdenConsul
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1495, 743)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnEntrega)
        Me.Controls.Add(Me.BtnCaja)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOrdenConsul"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DtgvOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DtgvProdus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tablero.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DtgvOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DtgvProdus As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnPaciente As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtPaciente As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCity As System.Windows.Forms.TextBox
    Friend WithEvents TxtDire As System.Windows.Forms.TextBox
    Friend WithEvents TxtCedula As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtCelu As System.Windows.Forms.TextBox
    Friend WithEvents TxtTelef As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents RxfodEje As System.Windows.Forms.TextBox
    Friend WithEvents RxfodCyl As System.Windows.Forms.TextBox
    Friend WithEvents RxfodEsf As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents RxfoiEje As System.Windows.Forms.TextBox
    Friend WithEvents RxfoiCyl As System.Windows.Forms.TextBox
    Friend WithEvents RxfoiEsf As System.Windows.Forms.TextBox
    Friend WithEvents RxfAdd As System.Windows.Forms.TextBox
    Friend WithEvents RxfDp As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents RxfodAvc As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents RxfodAv As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents RxfoiAvc As System.Windows.Forms.TextBox
    Friend WithEvents RxfoiAv As System.Windows.Forms.TextBox
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnEntrega As System.Windows.Forms.Button
    Friend WithEvents BtnCaja As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtnOrden As System.Windows.Forms.Button
    Friend WithEvents TxtOrden As System.Windows.Forms.TextBox
    Friend WithEvents TxtPacy As System.Windows.Forms.TextBox
    Friend WithEvents LblEstado As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tablero As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LblEstadoV As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RxfAddV As System.Windows.Forms.TextBox
    Friend WithEvents RxfDpV As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RxfoiEjeV As System.Windows.Forms.TextBox
    Friend WithEvents RxfoiCylV As System.Windows.Forms.TextBox
    Friend WithEvents RxfoiEsfV As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents RxfodEjeV As System.Windows.Forms.TextBox
    Friend WithEvents RxfodCylV As System.Windows.Forms.TextBox
    Friend WithEvents RxfodEsfV As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtPoi As System.Windows.Forms.TextBox
    Friend WithEvents TxtPod As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtOpti As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTras As System.Windows.Forms.Label
    Friend WithEvents TxtUsr As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
