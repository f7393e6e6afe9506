Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExamen))
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.PictureBox22)
        Me.TabPage3.Controls.Add(Me.PictureBox17)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.grpRxpa)
        Me.TabPage3.Controls.Add(Me.grpRxto)
        Me.TabPage3.Controls.Add(Me.grpRxFi)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.grpRxan)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage3.Size = New System.Drawing.Size(1411, 537)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Refracción"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CmboiBasep)
        Me.GroupBox2.Controls.Add(Me.CmbodBasep)
        Me.GroupBox2.Controls.Add(Me.RxfoiBasep)
        Me.GroupBox2.Controls.Add(Me.RxfodBasep)
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.RxfoiEjep)
        Me.GroupBox2.Controls.Add(Me.RxfoiValp)
        Me.GroupBox2.Controls.Add(Me.RxfodEjep)
        Me.GroupBox2.Controls.Add(Me.RxfodValp)
        Me.GroupBox2.Location = New System.Drawing.Point(700, 268)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(700, 125)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Prisma Rx Final"
        '
        'CmboiBasep
        '
        Me.CmboiBasep.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmboiBasep.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmboiBasep.FormattingEnabled = True
        Me.CmboiBasep.Items.AddRange(New Object() {"SUPERIOR", "INFERIOR", "NASAL", "TEMPORAL", "SUPERIOR NASAL", "SUPERIOR TEMPORAL", "INFERIOR NASAL", "INFERIOR TEMPORAL"})
        Me.CmboiBasep.Location = New System.Drawing.Point(400, 64)
        Me.CmboiBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.CmboiBasep.Name = "CmboiBasep"
        Me.CmboiBasep.Size = New System.Drawing.Size(220, 24)
        Me.CmboiBasep.TabIndex = 6
        '
        'CmbodBasep
        '
        Me.CmbodBasep.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbodBasep.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbodBasep.FormattingEnabled = True
        Me.CmbodBasep.Items.AddRange(New Object() {"SUPERIOR", "INFERIOR", "NASAL", "TEMPORAL", "SUPERIOR NASAL", "SUPERIOR TEMPORAL", "INFERIOR NASAL", "INFERIOR TEMPORAL"})
        Me.CmbodBasep.Location = New System.Drawing.Point(400, 36)
        Me.CmbodBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbodBasep.Name = "CmbodBasep"
        Me.CmbodBasep.Size = New System.Drawing.Size(220, 24)
        Me.CmbodBasep.TabIndex = 2
        '
        'RxfoiBasep
        '
        Me.RxfoiBasep.BackColor = System.Drawing.Color.White
        Me.RxfoiBasep.Location = New System.Drawing.Point(200, 64)
        Me.RxfoiBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiBasep.MaxLength = 20
        Me.RxfoiBasep.Name = "RxfoiBasep"
        Me.RxfoiBasep.ReadOnly = True
        Me.RxfoiBasep.Size = New System.Drawing.Size(190, 22)
        Me.RxfoiBasep.TabIndex = 7
        Me.RxfoiBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodBasep
        '
        Me.RxfodBasep.BackColor = System.Drawing.Color.White
        Me.RxfodBasep.Location = New System.Drawing.Point(200, 36)
        Me.RxfodBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodBasep.MaxLength = 20
        Me.RxfodBasep.Name = "RxfodBasep"
        Me.RxfodBasep.ReadOnly = True
        Me.RxfodBasep.Size = New System.Drawing.Size(190, 22)
        Me.RxfodBasep.TabIndex = 3
        Me.RxfodBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(640, 36)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox8.TabIndex = 8
        Me.PictureBox8.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(62, 16)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 17)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Valor"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(140, 16)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 17)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Eje º"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(275, 16)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 17)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "Base"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(12, 39)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 17)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "OD"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Location = New System.Drawing.Point(12, 67)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(20, 17)
        Me.Label56.TabIndex = 13
        Me.Label56.Text = "OI"
        '
        'RxfoiEjep
        '
        Me.RxfoiEjep.Location = New System.Drawing.Point(125, 64)
        Me.RxfoiEjep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiEjep.MaxLength = 6
        Me.RxfoiEjep.Name = "RxfoiEjep"
        Me.RxfoiEjep.Size = New System.Drawing.Size(70, 22)
        Me.RxfoiEjep.TabIndex = 5
        Me.RxfoiEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiValp
        '
        Me.RxfoiValp.Location = New System.Drawing.Point(50, 64)
        Me.RxfoiValp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiValp.MaxLength = 6
        Me.RxfoiValp.Name = "RxfoiValp"
        Me.RxfoiValp.Size = New System.Drawing.Size(70, 22)
        Me.RxfoiValp.TabIndex = 4
        Me.RxfoiValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEjep
        '
        Me.RxfodEjep.Location = New System.Drawing.Point(125, 36)
        Me.RxfodEjep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodEjep.MaxLength = 6
        Me.RxfodEjep.Name = "RxfodEjep"
        Me.RxfodEjep.Size = New System.Drawing.Size(70, 22)
        Me.RxfodEjep.TabIndex = 1
        Me.RxfodEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodValp
        '
        Me.RxfodValp.Location = New System.Drawing.Point(50, 36)
        Me.RxfodValp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodValp.MaxLength = 6
        Me.RxfodValp.Name = "RxfodValp"
        Me.RxfodValp.Size = New System.Drawing.Size(70, 22)
        Me.RxfodValp.TabIndex = 0
        Me.RxfodValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox22
        '
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox22.Location = New System.Drawing.Point(1240, 8)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(160, 100)
        Me.PictureBox22.TabIndex = 9
        Me.PictureBox22.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = CType(resources.GetObject("PictureBox17.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.Location = New System.Drawing.Point(1372, 123)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox17.TabIndex = 10
        Me.PictureBox17.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.KeroiCyl)
        Me.GroupBox6.Controls.Add(Me.KeroiEje)
        Me.GroupBox6.Controls.Add(Me.KeroiVerti)
        Me.GroupBox6.Controls.Add(Me.KeroiHori)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.KerodCyl)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.KerodEje)
        Me.GroupBox6.Controls.Add(Me.KerodVerti)
        Me.GroupBox6.Controls.Add(Me.KerodHori)
        Me.GroupBox6.Location = New System.Drawing.Point(760, 5)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(470, 108)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Queratometría"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(15, 45)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 17)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "OD"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(15, 75)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 17)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "OI"
        '
        'KeroiCyl
        '
        Me.KeroiCyl.Location = New System.Drawing.Point(365, 72)
        Me.KeroiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.KeroiCyl.MaxLength = 8
        Me.KeroiCyl.Name = "KeroiCyl"
        Me.KeroiCyl.Size = New System.Drawing.Size(95, 22)
        Me.KeroiCyl.TabIndex = 7
        Me.KeroiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeroiEje
        '
        Me.KeroiEje.Location = New System.Drawing.Point(260, 72)
        Me.KeroiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.KeroiEje.MaxLength = 8
        Me.KeroiEje.Name = "KeroiEje"
        Me.KeroiEje.Size = New System.Drawing.Size(95, 22)
        Me.KeroiEje.TabIndex = 6
        Me.KeroiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeroiVerti
        '
        Me.KeroiVerti.Location = New System.Drawing.Point(155, 72)
        Me.KeroiVerti.Margin = New System.Windows.Forms.Padding(4)
        Me.KeroiVerti.MaxLength = 8
        Me.KeroiVerti.Name = "KeroiVerti"
        Me.KeroiVerti.Size = New System.Drawing.Size(95, 22)
        Me.KeroiVerti.TabIndex = 5
        Me.KeroiVerti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeroiHori
        '
        Me.KeroiHori.Location = New System.Drawing.Point(50, 72)
        Me.KeroiHori.Margin = New System.Windows.Forms.Padding(4)
        Me.KeroiHori.MaxLength = 8
        Me.KeroiHori.Name = "KeroiHori"
        Me.KeroiHori.Size = New System.Drawing.Size(95, 22)
        Me.KeroiHori.TabIndex = 4
        Me.KeroiHori.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(62, 20)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 17)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Horizontal"
        '
        'KerodCyl
        '
        Me.KerodCyl.Location = New System.Drawing.Point(365, 42)
        Me.KerodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.KerodCyl.MaxLength = 8
        Me.KerodCyl.Name = "KerodCyl"
        Me.KerodCyl.Size = New System.Drawing.Size(95, 22)
        Me.KerodCyl.TabIndex = 3
        Me.KerodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(172, 20)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(68, 17)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "Vertical"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(287, 20)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 17)
        Me.Label43.TabIndex = 12
        Me.Label43.Text = "Eje º"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(395, 20)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 17)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "Cyl."
        '
        'KerodEje
        '
        Me.KerodEje.Location = New System.Drawing.Point(260, 42)
        Me.KerodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.KerodEje.MaxLength = 8
        Me.KerodEje.Name = "KerodEje"
        Me.KerodEje.Size = New System.Drawing.Size(95, 22)
        Me.KerodEje.TabIndex = 2
        Me.KerodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KerodVerti
        '
        Me.KerodVerti.Location = New System.Drawing.Point(155, 42)
        Me.KerodVerti.Margin = New System.Windows.Forms.Padding(4)
        Me.KerodVerti.MaxLength = 8
        Me.KerodVerti.Name = "KerodVerti"
        Me.KerodVerti.Size = New System.Drawing.Size(95, 22)
        Me.KerodVerti.TabIndex = 1
        Me.KerodVerti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KerodHori
        '
        Me.KerodHori.Location = New System.Drawing.Point(50, 42)
        Me.KerodHori.Margin = New System.Windows.Forms.Padding(4)
        Me.KerodHori.MaxLength = 8
        Me.KerodHori.Name = "KerodHori"
        Me.KerodHori.Size = New System.Drawing.Size(95, 22)
        Me.KerodHori.TabIndex = 0
        Me.KerodHori.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpRxpa
        '
        Me.grpRxpa.Controls.Add(Me.RxpaoAvc)
        Me.grpRxpa.Controls.Add(Me.RxpaoAv)
        Me.grpRxpa.Controls.Add(Me.Label75)
        Me.grpRxpa.Controls.Add(Me.RxpoiAvc)
        Me.grpRxpa.Controls.Add(Me.RxpodAvc)
        Me.grpRxpa.Controls.Add(Me.Label74)
        Me.grpRxpa.Controls.Add(Me.RxpoiAv)
        Me.grpRxpa.Controls.Add(Me.RxpodAv)
        Me.grpRxpa.Controls.Add(Me.PictureBox21)
        Me.grpRxpa.Controls.Add(Me.RxpAdd)
        Me.grpRxpa.Controls.Add(Me.RxpDp)
        Me.grpRxpa.Controls.Add(Me.Label107)
        Me.grpRxpa.Controls.Add(Me.Label109)
        Me.grpRxpa.Controls.Add(Me.Label110)
        Me.grpRxpa.Controls.Add(Me.Label111)
        Me.grpRxpa.Controls.Add(Me.Label112)
        Me.grpRxpa.Controls.Add(Me.Label113)
        Me.grpRxpa.Controls.Add(Me.Label114)
        Me.grpRxpa.Controls.Add(Me.Label115)
        Me.grpRxpa.Controls.Add(Me.RxpoiEje)
        Me.grpRxpa.Controls.Add(Me.RxpoiCyl)
        Me.grpRxpa.Controls.Add(Me.RxpoiEsf)
        Me.grpRxpa.Controls.Add(Me.RxpodEje)
        Me.grpRxpa.Controls.Add(Me.RxpodCyl)
        Me.grpRxpa.Controls.Add(Me.RxpodEsf)
        Me.grpRxpa.Controls.Add(Me.RxpAlt)
        Me.grpRxpa.Location = New System.Drawing.Point(700, 398)
        Me.grpRxpa.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxpa.Name = "grpRxpa"
        Me.grpRxpa.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxpa.Size = New System.Drawing.Size(680, 125)
        Me.grpRxpa.TabIndex = 7
        Me.grpRxpa.TabStop = False
        Me.grpRxpa.Text = "Rx Parcial"
        '
        'RxpaoAvc
        '
        Me.RxpaoAvc.Location = New System.Drawing.Point(346, 92)
        Me.RxpaoAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpaoAvc.MaxLength = 8
        Me.RxpaoAvc.Name = "RxpaoAvc"
        Me.RxpaoAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxpaoAvc.TabIndex = 13
        Me.RxpaoAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpaoAv
        '
        Me.RxpaoAv.Location = New System.Drawing.Point(266, 92)
        Me.RxpaoAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpaoAv.MaxLength = 8
        Me.RxpaoAv.Name = "RxpaoAv"
        Me.RxpaoAv.Size = New System.Drawing.Size(76, 22)
        Me.RxpaoAv.TabIndex = 12
        Me.RxpaoAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Location = New System.Drawing.Point(12, 95)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(20, 17)
        Me.Label75.TabIndex = 40
        Me.Label75.Text = "AO"
        '
        'RxpoiAvc
        '
        Me.RxpoiAvc.Location = New System.Drawing.Point(346, 64)
        Me.RxpoiAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpoiAvc.MaxLength = 8
        Me.RxpoiAvc.Name = "RxpoiAvc"
        Me.RxpoiAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxpoiAvc.TabIndex = 11
        Me.RxpoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpodAvc
        '
        Me.RxpodAvc.Location = New System.Drawing.Point(346, 36)
        Me.RxpodAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpodAvc.MaxLength = 8
        Me.RxpodAvc.Name = "RxpodAvc"
        Me.RxpodAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxpodAvc.TabIndex = 4
        Me.RxpodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Location = New System.Drawing.Point(354, 16)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(60, 17)
        Me.Label74.TabIndex = 41
        Me.Label74.Text = "AV / VC"
        '
        'RxpoiAv
        '
        Me.RxpoiAv.Location = New System.Drawing.Point(266, 64)
        Me.RxpoiAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpoiAv.MaxLength = 8
        Me.RxpoiAv.Name = "RxpoiAv"
        Me.RxpoiAv.Size = New System.Drawing.Size(76, 22)
        Me.RxpoiAv.TabIndex = 10
        Me.RxpoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpodAv
        '
        Me.RxpodAv.Location = New System.Drawing.Point(266, 36)
        Me.RxpodAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpodAv.MaxLength = 8
        Me.RxpodAv.Name = "RxpodAv"
        Me.RxpodAv.Size = New System.Drawing.Size(76, 22)
        Me.RxpodAv.TabIndex = 3
        Me.RxpodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox21
        '
        Me.PictureBox21.BackgroundImage = CType(resources.GetObject("PictureBox21.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox21.Location = New System.Drawing.Point(640, 92)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox21.TabIndex = 42
        Me.PictureBox21.TabStop = False
        '
        'RxpAdd
        '
        Me.RxpAdd.Location = New System.Drawing.Point(520, 64)
        Me.RxpAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpAdd.MaxLength = 6
        Me.RxpAdd.Name = "RxpAdd"
        Me.RxpAdd.Size = New System.Drawing.Size(68, 22)
        Me.RxpAdd.TabIndex = 16
        Me.RxpAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpDp
        '
        Me.RxpDp.Location = New System.Drawing.Point(520, 36)
        Me.RxpDp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpDp.MaxLength = 6
        Me.RxpDp.Name = "RxpDp"
        Me.RxpDp.Size = New System.Drawing.Size(68, 22)
        Me.RxpDp.TabIndex = 14
        Me.RxpDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Location = New System.Drawing.Point(440, 67)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(36, 17)
        Me.Label107.TabIndex = 43
        Me.Label107.Text = "Add."
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Location = New System.Drawing.Point(440, 39)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(76, 17)
        Me.Label109.TabIndex = 44
        Me.Label109.Text = "DP / Alt."
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Location = New System.Drawing.Point(210, 16)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(44, 17)
        Me.Label110.TabIndex = 45
        Me.Label110.Text = "Eje º"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Location = New System.Drawing.Point(140, 16)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(36, 17)
        Me.Label111.TabIndex = 46
        Me.Label111.Text = "Cyl."
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Location = New System.Drawing.Point(274, 16)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(60, 17)
        Me.Label112.TabIndex = 47
        Me.Label112.Text = "AV / VL"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Location = New System.Drawing.Point(12, 67)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(20, 17)
        Me.Label113.TabIndex = 48
        Me.Label113.Text = "OI"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Location = New System.Drawing.Point(68, 16)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(36, 17)
        Me.Label114.TabIndex = 49
        Me.Label114.Text = "Esf."
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Location = New System.Drawing.Point(12, 39)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(20, 17)
        Me.Label115.TabIndex = 50
        Me.Label115.Text = "OD"
        '
        'RxpoiEje
        '
        Me.RxpoiEje.Location = New System.Drawing.Point(194, 64)
        Me.RxpoiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpoiEje.MaxLength = 6
        Me.RxpoiEje.Name = "RxpoiEje"
        Me.RxpoiEje.Size = New System.Drawing.Size(68, 22)
        Me.RxpoiEje.TabIndex = 9
        Me.RxpoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpoiCyl
        '
        Me.RxpoiCyl.Location = New System.Drawing.Point(122, 64)
        Me.RxpoiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpoiCyl.MaxLength = 6
        Me.RxpoiCyl.Name = "RxpoiCyl"
        Me.RxpoiCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxpoiCyl.TabIndex = 8
        Me.RxpoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpoiEsf
        '
        Me.RxpoiEsf.Location = New System.Drawing.Point(50, 64)
        Me.RxpoiEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpoiEsf.MaxLength = 6
        Me.RxpoiEsf.Name = "RxpoiEsf"
        Me.RxpoiEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxpoiEsf.TabIndex = 7
        Me.RxpoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpodEje
        '
        Me.RxpodEje.Location = New System.Drawing.Point(194, 36)
        Me.RxpodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpodEje.MaxLength = 6
        Me.RxpodEje.Name = "RxpodEje"
        Me.RxpodEje.Size = New System.Drawing.Size(68, 22)
        Me.RxpodEje.TabIndex = 2
        Me.RxpodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpodCyl
        '
        Me.RxpodCyl.Location = New System.Drawing.Point(122, 36)
        Me.RxpodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpodCyl.MaxLength = 6
        Me.RxpodCyl.Name = "RxpodCyl"
        Me.RxpodCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxpodCyl.TabIndex = 1
        Me.RxpodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpodEsf
        '
        Me.RxpodEsf.Location = New System.Drawing.Point(50, 36)
        Me.RxpodEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpodEsf.MaxLength = 6
        Me.RxpodEsf.Name = "RxpodEsf"
        Me.RxpodEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxpodEsf.TabIndex = 0
        Me.RxpodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxpAlt
        '
        Me.RxpAlt.Location = New System.Drawing.Point(592, 36)
        Me.RxpAlt.Margin = New System.Windows.Forms.Padding(4)
        Me.RxpAlt.MaxLength = 6
        Me.RxpAlt.Name = "RxpAlt"
        Me.RxpAlt.Size = New System.Drawing.Size(68, 22)
        Me.RxpAlt.TabIndex = 15
        Me.RxpAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpRxto
        '
        Me.grpRxto.Controls.Add(Me.RxtaoAvc)
        Me.grpRxto.Controls.Add(Me.RxtaoAv)
        Me.grpRxto.Controls.Add(Me.Label77)
        Me.grpRxto.Controls.Add(Me.RxtoiAvc)
        Me.grpRxto.Controls.Add(Me.RxtodAvc)
        Me.grpRxto.Controls.Add(Me.Label61)
        Me.grpRxto.Controls.Add(Me.RxtoiAv)
        Me.grpRxto.Controls.Add(Me.RxtodAv)
        Me.grpRxto.Controls.Add(Me.PictureBox20)
        Me.grpRxto.Controls.Add(Me.RxtAdd)
        Me.grpRxto.Controls.Add(Me.RxtDp)
        Me.grpRxto.Controls.Add(Me.Label98)
        Me.grpRxto.Controls.Add(Me.Label100)
        Me.grpRxto.Controls.Add(Me.Label101)
        Me.grpRxto.Controls.Add(Me.Label102)
        Me.grpRxto.Controls.Add(Me.Label103)
        Me.grpRxto.Controls.Add(Me.Label104)
        Me.grpRxto.Controls.Add(Me.Label105)
        Me.grpRxto.Controls.Add(Me.Label106)
        Me.grpRxto.Controls.Add(Me.RxtoiEje)
        Me.grpRxto.Controls.Add(Me.RxtoiCyl)
        Me.grpRxto.Controls.Add(Me.RxtoiEsf)
        Me.grpRxto.Controls.Add(Me.RxtodEje)
        Me.grpRxto.Controls.Add(Me.RxtodCyl)
        Me.grpRxto.Controls.Add(Me.RxtodEsf)
        Me.grpRxto.Controls.Add(Me.RxtAlt)
        Me.grpRxto.Location = New System.Drawing.Point(10, 398)
        Me.grpRxto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxto.Name = "grpRxto"
        Me.grpRxto.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxto.Size = New System.Drawing.Size(680, 125)
        Me.grpRxto.TabIndex = 6
        Me.grpRxto.TabStop = False
        Me.grpRxto.Text = "Rx Total"
        '
        'RxtaoAvc
        '
        Me.RxtaoAvc.Location = New System.Drawing.Point(346, 92)
        Me.RxtaoAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtaoAvc.MaxLength = 8
        Me.RxtaoAvc.Name = "RxtaoAvc"
        Me.RxtaoAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxtaoAvc.TabIndex = 13
        Me.RxtaoAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtaoAv
        '
        Me.RxtaoAv.Location = New System.Drawing.Point(266, 92)
        Me.RxtaoAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtaoAv.MaxLength = 8
        Me.RxtaoAv.Name = "RxtaoAv"
        Me.RxtaoAv.Size = New System.Drawing.Size(76, 22)
        Me.RxtaoAv.TabIndex = 12
        Me.RxtaoAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Location = New System.Drawing.Point(12, 95)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(20, 17)
        Me.Label77.TabIndex = 40
        Me.Label77.Text = "AO"
        '
        'RxtoiAvc
        '
        Me.RxtoiAvc.Location = New System.Drawing.Point(346, 64)
        Me.RxtoiAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtoiAvc.MaxLength = 8
        Me.RxtoiAvc.Name = "RxtoiAvc"
        Me.RxtoiAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxtoiAvc.TabIndex = 11
        Me.RxtoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtodAvc
        '
        Me.RxtodAvc.Location = New System.Drawing.Point(346, 36)
        Me.RxtodAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtodAvc.MaxLength = 8
        Me.RxtodAvc.Name = "RxtodAvc"
        Me.RxtodAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxtodAvc.TabIndex = 4
        Me.RxtodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Location = New System.Drawing.Point(354, 16)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(60, 17)
        Me.Label61.TabIndex = 41
        Me.Label61.Text = "AV / VC"
        '
        'RxtoiAv
        '
        Me.RxtoiAv.Location = New System.Drawing.Point(266, 64)
        Me.RxtoiAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtoiAv.MaxLength = 8
        Me.RxtoiAv.Name = "RxtoiAv"
        Me.RxtoiAv.Size = New System.Drawing.Size(76, 22)
        Me.RxtoiAv.TabIndex = 10
        Me.RxtoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtodAv
        '
        Me.RxtodAv.Location = New System.Drawing.Point(266, 36)
        Me.RxtodAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtodAv.MaxLength = 8
        Me.RxtodAv.Name = "RxtodAv"
        Me.RxtodAv.Size = New System.Drawing.Size(76, 22)
        Me.RxtodAv.TabIndex = 3
        Me.RxtodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox20.Location = New System.Drawing.Point(640, 92)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox20.TabIndex = 42
        Me.PictureBox20.TabStop = False
        '
        'RxtAdd
        '
        Me.RxtAdd.Location = New System.Drawing.Point(520, 64)
        Me.RxtAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtAdd.MaxLength = 6
        Me.RxtAdd.Name = "RxtAdd"
        Me.RxtAdd.Size = New System.Drawing.Size(68, 22)
        Me.RxtAdd.TabIndex = 16
        Me.RxtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtDp
        '
        Me.RxtDp.Location = New System.Drawing.Point(520, 36)
        Me.RxtDp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtDp.MaxLength = 6
        Me.RxtDp.Name = "RxtDp"
        Me.RxtDp.Size = New System.Drawing.Size(68, 22)
        Me.RxtDp.TabIndex = 14
        Me.RxtDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Location = New System.Drawing.Point(440, 67)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(36, 17)
        Me.Label98.TabIndex = 43
        Me.Label98.Text = "Add."
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Location = New System.Drawing.Point(440, 39)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(76, 17)
        Me.Label100.TabIndex = 44
        Me.Label100.Text = "DP / Alt."
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Location = New System.Drawing.Point(210, 16)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(44, 17)
        Me.Label101.TabIndex = 45
        Me.Label101.Text = "Eje º"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Location = New System.Drawing.Point(140, 16)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(36, 17)
        Me.Label102.TabIndex = 46
        Me.Label102.Text = "Cyl."
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Location = New System.Drawing.Point(274, 16)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(60, 17)
        Me.Label103.TabIndex = 47
        Me.Label103.Text = "AV / VL"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Location = New System.Drawing.Point(12, 67)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(20, 17)
        Me.Label104.TabIndex = 48
        Me.Label104.Text = "OI"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Location = New System.Drawing.Point(68, 16)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(36, 17)
        Me.Label105.TabIndex = 49
        Me.Label105.Text = "Esf."
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Location = New System.Drawing.Point(12, 39)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(20, 17)
        Me.Label106.TabIndex = 50
        Me.Label106.Text = "OD"
        '
        'RxtoiEje
        '
        Me.RxtoiEje.Location = New System.Drawing.Point(194, 64)
        Me.RxtoiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtoiEje.MaxLength = 6
        Me.RxtoiEje.Name = "RxtoiEje"
        Me.RxtoiEje.Size = New System.Drawing.Size(68, 22)
        Me.RxtoiEje.TabIndex = 9
        Me.RxtoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtoiCyl
        '
        Me.RxtoiCyl.Location = New System.Drawing.Point(122, 64)
        Me.RxtoiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtoiCyl.MaxLength = 6
        Me.RxtoiCyl.Name = "RxtoiCyl"
        Me.RxtoiCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxtoiCyl.TabIndex = 8
        Me.RxtoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtoiEsf
        '
        Me.RxtoiEsf.Location = New System.Drawing.Point(50, 64)
        Me.RxtoiEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtoiEsf.MaxLength = 6
        Me.RxtoiEsf.Name = "RxtoiEsf"
        Me.RxtoiEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxtoiEsf.TabIndex = 7
        Me.RxtoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtodEje
        '
        Me.RxtodEje.Location = New System.Drawing.Point(194, 36)
        Me.RxtodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtodEje.MaxLength = 6
        Me.RxtodEje.Name = "RxtodEje"
        Me.RxtodEje.Size = New System.Drawing.Size(68, 22)
        Me.RxtodEje.TabIndex = 2
        Me.RxtodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtodCyl
        '
        Me.RxtodCyl.Location = New System.Drawing.Point(122, 36)
        Me.RxtodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtodCyl.MaxLength = 6
        Me.RxtodCyl.Name = "RxtodCyl"
        Me.RxtodCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxtodCyl.TabIndex = 1
        Me.RxtodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtodEsf
        '
        Me.RxtodEsf.Location = New System.Drawing.Point(50, 36)
        Me.RxtodEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtodEsf.MaxLength = 6
        Me.RxtodEsf.Name = "RxtodEsf"
        Me.RxtodEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxtodEsf.TabIndex = 0
        Me.RxtodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxtAlt
        '
        Me.RxtAlt.Location = New System.Drawing.Point(592, 36)
        Me.RxtAlt.Margin = New System.Windows.Forms.Padding(4)
        Me.RxtAlt.MaxLength = 6
        Me.RxtAlt.Name = "RxtAlt"
        Me.RxtAlt.Size = New System.Drawing.Size(68, 22)
        Me.RxtAlt.TabIndex = 15
        Me.RxtAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpRxFi
        '
        Me.grpRxFi.Controls.Add(Me.RxfaoAvc)
        Me.grpRxFi.Controls.Add(Me.RxfaoAv)
        Me.grpRxFi.Controls.Add(Me.Label76)
        Me.grpRxFi.Controls.Add(Me.RxfoiAvc)
        Me.grpRxFi.Controls.Add(Me.RxfodAvc)
        Me.grpRxFi.Controls.Add(Me.Label59)
        Me.grpRxFi.Controls.Add(Me.RxfoiAv)
        Me.grpRxFi.Controls.Add(Me.RxfodAv)
        Me.grpRxFi.Controls.Add(Me.PictureBox19)
        Me.grpRxFi.Controls.Add(Me.RxfAdd)
        Me.grpRxFi.Controls.Add(Me.RxfDp)
        Me.grpRxFi.Controls.Add(Me.Label89)
        Me.grpRxFi.Controls.Add(Me.Label91)
        Me.grpRxFi.Controls.Add(Me.Label92)
        Me.grpRxFi.Controls.Add(Me.Label93)
        Me.grpRxFi.Controls.Add(Me.Label94)
        Me.grpRxFi.Controls.Add(Me.Label95)
        Me.grpRxFi.Controls.Add(Me.Label96)
        Me.grpRxFi.Controls.Add(Me.Label97)
        Me.grpRxFi.Controls.Add(Me.RxfoiEje)
        Me.grpRxFi.Controls.Add(Me.RxfoiCyl)
        Me.grpRxFi.Controls.Add(Me.RxfoiEsf)
        Me.grpRxFi.Controls.Add(Me.RxfodEje)
        Me.grpRxFi.Controls.Add(Me.RxfodCyl)
        Me.grpRxFi.Controls.Add(Me.RxfodEsf)
        Me.grpRxFi.Controls.Add(Me.RxfAlt)
        Me.grpRxFi.Location = New System.Drawing.Point(10, 268)
        Me.grpRxFi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxFi.Name = "grpRxFi"
        Me.grpRxFi.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxFi.Size = New System.Drawing.Size(680, 125)
        Me.grpRxFi.TabIndex = 4
        Me.grpRxFi.TabStop = False
        Me.grpRxFi.Text = "Rx Final"
        '
        'RxfaoAvc
        '
        Me.RxfaoAvc.Location = New System.Drawing.Point(346, 92)
        Me.RxfaoAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoAvc.MaxLength = 8
        Me.RxfaoAvc.Name = "RxfaoAvc"
        Me.RxfaoAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxfaoAvc.TabIndex = 13
        Me.RxfaoAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoAv
        '
        Me.RxfaoAv.Location = New System.Drawing.Point(266, 92)
        Me.RxfaoAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfaoAv.MaxLength = 8
        Me.RxfaoAv.Name = "RxfaoAv"
        Me.RxfaoAv.Size = New System.Drawing.Size(76, 22)
        Me.RxfaoAv.TabIndex = 12
        Me.RxfaoAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Location = New System.Drawing.Point(12, 95)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(20, 17)
        Me.Label76.TabIndex = 40
        Me.Label76.Text = "AO"
        '
        'RxfoiAvc
        '
        Me.RxfoiAvc.Location = New System.Drawing.Point(346, 64)
        Me.RxfoiAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiAvc.MaxLength = 8
        Me.RxfoiAvc.Name = "RxfoiAvc"
        Me.RxfoiAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxfoiAvc.TabIndex = 11
        Me.RxfoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodAvc
        '
        Me.RxfodAvc.Location = New System.Drawing.Point(346, 36)
        Me.RxfodAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodAvc.MaxLength = 8
        Me.RxfodAvc.Name = "RxfodAvc"
        Me.RxfodAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxfodAvc.TabIndex = 10
        Me.RxfodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(354, 16)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 17)
        Me.Label59.TabIndex = 41
        Me.Label59.Text = "AV / VC"
        '
        'RxfoiAv
        '
        Me.RxfoiAv.Location = New System.Drawing.Point(266, 64)
        Me.RxfoiAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiAv.MaxLength = 8
        Me.RxfoiAv.Name = "RxfoiAv"
        Me.RxfoiAv.Size = New System.Drawing.Size(76, 22)
        Me.RxfoiAv.TabIndex = 9
        Me.RxfoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodAv
        '
        Me.RxfodAv.Location = New System.Drawing.Point(266, 36)
        Me.RxfodAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodAv.MaxLength = 8
        Me.RxfodAv.Name = "RxfodAv"
        Me.RxfodAv.Size = New System.Drawing.Size(76, 22)
        Me.RxfodAv.TabIndex = 3
        Me.RxfodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.Location = New System.Drawing.Point(640, 92)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox19.TabIndex = 42
        Me.PictureBox19.TabStop = False
        '
        'RxfAdd
        '
        Me.RxfAdd.Location = New System.Drawing.Point(520, 64)
        Me.RxfAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfAdd.MaxLength = 6
        Me.RxfAdd.Name = "RxfAdd"
        Me.RxfAdd.Size = New System.Drawing.Size(68, 22)
        Me.RxfAdd.TabIndex = 7
        Me.RxfAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfDp
        '
        Me.RxfDp.Location = New System.Drawing.Point(520, 36)
        Me.RxfDp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfDp.MaxLength = 6
        Me.RxfDp.Name = "RxfDp"
        Me.RxfDp.Size = New System.Drawing.Size(68, 22)
        Me.RxfDp.TabIndex = 14
        Me.RxfDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Location = New System.Drawing.Point(440, 67)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(36, 17)
        Me.Label89.TabIndex = 43
        Me.Label89.Text = "Add."
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Location = New System.Drawing.Point(440, 39)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(76, 17)
        Me.Label91.TabIndex = 44
        Me.Label91.Text = "DP / Alt."
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Location = New System.Drawing.Point(210, 16)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(44, 17)
        Me.Label92.TabIndex = 45
        Me.Label92.Text = "Eje º"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Location = New System.Drawing.Point(140, 16)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(36, 17)
        Me.Label93.TabIndex = 46
        Me.Label93.Text = "Cyl."
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Location = New System.Drawing.Point(274, 16)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(60, 17)
        Me.Label94.TabIndex = 47
        Me.Label94.Text = "AV / VL"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Location = New System.Drawing.Point(12, 67)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(20, 17)
        Me.Label95.TabIndex = 48
        Me.Label95.Text = "OI"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Location = New System.Drawing.Point(68, 16)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(36, 17)
        Me.Label96.TabIndex = 49
        Me.Label96.Text = "Esf."
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Location = New System.Drawing.Point(12, 39)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(20, 17)
        Me.Label97.TabIndex = 50
        Me.Label97.Text = "OD"
        '
        'RxfoiEje
        '
        Me.RxfoiEje.Location = New System.Drawing.Point(194, 64)
        Me.RxfoiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiEje.MaxLength = 6
        Me.RxfoiEje.Name = "RxfoiEje"
        Me.RxfoiEje.Size = New System.Drawing.Size(68, 22)
        Me.RxfoiEje.TabIndex = 6
        Me.RxfoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiCyl
        '
        Me.RxfoiCyl.Location = New System.Drawing.Point(122, 64)
        Me.RxfoiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiCyl.MaxLength = 6
        Me.RxfoiCyl.Name = "RxfoiCyl"
        Me.RxfoiCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxfoiCyl.TabIndex = 5
        Me.RxfoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEsf
        '
        Me.RxfoiEsf.Location = New System.Drawing.Point(50, 64)
        Me.RxfoiEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfoiEsf.MaxLength = 6
        Me.RxfoiEsf.Name = "RxfoiEsf"
        Me.RxfoiEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxfoiEsf.TabIndex = 4
        Me.RxfoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEje
        '
        Me.RxfodEje.Location = New System.Drawing.Point(194, 36)
        Me.RxfodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodEje.MaxLength = 6
        Me.RxfodEje.Name = "RxfodEje"
        Me.RxfodEje.Size = New System.Drawing.Size(68, 22)
        Me.RxfodEje.TabIndex = 2
        Me.RxfodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodCyl
        '
        Me.RxfodCyl.Location = New System.Drawing.Point(122, 36)
        Me.RxfodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodCyl.MaxLength = 6
        Me.RxfodCyl.Name = "RxfodCyl"
        Me.RxfodCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxfodCyl.TabIndex = 1
        Me.RxfodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodEsf
        '
        Me.RxfodEsf.Location = New System.Drawing.Point(50, 36)
        Me.RxfodEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfodEsf.MaxLength = 6
        Me.RxfodEsf.Name = "RxfodEsf"
        Me.RxfodEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxfodEsf.TabIndex = 0
        Me.RxfodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfAlt
        '
        Me.RxfAlt.Location = New System.Drawing.Point(592, 36)
        Me.RxfAlt.Margin = New System.Windows.Forms.Padding(4)
        Me.RxfAlt.MaxLength = 6
        Me.RxfAlt.Name = "RxfAlt"
        Me.RxfAlt.Size = New System.Drawing.Size(68, 22)
        Me.RxfAlt.TabIndex = 15
        Me.RxfAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.AutoiEje)
        Me.GroupBox5.Controls.Add(Me.AutoiCyl)
        Me.GroupBox5.Controls.Add(Me.AutoiEsf)
        Me.GroupBox5.Controls.Add(Me.AutodEje)
        Me.GroupBox5.Controls.Add(Me.AutodCyl)
        Me.GroupBox5.Controls.Add(Me.AutodEsf)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 5)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(400, 108)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Autorefractómetro"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(92, 20)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 17)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Esf."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(202, 20)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 17)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "Cyl."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(310, 20)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 17)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Eje º"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(15, 45)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(20, 17)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "OD"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(15, 75)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(20, 17)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "OI"
        '
        'AutoiEje
        '
        Me.AutoiEje.Location = New System.Drawing.Point(280, 72)
        Me.AutoiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.AutoiEje.MaxLength = 6
        Me.AutoiEje.Name = "AutoiEje"
        Me.AutoiEje.Size = New System.Drawing.Size(100, 22)
        Me.AutoiEje.TabIndex = 5
        Me.AutoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AutoiCyl
        '
        Me.AutoiCyl.Location = New System.Drawing.Point(170, 72)
        Me.AutoiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.AutoiCyl.MaxLength = 6
        Me.AutoiCyl.Name = "AutoiCyl"
        Me.AutoiCyl.Size = New System.Drawing.Size(100, 22)
        Me.AutoiCyl.TabIndex = 4
        Me.AutoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AutoiEsf
        '
        Me.AutoiEsf.Location = New System.Drawing.Point(60, 72)
        Me.AutoiEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.AutoiEsf.MaxLength = 6
        Me.AutoiEsf.Name = "AutoiEsf"
        Me.AutoiEsf.Size = New System.Drawing.Size(100, 22)
        Me.AutoiEsf.TabIndex = 3
        Me.AutoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AutodEje
        '
        Me.AutodEje.Location = New System.Drawing.Point(280, 42)
        Me.AutodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.AutodEje.MaxLength = 6
        Me.AutodEje.Name = "AutodEje"
        Me.AutodEje.Size = New System.Drawing.Size(100, 22)
        Me.AutodEje.TabIndex = 2
        Me.AutodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AutodCyl
        '
        Me.AutodCyl.Location = New System.Drawing.Point(170, 42)
        Me.AutodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.AutodCyl.MaxLength = 6
        Me.AutodCyl.Name = "AutodCyl"
        Me.AutodCyl.Size = New System.Drawing.Size(100, 22)
        Me.AutodCyl.TabIndex = 1
        Me.AutodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AutodEsf
        '
        Me.AutodEsf.Location = New System.Drawing.Point(60, 42)
        Me.AutodEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.AutodEsf.MaxLength = 6
        Me.AutodEsf.Name = "AutodEsf"
        Me.AutodEsf.Size = New System.Drawing.Size(100, 22)
        Me.AutodEsf.TabIndex = 0
        Me.AutodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.AgdOic)
        Me.GroupBox3.Controls.Add(Me.AgdOdc)
        Me.GroupBox3.Controls.Add(Me.AgdOi)
        Me.GroupBox3.Controls.Add(Me.AgdOd)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(420, 5)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(330, 108)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Agudeza Visual"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Location = New System.Drawing.Point(100, 20)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(44, 17)
        Me.Label58.TabIndex = 4
        Me.Label58.Text = "Lejos"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(212, 20)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 17)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Cerca"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Location = New System.Drawing.Point(15, 45)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(20, 17)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "OD"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Location = New System.Drawing.Point(15, 75)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(20, 17)
        Me.Label57.TabIndex = 7
        Me.Label57.Text = "OI"
        '
        'AgdOic
        '
        Me.AgdOic.Location = New System.Drawing.Point(180, 72)
        Me.AgdOic.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOic.MaxLength = 8
        Me.AgdOic.Name = "AgdOic"
        Me.AgdOic.Size = New System.Drawing.Size(100, 22)
        Me.AgdOic.TabIndex = 3
        Me.AgdOic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgdOdc
        '
        Me.AgdOdc.Location = New System.Drawing.Point(180, 42)
        Me.AgdOdc.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOdc.MaxLength = 8
        Me.AgdOdc.Name = "AgdOdc"
        Me.AgdOdc.Size = New System.Drawing.Size(100, 22)
        Me.AgdOdc.TabIndex = 2
        Me.AgdOdc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgdOi
        '
        Me.AgdOi.Location = New System.Drawing.Point(70, 72)
        Me.AgdOi.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOi.MaxLength = 8
        Me.AgdOi.Name = "AgdOi"
        Me.AgdOi.Size = New System.Drawing.Size(100, 22)
        Me.AgdOi.TabIndex = 1
        Me.AgdOi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AgdOd
        '
        Me.AgdOd.Location = New System.Drawing.Point(70, 42)
        Me.AgdOd.Margin = New System.Windows.Forms.Padding(4)
        Me.AgdOd.MaxLength = 8
        Me.AgdOd.Name = "AgdOd"
        Me.AgdOd.Size = New System.Drawing.Size(100, 22)
        Me.AgdOd.TabIndex = 0
        Me.AgdOd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(290, 45)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 17)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "sc"
        '
        'grpRxan
        '
        Me.grpRxan.Controls.Add(Me.RxaoiBasep)
        Me.grpRxan.Controls.Add(Me.RxaodBasep)
        Me.grpRxan.Controls.Add(Me.Label11)
        Me.grpRxan.Controls.Add(Me.Label15)
        Me.grpRxan.Controls.Add(Me.Label16)
        Me.grpRxan.Controls.Add(Me.Label17)
        Me.grpRxan.Controls.Add(Me.Label19)
        Me.grpRxan.Controls.Add(Me.RxaoiEjep)
        Me.grpRxan.Controls.Add(Me.RxaoiValp)
        Me.grpRxan.Controls.Add(Me.RxaodEjep)
        Me.grpRxan.Controls.Add(Me.RxaodValp)
        Me.grpRxan.Controls.Add(Me.RxaaoAvc)
        Me.grpRxan.Controls.Add(Me.RxaaoAv)
        Me.grpRxan.Controls.Add(Me.Label78)
        Me.grpRxan.Controls.Add(Me.RxaoiAvc)
        Me.grpRxan.Controls.Add(Me.RxaodAvc)
        Me.grpRxan.Controls.Add(Me.Label33)
        Me.grpRxan.Controls.Add(Me.RxaObs)
        Me.grpRxan.Controls.Add(Me.RxaoiAv)
        Me.grpRxan.Controls.Add(Me.RxaodAv)
        Me.grpRxan.Controls.Add(Me.PictureBox18)
        Me.grpRxan.Controls.Add(Me.RxaAdd)
        Me.grpRxan.Controls.Add(Me.RxaDp)
        Me.grpRxan.Controls.Add(Me.Label80)
        Me.grpRxan.Controls.Add(Me.Label82)
        Me.grpRxan.Controls.Add(Me.Label83)
        Me.grpRxan.Controls.Add(Me.Label84)
        Me.grpRxan.Controls.Add(Me.Label85)
        Me.grpRxan.Controls.Add(Me.Label86)
        Me.grpRxan.Controls.Add(Me.Label87)
        Me.grpRxan.Controls.Add(Me.Label88)
        Me.grpRxan.Controls.Add(Me.RxaoiEje)
        Me.grpRxan.Controls.Add(Me.RxaoiCyl)
        Me.grpRxan.Controls.Add(Me.RxaoiEsf)
        Me.grpRxan.Controls.Add(Me.RxaodEje)
        Me.grpRxan.Controls.Add(Me.RxaodCyl)
        Me.grpRxan.Controls.Add(Me.RxaodEsf)
        Me.grpRxan.Controls.Add(Me.RxaAlt)
        Me.grpRxan.Location = New System.Drawing.Point(10, 118)
        Me.grpRxan.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxan.Name = "grpRxan"
        Me.grpRxan.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpRxan.Size = New System.Drawing.Size(1355, 125)
        Me.grpRxan.TabIndex = 3
        Me.grpRxan.TabStop = False
        Me.grpRxan.Text = "Rx Anterior (en uso)"
        '
        'RxaoiBasep
        '
        Me.RxaoiBasep.Location = New System.Drawing.Point(820, 64)
        Me.RxaoiBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiBasep.MaxLength = 20
        Me.RxaoiBasep.Name = "RxaoiBasep"
        Me.RxaoiBasep.Size = New System.Drawing.Size(170, 22)
        Me.RxaoiBasep.TabIndex = 22
        Me.RxaoiBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodBasep
        '
        Me.RxaodBasep.Location = New System.Drawing.Point(820, 36)
        Me.RxaodBasep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodBasep.MaxLength = 20
        Me.RxaodBasep.Name = "RxaodBasep"
        Me.RxaodBasep.Size = New System.Drawing.Size(170, 22)
        Me.RxaodBasep.TabIndex = 19
        Me.RxaodBasep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(800, 95)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 17)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "PRISMA"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(698, 16)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 17)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Valor"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(765, 16)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 17)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "Eje º"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(885, 16)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 17)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "Base"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(1010, 16)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 17)
        Me.Label19.TabIndex = 55
        Me.Label19.Text = "Observación :"
        '
        'RxaoiEjep
        '
        Me.RxaoiEjep.Location = New System.Drawing.Point(755, 64)
        Me.RxaoiEjep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiEjep.MaxLength = 6
        Me.RxaoiEjep.Name = "RxaoiEjep"
        Me.RxaoiEjep.Size = New System.Drawing.Size(60, 22)
        Me.RxaoiEjep.TabIndex = 21
        Me.RxaoiEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaoiValp
        '
        Me.RxaoiValp.Location = New System.Drawing.Point(690, 64)
        Me.RxaoiValp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiValp.MaxLength = 6
        Me.RxaoiValp.Name = "RxaoiValp"
        Me.RxaoiValp.Size = New System.Drawing.Size(60, 22)
        Me.RxaoiValp.TabIndex = 20
        Me.RxaoiValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodEjep
        '
        Me.RxaodEjep.Location = New System.Drawing.Point(755, 36)
        Me.RxaodEjep.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodEjep.MaxLength = 6
        Me.RxaodEjep.Name = "RxaodEjep"
        Me.RxaodEjep.Size = New System.Drawing.Size(60, 22)
        Me.RxaodEjep.TabIndex = 18
        Me.RxaodEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodValp
        '
        Me.RxaodValp.Location = New System.Drawing.Point(690, 36)
        Me.RxaodValp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodValp.MaxLength = 6
        Me.RxaodValp.Name = "RxaodValp"
        Me.RxaodValp.Size = New System.Drawing.Size(60, 22)
        Me.RxaodValp.TabIndex = 17
        Me.RxaodValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaaoAvc
        '
        Me.RxaaoAvc.Location = New System.Drawing.Point(346, 92)
        Me.RxaaoAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaaoAvc.MaxLength = 8
        Me.RxaaoAvc.Name = "RxaaoAvc"
        Me.RxaaoAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxaaoAvc.TabIndex = 13
        Me.RxaaoAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaaoAv
        '
        Me.RxaaoAv.Location = New System.Drawing.Point(266, 92)
        Me.RxaaoAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaaoAv.MaxLength = 8
        Me.RxaaoAv.Name = "RxaaoAv"
        Me.RxaaoAv.Size = New System.Drawing.Size(76, 22)
        Me.RxaaoAv.TabIndex = 12
        Me.RxaaoAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Location = New System.Drawing.Point(12, 95)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(20, 17)
        Me.Label78.TabIndex = 40
        Me.Label78.Text = "AO"
        '
        'RxaoiAvc
        '
        Me.RxaoiAvc.Location = New System.Drawing.Point(346, 64)
        Me.RxaoiAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiAvc.MaxLength = 8
        Me.RxaoiAvc.Name = "RxaoiAvc"
        Me.RxaoiAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxaoiAvc.TabIndex = 11
        Me.RxaoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodAvc
        '
        Me.RxaodAvc.Location = New System.Drawing.Point(346, 36)
        Me.RxaodAvc.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodAvc.MaxLength = 8
        Me.RxaodAvc.Name = "RxaodAvc"
        Me.RxaodAvc.Size = New System.Drawing.Size(76, 22)
        Me.RxaodAvc.TabIndex = 10
        Me.RxaodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(354, 16)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 17)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "AV / VC"
        '
        'RxaObs
        '
        Me.RxaObs.Location = New System.Drawing.Point(1010, 36)
        Me.RxaObs.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaObs.MaxLength = 200
        Me.RxaObs.Multiline = True
        Me.RxaObs.Name = "RxaObs"
        Me.RxaObs.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.RxaObs.Size = New System.Drawing.Size(330, 78)
        Me.RxaObs.TabIndex = 23
        '
        'RxaoiAv
        '
        Me.RxaoiAv.Location = New System.Drawing.Point(266, 64)
        Me.RxaoiAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiAv.MaxLength = 8
        Me.RxaoiAv.Name = "RxaoiAv"
        Me.RxaoiAv.Size = New System.Drawing.Size(76, 22)
        Me.RxaoiAv.TabIndex = 9
        Me.RxaoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodAv
        '
        Me.RxaodAv.Location = New System.Drawing.Point(266, 36)
        Me.RxaodAv.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodAv.MaxLength = 8
        Me.RxaodAv.Name = "RxaodAv"
        Me.RxaodAv.Size = New System.Drawing.Size(76, 22)
        Me.RxaodAv.TabIndex = 3
        Me.RxaodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox18
        '
        Me.PictureBox18.BackgroundImage = CType(resources.GetObject("PictureBox18.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox18.Location = New System.Drawing.Point(640, 92)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox18.TabIndex = 42
        Me.PictureBox18.TabStop = False
        '
        'RxaAdd
        '
        Me.RxaAdd.Location = New System.Drawing.Point(520, 64)
        Me.RxaAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaAdd.MaxLength = 6
        Me.RxaAdd.Name = "RxaAdd"
        Me.RxaAdd.Size = New System.Drawing.Size(68, 22)
        Me.RxaAdd.TabIndex = 15
        Me.RxaAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaDp
        '
        Me.RxaDp.Location = New System.Drawing.Point(520, 36)
        Me.RxaDp.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaDp.MaxLength = 6
        Me.RxaDp.Name = "RxaDp"
        Me.RxaDp.Size = New System.Drawing.Size(68, 22)
        Me.RxaDp.TabIndex = 16
        Me.RxaDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Location = New System.Drawing.Point(440, 67)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(36, 17)
        Me.Label80.TabIndex = 43
        Me.Label80.Text = "Add."
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Location = New System.Drawing.Point(440, 39)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(76, 17)
        Me.Label82.TabIndex = 44
        Me.Label82.Text = "DP / Alt."
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Location = New System.Drawing.Point(210, 16)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(44, 17)
        Me.Label83.TabIndex = 45
        Me.Label83.Text = "Eje º"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Location = New System.Drawing.Point(140, 16)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(36, 17)
        Me.Label84.TabIndex = 46
        Me.Label84.Text = "Cyl."
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Location = New System.Drawing.Point(274, 16)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(60, 17)
        Me.Label85.TabIndex = 47
        Me.Label85.Text = "AV / VL"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Location = New System.Drawing.Point(12, 67)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(20, 17)
        Me.Label86.TabIndex = 48
        Me.Label86.Text = "OI"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Location = New System.Drawing.Point(68, 16)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(36, 17)
        Me.Label87.TabIndex = 49
        Me.Label87.Text = "Esf."
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Location = New System.Drawing.Point(12, 39)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(20, 17)
        Me.Label88.TabIndex = 50
        Me.Label88.Text = "OD"
        '
        'RxaoiEje
        '
        Me.RxaoiEje.Location = New System.Drawing.Point(194, 64)
        Me.RxaoiEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiEje.MaxLength = 6
        Me.RxaoiEje.Name = "RxaoiEje"
        Me.RxaoiEje.Size = New System.Drawing.Size(68, 22)
        Me.RxaoiEje.TabIndex = 6
        Me.RxaoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaoiCyl
        '
        Me.RxaoiCyl.Location = New System.Drawing.Point(122, 64)
        Me.RxaoiCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiCyl.MaxLength = 6
        Me.RxaoiCyl.Name = "RxaoiCyl"
        Me.RxaoiCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxaoiCyl.TabIndex = 5
        Me.RxaoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaoiEsf
        '
        Me.RxaoiEsf.Location = New System.Drawing.Point(50, 64)
        Me.RxaoiEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaoiEsf.MaxLength = 6
        Me.RxaoiEsf.Name = "RxaoiEsf"
        Me.RxaoiEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxaoiEsf.TabIndex = 4
        Me.RxaoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodEje
        '
        Me.RxaodEje.Location = New System.Drawing.Point(194, 36)
        Me.RxaodEje.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodEje.MaxLength = 6
        Me.RxaodEje.Name = "RxaodEje"
        Me.RxaodEje.Size = New System.Drawing.Size(68, 22)
        Me.RxaodEje.TabIndex = 2
        Me.RxaodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodCyl
        '
        Me.RxaodCyl.Location = New System.Drawing.Point(122, 36)
        Me.RxaodCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodCyl.MaxLength = 6
        Me.RxaodCyl.Name = "RxaodCyl"
        Me.RxaodCyl.Size = New System.Drawing.Size(68, 22)
        Me.RxaodCyl.TabIndex = 1
        Me.RxaodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaodEsf
        '
        Me.RxaodEsf.Location = New System.Drawing.Point(50, 36)
        Me.RxaodEsf.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaodEsf.MaxLength = 6
        Me.RxaodEsf.Name = "RxaodEsf"
        Me.RxaodEsf.Size = New System.Drawing.Size(68, 22)
        Me.RxaodEsf.TabIndex = 0
        Me.RxaodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxaAlt
        '
        Me.RxaAlt.Location = New System.Drawing.Point(592, 36)
        Me.RxaAlt.Margin = New System.Windows.Forms.Padding(4)
        Me.RxaAlt.MaxLength = 6
        Me.RxaAlt.Name = "RxaAlt"
        Me.RxaAlt.Size = New System.Drawing.Size(68, 22)
        Me.RxaAlt.TabIndex = 14
        Me.RxaAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    End Sub
End Class
