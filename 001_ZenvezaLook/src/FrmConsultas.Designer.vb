<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConsultas))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.BtnCargar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DtgvPacientes = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TxtMensajes = New System.Windows.Forms.TextBox()
        Me.OptControl = New System.Windows.Forms.RadioButton()
        Me.OptCumples = New System.Windows.Forms.RadioButton()
        Me.OptRetiro = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DtgvPacientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 28.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(374, 44)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "RECORDATORIOS"
        '
        'DtpFecha
        '
        Me.DtpFecha.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpFecha.Location = New System.Drawing.Point(213, 187)
        Me.DtpFecha.Name = "DtpFecha"
        Me.DtpFecha.Size = New System.Drawing.Size(396, 28)
        Me.DtpFecha.TabIndex = 5
        '
        'BtnCargar
        '
        Me.BtnCargar.Image = CType(resources.GetObject("BtnCargar.Image"), System.Drawing.Image)
        Me.BtnCargar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCargar.Location = New System.Drawing.Point(636, 187)
        Me.BtnCargar.Name = "BtnCargar"
        Me.BtnCargar.Size = New System.Drawing.Size(174, 28)
        Me.BtnCargar.TabIndex = 6
        Me.BtnCargar.Text = "Cargar Datos"
        Me.BtnCargar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.DtgvPacientes)
        Me.GroupBox1.Location = New System.Drawing.Point(78, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(937, 280)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Listado de Pacientes"
        '
        'DtgvPacientes
        '
        Me.DtgvPacientes.AllowUserToAddRows = False
        Me.DtgvPacientes.AllowUserToDeleteRows = False
        Me.DtgvPacientes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvPacientes.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DtgvPacientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvPacientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DtgvPacientes.Location = New System.Drawing.Point(18, 33)
        Me.DtgvPacientes.Name = "DtgvPacientes"
        Me.DtgvPacientes.RowHeadersWidth = 51
        Me.DtgvPacientes.RowTemplate.Height = 24
        Me.DtgvPacientes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvPacientes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvPacientes.Size = New System.Drawing.Size(895, 238)
        Me.DtgvPacientes.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "SLC"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 40
        '
        'TxtMensajes
        '
        Me.TxtMensajes.Location = New System.Drawing.Point(79, 507)
        Me.TxtMensajes.Multiline = True
        Me.TxtMensajes.Name = "TxtMensajes"
        Me.TxtMensajes.ReadOnly = True
        Me.TxtMensajes.Size = New System.Drawing.Size(936, 59)
        Me.TxtMensajes.TabIndex = 8
        '
        'OptControl
        '
        Me.OptControl.AutoSize = True
        Me.OptControl.BackColor = System.Drawing.Color.Transparent
        Me.OptControl.Checked = True
        Me.OptControl.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptControl.Location = New System.Drawing.Point(166, 131)
        Me.OptControl.Name = "OptControl"
        Me.OptControl.Size = New System.Drawing.Size(183, 24)
        Me.OptControl.TabIndex = 9
        Me.OptControl.TabStop = True
        Me.OptControl.Text = "CONTROL VISUAL"
        Me.OptControl.UseVisualStyleBackColor = False
        '
        'OptCumples
        '
        Me.OptCumples.AutoSize = True
        Me.OptCumples.BackColor = System.Drawing.Color.Transparent
        Me.OptCumples.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCumples.Location = New System.Drawing.Point(425, 131)
        Me.OptCumples.Name = "OptCumples"
        Me.OptCumples.Size = New System.Drawing.Size(148, 24)
        Me.OptCumples.TabIndex = 9
        Me.OptCumples.Text = "CUMPLEAÑOS"
        Me.OptCumples.UseVisualStyleBackColor = False
        '
        'OptRetiro
        '
        Me.OptRetiro.AutoSize = True
        Me.OptRetiro.BackColor = System.Drawing.Color.Transparent
        Me.OptRetiro.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptRetiro.Location = New System.Drawing.Point(662, 131)
        Me.OptRetiro.Name = "OptRetiro"
        Me.OptRetiro.Size = New System.Drawing.Size(198, 24)
        Me.OptRetiro.TabIndex = 10
        Me.OptRetiro.Text = "RETIRO DE LENTES"
        Me.OptRetiro.UseVisualStyleBackColor = False
        Me.OptRetiro.Visible = False
        '
        'FrmConsultas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1069, 660)
        Me.Controls.Add(Me.OptRetiro)
        Me.Controls.Add(Me.OptCumples)
        Me.Controls.Add(Me.OptControl)
        Me.Controls.Add(Me.TxtMensajes)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnCargar)
        Me.Controls.Add(Me.DtpFecha)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConsultas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DtgvPacientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents DtpFecha As DateTimePicker
    Friend WithEvents BtnCargar As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DtgvPacientes As DataGridView
    Friend WithEvents TxtMensajes As TextBox
    Friend WithEvents Column1 As DataGridViewCheckBoxColumn
    Friend WithEvents OptControl As RadioButton
    Friend WithEvents OptCumples As RadioButton
    Friend WithEvents OptRetiro As RadioButton
End Class
