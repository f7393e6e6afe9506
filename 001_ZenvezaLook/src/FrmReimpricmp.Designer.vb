<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReimpricmp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReimpricmp))
        Me.BtnPrinter = New System.Windows.Forms.Button()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DtgvOrdenes = New System.Windows.Forms.DataGridView()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.BtnOdt = New System.Windows.Forms.Button()
        Me.TxtOrden = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BtnPaciente = New System.Windows.Forms.Button()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblOrden = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DtgvOrdenes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnPrinter
        '
        Me.BtnPrinter.Enabled = False
        Me.BtnPrinter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrinter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPrinter.Image = CType(resources.GetObject("BtnPrinter.Image"), System.Drawing.Image)
        Me.BtnPrinter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrinter.Location = New System.Drawing.Point(696, 439)
        Me.BtnPrinter.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPrinter.Name = "BtnPrinter"
        Me.BtnPrinter.Size = New System.Drawing.Size(112, 39)
        Me.BtnPrinter.TabIndex = 116
        Me.BtnPrinter.Text = "Imprimir"
        Me.BtnPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPrinter.UseVisualStyleBackColor = True
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(866, 439)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(89, 39)
        Me.BtnSalir.TabIndex = 117
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.DtgvOrdenes)
        Me.GroupBox2.Location = New System.Drawing.Point(35, 221)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1009, 202)
        Me.GroupBox2.TabIndex = 115
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Listado de Comprobantes de Caja"
        '
        'DtgvOrdenes
        '
        Me.DtgvOrdenes.AllowUserToAddRows = False
        Me.DtgvOrdenes.AllowUserToDeleteRows = False
        Me.DtgvOrdenes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvOrdenes.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DtgvOrdenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvOrdenes.Location = New System.Drawing.Point(7, 26)
        Me.DtgvOrdenes.Name = "DtgvOrdenes"
        Me.DtgvOrdenes.ReadOnly = True
        Me.DtgvOrdenes.RowHeadersWidth = 51
        Me.DtgvOrdenes.RowTemplate.Height = 24
        Me.DtgvOrdenes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvOrdenes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvOrdenes.Size = New System.Drawing.Size(984, 167)
        Me.DtgvOrdenes.TabIndex = 0
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(159, 169)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox12.TabIndex = 114
        Me.PictureBox12.TabStop = False
        '
        'BtnOdt
        '
        Me.BtnOdt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOdt.Image = CType(resources.GetObject("BtnOdt.Image"), System.Drawing.Image)
        Me.BtnOdt.Location = New System.Drawing.Point(532, 168)
        Me.BtnOdt.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOdt.Name = "BtnOdt"
        Me.BtnOdt.Size = New System.Drawing.Size(32, 24)
        Me.BtnOdt.TabIndex = 112
        Me.BtnOdt.UseVisualStyleBackColor = True
        '
        'TxtOrden
        '
        Me.TxtOrden.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrden.Location = New System.Drawing.Point(396, 167)
        Me.TxtOrden.MaxLength = 25
        Me.TxtOrden.Name = "TxtOrden"
        Me.TxtOrden.Size = New System.Drawing.Size(129, 26)
        Me.TxtOrden.TabIndex = 111
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(188, 171)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 18)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "Nº DE COMPROBANTE :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(83, 138)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(213, 18)
        Me.Label13.TabIndex = 110
        Me.Label13.Text = "APELLIDOS DEL PACIENTE :"
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Enabled = False
        Me.BtnPaciente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPaciente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPaciente.Image = CType(resources.GetObject("BtnPaciente.Image"), System.Drawing.Image)
        Me.BtnPaciente.Location = New System.Drawing.Point(923, 135)
        Me.BtnPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(32, 24)
        Me.BtnPaciente.TabIndex = 109
        Me.BtnPaciente.UseVisualStyleBackColor = True
        '
        'TxtPaciente
        '
        Me.TxtPaciente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(396, 134)
        Me.TxtPaciente.MaxLength = 25
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.Size = New System.Drawing.Size(519, 26)
        Me.TxtPaciente.TabIndex = 108
        Me.TxtPaciente.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(26, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(478, 49)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "REIMPRESION CMP"
        '
        'LblOrden
        '
        Me.LblOrden.AutoSize = True
        Me.LblOrden.BackColor = System.Drawing.Color.Transparent
        Me.LblOrden.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrden.ForeColor = System.Drawing.Color.Purple
        Me.LblOrden.Location = New System.Drawing.Point(813, 23)
        Me.LblOrden.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOrden.Name = "LblOrden"
        Me.LblOrden.Size = New System.Drawing.Size(0, 18)
        Me.LblOrden.TabIndex = 118
        Me.LblOrden.Visible = False
        '
        'FrmReimpricmp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1067, 498)
        Me.Controls.Add(Me.LblOrden)
        Me.Controls.Add(Me.BtnPrinter)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.BtnOdt)
        Me.Controls.Add(Me.TxtOrden)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BtnPaciente)
        Me.Controls.Add(Me.TxtPaciente)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmReimpricmp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DtgvOrdenes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnPrinter As System.Windows.Forms.Button
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DtgvOrdenes As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnOdt As System.Windows.Forms.Button
    Friend WithEvents TxtOrden As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnPaciente As System.Windows.Forms.Button
    Friend WithEvents TxtPaciente As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblOrden As Label
End Class
