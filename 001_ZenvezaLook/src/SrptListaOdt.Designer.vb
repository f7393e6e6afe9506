<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SrptListaOdt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SrptListaOdt))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TxtOrden1 = New System.Windows.Forms.TextBox()
        Me.DtgvLista45 = New System.Windows.Forms.DataGridView()
        Me.OptRetira = New System.Windows.Forms.RadioButton()
        Me.OptNoloca = New System.Windows.Forms.RadioButton()
        Me.BtnAcepta = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TxtAnular = New System.Windows.Forms.TextBox()
        Me.OptRetirado = New System.Windows.Forms.RadioButton()
        Me.OptAnula = New System.Windows.Forms.RadioButton()
        Me.DtgvLista60 = New System.Windows.Forms.DataGridView()
        Me.BtnAnula = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DtgvLista45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DtgvLista60, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 28.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(720, 44)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "LISTA DE ORDENES POR RETIRAR"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(42, 133)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1305, 318)
        Me.TabControl1.TabIndex = 60
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TxtOrden1)
        Me.TabPage2.Controls.Add(Me.DtgvLista45)
        Me.TabPage2.Controls.Add(Me.OptRetira)
        Me.TabPage2.Controls.Add(Me.OptNoloca)
        Me.TabPage2.Controls.Add(Me.BtnAcepta)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1297, 289)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ordenes + 45 días"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TxtOrden1
        '
        Me.TxtOrden1.Location = New System.Drawing.Point(604, 246)
        Me.TxtOrden1.Name = "TxtOrden1"
        Me.TxtOrden1.Size = New System.Drawing.Size(158, 22)
        Me.TxtOrden1.TabIndex = 6
        Me.TxtOrden1.Visible = False
        '
        'DtgvLista45
        '
        Me.DtgvLista45.AllowUserToAddRows = False
        Me.DtgvLista45.AllowUserToDeleteRows = False
        Me.DtgvLista45.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvLista45.Location = New System.Drawing.Point(19, 18)
        Me.DtgvLista45.Name = "DtgvLista45"
        Me.DtgvLista45.ReadOnly = True
        Me.DtgvLista45.RowHeadersWidth = 51
        Me.DtgvLista45.RowTemplate.Height = 24
        Me.DtgvLista45.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvLista45.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvLista45.Size = New System.Drawing.Size(1248, 205)
        Me.DtgvLista45.TabIndex = 0
        '
        'OptRetira
        '
        Me.OptRetira.AutoSize = True
        Me.OptRetira.BackColor = System.Drawing.Color.Transparent
        Me.OptRetira.Enabled = False
        Me.OptRetira.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptRetira.Location = New System.Drawing.Point(63, 243)
        Me.OptRetira.Name = "OptRetira"
        Me.OptRetira.Size = New System.Drawing.Size(181, 24)
        Me.OptRetira.TabIndex = 2
        Me.OptRetira.TabStop = True
        Me.OptRetira.Text = "SI VA A RETIRAR"
        Me.OptRetira.UseVisualStyleBackColor = False
        '
        'OptNoloca
        '
        Me.OptNoloca.AutoSize = True
        Me.OptNoloca.BackColor = System.Drawing.Color.Transparent
        Me.OptNoloca.Enabled = False
        Me.OptNoloca.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptNoloca.Location = New System.Drawing.Point(313, 243)
        Me.OptNoloca.Name = "OptNoloca"
        Me.OptNoloca.Size = New System.Drawing.Size(175, 24)
        Me.OptNoloca.TabIndex = 2
        Me.OptNoloca.TabStop = True
        Me.OptNoloca.Text = "NO LOCALIZADO"
        Me.OptNoloca.UseVisualStyleBackColor = False
        '
        'BtnAcepta
        '
        Me.BtnAcepta.Enabled = False
        Me.BtnAcepta.Image = CType(resources.GetObject("BtnAcepta.Image"), System.Drawing.Image)
        Me.BtnAcepta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAcepta.Location = New System.Drawing.Point(1035, 235)
        Me.BtnAcepta.Name = "BtnAcepta"
        Me.BtnAcepta.Size = New System.Drawing.Size(175, 45)
        Me.BtnAcepta.TabIndex = 1
        Me.BtnAcepta.Text = "ACEPTAR"
        Me.BtnAcepta.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TxtAnular)
        Me.TabPage3.Controls.Add(Me.OptRetirado)
        Me.TabPage3.Controls.Add(Me.OptAnula)
        Me.TabPage3.Controls.Add(Me.DtgvLista60)
        Me.TabPage3.Controls.Add(Me.BtnAnula)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1297, 289)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ordenes + 60 días"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TxtAnular
        '
        Me.TxtAnular.Location = New System.Drawing.Point(504, 246)
        Me.TxtAnular.Name = "TxtAnular"
        Me.TxtAnular.Size = New System.Drawing.Size(158, 22)
        Me.TxtAnular.TabIndex = 5
        Me.TxtAnular.Visible = False
        '
        'OptRetirado
        '
        Me.OptRetirado.AutoSize = True
        Me.OptRetirado.BackColor = System.Drawing.Color.Transparent
        Me.OptRetirado.Enabled = False
        Me.OptRetirado.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptRetirado.ForeColor = System.Drawing.Color.Black
        Me.OptRetirado.Location = New System.Drawing.Point(136, 243)
        Me.OptRetirado.Name = "OptRetirado"
        Me.OptRetirado.Size = New System.Drawing.Size(121, 24)
        Me.OptRetirado.TabIndex = 4
        Me.OptRetirado.Text = "RETIRADO"
        Me.OptRetirado.UseVisualStyleBackColor = False
        Me.OptRetirado.Visible = False
        '
        'OptAnula
        '
        Me.OptAnula.AutoSize = True
        Me.OptAnula.BackColor = System.Drawing.Color.Transparent
        Me.OptAnula.Enabled = False
        Me.OptAnula.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptAnula.ForeColor = System.Drawing.Color.Black
        Me.OptAnula.Location = New System.Drawing.Point(313, 243)
        Me.OptAnula.Name = "OptAnula"
        Me.OptAnula.Size = New System.Drawing.Size(100, 24)
        Me.OptAnula.TabIndex = 2
        Me.OptAnula.Text = "ANULAR"
        Me.OptAnula.UseVisualStyleBackColor = False
        '
        'DtgvLista60
        '
        Me.DtgvLista60.AllowUserToAddRows = False
        Me.DtgvLista60.AllowUserToDeleteRows = False
        Me.DtgvLista60.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvLista60.Location = New System.Drawing.Point(19, 18)
        Me.DtgvLista60.Name = "DtgvLista60"
        Me.DtgvLista60.ReadOnly = True
        Me.DtgvLista60.RowHeadersWidth = 51
        Me.DtgvLista60.RowTemplate.Height = 24
        Me.DtgvLista60.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvLista60.Size = New System.Drawing.Size(1248, 205)
        Me.DtgvLista60.TabIndex = 2
        '
        'BtnAnula
        '
        Me.BtnAnula.Enabled = False
        Me.BtnAnula.Image = CType(resources.GetObject("BtnAnula.Image"), System.Drawing.Image)
        Me.BtnAnula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAnula.Location = New System.Drawing.Point(1035, 235)
        Me.BtnAnula.Name = "BtnAnula"
        Me.BtnAnula.Size = New System.Drawing.Size(175, 45)
        Me.BtnAnula.TabIndex = 3
        Me.BtnAnula.Text = "ACEPTAR"
        Me.BtnAnula.UseVisualStyleBackColor = True
        '
        'SrptListaOdt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1386, 525)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SrptListaOdt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DtgvLista45, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DtgvLista60, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DtgvLista45 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BtnAcepta As System.Windows.Forms.Button
    Friend WithEvents OptRetira As System.Windows.Forms.RadioButton
    Friend WithEvents OptNoloca As System.Windows.Forms.RadioButton
    Friend WithEvents OptAnula As System.Windows.Forms.RadioButton
    Friend WithEvents DtgvLista60 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnAnula As System.Windows.Forms.Button
    Friend WithEvents OptRetirado As System.Windows.Forms.RadioButton
    Friend WithEvents TxtOrden1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnular As System.Windows.Forms.TextBox
End Class
