<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExaUnificar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExaUnificar))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnPrin = New System.Windows.Forms.Button()
        Me.TxtPaciprin = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnSecu = New System.Windows.Forms.Button()
        Me.TxtPacisecu = New System.Windows.Forms.TextBox()
        Me.TxtCodeprin = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TxtNomprin = New System.Windows.Forms.TextBox()
        Me.TxtApelprin = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtNomsecu = New System.Windows.Forms.TextBox()
        Me.TxtApelsecu = New System.Windows.Forms.TextBox()
        Me.TxtCodesecu = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblPrin = New System.Windows.Forms.Label()
        Me.lblSecu = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.BtnUnificar = New System.Windows.Forms.Button()
        Me.dtgvDatos = New System.Windows.Forms.DataGridView()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(514, 49)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "UNIFICAR PACIENTES"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.BtnPrin)
        Me.GroupBox1.Controls.Add(Me.TxtPaciprin)
        Me.GroupBox1.Location = New System.Drawing.Point(31, 121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(565, 75)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Buscar Paciente Principal"
        '
        'BtnPrin
        '
        Me.BtnPrin.Enabled = False
        Me.BtnPrin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPrin.Image = CType(resources.GetObject("BtnPrin.Image"), System.Drawing.Image)
        Me.BtnPrin.Location = New System.Drawing.Point(513, 30)
        Me.BtnPrin.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPrin.Name = "BtnPrin"
        Me.BtnPrin.Size = New System.Drawing.Size(32, 30)
        Me.BtnPrin.TabIndex = 1
        Me.BtnPrin.UseVisualStyleBackColor = True
        '
        'TxtPaciprin
        '
        Me.TxtPaciprin.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciprin.Location = New System.Drawing.Point(8, 32)
        Me.TxtPaciprin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPaciprin.MaxLength = 200
        Me.TxtPaciprin.Name = "TxtPaciprin"
        Me.TxtPaciprin.Size = New System.Drawing.Size(497, 26)
        Me.TxtPaciprin.TabIndex = 0
        Me.TxtPaciprin.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.BtnSecu)
        Me.GroupBox2.Controls.Add(Me.TxtPacisecu)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(616, 121)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(565, 75)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Buscar Paciente Repetido"
        '
        'BtnSecu
        '
        Me.BtnSecu.Enabled = False
        Me.BtnSecu.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSecu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSecu.Image = CType(resources.GetObject("BtnSecu.Image"), System.Drawing.Image)
        Me.BtnSecu.Location = New System.Drawing.Point(513, 30)
        Me.BtnSecu.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSecu.Name = "BtnSecu"
        Me.BtnSecu.Size = New System.Drawing.Size(32, 30)
        Me.BtnSecu.TabIndex = 4
        Me.BtnSecu.UseVisualStyleBackColor = True
        '
        'TxtPacisecu
        '
        Me.TxtPacisecu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPacisecu.Location = New System.Drawing.Point(8, 32)
        Me.TxtPacisecu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPacisecu.MaxLength = 200
        Me.TxtPacisecu.Name = "TxtPacisecu"
        Me.TxtPacisecu.Size = New System.Drawing.Size(497, 26)
        Me.TxtPacisecu.TabIndex = 3
        Me.TxtPacisecu.Visible = False
        '
        'TxtCodeprin
        '
        Me.TxtCodeprin.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodeprin.Location = New System.Drawing.Point(312, 217)
        Me.TxtCodeprin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodeprin.MaxLength = 7
        Me.TxtCodeprin.Name = "TxtCodeprin"
        Me.TxtCodeprin.ReadOnly = True
        Me.TxtCodeprin.Size = New System.Drawing.Size(119, 26)
        Me.TxtCodeprin.TabIndex = 65
        Me.TxtCodeprin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Navy
        Me.Label52.Location = New System.Drawing.Point(54, 220)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(210, 20)
        Me.Label52.TabIndex = 64
        Me.Label52.Text = "Código del Paciente :"
        '
        'TxtNomprin
        '
        Me.TxtNomprin.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomprin.Location = New System.Drawing.Point(312, 308)
        Me.TxtNomprin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomprin.MaxLength = 100
        Me.TxtNomprin.Name = "TxtNomprin"
        Me.TxtNomprin.ReadOnly = True
        Me.TxtNomprin.Size = New System.Drawing.Size(284, 26)
        Me.TxtNomprin.TabIndex = 66
        '
        'TxtApelprin
        '
        Me.TxtApelprin.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApelprin.Location = New System.Drawing.Point(312, 263)
        Me.TxtApelprin.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApelprin.MaxLength = 100
        Me.TxtApelprin.Name = "TxtApelprin"
        Me.TxtApelprin.ReadOnly = True
        Me.TxtApelprin.Size = New System.Drawing.Size(284, 26)
        Me.TxtApelprin.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(54, 266)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 20)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Apellidos del Paciente :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(54, 311)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(229, 20)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Nombres del Paciente :"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(22, 219)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 70
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(22, 288)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 71
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(618, 288)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 79
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(618, 219)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox4.TabIndex = 78
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Teal
        Me.Label4.Location = New System.Drawing.Point(650, 311)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(229, 20)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "Nombres del Paciente :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Teal
        Me.Label5.Location = New System.Drawing.Point(650, 266)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 20)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "Apellidos del Paciente :"
        '
        'TxtNomsecu
        '
        Me.TxtNomsecu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomsecu.Location = New System.Drawing.Point(908, 308)
        Me.TxtNomsecu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomsecu.MaxLength = 100
        Me.TxtNomsecu.Name = "TxtNomsecu"
        Me.TxtNomsecu.ReadOnly = True
        Me.TxtNomsecu.Size = New System.Drawing.Size(284, 26)
        Me.TxtNomsecu.TabIndex = 74
        '
        'TxtApelsecu
        '
        Me.TxtApelsecu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApelsecu.Location = New System.Drawing.Point(908, 263)
        Me.TxtApelsecu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApelsecu.MaxLength = 100
        Me.TxtApelsecu.Name = "TxtApelsecu"
        Me.TxtApelsecu.ReadOnly = True
        Me.TxtApelsecu.Size = New System.Drawing.Size(284, 26)
        Me.TxtApelsecu.TabIndex = 75
        '
        'TxtCodesecu
        '
        Me.TxtCodesecu.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodesecu.Location = New System.Drawing.Point(908, 217)
        Me.TxtCodesecu.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCodesecu.MaxLength = 7
        Me.TxtCodesecu.Name = "TxtCodesecu"
        Me.TxtCodesecu.ReadOnly = True
        Me.TxtCodesecu.Size = New System.Drawing.Size(119, 26)
        Me.TxtCodesecu.TabIndex = 73
        Me.TxtCodesecu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Teal
        Me.Label6.Location = New System.Drawing.Point(650, 220)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(210, 20)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "Código del Paciente :"
        '
        'lblPrin
        '
        Me.lblPrin.AutoSize = True
        Me.lblPrin.BackColor = System.Drawing.Color.Transparent
        Me.lblPrin.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrin.ForeColor = System.Drawing.Color.Navy
        Me.lblPrin.Location = New System.Drawing.Point(214, 383)
        Me.lblPrin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPrin.Name = "lblPrin"
        Me.lblPrin.Size = New System.Drawing.Size(0, 46)
        Me.lblPrin.TabIndex = 80
        '
        'lblSecu
        '
        Me.lblSecu.AutoSize = True
        Me.lblSecu.BackColor = System.Drawing.Color.Transparent
        Me.lblSecu.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecu.ForeColor = System.Drawing.Color.Purple
        Me.lblSecu.Location = New System.Drawing.Point(799, 383)
        Me.lblSecu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecu.Name = "lblSecu"
        Me.lblSecu.Size = New System.Drawing.Size(0, 46)
        Me.lblSecu.TabIndex = 80
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.Location = New System.Drawing.Point(495, 342)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(238, 127)
        Me.PictureBox5.TabIndex = 81
        Me.PictureBox5.TabStop = False
        '
        'BtnUnificar
        '
        Me.BtnUnificar.Enabled = False
        Me.BtnUnificar.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUnificar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUnificar.Image = CType(resources.GetObject("BtnUnificar.Image"), System.Drawing.Image)
        Me.BtnUnificar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUnificar.Location = New System.Drawing.Point(544, 477)
        Me.BtnUnificar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUnificar.Name = "BtnUnificar"
        Me.BtnUnificar.Size = New System.Drawing.Size(134, 46)
        Me.BtnUnificar.TabIndex = 5
        Me.BtnUnificar.Text = "UNIFICAR"
        Me.BtnUnificar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnUnificar.UseVisualStyleBackColor = True
        '
        'dtgvDatos
        '
        Me.dtgvDatos.AllowUserToAddRows = False
        Me.dtgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvDatos.Location = New System.Drawing.Point(500, 365)
        Me.dtgvDatos.Name = "dtgvDatos"
        Me.dtgvDatos.RowHeadersWidth = 51
        Me.dtgvDatos.RowTemplate.Height = 24
        Me.dtgvDatos.Size = New System.Drawing.Size(233, 82)
        Me.dtgvDatos.TabIndex = 82
        Me.dtgvDatos.Visible = False
        '
        'FrmExaUnificar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1210, 568)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.dtgvDatos)
        Me.Controls.Add(Me.BtnUnificar)
        Me.Controls.Add(Me.lblSecu)
        Me.Controls.Add(Me.lblPrin)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtNomsecu)
        Me.Controls.Add(Me.TxtApelsecu)
        Me.Controls.Add(Me.TxtCodesecu)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtNomprin)
        Me.Controls.Add(Me.TxtApelprin)
        Me.Controls.Add(Me.TxtCodeprin)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExaUnificar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BtnPrin As Button
    Friend WithEvents TxtPaciprin As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents BtnSecu As Button
    Friend WithEvents TxtPacisecu As TextBox
    Friend WithEvents TxtCodeprin As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents TxtNomprin As TextBox
    Friend WithEvents TxtApelprin As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtNomsecu As TextBox
    Friend WithEvents TxtApelsecu As TextBox
    Friend WithEvents TxtCodesecu As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents lblPrin As Label
    Friend WithEvents lblSecu As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents BtnUnificar As Button
    Friend WithEvents dtgvDatos As DataGridView
End Class
