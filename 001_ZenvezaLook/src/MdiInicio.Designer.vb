<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiInicio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiInicio))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.TxtFinal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Etiqueta = New System.Windows.Forms.TextBox()
        Me.Espejo = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSistema = New System.Windows.Forms.Button()
        Me.TxtInicio = New System.Windows.Forms.TextBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Espejo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.BtnSalir)
        Me.GroupBox2.Controls.Add(Me.TxtFinal)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Etiqueta)
        Me.GroupBox2.Controls.Add(Me.Espejo)
        Me.GroupBox2.Controls.Add(Me.PictureBox7)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.BtnSistema)
        Me.GroupBox2.Controls.Add(Me.TxtInicio)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 10)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(524, 300)
        Me.GroupBox2.TabIndex = 71
        Me.GroupBox2.TabStop = False
        '
        'BtnSalir
        '
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(193, 235)
        Me.BtnSalir.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(86, 35)
        Me.BtnSalir.TabIndex = 69
        Me.BtnSalir.Text = "Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'TxtFinal
        '
        Me.TxtFinal.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtFinal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtFinal.Location = New System.Drawing.Point(67, 199)
        Me.TxtFinal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtFinal.MaxLength = 25
        Me.TxtFinal.Name = "TxtFinal"
        Me.TxtFinal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtFinal.ReadOnly = True
        Me.TxtFinal.Size = New System.Drawing.Size(212, 25)
        Me.TxtFinal.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 280)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(504, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Prohibida su distribución total o parcial del software. Copyright © MMXXIV - Todo" & _
    "s los derechos reservados"
        '
        'Etiqueta
        '
        Me.Etiqueta.Enabled = False
        Me.Etiqueta.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Etiqueta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Etiqueta.Location = New System.Drawing.Point(4, 124)
        Me.Etiqueta.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Etiqueta.MaxLength = 50
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.Etiqueta.ReadOnly = True
        Me.Etiqueta.Size = New System.Drawing.Size(27, 25)
        Me.Etiqueta.TabIndex = 4
        Me.Etiqueta.Visible = False
        '
        'Espejo
        '
        Me.Espejo.BackColor = System.Drawing.Color.Transparent
        Me.Espejo.BackgroundImage = CType(resources.GetObject("Espejo.BackgroundImage"), System.Drawing.Image)
        Me.Espejo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Espejo.Location = New System.Drawing.Point(368, 55)
        Me.Espejo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Espejo.Name = "Espejo"
        Me.Espejo.Size = New System.Drawing.Size(140, 187)
        Me.Espejo.TabIndex = 72
        Me.Espejo.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(27, 202)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox7.TabIndex = 68
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(27, 173)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox3.TabIndex = 66
        Me.PictureBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 55)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "ACCESO AL SISTEMA"
        '
        'BtnSistema
        '
        Me.BtnSistema.Enabled = False
        Me.BtnSistema.Image = CType(resources.GetObject("BtnSistema.Image"), System.Drawing.Image)
        Me.BtnSistema.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSistema.Location = New System.Drawing.Point(27, 235)
        Me.BtnSistema.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BtnSistema.Name = "BtnSistema"
        Me.BtnSistema.Size = New System.Drawing.Size(130, 35)
        Me.BtnSistema.TabIndex = 2
        Me.BtnSistema.Text = "INGRESAR"
        Me.BtnSistema.UseVisualStyleBackColor = True
        '
        'TxtInicio
        '
        Me.TxtInicio.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInicio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtInicio.Location = New System.Drawing.Point(67, 169)
        Me.TxtInicio.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtInicio.Name = "TxtInicio"
        Me.TxtInicio.Size = New System.Drawing.Size(212, 27)
        Me.TxtInicio.TabIndex = 0
        '
        'MdiInicio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(542, 319)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MdiInicio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Espejo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Espejo As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents BtnSistema As Button
    Friend WithEvents TxtFinal As TextBox
    Friend WithEvents TxtInicio As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Etiqueta As TextBox
    Friend WithEvents BtnSalir As Button
    Friend WithEvents Label2 As Label
End Class
