Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExamen))
        Me.LblOptica.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOptica.Name = "LblOptica"
        Me.LblOptica.Size = New System.Drawing.Size(13, 17)
        Me.LblOptica.TabIndex = 181
        Me.LblOptica.Text = "-"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Location = New System.Drawing.Point(31, 243)
        Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(124, 17)
        Me.Label146.TabIndex = 180
        Me.Label146.Text = "Rx Solicitada :"
        '
        'RxfaoiEjeS
        '
        Me.RxfaoiEjeS.BackColor = System.Drawing.Color.White
        Me.RxfaoiEjeS.Location = New System.Drawing.Point(334, 254)
        Me.RxfaoiEjeS.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiEjeS.MaxLength = 6
        Me.RxfaoiEjeS.Name = "RxfaoiEjeS"
        Me.RxfaoiEjeS.ReadOnly = True
        Me.RxfaoiEjeS.Size = New System.Drawing.Size(68, 22)
        Me.RxfaoiEjeS.TabIndex = 179
        Me.RxfaoiEjeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiCylS
        '
        Me.RxfaoiCylS.BackColor = System.Drawing.Color.White
        Me.RxfaoiCylS.Location = New System.Drawing.Point(262, 254)
        Me.RxfaoiCylS.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiCylS.MaxLength = 6
        Me.RxfaoiCylS.Name = "RxfaoiCylS"
        Me.RxfaoiCylS.ReadOnly = True
        Me.RxfaoiCylS.Size = New System.Drawing.Size(68, 22)
        Me.RxfaoiCylS.TabIndex = 178
        Me.RxfaoiCylS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiEsfS
        '
        Me.RxfaoiEsfS.BackColor = System.Drawing.Color.White
        Me.RxfaoiEsfS.Location = New System.Drawing.Point(190, 254)
        Me.RxfaoiEsfS.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiEsfS.MaxLength = 6
        Me.RxfaoiEsfS.Name = "RxfaoiEsfS"
        Me.RxfaoiEsfS.ReadOnly = True
        Me.RxfaoiEsfS.Size = New System.Drawing.Size(68, 22)
        Me.RxfaoiEsfS.TabIndex = 177
        Me.RxfaoiEsfS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodEjeS
        '
        Me.RxfaodEjeS.BackColor = System.Drawing.Color.White
        Me.RxfaodEjeS.Location = New System.Drawing.Point(334, 226)
        Me.RxfaodEjeS.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodEjeS.MaxLength = 6
        Me.RxfaodEjeS.Name = "RxfaodEjeS"
        Me.RxfaodEjeS.ReadOnly = True
        Me.RxfaodEjeS.Size = New System.Drawing.Size(68, 22)
        Me.RxfaodEjeS.TabIndex = 176
        Me.RxfaodEjeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodCylS
        '
        Me.RxfaodCylS.BackColor = System.Drawing.Color.White
        Me.RxfaodCylS.Location = New System.Drawing.Point(262, 226)
        Me.RxfaodCylS.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodCylS.MaxLength = 6
        Me.RxfaodCylS.Name = "RxfaodCylS"
        Me.RxfaodCylS.ReadOnly = True
        Me.RxfaodCylS.Size = New System.Drawing.Size(68, 22)
        Me.RxfaodCylS.TabIndex = 175
        Me.RxfaodCylS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodEsfS
        '
        Me.RxfaodEsfS.BackColor = System.Drawing.Color.White
        Me.RxfaodEsfS.Location = New System.Drawing.Point(190, 226)
        Me.RxfaodEsfS.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodEsfS.MaxLength = 6
        Me.RxfaodEsfS.Name = "RxfaodEsfS"
        Me.RxfaodEsfS.ReadOnly = True
        Me.RxfaodEsfS.Size = New System.Drawing.Size(68, 22)
        Me.RxfaodEsfS.TabIndex = 174
        Me.RxfaodEsfS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Location = New System.Drawing.Point(208, 207)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(36, 17)
        Me.Label143.TabIndex = 173
        Me.Label143.Text = "Esf."
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Location = New System.Drawing.Point(280, 207)
        Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(36, 17)
        Me.Label144.TabIndex = 172
        Me.Label144.Text = "Cyl."
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Location = New System.Drawing.Point(350, 207)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(44, 17)
        Me.Label145.TabIndex = 171
        Me.Label145.Text = "Eje º"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Location = New System.Drawing.Point(596, 215)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(132, 17)
        Me.Label132.TabIndex = 170
        Me.Label132.Text = "Lentes OD / OI :"
        '
        'TxtLenOix
        '
        Me.TxtLenOix.BackColor = System.Drawing.Color.White
        Me.TxtLenOix.Location = New System.Drawing.Point(749, 227)
        Me.TxtLenOix.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenOix.MaxLength = 200
        Me.TxtLenOix.Name = "TxtLenOix"
        Me.TxtLenOix.ReadOnly = True
        Me.TxtLenOix.Size = New System.Drawing.Size(619, 22)
        Me.TxtLenOix.TabIndex = 169
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Location = New System.Drawing.Point(160, 257)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(20, 17)
        Me.Label134.TabIndex = 168
        Me.Label134.Text = "OI"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Location = New System.Drawing.Point(160, 229)
        Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(20, 17)
        Me.Label133.TabIndex = 167
        Me.Label133.Text = "OD"
        '
        'TxtLenOdx
        '
        Me.TxtLenOdx.BackColor = System.Drawing.Color.White
        Me.TxtLenOdx.Location = New System.Drawing.Point(749, 200)
        Me.TxtLenOdx.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLenOdx.MaxLength = 200
        Me.TxtLenOdx.Name = "TxtLenOdx"
        Me.TxtLenOdx.ReadOnly = True
        Me.TxtLenOdx.Size = New System.Drawing.Size(619, 22)
        Me.TxtLenOdx.TabIndex = 166
        '
        'TxtFecExa
        '
        Me.TxtFecExa.BackColor = System.Drawing.Color.White
        Me.TxtFecExa.Location = New System.Drawing.Point(880, 19)
        Me.TxtFecExa.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFecExa.MaxLength = 20
        Me.TxtFecExa.Name = "TxtFecExa"
        Me.TxtFecExa.ReadOnly = True
        Me.TxtFecExa.Size = New System.Drawing.Size(160, 22)
        Me.TxtFecExa.TabIndex = 165
        Me.TxtFecExa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox31
        '
        Me.PictureBox31.BackgroundImage = CType(resources.GetObject("PictureBox31.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox31.Location = New System.Drawing.Point(700, 21)
        Me.PictureBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox31.TabIndex = 164
        Me.PictureBox31.TabStop = False
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Location = New System.Drawing.Point(730, 23)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(148, 17)
        Me.Label131.TabIndex = 163
        Me.Label131.Text = "Fecha del Examen :"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Location = New System.Drawing.Point(61, 177)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(108, 17)
        Me.Label130.TabIndex = 162
        Me.Label130.Text = "Observación :"
        '
        'PictureBox23
        '
        Me.PictureBox23.BackgroundImage = CType(resources.GetObject("PictureBox23.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox23.Location = New System.Drawing.Point(31, 143)
        Me.PictureBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox23.TabIndex = 161
        Me.PictureBox23.TabStop = False
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Location = New System.Drawing.Point(61, 147)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(68, 17)
        Me.Label118.TabIndex = 160
        Me.Label118.Text = "Signos :"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(31, 113)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox7.TabIndex = 159
        Me.PictureBox7.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(61, 117)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 17)
        Me.Label8.TabIndex = 158
        Me.Label8.Text = "Síntomas :"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(31, 83)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 157
        Me.PictureBox6.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(61, 87)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 17)
        Me.Label7.TabIndex = 156
        Me.Label7.Text = "Antecedentes :"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(31, 53)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox4.TabIndex = 155
        Me.PictureBox4.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(61, 57)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 17)
        Me.Label6.TabIndex = 154
        Me.Label6.Text = "Motivo de Consulta :"
        '
        'TxtObserx
        '
        Me.TxtObserx.BackColor = System.Drawing.Color.White
        Me.TxtObserx.Location = New System.Drawing.Point(250, 174)
        Me.TxtObserx.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtObserx.MaxLength = 200
        Me.TxtObserx.Name = "TxtObserx"
        Me.TxtObserx.ReadOnly = True
        Me.TxtObserx.Size = New System.Drawing.Size(430, 22)
        Me.TxtObserx.TabIndex = 153
        '
        'TxtSignox
        '
        Me.TxtSignox.BackColor = System.Drawing.Color.White
        Me.TxtSignox.Location = New System.Drawing.Point(250, 144)
        Me.TxtSignox.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSignox.MaxLength = 200
        Me.TxtSignox.Name = "TxtSignox"
        Me.TxtSignox.ReadOnly = True
        Me.TxtSignox.Size = New System.Drawing.Size(430, 22)
        Me.TxtSignox.TabIndex = 152
        '
        'TxtSintox
        '
        Me.TxtSintox.BackColor = System.Drawing.Color.White
        Me.TxtSintox.Location = New System.Drawing.Point(250, 114)
        Me.TxtSintox.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSintox.MaxLength = 200
        Me.TxtSintox.Name = "TxtSintox"
        Me.TxtSintox.ReadOnly = True
        Me.TxtSintox.Size = New System.Drawing.Size(430, 22)
        Me.TxtSintox.TabIndex = 151
        '
        'TxtAntex
        '
        Me.TxtAntex.BackColor = System.Drawing.Color.White
        Me.TxtAntex.Location = New System.Drawing.Point(250, 84)
        Me.TxtAntex.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAntex.MaxLength = 200
        Me.TxtAntex.Name = "TxtAntex"
        Me.TxtAntex.ReadOnly = True
        Me.TxtAntex.Size = New System.Drawing.Size(430, 22)
        Me.TxtAntex.TabIndex = 150
        '
        'TxtMpcx
        '
        Me.TxtMpcx.BackColor = System.Drawing.Color.White
        Me.TxtMpcx.Location = New System.Drawing.Point(250, 54)
        Me.TxtMpcx.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMpcx.MaxLength = 200
        Me.TxtMpcx.Name = "TxtMpcx"
        Me.TxtMpcx.ReadOnly = True
        Me.TxtMpcx.Size = New System.Drawing.Size(430, 22)
        Me.TxtMpcx.TabIndex = 149
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label140)
        Me.GroupBox14.Controls.Add(Me.Label139)
        Me.GroupBox14.Controls.Add(Me.TxtoiBasep)
        Me.GroupBox14.Controls.Add(Me.TxtodBasep)
        Me.GroupBox14.Controls.Add(Me.Label137)
        Me.GroupBox14.Controls.Add(Me.Label138)
        Me.GroupBox14.Controls.Add(Me.Label135)
        Me.GroupBox14.Controls.Add(Me.Label136)
        Me.GroupBox14.Controls.Add(Me.TxtoiEjep)
        Me.GroupBox14.Controls.Add(Me.TxtoiValp)
        Me.GroupBox14.Controls.Add(Me.TxtodEjep)
        Me.GroupBox14.Controls.Add(Me.RxtodValp)
        Me.GroupBox14.Controls.Add(Me.RxfaoiEje)
        Me.GroupBox14.Controls.Add(Me.RxfaoiCyl)
        Me.GroupBox14.Controls.Add(Me.RxfaAdd)
        Me.GroupBox14.Controls.Add(Me.RxfaoiEsf)
        Me.GroupBox14.Controls.Add(Me.RxfaaoAvc)
        Me.GroupBox14.Controls.Add(Me.RxfaaoAv)
        Me.GroupBox14.Controls.Add(Me.Label119)
        Me.GroupBox14.Controls.Add(Me.RxfaoiAvc)
        Me.GroupBox14.Controls.Add(Me.RxfaDp)
        Me.GroupBox14.Controls.Add(Me.RxfaodAvc)
        Me.GroupBox14.Controls.Add(Me.RxfaodEje)
        Me.GroupBox14.Controls.Add(Me.RxfaodCyl)
        Me.GroupBox14.Controls.Add(Me.Label120)
        Me.GroupBox14.Controls.Add(Me.RxfaodEsf)
        Me.GroupBox14.Controls.Add(Me.RxfaoiAv)
        Me.GroupBox14.Controls.Add(Me.RxfaodAv)
        Me.GroupBox14.Controls.Add(Me.Label121)
        Me.GroupBox14.Controls.Add(Me.Label122)
        Me.GroupBox14.Controls.Add(Me.Label123)
        Me.GroupBox14.Controls.Add(Me.Label124)
        Me.GroupBox14.Controls.Add(Me.Label125)
        Me.GroupBox14.Controls.Add(Me.Label126)
        Me.GroupBox14.Controls.Add(Me.Label127)
        Me.GroupBox14.Controls.Add(Me.Label128)
        Me.GroupBox14.Location = New System.Drawing.Point(700, 45)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox14.Size = New System.Drawing.Size(670, 150)
        Me.GroupBox14.TabIndex = 148
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Rx Final"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Location = New System.Drawing.Point(425, 69)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(20, 17)
        Me.Label140.TabIndex = 40
        Me.Label140.Text = "OI"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Location = New System.Drawing.Point(425, 41)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(20, 17)
        Me.Label139.TabIndex = 39
        Me.Label139.Text = "OD"
        '
        'TxtoiBasep
        '
        Me.TxtoiBasep.BackColor = System.Drawing.Color.White
        Me.TxtoiBasep.Location = New System.Drawing.Point(585, 66)
        Me.TxtoiBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtoiBasep.MaxLength = 20
        Me.TxtoiBasep.Name = "TxtoiBasep"
        Me.TxtoiBasep.ReadOnly = True
        Me.TxtoiBasep.Size = New System.Drawing.Size(75, 22)
        Me.TxtoiBasep.TabIndex = 38
        Me.TxtoiBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtodBasep
        '
        Me.TxtodBasep.BackColor = System.Drawing.Color.White
        Me.TxtodBasep.Location = New System.Drawing.Point(585, 38)
        Me.TxtodBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtodBasep.MaxLength = 20
        Me.TxtodBasep.Name = "TxtodBasep"
        Me.TxtodBasep.ReadOnly = True
        Me.TxtodBasep.Size = New System.Drawing.Size(75, 22)
        Me.TxtodBasep.TabIndex = 37
        Me.TxtodBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Location = New System.Drawing.Point(603, 18)
        Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(36, 17)
        Me.Label137.TabIndex = 36
        Me.Label137.Text = "Base"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Location = New System.Drawing.Point(523, 96)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(52, 17)
        Me.Label138.TabIndex = 35
        Me.Label138.Text = "PRISMA"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Location = New System.Drawing.Point(465, 18)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(44, 17)
        Me.Label135.TabIndex = 34
        Me.Label135.Text = "Valor"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Location = New System.Drawing.Point(530, 18)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(44, 17)
        Me.Label136.TabIndex = 33
        Me.Label136.Text = "Eje º"
        '
        'TxtoiEjep
        '
        Me.TxtoiEjep.BackColor = System.Drawing.Color.White
        Me.TxtoiEjep.Location = New System.Drawing.Point(520, 66)
        Me.TxtoiEjep.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtoiEjep.MaxLength = 6
        Me.TxtoiEjep.Name = "TxtoiEjep"
        Me.TxtoiEjep.ReadOnly = True
        Me.TxtoiEjep.Size = New System.Drawing.Size(60, 22)
        Me.TxtoiEjep.TabIndex = 32
        Me.TxtoiEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtoiValp
        '
        Me.TxtoiValp.BackColor = System.Drawing.Color.White
        Me.TxtoiValp.Location = New System.Drawing.Point(455, 66)
        Me.TxtoiValp.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtoiValp.MaxLength = 6
        Me.TxtoiValp.Name = "TxtoiValp"
        Me.TxtoiValp.ReadOnly = True
        Me.TxtoiValp.Size = New System.Drawing.Size(60, 22)
        Me.TxtoiValp.TabIndex = 31
        Me.TxtoiValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtodEjep
        '
        Me.TxtodEjep.BackColor = System.Drawing.Color.White
        Me.TxtodEjep.Location = New System.Drawing.Point(520, 38)
        Me.TxtodEjep.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtodEjep.MaxLength = 6
        Me.TxtodEjep.Name = "TxtodEjep"
        Me.TxtodEjep.ReadOnly = True
        Me.TxtodEjep.Size = New System.Drawing.Size(60, 22)
        Me.TxtodEjep.TabIndex = 30
        Me.TxtodEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtodValp
        '
        Me.RxtodValp.BackColor = System.Drawing.Color.White
        Me.RxtodValp.Location = New System.Drawing.Point(455, 38)
        Me.RxtodValp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtodValp.MaxLength = 6
        Me.RxtodValp.Name = "RxtodValp"
        Me.RxtodValp.ReadOnly = True
        Me.RxtodValp.Size = New System.Drawing.Size(60, 22)
        Me.RxtodValp.TabIndex = 29
        Me.RxtodValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiEje
        '
        Me.RxfaoiEje.BackColor = System.Drawing.Color.White
        Me.RxfaoiEje.Location = New System.Drawing.Point(185, 66)
        Me.RxfaoiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiEje.MaxLength = 6
        Me.RxfaoiEje.Name = "RxfaoiEje"
        Me.RxfaoiEje.ReadOnly = True
        Me.RxfaoiEje.Size = New System.Drawing.Size(65, 22)
        Me.RxfaoiEje.TabIndex = 28
        Me.RxfaoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiCyl
        '
        Me.RxfaoiCyl.BackColor = System.Drawing.Color.White
        Me.RxfaoiCyl.Location = New System.Drawing.Point(115, 66)
        Me.RxfaoiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiCyl.MaxLength = 6
        Me.RxfaoiCyl.Name = "RxfaoiCyl"
        Me.RxfaoiCyl.ReadOnly = True
        Me.RxfaoiCyl.Size = New System.Drawing.Size(65, 22)
        Me.RxfaoiCyl.TabIndex = 27
        Me.RxfaoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaAdd
        '
        Me.RxfaAdd.BackColor = System.Drawing.Color.White
        Me.RxfaAdd.Location = New System.Drawing.Point(115, 114)
        Me.RxfaAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaAdd.MaxLength = 6
        Me.RxfaAdd.Name = "RxfaAdd"
        Me.RxfaAdd.ReadOnly = True
        Me.RxfaAdd.Size = New System.Drawing.Size(65, 22)
        Me.RxfaAdd.TabIndex = 26
        Me.RxfaAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiEsf
        '
        Me.RxfaoiEsf.BackColor = System.Drawing.Color.White
        Me.RxfaoiEsf.Location = New System.Drawing.Point(45, 66)
        Me.RxfaoiEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiEsf.MaxLength = 6
        Me.RxfaoiEsf.Name = "RxfaoiEsf"
        Me.RxfaoiEsf.ReadOnly = True
        Me.RxfaoiEsf.Size = New System.Drawing.Size(65, 22)
        Me.RxfaoiEsf.TabIndex = 25
        Me.RxfaoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaaoAvc
        '
        Me.RxfaaoAvc.BackColor = System.Drawing.Color.White
        Me.RxfaaoAvc.Location = New System.Drawing.Point(335, 114)
        Me.RxfaaoAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaaoAvc.MaxLength = 8
        Me.RxfaaoAvc.Name = "RxfaaoAvc"
        Me.RxfaaoAvc.ReadOnly = True
        Me.RxfaaoAvc.Size = New System.Drawing.Size(75, 22)
        Me.RxfaaoAvc.TabIndex = 24
        Me.RxfaaoAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaaoAv
        '
        Me.RxfaaoAv.BackColor = System.Drawing.Color.White
        Me.RxfaaoAv.Location = New System.Drawing.Point(255, 114)
        Me.RxfaaoAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaaoAv.MaxLength = 8
        Me.RxfaaoAv.Name = "RxfaaoAv"
        Me.RxfaaoAv.ReadOnly = True
        Me.RxfaaoAv.Size = New System.Drawing.Size(75, 22)
        Me.RxfaaoAv.TabIndex = 23
        Me.RxfaaoAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Location = New System.Drawing.Point(300, 96)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(60, 17)
        Me.Label119.TabIndex = 22
        Me.Label119.Text = "AV / AO"
        '
        'RxfaoiAvc
        '
        Me.RxfaoiAvc.BackColor = System.Drawing.Color.White
        Me.RxfaoiAvc.Location = New System.Drawing.Point(335, 66)
        Me.RxfaoiAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiAvc.MaxLength = 8
        Me.RxfaoiAvc.Name = "RxfaoiAvc"
        Me.RxfaoiAvc.ReadOnly = True
        Me.RxfaoiAvc.Size = New System.Drawing.Size(75, 22)
        Me.RxfaoiAvc.TabIndex = 21
        Me.RxfaoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaDp
        '
        Me.RxfaDp.BackColor = System.Drawing.Color.White
        Me.RxfaDp.Location = New System.Drawing.Point(45, 114)
        Me.RxfaDp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaDp.MaxLength = 6
        Me.RxfaDp.Name = "RxfaDp"
        Me.RxfaDp.ReadOnly = True
        Me.RxfaDp.Size = New System.Drawing.Size(65, 22)
        Me.RxfaDp.TabIndex = 20
        Me.RxfaDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodAvc
        '
        Me.RxfaodAvc.BackColor = System.Drawing.Color.White
        Me.RxfaodAvc.Location = New System.Drawing.Point(335, 38)
        Me.RxfaodAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodAvc.MaxLength = 8
        Me.RxfaodAvc.Name = "RxfaodAvc"
        Me.RxfaodAvc.ReadOnly = True
        Me.RxfaodAvc.Size = New System.Drawing.Size(75, 22)
        Me.RxfaodAvc.TabIndex = 19
        Me.RxfaodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodEje
        '
        Me.RxfaodEje.BackColor = System.Drawing.Color.White
        Me.RxfaodEje.Location = New System.Drawing.Point(185, 38)
        Me.RxfaodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodEje.MaxLength = 6
        Me.RxfaodEje.Name = "RxfaodEje"
        Me.RxfaodEje.ReadOnly = True
        Me.RxfaodEje.Size = New System.Drawing.Size(65, 22)
        Me.RxfaodEje.TabIndex = 18
        Me.RxfaodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodCyl
        '
        Me.RxfaodCyl.BackColor = System.Drawing.Color.White
        Me.RxfaodCyl.Location = New System.Drawing.Point(115, 38)
        Me.RxfaodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodCyl.MaxLength = 6
        Me.RxfaodCyl.Name = "RxfaodCyl"
        Me.RxfaodCyl.ReadOnly = True
        Me.RxfaodCyl.Size = New System.Drawing.Size(65, 22)
        Me.RxfaodCyl.TabIndex = 17
        Me.RxfaodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Location = New System.Drawing.Point(343, 18)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(60, 17)
        Me.Label120.TabIndex = 16
        Me.Label120.Text = "AV / VC"
        '
        'RxfaodEsf
        '
        Me.RxfaodEsf.BackColor = System.Drawing.Color.White
        Me.RxfaodEsf.Location = New System.Drawing.Point(45, 38)
        Me.RxfaodEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodEsf.MaxLength = 6
        Me.RxfaodEsf.Name = "RxfaodEsf"
        Me.RxfaodEsf.ReadOnly = True
        Me.RxfaodEsf.Size = New System.Drawing.Size(65, 22)
        Me.RxfaodEsf.TabIndex = 15
        Me.RxfaodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiAv
        '
        Me.RxfaoiAv.BackColor = System.Drawing.Color.White
        Me.RxfaoiAv.Location = New System.Drawing.Point(255, 66)
        Me.RxfaoiAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoiAv.MaxLength = 8
        Me.RxfaoiAv.Name = "RxfaoiAv"
        Me.RxfaoiAv.ReadOnly = True
        Me.RxfaoiAv.Size = New System.Drawing.Size(75, 22)
        Me.RxfaoiAv.TabIndex = 14
        Me.RxfaoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodAv
        '
        Me.RxfaodAv.BackColor = System.Drawing.Color.White
        Me.RxfaodAv.Location = New System.Drawing.Point(255, 38)
        Me.RxfaodAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaodAv.MaxLength = 8
        Me.RxfaodAv.Name = "RxfaodAv"
        Me.RxfaodAv.ReadOnly = True
        Me.RxfaodAv.Size = New System.Drawing.Size(75, 22)
        Me.RxfaodAv.TabIndex = 13
        Me.RxfaodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Location = New System.Drawing.Point(128, 96)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(36, 17)
        Me.Label121.TabIndex = 12
        Me.Label121.Text = "Add."
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Location = New System.Drawing.Point(62, 96)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(28, 17)
        Me.Label122.TabIndex = 11
        Me.Label122.Text = "DP."
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Location = New System.Drawing.Point(198, 18)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(44, 17)
        Me.Label123.TabIndex = 10
        Me.Label123.Text = "Eje º"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Location = New System.Drawing.Point(130, 18)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(36, 17)
        Me.Label124.TabIndex = 9
        Me.Label124.Text = "Cyl."
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Location = New System.Drawing.Point(263, 18)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(60, 17)
        Me.Label125.TabIndex = 8
        Me.Label125.Text = "AV / VL"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Location = New System.Drawing.Point(10, 69)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(20, 17)
        Me.Label126.TabIndex = 7
        Me.Label126.Text = "OI"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Location = New System.Drawing.Point(60, 18)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(36, 17)
        Me.Label127.TabIndex = 6
        Me.Label127.Text = "Esf."
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Location = New System.Drawing.Point(10, 41)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(20, 17)
        Me.Label128.TabIndex = 5
        Me.Label128.Text = "OD"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.DtgvHistoria)
        Me.GroupBox12.Location = New System.Drawing.Point(17, 2)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox12.Size = New System.Drawing.Size(1383, 130)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Historial de Exámenes"
        '
        'DtgvHistoria
        '
        Me.DtgvHistoria.AllowUserToAddRows = False
        Me.DtgvHistoria.AllowUserToDeleteRows = False
        Me.DtgvHistoria.BackgroundColor = System.Drawing.Color.White
        Me.DtgvHistoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvHistoria.Location = New System.Drawing.Point(6, 18)
        Me.DtgvHistoria.Margin = New System.Windows.Forms.Padding(4)
        Me.DtgvHistoria.Name = "DtgvHistoria"
        Me.DtgvHistoria.ReadOnly = True
        Me.DtgvHistoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvHistoria.Size = New System.Drawing.Size(1371, 106)
        Me.DtgvHistoria.TabIndex = 0
        '
        'PictureBox32
        '
        Me.PictureBox32.BackgroundImage = CType(resources.GetObject("PictureBox32.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox32.Location = New System.Drawing.Point(17, 433)
        Me.PictureBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox32.TabIndex = 65
        Me.PictureBox32.TabStop = False
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Location = New System.Drawing.Point(45, 435)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(124, 17)
        Me.Label129.TabIndex = 64
        Me.Label129.Text = "Último Examen :"
        '
        'TxtUltexr
        '
        Me.TxtUltexr.BackColor = System.Drawing.Color.White
        Me.TxtUltexr.Location = New System.Drawing.Point(170, 431)
        Me.TxtUltexr.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtUltexr.MaxLength = 20
        Me.TxtUltexr.Name = "TxtUltexr"
        Me.TxtUltexr.ReadOnly = True
        Me.TxtUltexr.Size = New System.Drawing.Size(145, 22)
        Me.TxtUltexr.TabIndex = 63
        Me.TxtUltexr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.PictureBox30)
        Me.TabPage5.Controls.Add(Me.lblTitu)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage5.Size = New System.Drawing.Size(1411, 537)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Anamnesis"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'PictureBox30
        '
        Me.PictureBox30.BackgroundImage = CType(resources.GetObject("PictureBox30.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox30.Location = New System.Drawing.Point(25, 20)
        Me.PictureBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox30.TabIndex = 2
        Me.PictureBox30.TabStop = False
        '
        'lblTitu
        '
        Me.lblTitu.AutoSize = True
        Me.lblTitu.BackColor = System.Drawing.Color.Transparent
        Me.lblTitu.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitu.ForeColor = System.Drawing.Color.Maroon
        Me.lblTitu.Location = New System.Drawing.Point(60, 18)
        Me.lblTitu.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitu.Name = "lblTitu"
        Me.lblTitu.Size = New System.Drawing.Size(18, 17)
        Me.lblTitu.TabIndex = 1
        Me.lblTitu.Text = "-"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.PictureBox11)
        Me.GroupBox11.Controls.Add(Me.Label116)
        Me.GroupBox11.Controls.Add(Me.TxtSignos)
        Me.GroupBox11.Controls.Add(Me.TxtSinto)
        Me.GroupBox11.Controls.Add(Me.PictureBox26)
        Me.GroupBox11.Controls.Add(Me.PictureBox28)
        Me.GroupBox11.Controls.Add(Me.PictureBox29)
        Me.GroupBox11.Controls.Add(Me.TxtAnte)
        Me.GroupBox11.Controls.Add(Me.TxtMpc)
        Me.GroupBox11.Controls.Add(Me.Label81)
        Me.GroupBox11.Controls.Add(Me.Label90)
        Me.GroupBox11.Controls.Add(Me.Label99)
        Me.GroupBox11.Location = New System.Drawing.Point(25, 60)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Size = New System.Drawing.Size(1360, 455)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Anamnesis"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(20, 345)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox11.TabIndex = 11
        Me.PictureBox11.TabStop = False
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Location = New System.Drawing.Point(50, 348)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(68, 17)
        Me.Label116.TabIndex = 10
        Me.Label116.Text = "SIGNOS :"
        '
        'TxtSignos
        '
        Me.TxtSignos.Location = New System.Drawing.Point(50, 370)
        Me.TxtSignos.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSignos.MaxLength = 250
        Me.TxtSignos.Multiline = True
        Me.TxtSignos.Name = "TxtSignos"
        Me.TxtSignos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSignos.Size = New System.Drawing.Size(1290, 70)
        Me.TxtSignos.TabIndex = 3
        '
        'TxtSinto
        '
        Me.TxtSinto.Location = New System.Drawing.Point(50, 265)
        Me.TxtSinto.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSinto.MaxLength = 250
        Me.TxtSinto.Multiline = True
        Me.TxtSinto.Name = "TxtSinto"
        Me.TxtSinto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSinto.Size = New System.Drawing.Size(1290, 70)
        Me.TxtSinto.TabIndex = 2
        '
        'PictureBox26
        '
        Me.PictureBox26.BackgroundImage = CType(resources.GetObject("PictureBox26.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox26.Location = New System.Drawing.Point(20, 240)
        Me.PictureBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox26.TabIndex = 9
        Me.PictureBox26.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackgroundImage = CType(resources.GetObject("PictureBox28.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox28.Location = New System.Drawing.Point(20, 135)
        Me.PictureBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox28.TabIndex = 8
        Me.PictureBox28.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackgroundImage = CType(resources.GetObject("PictureBox29.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox29.Location = New System.Drawing.Point(20, 30)
        Me.PictureBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox29.TabIndex = 7
        Me.PictureBox29.TabStop = False
        '
        'TxtAnte
        '
        Me.TxtAnte.Location = New System.Drawing.Point(50, 160)
        Me.TxtAnte.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtAnte.MaxLength = 250
        Me.TxtAnte.Multiline = True
        Me.TxtAnte.Name = "TxtAnte"
        Me.TxtAnte.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAnte.Size = New System.Drawing.Size(1290, 70)
        Me.TxtAnte.TabIndex = 1
        '
        'TxtMpc
        '
        Me.TxtMpc.Location = New System.Drawing.Point(50, 55)
        Me.TxtMpc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtMpc.MaxLength = 250
        Me.TxtMpc.Multiline = True
        Me.TxtMpc.Name = "TxtMpc"
        Me.TxtMpc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMpc.Size = New System.Drawing.Size(1290, 70)
        Me.TxtMpc.TabIndex = 0
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Location = New System.Drawing.Point(50, 33)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(164, 17)
        Me.Label81.TabIndex = 6
        Me.Label81.Text = "MOTIVO DE CONSULTA :"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Location = New System.Drawing.Point(50, 138)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(116, 17)
        Me.Label90.TabIndex = 5
        Me.Label90.Text = "ANTECEDENTES :"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Location = New System.Drawing.Point(50, 243)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(84, 17)
        Me.Label99.TabIndex = 4
        Me.Label99.Text = "SÍNTOMAS :"
    End Sub
End Class
