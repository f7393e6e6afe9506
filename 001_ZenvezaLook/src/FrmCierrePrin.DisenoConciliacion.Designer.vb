Partial Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'TxtTtrj
        '
        Me.TxtTtrj.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTtrj.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTtrj.Location = New System.Drawing.Point(927, 514)
        Me.TxtTtrj.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTtrj.Name = "TxtTtrj"
        Me.TxtTtrj.ReadOnly = true
        Me.TxtTtrj.Size = New System.Drawing.Size(92, 26)
        Me.TxtTtrj.TabIndex = 161
        Me.TxtTtrj.Text = "0,00"
        Me.TxtTtrj.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTchq
        '
        Me.TxtTchq.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTchq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTchq.Location = New System.Drawing.Point(927, 487)
        Me.TxtTchq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTchq.Name = "TxtTchq"
        Me.TxtTchq.ReadOnly = true
        Me.TxtTchq.Size = New System.Drawing.Size(92, 26)
        Me.TxtTchq.TabIndex = 160
        Me.TxtTchq.Text = "0,00"
        Me.TxtTchq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTefe
        '
        Me.TxtTefe.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTefe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTefe.Location = New System.Drawing.Point(927, 460)
        Me.TxtTefe.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTefe.Name = "TxtTefe"
        Me.TxtTefe.ReadOnly = true
        Me.TxtTefe.Size = New System.Drawing.Size(92, 26)
        Me.TxtTefe.TabIndex = 159
        Me.TxtTefe.Text = "0,00"
        Me.TxtTefe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PctTrausr4)
        Me.GroupBox8.Controls.Add(Me.PctTrjusr4)
        Me.GroupBox8.Controls.Add(Me.PctChqusr4)
        Me.GroupBox8.Controls.Add(Me.TxtTotdUsr4)
        Me.GroupBox8.Controls.Add(Me.TxtTrausr4)
        Me.GroupBox8.Controls.Add(Me.TxtTrjusr4)
        Me.GroupBox8.Controls.Add(Me.TxtChqusr4)
        Me.GroupBox8.Controls.Add(Me.TxtEfeUsr4)
        Me.GroupBox8.Controls.Add(Me.PctTrausr1)
        Me.GroupBox8.Controls.Add(Me.PctTrjusr1)
        Me.GroupBox8.Controls.Add(Me.PctChqusr1)
        Me.GroupBox8.Controls.Add(Me.PctTrausr3)
        Me.GroupBox8.Controls.Add(Me.PctTrjusr3)
        Me.GroupBox8.Controls.Add(Me.PctChqusr3)
        Me.GroupBox8.Controls.Add(Me.PctTrausr2)
        Me.GroupBox8.Controls.Add(Me.PctTrjusr2)
        Me.GroupBox8.Controls.Add(Me.PctChqusr2)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.TxtTotdUsr3)
        Me.GroupBox8.Controls.Add(Me.TxtTotdUsr2)
        Me.GroupBox8.Controls.Add(Me.TxtTotdUsr1)
        Me.GroupBox8.Controls.Add(Me.TxtTrausr3)
        Me.GroupBox8.Controls.Add(Me.TxtTrausr2)
        Me.GroupBox8.Controls.Add(Me.TxtTrausr1)
        Me.GroupBox8.Controls.Add(Me.TxtTrjusr3)
        Me.GroupBox8.Controls.Add(Me.TxtTrjusr2)
        Me.GroupBox8.Controls.Add(Me.TxtTrjusr1)
        Me.GroupBox8.Controls.Add(Me.TxtChqusr3)
        Me.GroupBox8.Controls.Add(Me.TxtChqusr2)
        Me.GroupBox8.Controls.Add(Me.TxtChqusr1)
        Me.GroupBox8.Controls.Add(Me.TxtEfeUsr3)
        Me.GroupBox8.Controls.Add(Me.TxtEfeUsr2)
        Me.GroupBox8.Controls.Add(Me.TxtEfeUsr1)
        Me.GroupBox8.Controls.Add(Me.Label84)
        Me.GroupBox8.Controls.Add(Me.Label85)
        Me.GroupBox8.Controls.Add(Me.Label86)
        Me.GroupBox8.Controls.Add(Me.Label87)
        Me.GroupBox8.Controls.Add(Me.Label88)
        Me.GroupBox8.Location = New System.Drawing.Point(30, 439)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(851, 182)
        Me.GroupBox8.TabIndex = 145
        Me.GroupBox8.TabStop = false
        Me.GroupBox8.Text = "Detalle de Cobros"
        '
        'PctTrausr4
        '
        Me.PctTrausr4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrausr4.Location = New System.Drawing.Point(824, 103)
        Me.PctTrausr4.Name = "PctTrausr4"
        Me.PctTrausr4.Size = New System.Drawing.Size(22, 24)
        Me.PctTrausr4.TabIndex = 205
        Me.PctTrausr4.TabStop = false
        '
        'PctTrjusr4
        '
        Me.PctTrjusr4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrjusr4.Location = New System.Drawing.Point(824, 76)
        Me.PctTrjusr4.Name = "PctTrjusr4"
        Me.PctTrjusr4.Size = New System.Drawing.Size(22, 24)
        Me.PctTrjusr4.TabIndex = 204
        Me.PctTrjusr4.TabStop = false
        '
        'PctChqusr4
        '
        Me.PctChqusr4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctChqusr4.Location = New System.Drawing.Point(824, 49)
        Me.PctChqusr4.Name = "PctChqusr4"
        Me.PctChqusr4.Size = New System.Drawing.Size(22, 24)
        Me.PctChqusr4.TabIndex = 203
        Me.PctChqusr4.TabStop = false
        '
        'TxtTotdUsr4
        '
        Me.TxtTotdUsr4.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTotdUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTotdUsr4.Location = New System.Drawing.Point(731, 143)
        Me.TxtTotdUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotdUsr4.Name = "TxtTotdUsr4"
        Me.TxtTotdUsr4.ReadOnly = true
        Me.TxtTotdUsr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotdUsr4.TabIndex = 202
        Me.TxtTotdUsr4.Text = "0,00"
        Me.TxtTotdUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrausr4
        '
        Me.TxtTrausr4.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrausr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrausr4.Location = New System.Drawing.Point(731, 102)
        Me.TxtTrausr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrausr4.Name = "TxtTrausr4"
        Me.TxtTrausr4.ReadOnly = true
        Me.TxtTrausr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrausr4.TabIndex = 201
        Me.TxtTrausr4.Text = "0,00"
        Me.TxtTrausr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrjusr4
        '
        Me.TxtTrjusr4.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrjusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrjusr4.Location = New System.Drawing.Point(731, 75)
        Me.TxtTrjusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrjusr4.Name = "TxtTrjusr4"
        Me.TxtTrjusr4.ReadOnly = true
        Me.TxtTrjusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrjusr4.TabIndex = 200
        Me.TxtTrjusr4.Text = "0,00"
        Me.TxtTrjusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChqusr4
        '
        Me.TxtChqusr4.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtChqusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtChqusr4.Location = New System.Drawing.Point(731, 48)
        Me.TxtChqusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtChqusr4.Name = "TxtChqusr4"
        Me.TxtChqusr4.ReadOnly = true
        Me.TxtChqusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtChqusr4.TabIndex = 199
        Me.TxtChqusr4.Text = "0,00"
        Me.TxtChqusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEfeUsr4
        '
        Me.TxtEfeUsr4.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtEfeUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtEfeUsr4.Location = New System.Drawing.Point(731, 21)
        Me.TxtEfeUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEfeUsr4.Name = "TxtEfeUsr4"
        Me.TxtEfeUsr4.ReadOnly = true
        Me.TxtEfeUsr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtEfeUsr4.TabIndex = 198
        Me.TxtEfeUsr4.Text = "0,00"
        Me.TxtEfeUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PctTrausr1
        '
        Me.PctTrausr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrausr1.Location = New System.Drawing.Point(346, 103)
        Me.PctTrausr1.Name = "PctTrausr1"
        Me.PctTrausr1.Size = New System.Drawing.Size(22, 24)
        Me.PctTrausr1.TabIndex = 197
        Me.PctTrausr1.TabStop = false
        '
        'PctTrjusr1
        '
        Me.PctTrjusr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrjusr1.Location = New System.Drawing.Point(346, 76)
        Me.PctTrjusr1.Name = "PctTrjusr1"
        Me.PctTrjusr1.Size = New System.Drawing.Size(22, 24)
        Me.PctTrjusr1.TabIndex = 196
        Me.PctTrjusr1.TabStop = false
        '
        'PctChqusr1
        '
        Me.PctChqusr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctChqusr1.Location = New System.Drawing.Point(346, 49)
        Me.PctChqusr1.Name = "PctChqusr1"
        Me.PctChqusr1.Size = New System.Drawing.Size(22, 24)
        Me.PctChqusr1.TabIndex = 195
        Me.PctChqusr1.TabStop = false
        '
        'PctTrausr3
        '
        Me.PctTrausr3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrausr3.Location = New System.Drawing.Point(658, 103)
        Me.PctTrausr3.Name = "PctTrausr3"
        Me.PctTrausr3.Size = New System.Drawing.Size(22, 24)
        Me.PctTrausr3.TabIndex = 194
        Me.PctTrausr3.TabStop = false
        '
        'PctTrjusr3
        '
        Me.PctTrjusr3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrjusr3.Location = New System.Drawing.Point(658, 76)
        Me.PctTrjusr3.Name = "PctTrjusr3"
        Me.PctTrjusr3.Size = New System.Drawing.Size(22, 24)
        Me.PctTrjusr3.TabIndex = 193
        Me.PctTrjusr3.TabStop = false
        '
        'PctChqusr3
        '
        Me.PctChqusr3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctChqusr3.Location = New System.Drawing.Point(658, 49)
        Me.PctChqusr3.Name = "PctChqusr3"
        Me.PctChqusr3.Size = New System.Drawing.Size(22, 24)
        Me.PctChqusr3.TabIndex = 192
        Me.PctChqusr3.TabStop = false
        '
        'PctTrausr2
        '
        Me.PctTrausr2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrausr2.Location = New System.Drawing.Point(499, 103)
        Me.PctTrausr2.Name = "PctTrausr2"
        Me.PctTrausr2.Size = New System.Drawing.Size(22, 24)
        Me.PctTrausr2.TabIndex = 191
        Me.PctTrausr2.TabStop = false
        '
        'PctTrjusr2
        '
        Me.PctTrjusr2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctTrjusr2.Location = New System.Drawing.Point(499, 76)
        Me.PctTrjusr2.Name = "PctTrjusr2"
        Me.PctTrjusr2.Size = New System.Drawing.Size(22, 24)
        Me.PctTrjusr2.TabIndex = 190
        Me.PctTrjusr2.TabStop = false
        '
        'PctChqusr2
        '
        Me.PctChqusr2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PctChqusr2.Location = New System.Drawing.Point(499, 49)
        Me.PctChqusr2.Name = "PctChqusr2"
        Me.PctChqusr2.Size = New System.Drawing.Size(22, 24)
        Me.PctChqusr2.TabIndex = 189
        Me.PctChqusr2.TabStop = false
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(39, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 22)
        Me.Label8.TabIndex = 174
        Me.Label8.Text = "TOTALES"
        '
        'TxtTotdUsr3
        '
        Me.TxtTotdUsr3.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTotdUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTotdUsr3.Location = New System.Drawing.Point(565, 143)
        Me.TxtTotdUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotdUsr3.Name = "TxtTotdUsr3"
        Me.TxtTotdUsr3.ReadOnly = true
        Me.TxtTotdUsr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotdUsr3.TabIndex = 172
        Me.TxtTotdUsr3.Text = "0,00"
        Me.TxtTotdUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotdUsr2
        '
        Me.TxtTotdUsr2.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTotdUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTotdUsr2.Location = New System.Drawing.Point(406, 143)
        Me.TxtTotdUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotdUsr2.Name = "TxtTotdUsr2"
        Me.TxtTotdUsr2.ReadOnly = true
        Me.TxtTotdUsr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotdUsr2.TabIndex = 171
        Me.TxtTotdUsr2.Text = "0,00"
        Me.TxtTotdUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotdUsr1
        '
        Me.TxtTotdUsr1.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTotdUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTotdUsr1.Location = New System.Drawing.Point(253, 143)
        Me.TxtTotdUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotdUsr1.Name = "TxtTotdUsr1"
        Me.TxtTotdUsr1.ReadOnly = true
        Me.TxtTotdUsr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotdUsr1.TabIndex = 170
        Me.TxtTotdUsr1.Text = "0,00"
        Me.TxtTotdUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrausr3
        '
        Me.TxtTrausr3.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrausr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrausr3.Location = New System.Drawing.Point(565, 102)
        Me.TxtTrausr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrausr3.Name = "TxtTrausr3"
        Me.TxtTrausr3.ReadOnly = true
        Me.TxtTrausr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrausr3.TabIndex = 165
        Me.TxtTrausr3.Text = "0,00"
        Me.TxtTrausr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrausr2
        '
        Me.TxtTrausr2.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrausr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrausr2.Location = New System.Drawing.Point(406, 102)
        Me.TxtTrausr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrausr2.Name = "TxtTrausr2"
        Me.TxtTrausr2.ReadOnly = true
        Me.TxtTrausr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrausr2.TabIndex = 164
        Me.TxtTrausr2.Text = "0,00"
        Me.TxtTrausr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrausr1
        '
        Me.TxtTrausr1.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrausr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrausr1.Location = New System.Drawing.Point(253, 102)
        Me.TxtTrausr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrausr1.Name = "TxtTrausr1"
        Me.TxtTrausr1.ReadOnly = true
        Me.TxtTrausr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrausr1.TabIndex = 163
        Me.TxtTrausr1.Text = "0,00"
        Me.TxtTrausr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrjusr3
        '
        Me.TxtTrjusr3.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrjusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrjusr3.Location = New System.Drawing.Point(565, 75)
        Me.TxtTrjusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrjusr3.Name = "TxtTrjusr3"
        Me.TxtTrjusr3.ReadOnly = true
        Me.TxtTrjusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrjusr3.TabIndex = 159
        Me.TxtTrjusr3.Text = "0,00"
        Me.TxtTrjusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrjusr2
        '
        Me.TxtTrjusr2.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrjusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrjusr2.Location = New System.Drawing.Point(406, 75)
        Me.TxtTrjusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrjusr2.Name = "TxtTrjusr2"
        Me.TxtTrjusr2.ReadOnly = true
        Me.TxtTrjusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrjusr2.TabIndex = 158
        Me.TxtTrjusr2.Text = "0,00"
        Me.TxtTrjusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTrjusr1
        '
        Me.TxtTrjusr1.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTrjusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTrjusr1.Location = New System.Drawing.Point(253, 75)
        Me.TxtTrjusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrjusr1.Name = "TxtTrjusr1"
        Me.TxtTrjusr1.ReadOnly = true
        Me.TxtTrjusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtTrjusr1.TabIndex = 157
        Me.TxtTrjusr1.Text = "0,00"
        Me.TxtTrjusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChqusr3
        '
        Me.TxtChqusr3.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtChqusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtChqusr3.Location = New System.Drawing.Point(565, 48)
        Me.TxtChqusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtChqusr3.Name = "TxtChqusr3"
        Me.TxtChqusr3.ReadOnly = true
        Me.TxtChqusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtChqusr3.TabIndex = 153
        Me.TxtChqusr3.Text = "0,00"
        Me.TxtChqusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChqusr2
        '
        Me.TxtChqusr2.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtChqusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtChqusr2.Location = New System.Drawing.Point(406, 48)
        Me.TxtChqusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtChqusr2.Name = "TxtChqusr2"
        Me.TxtChqusr2.ReadOnly = true
        Me.TxtChqusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtChqusr2.TabIndex = 152
        Me.TxtChqusr2.Text = "0,00"
        Me.TxtChqusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtChqusr1
        '
        Me.TxtChqusr1.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtChqusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtChqusr1.Location = New System.Drawing.Point(253, 48)
        Me.TxtChqusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtChqusr1.Name = "TxtChqusr1"
        Me.TxtChqusr1.ReadOnly = true
        Me.TxtChqusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtChqusr1.TabIndex = 151
        Me.TxtChqusr1.Text = "0,00"
        Me.TxtChqusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEfeUsr3
        '
        Me.TxtEfeUsr3.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtEfeUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtEfeUsr3.Location = New System.Drawing.Point(565, 21)
        Me.TxtEfeUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEfeUsr3.Name = "TxtEfeUsr3"
        Me.TxtEfeUsr3.ReadOnly = true
        Me.TxtEfeUsr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtEfeUsr3.TabIndex = 147
        Me.TxtEfeUsr3.Text = "0,00"
        Me.TxtEfeUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEfeUsr2
        '
        Me.TxtEfeUsr2.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtEfeUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtEfeUsr2.Location = New System.Drawing.Point(406, 21)
        Me.TxtEfeUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEfeUsr2.Name = "TxtEfeUsr2"
        Me.TxtEfeUsr2.ReadOnly = true
        Me.TxtEfeUsr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtEfeUsr2.TabIndex = 146
        Me.TxtEfeUsr2.Text = "0,00"
        Me.TxtEfeUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtEfeUsr1
        '
        Me.TxtEfeUsr1.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtEfeUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtEfeUsr1.Location = New System.Drawing.Point(253, 21)
        Me.TxtEfeUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEfeUsr1.Name = "TxtEfeUsr1"
        Me.TxtEfeUsr1.ReadOnly = true
        Me.TxtEfeUsr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtEfeUsr1.TabIndex = 145
        Me.TxtEfeUsr1.Text = "0,00"
        Me.TxtEfeUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.AutoSize = true
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label84.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label84.Location = New System.Drawing.Point(11, 106)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(172, 18)
        Me.Label84.TabIndex = 144
        Me.Label84.Text = "TRANSFERENCIAS :"
        '
        'Label85
        '
        Me.Label85.AutoSize = true
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label85.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label85.Location = New System.Drawing.Point(11, 79)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(104, 18)
        Me.Label85.TabIndex = 144
        Me.Label85.Text = "TARJETAS :"
        '
        'Label86
        '
        Me.Label86.AutoSize = true
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label86.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label86.Location = New System.Drawing.Point(11, 52)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(98, 18)
        Me.Label86.TabIndex = 144
        Me.Label86.Text = "CHEQUES :"
        '
        'Label87
        '
        Me.Label87.AutoSize = true
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label87.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.Label87.Location = New System.Drawing.Point(11, 25)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(102, 18)
        Me.Label87.TabIndex = 144
        Me.Label87.Text = "EFECTIVO :"
        '
        'Label88
        '
        Me.Label88.AutoSize = true
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label88.Location = New System.Drawing.Point(208, 118)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(635, 18)
        Me.Label88.TabIndex = 169
        Me.Label88.Text = "_________________________________________________________"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.LblTotD)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.LblTotM)
        Me.GroupBox5.Controls.Add(Me.Label57)
        Me.GroupBox5.Controls.Add(Me.LblTotB)
        Me.GroupBox5.Controls.Add(Me.TxtM01)
        Me.GroupBox5.Controls.Add(Me.TxtTm01)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.TxtM5)
        Me.GroupBox5.Controls.Add(Me.TxtTm5)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.TxtM10)
        Me.GroupBox5.Controls.Add(Me.TxtTm10)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.TxtM25)
        Me.GroupBox5.Controls.Add(Me.TxtTm25)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.TxtM50)
        Me.GroupBox5.Controls.Add(Me.TxtTm50)
        Me.GroupBox5.Controls.Add(Me.Label54)
        Me.GroupBox5.Controls.Add(Me.TxtM1)
        Me.GroupBox5.Controls.Add(Me.TxtTm1)
        Me.GroupBox5.Controls.Add(Me.Label55)
        Me.GroupBox5.Controls.Add(Me.TxtB1)
        Me.GroupBox5.Controls.Add(Me.TxtTb1)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.TxtB2)
        Me.GroupBox5.Controls.Add(Me.TxtTb2)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Controls.Add(Me.TxtB5)
        Me.GroupBox5.Controls.Add(Me.TxtTb5)
        Me.GroupBox5.Controls.Add(Me.Label46)
        Me.GroupBox5.Controls.Add(Me.TxtB10)
        Me.GroupBox5.Controls.Add(Me.TxtTb10)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.TxtB20)
        Me.GroupBox5.Controls.Add(Me.TxtTb20)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.TxtB50)
        Me.GroupBox5.Controls.Add(Me.TxtTb50)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.TxtB100)
        Me.GroupBox5.Controls.Add(Me.TxtTb100)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Enabled = false
        Me.GroupBox5.Location = New System.Drawing.Point(1089, 98)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(449, 300)
        Me.GroupBox5.TabIndex = 117
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Conciliación"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label13.Location = New System.Drawing.Point(23, 274)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(207, 18)
        Me.Label13.TabIndex = 129
        Me.Label13.Text = "BILLETES + MONEDAS :"
        '
        'LblTotD
        '
        Me.LblTotD.AutoSize = true
        Me.LblTotD.BackColor = System.Drawing.Color.Transparent
        Me.LblTotD.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblTotD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.LblTotD.Location = New System.Drawing.Point(267, 274)
        Me.LblTotD.Name = "LblTotD"
        Me.LblTotD.Size = New System.Drawing.Size(46, 18)
        Me.LblTotD.TabIndex = 128
        Me.LblTotD.Text = "0,00"
        '
        'Label61
        '
        Me.Label61.AutoSize = true
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Teal
        Me.Label61.Location = New System.Drawing.Point(267, 15)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(92, 18)
        Me.Label61.TabIndex = 127
        Me.Label61.Text = "MONEDAS"
        '
        'Label60
        '
        Me.Label60.AutoSize = true
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.Label60.Location = New System.Drawing.Point(63, 15)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(88, 18)
        Me.Label60.TabIndex = 126
        Me.Label60.Text = "BILLETES"
        '
        'Label58
        '
        Me.Label58.AutoSize = true
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Teal
        Me.Label58.Location = New System.Drawing.Point(265, 250)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(76, 18)
        Me.Label58.TabIndex = 125
        Me.Label58.Text = "TOTAL :"
        '
        'LblTotM
        '
        Me.LblTotM.AutoSize = true
        Me.LblTotM.BackColor = System.Drawing.Color.Transparent
        Me.LblTotM.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblTotM.ForeColor = System.Drawing.Color.Teal
        Me.LblTotM.Location = New System.Drawing.Point(365, 250)
        Me.LblTotM.Name = "LblTotM"
        Me.LblTotM.Size = New System.Drawing.Size(46, 18)
        Me.LblTotM.TabIndex = 124
        Me.LblTotM.Text = "0,00"
        '
        'Label57
        '
        Me.Label57.AutoSize = true
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.Label57.Location = New System.Drawing.Point(26, 250)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(76, 18)
        Me.Label57.TabIndex = 123
        Me.Label57.Text = "TOTAL :"
        '
        'LblTotB
        '
        Me.LblTotB.AutoSize = true
        Me.LblTotB.BackColor = System.Drawing.Color.Transparent
        Me.LblTotB.Font = New System.Drawing.Font("Verdana", 9!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LblTotB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.LblTotB.Location = New System.Drawing.Point(129, 250)
        Me.LblTotB.Name = "LblTotB"
        Me.LblTotB.Size = New System.Drawing.Size(46, 18)
        Me.LblTotB.TabIndex = 122
        Me.LblTotB.Text = "0,00"
        '
        'TxtM01
        '
        Me.TxtM01.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtM01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtM01.Location = New System.Drawing.Point(291, 212)
        Me.TxtM01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtM01.MaxLength = 3
        Me.TxtM01.Name = "TxtM01"
        Me.TxtM01.Size = New System.Drawing.Size(41, 23)
        Me.TxtM01.TabIndex = 13
        Me.TxtM01.Text = "0"
        Me.TxtM01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTm01
        '
        Me.TxtTm01.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTm01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTm01.Location = New System.Drawing.Point(337, 212)
        Me.TxtTm01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTm01.Name = "TxtTm01"
        Me.TxtTm01.ReadOnly = true
        Me.TxtTm01.Size = New System.Drawing.Size(87, 23)
        Me.TxtTm01.TabIndex = 119
        Me.TxtTm01.Text = "0,00"
        Me.TxtTm01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = true
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label50.Location = New System.Drawing.Point(237, 215)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 16)
        Me.Label50.TabIndex = 118
        Me.Label50.Text = "0,01"
        '
        'TxtM5
        '
        Me.TxtM5.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtM5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtM5.Location = New System.Drawing.Point(291, 184)
        Me.TxtM5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtM5.MaxLength = 3
        Me.TxtM5.Name = "TxtM5"
        Me.TxtM5.Size = New System.Drawing.Size(41, 23)
        Me.TxtM5.TabIndex = 12
        Me.TxtM5.Text = "0"
        Me.TxtM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTm5
        '
        Me.TxtTm5.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTm5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTm5.Location = New System.Drawing.Point(337, 184)
        Me.TxtTm5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTm5.Name = "TxtTm5"
        Me.TxtTm5.ReadOnly = true
        Me.TxtTm5.Size = New System.Drawing.Size(87, 23)
        Me.TxtTm5.TabIndex = 116
        Me.TxtTm5.Text = "0,00"
        Me.TxtTm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = true
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label51.Location = New System.Drawing.Point(237, 187)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 16)
        Me.Label51.TabIndex = 115
        Me.Label51.Text = "0,05"
        '
        'TxtM10
        '
        Me.TxtM10.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtM10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtM10.Location = New System.Drawing.Point(291, 156)
        Me.TxtM10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtM10.MaxLength = 3
        Me.TxtM10.Name = "TxtM10"
        Me.TxtM10.Size = New System.Drawing.Size(41, 23)
        Me.TxtM10.TabIndex = 11
        Me.TxtM10.Text = "0"
        Me.TxtM10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTm10
        '
        Me.TxtTm10.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTm10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTm10.Location = New System.Drawing.Point(337, 156)
        Me.TxtTm10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTm10.Name = "TxtTm10"
        Me.TxtTm10.ReadOnly = true
        Me.TxtTm10.Size = New System.Drawing.Size(87, 23)
        Me.TxtTm10.TabIndex = 113
        Me.TxtTm10.Text = "0,00"
        Me.TxtTm10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = true
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label52.Location = New System.Drawing.Point(237, 159)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 16)
        Me.Label52.TabIndex = 112
        Me.Label52.Text = "0,10"
        '
        'TxtM25
        '
        Me.TxtM25.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtM25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtM25.Location = New System.Drawing.Point(291, 128)
        Me.TxtM25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtM25.MaxLength = 3
        Me.TxtM25.Name = "TxtM25"
        Me.TxtM25.Size = New System.Drawing.Size(41, 23)
        Me.TxtM25.TabIndex = 10
        Me.TxtM25.Text = "0"
        Me.TxtM25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTm25
        '
        Me.TxtTm25.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTm25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTm25.Location = New System.Drawing.Point(337, 128)
        Me.TxtTm25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTm25.Name = "TxtTm25"
        Me.TxtTm25.ReadOnly = true
        Me.TxtTm25.Size = New System.Drawing.Size(87, 23)
        Me.TxtTm25.TabIndex = 110
        Me.TxtTm25.Text = "0,00"
        Me.TxtTm25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = true
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label53.Location = New System.Drawing.Point(237, 131)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 16)
        Me.Label53.TabIndex = 109
        Me.Label53.Text = "0,25"
        '
        'TxtM50
        '
        Me.TxtM50.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtM50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtM50.Location = New System.Drawing.Point(291, 100)
        Me.TxtM50.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtM50.MaxLength = 3
        Me.TxtM50.Name = "TxtM50"
        Me.TxtM50.Size = New System.Drawing.Size(41, 23)
        Me.TxtM50.TabIndex = 9
        Me.TxtM50.Text = "0"
        Me.TxtM50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTm50
        '
        Me.TxtTm50.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTm50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTm50.Location = New System.Drawing.Point(337, 100)
        Me.TxtTm50.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTm50.Name = "TxtTm50"
        Me.TxtTm50.ReadOnly = true
        Me.TxtTm50.Size = New System.Drawing.Size(87, 23)
        Me.TxtTm50.TabIndex = 107
        Me.TxtTm50.Text = "0,00"
        Me.TxtTm50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.AutoSize = true
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label54.Location = New System.Drawing.Point(237, 103)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 16)
        Me.Label54.TabIndex = 106
        Me.Label54.Text = "0,50"
        '
        'TxtM1
        '
        Me.TxtM1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtM1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtM1.Location = New System.Drawing.Point(291, 72)
        Me.TxtM1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtM1.MaxLength = 3
        Me.TxtM1.Name = "TxtM1"
        Me.TxtM1.Size = New System.Drawing.Size(41, 23)
        Me.TxtM1.TabIndex = 8
        Me.TxtM1.Text = "0"
        Me.TxtM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTm1
        '
        Me.TxtTm1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTm1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTm1.Location = New System.Drawing.Point(337, 72)
        Me.TxtTm1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTm1.Name = "TxtTm1"
        Me.TxtTm1.ReadOnly = true
        Me.TxtTm1.Size = New System.Drawing.Size(87, 23)
        Me.TxtTm1.TabIndex = 104
        Me.TxtTm1.Text = "0,00"
        Me.TxtTm1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = true
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label55.Location = New System.Drawing.Point(237, 75)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(15, 16)
        Me.Label55.TabIndex = 103
        Me.Label55.Text = "1"
        '
        'TxtB1
        '
        Me.TxtB1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtB1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtB1.Location = New System.Drawing.Point(69, 212)
        Me.TxtB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtB1.MaxLength = 3
        Me.TxtB1.Name = "TxtB1"
        Me.TxtB1.Size = New System.Drawing.Size(41, 23)
        Me.TxtB1.TabIndex = 7
        Me.TxtB1.Text = "0"
        Me.TxtB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTb1
        '
        Me.TxtTb1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTb1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTb1.Location = New System.Drawing.Point(116, 212)
        Me.TxtTb1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTb1.Name = "TxtTb1"
        Me.TxtTb1.ReadOnly = true
        Me.TxtTb1.Size = New System.Drawing.Size(87, 23)
        Me.TxtTb1.TabIndex = 101
        Me.TxtTb1.Text = "0,00"
        Me.TxtTb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = true
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label48.Location = New System.Drawing.Point(24, 215)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(15, 16)
        Me.Label48.TabIndex = 100
        Me.Label48.Text = "1"
        '
        'TxtB2
        '
        Me.TxtB2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtB2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtB2.Location = New System.Drawing.Point(69, 184)
        Me.TxtB2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtB2.MaxLength = 3
        Me.TxtB2.Name = "TxtB2"
        Me.TxtB2.Size = New System.Drawing.Size(41, 23)
        Me.TxtB2.TabIndex = 6
        Me.TxtB2.Text = "0"
        Me.TxtB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTb2
        '
        Me.TxtTb2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTb2.Location = New System.Drawing.Point(116, 184)
        Me.TxtTb2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTb2.Name = "TxtTb2"
        Me.TxtTb2.ReadOnly = true
        Me.TxtTb2.Size = New System.Drawing.Size(87, 23)
        Me.TxtTb2.TabIndex = 98
        Me.TxtTb2.Text = "0,00"
        Me.TxtTb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = true
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label47.Location = New System.Drawing.Point(24, 187)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(15, 16)
        Me.Label47.TabIndex = 97
        Me.Label47.Text = "2"
        '
        'TxtB5
        '
        Me.TxtB5.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtB5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtB5.Location = New System.Drawing.Point(69, 156)
        Me.TxtB5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtB5.MaxLength = 3
        Me.TxtB5.Name = "TxtB5"
        Me.TxtB5.Size = New System.Drawing.Size(41, 23)
        Me.TxtB5.TabIndex = 5
        Me.TxtB5.Text = "0"
        Me.TxtB5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTb5
        '
        Me.TxtTb5.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTb5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTb5.Location = New System.Drawing.Point(116, 156)
        Me.TxtTb5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTb5.Name = "TxtTb5"
        Me.TxtTb5.ReadOnly = true
        Me.TxtTb5.Size = New System.Drawing.Size(87, 23)
        Me.TxtTb5.TabIndex = 95
        Me.TxtTb5.Text = "0,00"
        Me.TxtTb5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = true
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label46.Location = New System.Drawing.Point(24, 159)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(15, 16)
        Me.Label46.TabIndex = 94
        Me.Label46.Text = "5"
        '
        'TxtB10
        '
        Me.TxtB10.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtB10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtB10.Location = New System.Drawing.Point(69, 128)
        Me.TxtB10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtB10.MaxLength = 3
        Me.TxtB10.Name = "TxtB10"
        Me.TxtB10.Size = New System.Drawing.Size(41, 23)
        Me.TxtB10.TabIndex = 4
        Me.TxtB10.Text = "0"
        Me.TxtB10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTb10
        '
        Me.TxtTb10.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTb10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTb10.Location = New System.Drawing.Point(116, 128)
        Me.TxtTb10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTb10.Name = "TxtTb10"
        Me.TxtTb10.ReadOnly = true
        Me.TxtTb10.Size = New System.Drawing.Size(87, 23)
        Me.TxtTb10.TabIndex = 92
        Me.TxtTb10.Text = "0,00"
        Me.TxtTb10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = true
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label45.Location = New System.Drawing.Point(24, 131)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 16)
        Me.Label45.TabIndex = 91
        Me.Label45.Text = "10"
        '
        'TxtB20
        '
        Me.TxtB20.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtB20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtB20.Location = New System.Drawing.Point(69, 100)
        Me.TxtB20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtB20.MaxLength = 3
        Me.TxtB20.Name = "TxtB20"
        Me.TxtB20.Size = New System.Drawing.Size(41, 23)
        Me.TxtB20.TabIndex = 3
        Me.TxtB20.Text = "0"
        Me.TxtB20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTb20
        '
        Me.TxtTb20.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTb20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTb20.Location = New System.Drawing.Point(116, 100)
        Me.TxtTb20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTb20.Name = "TxtTb20"
        Me.TxtTb20.ReadOnly = true
        Me.TxtTb20.Size = New System.Drawing.Size(87, 23)
        Me.TxtTb20.TabIndex = 89
        Me.TxtTb20.Text = "0,00"
        Me.TxtTb20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = true
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label44.Location = New System.Drawing.Point(24, 103)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(23, 16)
        Me.Label44.TabIndex = 88
        Me.Label44.Text = "20"
        '
        'TxtB50
        '
        Me.TxtB50.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtB50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtB50.Location = New System.Drawing.Point(69, 72)
        Me.TxtB50.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtB50.MaxLength = 3
        Me.TxtB50.Name = "TxtB50"
        Me.TxtB50.Size = New System.Drawing.Size(41, 23)
        Me.TxtB50.TabIndex = 2
        Me.TxtB50.Text = "0"
        Me.TxtB50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTb50
        '
        Me.TxtTb50.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTb50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTb50.Location = New System.Drawing.Point(116, 72)
        Me.TxtTb50.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTb50.Name = "TxtTb50"
        Me.TxtTb50.ReadOnly = true
        Me.TxtTb50.Size = New System.Drawing.Size(87, 23)
        Me.TxtTb50.TabIndex = 86
        Me.TxtTb50.Text = "0,00"
        Me.TxtTb50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.AutoSize = true
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label43.Location = New System.Drawing.Point(24, 75)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 16)
        Me.Label43.TabIndex = 85
        Me.Label43.Text = "50"
        '
        'TxtB100
        '
        Me.TxtB100.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtB100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtB100.Location = New System.Drawing.Point(69, 44)
        Me.TxtB100.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtB100.MaxLength = 3
        Me.TxtB100.Name = "TxtB100"
        Me.TxtB100.Size = New System.Drawing.Size(41, 23)
        Me.TxtB100.TabIndex = 1
        Me.TxtB100.Text = "0"
        Me.TxtB100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTb100
        '
        Me.TxtTb100.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtTb100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.TxtTb100.Location = New System.Drawing.Point(116, 44)
        Me.TxtTb100.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTb100.Name = "TxtTb100"
        Me.TxtTb100.ReadOnly = true
        Me.TxtTb100.Size = New System.Drawing.Size(87, 23)
        Me.TxtTb100.TabIndex = 83
        Me.TxtTb100.Text = "0,00"
        Me.TxtTb100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = true
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label42.Location = New System.Drawing.Point(24, 48)
    End Sub

End Class
