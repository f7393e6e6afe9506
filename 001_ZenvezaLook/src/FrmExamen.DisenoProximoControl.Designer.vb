Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExamen))
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.BtnMensaje)
        Me.TabPage4.Controls.Add(Me.PictureBox13)
        Me.TabPage4.Controls.Add(Me.BtnRegistrar)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage4.Size = New System.Drawing.Size(1411, 537)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Diagnóstico"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'BtnMensaje
        '
        Me.BtnMensaje.Enabled = False
        Me.BtnMensaje.Image = CType(resources.GetObject("BtnMensaje.Image"), System.Drawing.Image)
        Me.BtnMensaje.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnMensaje.Location = New System.Drawing.Point(1150, 420)
        Me.BtnMensaje.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMensaje.Name = "BtnMensaje"
        Me.BtnMensaje.Size = New System.Drawing.Size(250, 50)
        Me.BtnMensaje.TabIndex = 172
        Me.BtnMensaje.Text = "Mensaje al Paciente"
        Me.BtnMensaje.UseVisualStyleBackColor = True
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox13.Location = New System.Drawing.Point(925, 355)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(215, 170)
        Me.PictureBox13.TabIndex = 173
        Me.PictureBox13.TabStop = False
        '
        'BtnRegistrar
        '
        Me.BtnRegistrar.Enabled = False
        Me.BtnRegistrar.Image = CType(resources.GetObject("BtnRegistrar.Image"), System.Drawing.Image)
        Me.BtnRegistrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRegistrar.Location = New System.Drawing.Point(1150, 360)
        Me.BtnRegistrar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRegistrar.Name = "BtnRegistrar"
        Me.BtnRegistrar.Size = New System.Drawing.Size(250, 50)
        Me.BtnRegistrar.TabIndex = 171
        Me.BtnRegistrar.Text = "Registrar Examen"
        Me.BtnRegistrar.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DtpFecha)
        Me.GroupBox8.Controls.Add(Me.PictureBox16)
        Me.GroupBox8.Controls.Add(Me.Label55)
        Me.GroupBox8.Controls.Add(Me.Calendario)
        Me.GroupBox8.Controls.Add(Me.PictureBox15)
        Me.GroupBox8.Controls.Add(Me.TxtProxima)
        Me.GroupBox8.Controls.Add(Me.Label50)
        Me.GroupBox8.Controls.Add(Me.OptDoce)
        Me.GroupBox8.Controls.Add(Me.OptNueve)
        Me.GroupBox8.Controls.Add(Me.OptSeis)
        Me.GroupBox8.Controls.Add(Me.OptTres)
        Me.GroupBox8.Location = New System.Drawing.Point(925, 14)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox8.Size = New System.Drawing.Size(476, 330)
        Me.GroupBox8.TabIndex = 170
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Próximo Control"
        '
        'DtpFecha
        '
        Me.DtpFecha.Location = New System.Drawing.Point(190, 290)
        Me.DtpFecha.Margin = New System.Windows.Forms.Padding(4)
        Me.DtpFecha.Name = "DtpFecha"
        Me.DtpFecha.Size = New System.Drawing.Size(270, 22)
        Me.DtpFecha.TabIndex = 124
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox16.Location = New System.Drawing.Point(8, 293)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox16.TabIndex = 123
        Me.PictureBox16.TabStop = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(37, 295)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(124, 17)
        Me.Label55.TabIndex = 122
        Me.Label55.Text = "Último Examen :"
        '
        'Calendario
        '
        Me.Calendario.Location = New System.Drawing.Point(37, 40)
        Me.Calendario.Margin = New System.Windows.Forms.Padding(4)
        Me.Calendario.MaxSelectionCount = 1
        Me.Calendario.Name = "Calendario"
        Me.Calendario.TabIndex = 115
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImage = CType(resources.GetObject("PictureBox15.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.Location = New System.Drawing.Point(8, 248)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox15.TabIndex = 121
        Me.PictureBox15.TabStop = False
        '
        'TxtProxima
        '
        Me.TxtProxima.BackColor = System.Drawing.Color.White
        Me.TxtProxima.Location = New System.Drawing.Point(190, 247)
        Me.TxtProxima.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProxima.MaxLength = 30
        Me.TxtProxima.Name = "TxtProxima"
        Me.TxtProxima.ReadOnly = True
        Me.TxtProxima.Size = New System.Drawing.Size(270, 22)
        Me.TxtProxima.TabIndex = 120
        Me.TxtProxima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
    End Sub
End Class
