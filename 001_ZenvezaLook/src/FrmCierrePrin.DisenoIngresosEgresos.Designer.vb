Partial Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(31, 16)
        Me.Label42.TabIndex = 82
        Me.Label42.Text = "100"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(43, 227)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(368, 18)
        Me.Label49.TabIndex = 121
        Me.Label49.Text = "____________________________________"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LblUsr4)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.TxtEgresos)
        Me.GroupBox3.Controls.Add(Me.Label68)
        Me.GroupBox3.Controls.Add(Me.TxtTadela)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Controls.Add(Me.TxtTgasto)
        Me.GroupBox3.Controls.Add(Me.TxtIngresos)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.TxtTcrt)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.TxtTvdt)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.TxtTcmp)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.TxtTodt)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.LblUsr3)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.LblUsr2)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.LblUsr1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 61)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1008, 375)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ingresos / Egresos"
        '
        'LblUsr4
        '
        Me.LblUsr4.BackColor = System.Drawing.Color.Transparent
        Me.LblUsr4.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsr4.ForeColor = System.Drawing.Color.Navy
        Me.LblUsr4.Location = New System.Drawing.Point(719, 35)
        Me.LblUsr4.Name = "LblUsr4"
        Me.LblUsr4.Size = New System.Drawing.Size(146, 18)
        Me.LblUsr4.TabIndex = 183
        Me.LblUsr4.Text = "-"
        Me.LblUsr4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(739, 14)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(88, 18)
        Me.Label78.TabIndex = 182
        Me.Label78.Text = "USUARIO"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Maroon
        Me.Label74.Location = New System.Drawing.Point(905, 28)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(84, 18)
        Me.Label74.TabIndex = 181
        Me.Label74.Text = "TOTALES"
        '
        'TxtEgresos
        '
        Me.TxtEgresos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEgresos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEgresos.Location = New System.Drawing.Point(908, 332)
        Me.TxtEgresos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEgresos.Name = "TxtEgresos"
        Me.TxtEgresos.ReadOnly = True
        Me.TxtEgresos.Size = New System.Drawing.Size(92, 26)
        Me.TxtEgresos.TabIndex = 180
        Me.TxtEgresos.Text = "0,00"
        Me.TxtEgresos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Navy
        Me.Label68.Location = New System.Drawing.Point(873, 294)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 18)
        Me.Label68.TabIndex = 179
        Me.Label68.Text = "0"
        Me.Label68.Visible = False
        '
        'TxtTadela
        '
        Me.TxtTadela.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTadela.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTadela.Location = New System.Drawing.Point(908, 290)
        Me.TxtTadela.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTadela.Name = "TxtTadela"
        Me.TxtTadela.ReadOnly = True
        Me.TxtTadela.Size = New System.Drawing.Size(92, 26)
        Me.TxtTadela.TabIndex = 178
        Me.TxtTadela.Text = "0,00"
        Me.TxtTadela.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Navy
        Me.Label69.Location = New System.Drawing.Point(873, 267)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 18)
        Me.Label69.TabIndex = 177
        Me.Label69.Text = "0"
        Me.Label69.Visible = False
        '
        'TxtTgasto
        '
        Me.TxtTgasto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTgasto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTgasto.Location = New System.Drawing.Point(908, 263)
        Me.TxtTgasto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTgasto.Name = "TxtTgasto"
        Me.TxtTgasto.ReadOnly = True
        Me.TxtTgasto.Size = New System.Drawing.Size(92, 26)
        Me.TxtTgasto.TabIndex = 176
        Me.TxtTgasto.Text = "0,00"
        Me.TxtTgasto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtIngresos
        '
        Me.TxtIngresos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIngresos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtIngresos.Location = New System.Drawing.Point(908, 200)
        Me.TxtIngresos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtIngresos.Name = "TxtIngresos"
        Me.TxtIngresos.ReadOnly = True
        Me.TxtIngresos.Size = New System.Drawing.Size(92, 26)
        Me.TxtIngresos.TabIndex = 158
        Me.TxtIngresos.Text = "0,00"
        Me.TxtIngresos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.Location = New System.Drawing.Point(873, 163)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 18)
        Me.Label39.TabIndex = 157
        Me.Label39.Text = "0"
        Me.Label39.Visible = False
        '
        'TxtTcrt
        '
        Me.TxtTcrt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTcrt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTcrt.Location = New System.Drawing.Point(908, 159)
        Me.TxtTcrt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTcrt.Name = "TxtTcrt"
        Me.TxtTcrt.ReadOnly = True
        Me.TxtTcrt.Size = New System.Drawing.Size(92, 26)
        Me.TxtTcrt.TabIndex = 156
        Me.TxtTcrt.Text = "0,00"
        Me.TxtTcrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.Location = New System.Drawing.Point(873, 136)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(19, 18)
        Me.Label38.TabIndex = 155
        Me.Label38.Text = "0"
        Me.Label38.Visible = False
        '
        'TxtTvdt
        '
        Me.TxtTvdt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTvdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTvdt.Location = New System.Drawing.Point(908, 132)
        Me.TxtTvdt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTvdt.Name = "TxtTvdt"
        Me.TxtTvdt.ReadOnly = True
        Me.TxtTvdt.Size = New System.Drawing.Size(92, 26)
        Me.TxtTvdt.TabIndex = 154
        Me.TxtTvdt.Text = "0,00"
        Me.TxtTvdt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Navy
        Me.Label37.Location = New System.Drawing.Point(873, 109)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 18)
        Me.Label37.TabIndex = 153
        Me.Label37.Text = "0"
        Me.Label37.Visible = False
        '
        'TxtTcmp
        '
        Me.TxtTcmp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTcmp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTcmp.Location = New System.Drawing.Point(908, 105)
        Me.TxtTcmp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTcmp.Name = "TxtTcmp"
        Me.TxtTcmp.ReadOnly = True
        Me.TxtTcmp.Size = New System.Drawing.Size(92, 26)
        Me.TxtTcmp.TabIndex = 152
        Me.TxtTcmp.Text = "0,00"
        Me.TxtTcmp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(873, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 18)
        Me.Label27.TabIndex = 151
        Me.Label27.Text = "0"
        Me.Label27.Visible = False
        '
        'TxtTodt
        '
        Me.TxtTodt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTodt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTodt.Location = New System.Drawing.Point(908, 78)
        Me.TxtTodt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTodt.Name = "TxtTodt"
        Me.TxtTodt.ReadOnly = True
        Me.TxtTodt.Size = New System.Drawing.Size(92, 26)
        Me.TxtTodt.TabIndex = 148
        Me.TxtTodt.Text = "0,00"
        Me.TxtTodt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtToteUsr4)
        Me.GroupBox6.Controls.Add(Me.Label89)
        Me.GroupBox6.Controls.Add(Me.TxtAdeusr4)
        Me.GroupBox6.Controls.Add(Me.Label90)
        Me.GroupBox6.Controls.Add(Me.TxtGstusr4)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.TxtToteUsr3)
        Me.GroupBox6.Controls.Add(Me.TxtToteUsr2)
        Me.GroupBox6.Controls.Add(Me.TxtToteUsr1)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.Label59)
        Me.GroupBox6.Controls.Add(Me.TxtAdeusr3)
        Me.GroupBox6.Controls.Add(Me.TxtAdeusr2)
        Me.GroupBox6.Controls.Add(Me.TxtAdeusr1)
        Me.GroupBox6.Controls.Add(Me.Label62)
        Me.GroupBox6.Controls.Add(Me.Label63)
        Me.GroupBox6.Controls.Add(Me.Label64)
        Me.GroupBox6.Controls.Add(Me.TxtGstusr3)
        Me.GroupBox6.Controls.Add(Me.TxtGstusr2)
        Me.GroupBox6.Controls.Add(Me.TxtGstusr1)
        Me.GroupBox6.Controls.Add(Me.Label65)
        Me.GroupBox6.Controls.Add(Me.Label66)
        Me.GroupBox6.Controls.Add(Me.Label67)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 241)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(847, 124)
        Me.GroupBox6.TabIndex = 145
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Egresos"
        '
        'TxtToteUsr4
        '
        Me.TxtToteUsr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtToteUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtToteUsr4.Location = New System.Drawing.Point(727, 88)
        Me.TxtToteUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtToteUsr4.Name = "TxtToteUsr4"
        Me.TxtToteUsr4.ReadOnly = True
        Me.TxtToteUsr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtToteUsr4.TabIndex = 181
        Me.TxtToteUsr4.Text = "0,00"
        Me.TxtToteUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Navy
        Me.Label89.Location = New System.Drawing.Point(702, 50)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(19, 18)
        Me.Label89.TabIndex = 180
        Me.Label89.Text = "0"
        Me.Label89.Visible = False
        '
        'TxtAdeusr4
        '
        Me.TxtAdeusr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdeusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAdeusr4.Location = New System.Drawing.Point(727, 46)
        Me.TxtAdeusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAdeusr4.Name = "TxtAdeusr4"
        Me.TxtAdeusr4.ReadOnly = True
        Me.TxtAdeusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtAdeusr4.TabIndex = 179
        Me.TxtAdeusr4.Text = "0,00"
        Me.TxtAdeusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Navy
        Me.Label90.Location = New System.Drawing.Point(702, 23)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(19, 18)
        Me.Label90.TabIndex = 178
        Me.Label90.Text = "0"
        Me.Label90.Visible = False
        '
        'TxtGstusr4
        '
        Me.TxtGstusr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGstusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtGstusr4.Location = New System.Drawing.Point(727, 19)
        Me.TxtGstusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtGstusr4.Name = "TxtGstusr4"
        Me.TxtGstusr4.ReadOnly = True
        Me.TxtGstusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtGstusr4.TabIndex = 177
        Me.TxtGstusr4.Text = "0,00"
        Me.TxtGstusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(35, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 22)
        Me.Label5.TabIndex = 176
        Me.Label5.Text = "TOTALES"
        '
        'TxtToteUsr3
        '
        Me.TxtToteUsr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtToteUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtToteUsr3.Location = New System.Drawing.Point(565, 88)
        Me.TxtToteUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtToteUsr3.Name = "TxtToteUsr3"
        Me.TxtToteUsr3.ReadOnly = True
        Me.TxtToteUsr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtToteUsr3.TabIndex = 175
        Me.TxtToteUsr3.Text = "0,00"
        Me.TxtToteUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtToteUsr2
        '
        Me.TxtToteUsr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtToteUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtToteUsr2.Location = New System.Drawing.Point(406, 88)
        Me.TxtToteUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtToteUsr2.Name = "TxtToteUsr2"
        Me.TxtToteUsr2.ReadOnly = True
        Me.TxtToteUsr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtToteUsr2.TabIndex = 174
        Me.TxtToteUsr2.Text = "0,00"
        Me.TxtToteUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtToteUsr1
        '
        Me.TxtToteUsr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtToteUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtToteUsr1.Location = New System.Drawing.Point(253, 88)
        Me.TxtToteUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtToteUsr1.Name = "TxtToteUsr1"
        Me.TxtToteUsr1.ReadOnly = True
        Me.TxtToteUsr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtToteUsr1.TabIndex = 173
        Me.TxtToteUsr1.Text = "0,00"
        Me.TxtToteUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Navy
        Me.Label41.Location = New System.Drawing.Point(540, 50)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(19, 18)
        Me.Label41.TabIndex = 170
        Me.Label41.Text = "0"
        Me.Label41.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Navy
        Me.Label56.Location = New System.Drawing.Point(382, 50)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 18)
        Me.Label56.TabIndex = 169
        Me.Label56.Text = "0"
        Me.Label56.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Navy
        Me.Label59.Location = New System.Drawing.Point(227, 50)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 18)
        Me.Label59.TabIndex = 168
        Me.Label59.Text = "0"
        Me.Label59.Visible = False
        '
        'TxtAdeusr3
        '
        Me.TxtAdeusr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdeusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAdeusr3.Location = New System.Drawing.Point(565, 46)
        Me.TxtAdeusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAdeusr3.Name = "TxtAdeusr3"
        Me.TxtAdeusr3.ReadOnly = True
        Me.TxtAdeusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtAdeusr3.TabIndex = 167
        Me.TxtAdeusr3.Text = "0,00"
        Me.TxtAdeusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAdeusr2
        '
        Me.TxtAdeusr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdeusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAdeusr2.Location = New System.Drawing.Point(406, 46)
        Me.TxtAdeusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAdeusr2.Name = "TxtAdeusr2"
        Me.TxtAdeusr2.ReadOnly = True
        Me.TxtAdeusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtAdeusr2.TabIndex = 166
        Me.TxtAdeusr2.Text = "0,00"
        Me.TxtAdeusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtAdeusr1
        '
        Me.TxtAdeusr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAdeusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtAdeusr1.Location = New System.Drawing.Point(253, 46)
        Me.TxtAdeusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAdeusr1.Name = "TxtAdeusr1"
        Me.TxtAdeusr1.ReadOnly = True
        Me.TxtAdeusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtAdeusr1.TabIndex = 165
        Me.TxtAdeusr1.Text = "0,00"
        Me.TxtAdeusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Navy
        Me.Label62.Location = New System.Drawing.Point(540, 23)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(19, 18)
        Me.Label62.TabIndex = 164
        Me.Label62.Text = "0"
        Me.Label62.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Navy
        Me.Label63.Location = New System.Drawing.Point(382, 23)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(19, 18)
        Me.Label63.TabIndex = 163
        Me.Label63.Text = "0"
        Me.Label63.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Navy
        Me.Label64.Location = New System.Drawing.Point(227, 23)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(19, 18)
        Me.Label64.TabIndex = 162
        Me.Label64.Text = "0"
        Me.Label64.Visible = False
        '
        'TxtGstusr3
        '
        Me.TxtGstusr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGstusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtGstusr3.Location = New System.Drawing.Point(565, 19)
        Me.TxtGstusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtGstusr3.Name = "TxtGstusr3"
        Me.TxtGstusr3.ReadOnly = True
        Me.TxtGstusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtGstusr3.TabIndex = 161
        Me.TxtGstusr3.Text = "0,00"
        Me.TxtGstusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGstusr2
        '
        Me.TxtGstusr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGstusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtGstusr2.Location = New System.Drawing.Point(406, 19)
        Me.TxtGstusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtGstusr2.Name = "TxtGstusr2"
        Me.TxtGstusr2.ReadOnly = True
        Me.TxtGstusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtGstusr2.TabIndex = 160
        Me.TxtGstusr2.Text = "0,00"
        Me.TxtGstusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtGstusr1
        '
        Me.TxtGstusr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGstusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtGstusr1.Location = New System.Drawing.Point(253, 19)
        Me.TxtGstusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtGstusr1.Name = "TxtGstusr1"
        Me.TxtGstusr1.ReadOnly = True
        Me.TxtGstusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtGstusr1.TabIndex = 159
        Me.TxtGstusr1.Text = "0,00"
        Me.TxtGstusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(11, 50)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(121, 18)
        Me.Label65.TabIndex = 157
        Me.Label65.Text = "ADELANTOS :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(11, 23)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(88, 18)
        Me.Label66.TabIndex = 158
        Me.Label66.Text = "GASTOS :"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(208, 63)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(635, 18)
        Me.Label67.TabIndex = 171
        Me.Label67.Text = "_________________________________________________________"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtTotUsr4)
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Controls.Add(Me.TxtCrtusr4)
        Me.GroupBox4.Controls.Add(Me.Label81)
        Me.GroupBox4.Controls.Add(Me.TxtVdtusr4)
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.TxtCmpusr4)
        Me.GroupBox4.Controls.Add(Me.Label83)
        Me.GroupBox4.Controls.Add(Me.TxtOdtusr4)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.TxtTotUsr3)
        Me.GroupBox4.Controls.Add(Me.TxtTotUsr2)
        Me.GroupBox4.Controls.Add(Me.TxtTotUsr1)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.TxtCrtusr3)
        Me.GroupBox4.Controls.Add(Me.TxtCrtusr2)
        Me.GroupBox4.Controls.Add(Me.TxtCrtusr1)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.TxtVdtusr3)
        Me.GroupBox4.Controls.Add(Me.TxtVdtusr2)
        Me.GroupBox4.Controls.Add(Me.TxtVdtusr1)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.TxtCmpusr3)
        Me.GroupBox4.Controls.Add(Me.TxtCmpusr2)
        Me.GroupBox4.Controls.Add(Me.TxtCmpusr1)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.TxtOdtusr3)
        Me.GroupBox4.Controls.Add(Me.TxtOdtusr2)
        Me.GroupBox4.Controls.Add(Me.TxtOdtusr1)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Location = New System.Drawing.Point(15, 55)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(847, 182)
        Me.GroupBox4.TabIndex = 144
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ingresos"
        '
        'TxtTotUsr4
        '
        Me.TxtTotUsr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotUsr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotUsr4.Location = New System.Drawing.Point(727, 144)
        Me.TxtTotUsr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotUsr4.Name = "TxtTotUsr4"
        Me.TxtTotUsr4.ReadOnly = True
        Me.TxtTotUsr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotUsr4.TabIndex = 182
        Me.TxtTotUsr4.Text = "0,00"
        Me.TxtTotUsr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Navy
        Me.Label80.Location = New System.Drawing.Point(702, 107)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(19, 18)
        Me.Label80.TabIndex = 181
        Me.Label80.Text = "0"
        Me.Label80.Visible = False
        '
        'TxtCrtusr4
        '
        Me.TxtCrtusr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrtusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCrtusr4.Location = New System.Drawing.Point(727, 103)
        Me.TxtCrtusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCrtusr4.Name = "TxtCrtusr4"
        Me.TxtCrtusr4.ReadOnly = True
        Me.TxtCrtusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtCrtusr4.TabIndex = 180
        Me.TxtCrtusr4.Text = "0,00"
        Me.TxtCrtusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Navy
        Me.Label81.Location = New System.Drawing.Point(702, 80)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(19, 18)
        Me.Label81.TabIndex = 179
        Me.Label81.Text = "0"
        Me.Label81.Visible = False
        '
        'TxtVdtusr4
        '
        Me.TxtVdtusr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVdtusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVdtusr4.Location = New System.Drawing.Point(727, 76)
        Me.TxtVdtusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVdtusr4.Name = "TxtVdtusr4"
        Me.TxtVdtusr4.ReadOnly = True
        Me.TxtVdtusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtVdtusr4.TabIndex = 178
        Me.TxtVdtusr4.Text = "0,00"
        Me.TxtVdtusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Navy
        Me.Label82.Location = New System.Drawing.Point(702, 53)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(19, 18)
        Me.Label82.TabIndex = 177
        Me.Label82.Text = "0"
        Me.Label82.Visible = False
        '
        'TxtCmpusr4
        '
        Me.TxtCmpusr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCmpusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCmpusr4.Location = New System.Drawing.Point(727, 49)
        Me.TxtCmpusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCmpusr4.Name = "TxtCmpusr4"
        Me.TxtCmpusr4.ReadOnly = True
        Me.TxtCmpusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtCmpusr4.TabIndex = 176
        Me.TxtCmpusr4.Text = "0,00"
        Me.TxtCmpusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Navy
        Me.Label83.Location = New System.Drawing.Point(702, 26)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(19, 18)
        Me.Label83.TabIndex = 175
        Me.Label83.Text = "0"
        Me.Label83.Visible = False
        '
        'TxtOdtusr4
        '
        Me.TxtOdtusr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOdtusr4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtOdtusr4.Location = New System.Drawing.Point(727, 22)
        Me.TxtOdtusr4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOdtusr4.Name = "TxtOdtusr4"
        Me.TxtOdtusr4.ReadOnly = True
        Me.TxtOdtusr4.Size = New System.Drawing.Size(87, 26)
        Me.TxtOdtusr4.TabIndex = 174
        Me.TxtOdtusr4.Text = "0,00"
        Me.TxtOdtusr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(35, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 22)
        Me.Label2.TabIndex = 173
        Me.Label2.Text = "TOTALES"
        '
        'TxtTotUsr3
        '
        Me.TxtTotUsr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotUsr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotUsr3.Location = New System.Drawing.Point(565, 145)
        Me.TxtTotUsr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotUsr3.Name = "TxtTotUsr3"
        Me.TxtTotUsr3.ReadOnly = True
        Me.TxtTotUsr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotUsr3.TabIndex = 172
        Me.TxtTotUsr3.Text = "0,00"
        Me.TxtTotUsr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotUsr2
        '
        Me.TxtTotUsr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotUsr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotUsr2.Location = New System.Drawing.Point(406, 145)
        Me.TxtTotUsr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotUsr2.Name = "TxtTotUsr2"
        Me.TxtTotUsr2.ReadOnly = True
        Me.TxtTotUsr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotUsr2.TabIndex = 171
        Me.TxtTotUsr2.Text = "0,00"
        Me.TxtTotUsr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTotUsr1
        '
        Me.TxtTotUsr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotUsr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTotUsr1.Location = New System.Drawing.Point(253, 145)
        Me.TxtTotUsr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotUsr1.Name = "TxtTotUsr1"
        Me.TxtTotUsr1.ReadOnly = True
        Me.TxtTotUsr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtTotUsr1.TabIndex = 170
        Me.TxtTotUsr1.Text = "0,00"
        Me.TxtTotUsr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Navy
        Me.Label34.Location = New System.Drawing.Point(540, 108)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 18)
        Me.Label34.TabIndex = 168
        Me.Label34.Text = "0"
        Me.Label34.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Navy
        Me.Label35.Location = New System.Drawing.Point(382, 108)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 18)
        Me.Label35.TabIndex = 167
        Me.Label35.Text = "0"
        Me.Label35.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Navy
        Me.Label36.Location = New System.Drawing.Point(227, 108)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 18)
        Me.Label36.TabIndex = 166
        Me.Label36.Text = "0"
        Me.Label36.Visible = False
        '
        'TxtCrtusr3
        '
        Me.TxtCrtusr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrtusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCrtusr3.Location = New System.Drawing.Point(565, 104)
        Me.TxtCrtusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCrtusr3.Name = "TxtCrtusr3"
        Me.TxtCrtusr3.ReadOnly = True
        Me.TxtCrtusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtCrtusr3.TabIndex = 165
        Me.TxtCrtusr3.Text = "0,00"
        Me.TxtCrtusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCrtusr2
        '
        Me.TxtCrtusr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrtusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCrtusr2.Location = New System.Drawing.Point(406, 104)
        Me.TxtCrtusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCrtusr2.Name = "TxtCrtusr2"
        Me.TxtCrtusr2.ReadOnly = True
        Me.TxtCrtusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtCrtusr2.TabIndex = 164
        Me.TxtCrtusr2.Text = "0,00"
        Me.TxtCrtusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCrtusr1
        '
        Me.TxtCrtusr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrtusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCrtusr1.Location = New System.Drawing.Point(253, 104)
        Me.TxtCrtusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCrtusr1.Name = "TxtCrtusr1"
        Me.TxtCrtusr1.ReadOnly = True
        Me.TxtCrtusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtCrtusr1.TabIndex = 163
        Me.TxtCrtusr1.Text = "0,00"
        Me.TxtCrtusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.Location = New System.Drawing.Point(540, 81)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 18)
        Me.Label31.TabIndex = 162
        Me.Label31.Text = "0"
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Navy
        Me.Label32.Location = New System.Drawing.Point(382, 81)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 18)
        Me.Label32.TabIndex = 161
        Me.Label32.Text = "0"
        Me.Label32.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Navy
        Me.Label33.Location = New System.Drawing.Point(227, 81)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 18)
        Me.Label33.TabIndex = 160
        Me.Label33.Text = "0"
        Me.Label33.Visible = False
        '
        'TxtVdtusr3
        '
        Me.TxtVdtusr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVdtusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVdtusr3.Location = New System.Drawing.Point(565, 77)
        Me.TxtVdtusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVdtusr3.Name = "TxtVdtusr3"
        Me.TxtVdtusr3.ReadOnly = True
        Me.TxtVdtusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtVdtusr3.TabIndex = 159
        Me.TxtVdtusr3.Text = "0,00"
        Me.TxtVdtusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtVdtusr2
        '
        Me.TxtVdtusr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVdtusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVdtusr2.Location = New System.Drawing.Point(406, 77)
        Me.TxtVdtusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVdtusr2.Name = "TxtVdtusr2"
        Me.TxtVdtusr2.ReadOnly = True
        Me.TxtVdtusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtVdtusr2.TabIndex = 158
        Me.TxtVdtusr2.Text = "0,00"
        Me.TxtVdtusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtVdtusr1
        '
        Me.TxtVdtusr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVdtusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVdtusr1.Location = New System.Drawing.Point(253, 77)
        Me.TxtVdtusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVdtusr1.Name = "TxtVdtusr1"
        Me.TxtVdtusr1.ReadOnly = True
        Me.TxtVdtusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtVdtusr1.TabIndex = 157
        Me.TxtVdtusr1.Text = "0,00"
        Me.TxtVdtusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Location = New System.Drawing.Point(540, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 18)
        Me.Label28.TabIndex = 156
        Me.Label28.Text = "0"
        Me.Label28.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(382, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 18)
        Me.Label29.TabIndex = 155
        Me.Label29.Text = "0"
        Me.Label29.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.Location = New System.Drawing.Point(227, 54)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 18)
        Me.Label30.TabIndex = 154
        Me.Label30.Text = "0"
        Me.Label30.Visible = False
        '
        'TxtCmpusr3
        '
        Me.TxtCmpusr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCmpusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCmpusr3.Location = New System.Drawing.Point(565, 50)
        Me.TxtCmpusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCmpusr3.Name = "TxtCmpusr3"
        Me.TxtCmpusr3.ReadOnly = True
        Me.TxtCmpusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtCmpusr3.TabIndex = 153
        Me.TxtCmpusr3.Text = "0,00"
        Me.TxtCmpusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCmpusr2
        '
        Me.TxtCmpusr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCmpusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCmpusr2.Location = New System.Drawing.Point(406, 50)
        Me.TxtCmpusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCmpusr2.Name = "TxtCmpusr2"
        Me.TxtCmpusr2.ReadOnly = True
        Me.TxtCmpusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtCmpusr2.TabIndex = 152
        Me.TxtCmpusr2.Text = "0,00"
        Me.TxtCmpusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCmpusr1
        '
        Me.TxtCmpusr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCmpusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCmpusr1.Location = New System.Drawing.Point(253, 50)
        Me.TxtCmpusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtCmpusr1.Name = "TxtCmpusr1"
        Me.TxtCmpusr1.ReadOnly = True
        Me.TxtCmpusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtCmpusr1.TabIndex = 151
        Me.TxtCmpusr1.Text = "0,00"
        Me.TxtCmpusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Navy
        Me.Label26.Location = New System.Drawing.Point(540, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 18)
        Me.Label26.TabIndex = 150
        Me.Label26.Text = "0"
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(382, 27)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 18)
        Me.Label25.TabIndex = 149
        Me.Label25.Text = "0"
        Me.Label25.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(227, 27)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 18)
        Me.Label24.TabIndex = 148
        Me.Label24.Text = "0"
        Me.Label24.Visible = False
        '
        'TxtOdtusr3
        '
        Me.TxtOdtusr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOdtusr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtOdtusr3.Location = New System.Drawing.Point(565, 23)
        Me.TxtOdtusr3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOdtusr3.Name = "TxtOdtusr3"
        Me.TxtOdtusr3.ReadOnly = True
        Me.TxtOdtusr3.Size = New System.Drawing.Size(87, 26)
        Me.TxtOdtusr3.TabIndex = 147
        Me.TxtOdtusr3.Text = "0,00"
        Me.TxtOdtusr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOdtusr2
        '
        Me.TxtOdtusr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOdtusr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtOdtusr2.Location = New System.Drawing.Point(406, 23)
        Me.TxtOdtusr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOdtusr2.Name = "TxtOdtusr2"
        Me.TxtOdtusr2.ReadOnly = True
        Me.TxtOdtusr2.Size = New System.Drawing.Size(87, 26)
        Me.TxtOdtusr2.TabIndex = 146
        Me.TxtOdtusr2.Text = "0,00"
        Me.TxtOdtusr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtOdtusr1
        '
        Me.TxtOdtusr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOdtusr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtOdtusr1.Location = New System.Drawing.Point(253, 23)
        Me.TxtOdtusr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOdtusr1.Name = "TxtOdtusr1"
        Me.TxtOdtusr1.ReadOnly = True
        Me.TxtOdtusr1.Size = New System.Drawing.Size(87, 26)
        Me.TxtOdtusr1.TabIndex = 145
        Me.TxtOdtusr1.Text = "0,00"
        Me.TxtOdtusr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(11, 106)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(147, 18)
        Me.Label23.TabIndex = 144
        Me.Label23.Text = "CERTIFICADOS :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(11, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 18)
        Me.Label22.TabIndex = 144
        Me.Label22.Text = "VENTAS :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(11, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 18)
        Me.Label21.TabIndex = 144
        Me.Label21.Text = "COMPR. DE CAJA :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(11, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(188, 18)
    End Sub

End Class
