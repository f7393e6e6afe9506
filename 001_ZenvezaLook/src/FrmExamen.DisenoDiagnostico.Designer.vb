Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExamen))
        Me.Label50.Font = New System.Drawing.Font("Bookman Old Style", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Navy
        Me.Label50.Location = New System.Drawing.Point(37, 250)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(144, 20)
        Me.Label50.TabIndex = 70
        Me.Label50.Text = "Próxima Fecha:"
        '
        'OptDoce
        '
        Me.OptDoce.AutoSize = True
        Me.OptDoce.Location = New System.Drawing.Point(380, 187)
        Me.OptDoce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptDoce.Name = "OptDoce"
        Me.OptDoce.Size = New System.Drawing.Size(86, 20)
        Me.OptDoce.TabIndex = 119
        Me.OptDoce.TabStop = True
        Me.OptDoce.Text = "12 Meses"
        Me.OptDoce.UseVisualStyleBackColor = True
        '
        'OptNueve
        '
        Me.OptNueve.AutoSize = True
        Me.OptNueve.Location = New System.Drawing.Point(380, 142)
        Me.OptNueve.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptNueve.Name = "OptNueve"
        Me.OptNueve.Size = New System.Drawing.Size(79, 20)
        Me.OptNueve.TabIndex = 118
        Me.OptNueve.TabStop = True
        Me.OptNueve.Text = "9 Meses"
        Me.OptNueve.UseVisualStyleBackColor = True
        '
        'OptSeis
        '
        Me.OptSeis.AutoSize = True
        Me.OptSeis.Location = New System.Drawing.Point(380, 92)
        Me.OptSeis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptSeis.Name = "OptSeis"
        Me.OptSeis.Size = New System.Drawing.Size(79, 20)
        Me.OptSeis.TabIndex = 117
        Me.OptSeis.TabStop = True
        Me.OptSeis.Text = "6 Meses"
        Me.OptSeis.UseVisualStyleBackColor = True
        '
        'OptTres
        '
        Me.OptTres.AutoSize = True
        Me.OptTres.Location = New System.Drawing.Point(380, 47)
        Me.OptTres.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptTres.Name = "OptTres"
        Me.OptTres.Size = New System.Drawing.Size(79, 20)
        Me.OptTres.TabIndex = 116
        Me.OptTres.TabStop = True
        Me.OptTres.Text = "3 Meses"
        Me.OptTres.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox15)
        Me.GroupBox7.Controls.Add(Me.LblCieOi)
        Me.GroupBox7.Controls.Add(Me.Label117)
        Me.GroupBox7.Controls.Add(Me.LblCieOd)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.PictureBox14)
        Me.GroupBox7.Controls.Add(Me.TxtVisioncro)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.TxtTest)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.GroupBox7.Controls.Add(Me.ChkDiagnos)
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Controls.Add(Me.OptImgsi)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.OptImgno)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.TxtDiagoi)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.TxtPpc)
        Me.GroupBox7.Controls.Add(Me.TxtOftal)
        Me.GroupBox7.Controls.Add(Me.TxtDiagod)
        Me.GroupBox7.Controls.Add(Me.TxtTrata)
        Me.GroupBox7.Controls.Add(Me.TxtMotil)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.Label32)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.TxtExamen)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.TxtObser)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 14)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(900, 512)
        Me.GroupBox7.TabIndex = 169
        Me.GroupBox7.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.BtnTerapia)
        Me.GroupBox15.Location = New System.Drawing.Point(473, 353)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(421, 146)
        Me.GroupBox15.TabIndex = 192
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Terapias Visuales"
        '
        'BtnTerapia
        '
        Me.BtnTerapia.Image = CType(resources.GetObject("BtnTerapia.Image"), System.Drawing.Image)
        Me.BtnTerapia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnTerapia.Location = New System.Drawing.Point(87, 47)
        Me.BtnTerapia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnTerapia.Name = "BtnTerapia"
        Me.BtnTerapia.Size = New System.Drawing.Size(247, 68)
        Me.BtnTerapia.TabIndex = 193
        Me.BtnTerapia.Text = "Terapias Visuales"
        Me.BtnTerapia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTerapia.UseVisualStyleBackColor = True
        '
        'LblCieOi
        '
        Me.LblCieOi.BackColor = System.Drawing.Color.Transparent
        Me.LblCieOi.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCieOi.ForeColor = System.Drawing.Color.Teal
        Me.LblCieOi.Location = New System.Drawing.Point(696, 86)
        Me.LblCieOi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCieOi.Name = "LblCieOi"
        Me.LblCieOi.Size = New System.Drawing.Size(196, 25)
        Me.LblCieOi.TabIndex = 191
        Me.LblCieOi.Text = "-"
        Me.LblCieOi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Navy
        Me.Label117.Location = New System.Drawing.Point(755, 16)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(81, 24)
        Me.Label117.TabIndex = 190
        Me.Label117.Text = "CIE 10"
        '
        'LblCieOd
        '
        Me.LblCieOd.BackColor = System.Drawing.Color.Transparent
        Me.LblCieOd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCieOd.ForeColor = System.Drawing.Color.Teal
        Me.LblCieOd.Location = New System.Drawing.Point(696, 46)
        Me.LblCieOd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCieOd.Name = "LblCieOd"
        Me.LblCieOd.Size = New System.Drawing.Size(196, 25)
        Me.LblCieOd.TabIndex = 188
        Me.LblCieOd.Text = "-"
        Me.LblCieOd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TxtLicod)
        Me.GroupBox10.Controls.Add(Me.TxtLdcod)
        Me.GroupBox10.Controls.Add(Me.TxtLiadd)
        Me.GroupBox10.Controls.Add(Me.TxtLdadd)
        Me.GroupBox10.Controls.Add(Me.OptMula)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.OptVla)
        Me.GroupBox10.Controls.Add(Me.TxtLder)
        Me.GroupBox10.Controls.Add(Me.OptVca)
        Me.GroupBox10.Controls.Add(Me.TxtLizq)
        Me.GroupBox10.Controls.Add(Me.Label48)
        Me.GroupBox10.Controls.Add(Me.BtnRecomendar)
        Me.GroupBox10.Controls.Add(Me.Label79)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 353)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Size = New System.Drawing.Size(443, 146)
        Me.GroupBox10.TabIndex = 114
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Recomendación"
        '
        'TxtLicod
        '
        Me.TxtLicod.BackColor = System.Drawing.Color.White
        Me.TxtLicod.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLicod.Location = New System.Drawing.Point(226, 109)
        Me.TxtLicod.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLicod.MaxLength = 300
        Me.TxtLicod.Name = "TxtLicod"
        Me.TxtLicod.ReadOnly = True
        Me.TxtLicod.Size = New System.Drawing.Size(85, 22)
        Me.TxtLicod.TabIndex = 201
        Me.TxtLicod.Visible = False
        '
        'TxtLdcod
        '
        Me.TxtLdcod.BackColor = System.Drawing.Color.White
        Me.TxtLdcod.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLdcod.Location = New System.Drawing.Point(226, 82)
        Me.TxtLdcod.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLdcod.MaxLength = 300
        Me.TxtLdcod.Name = "TxtLdcod"
        Me.TxtLdcod.ReadOnly = True
        Me.TxtLdcod.Size = New System.Drawing.Size(85, 22)
        Me.TxtLdcod.TabIndex = 200
        Me.TxtLdcod.Visible = False
        '
        'TxtLiadd
        '
        Me.TxtLiadd.BackColor = System.Drawing.Color.White
        Me.TxtLiadd.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLiadd.Location = New System.Drawing.Point(351, 109)
        Me.TxtLiadd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLiadd.MaxLength = 300
        Me.TxtLiadd.Name = "TxtLiadd"
        Me.TxtLiadd.ReadOnly = True
        Me.TxtLiadd.Size = New System.Drawing.Size(85, 22)
        Me.TxtLiadd.TabIndex = 200
        '
        'TxtLdadd
        '
        Me.TxtLdadd.BackColor = System.Drawing.Color.White
        Me.TxtLdadd.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLdadd.Location = New System.Drawing.Point(351, 82)
        Me.TxtLdadd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLdadd.MaxLength = 300
        Me.TxtLdadd.Name = "TxtLdadd"
        Me.TxtLdadd.ReadOnly = True
        Me.TxtLdadd.Size = New System.Drawing.Size(85, 22)
        Me.TxtLdadd.TabIndex = 199
        '
        'OptMula
        '
        Me.OptMula.AutoSize = True
        Me.OptMula.Location = New System.Drawing.Point(18, 109)
        Me.OptMula.Name = "OptMula"
        Me.OptMula.Size = New System.Drawing.Size(84, 20)
        Me.OptMula.TabIndex = 193
        Me.OptMula.TabStop = True
        Me.OptMula.Text = "Multifocal"
        Me.OptMula.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(154, 112)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(21, 16)
        Me.Label34.TabIndex = 200
        Me.Label34.Text = "OI."
        '
        'OptVla
        '
        Me.OptVla.AutoSize = True
        Me.OptVla.Location = New System.Drawing.Point(18, 82)
        Me.OptVla.Name = "OptVla"
        Me.OptVla.Size = New System.Drawing.Size(109, 20)
        Me.OptVla.TabIndex = 193
        Me.OptVla.TabStop = True
        Me.OptVla.Text = "Visión Lejana"
        Me.OptVla.UseVisualStyleBackColor = True
        '
        'TxtLder
        '
        Me.TxtLder.BackColor = System.Drawing.Color.White
        Me.TxtLder.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLder.Location = New System.Drawing.Point(189, 82)
        Me.TxtLder.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLder.MaxLength = 500
        Me.TxtLder.Name = "TxtLder"
        Me.TxtLder.ReadOnly = True
        Me.TxtLder.Size = New System.Drawing.Size(154, 22)
        Me.TxtLder.TabIndex = 197
        '
        'OptVca
        '
        Me.OptVca.AutoSize = True
        Me.OptVca.Location = New System.Drawing.Point(18, 55)
        Me.OptVca.Name = "OptVca"
        Me.OptVca.Size = New System.Drawing.Size(119, 20)
        Me.OptVca.TabIndex = 193
        Me.OptVca.TabStop = True
        Me.OptVca.Text = "Visión Cercana"
        Me.OptVca.UseVisualStyleBackColor = True
        '
        'TxtLizq
        '
        Me.TxtLizq.BackColor = System.Drawing.Color.White
        Me.TxtLizq.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLizq.Location = New System.Drawing.Point(189, 109)
        Me.TxtLizq.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLizq.MaxLength = 500
        Me.TxtLizq.Name = "TxtLizq"
        Me.TxtLizq.ReadOnly = True
        Me.TxtLizq.Size = New System.Drawing.Size(154, 22)
        Me.TxtLizq.TabIndex = 198
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(154, 85)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(26, 16)
        Me.Label48.TabIndex = 199
        Me.Label48.Text = "OD."
        '
        'BtnRecomendar
        '
        Me.BtnRecomendar.Image = CType(resources.GetObject("BtnRecomendar.Image"), System.Drawing.Image)
        Me.BtnRecomendar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnRecomendar.Location = New System.Drawing.Point(189, 18)
        Me.BtnRecomendar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnRecomendar.Name = "BtnRecomendar"
        Me.BtnRecomendar.Size = New System.Drawing.Size(247, 53)
        Me.BtnRecomendar.TabIndex = 192
        Me.BtnRecomendar.Text = "Recomendación de Lentes"
        Me.BtnRecomendar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnRecomendar.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Navy
        Me.Label79.Location = New System.Drawing.Point(7, 22)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(156, 24)
        Me.Label79.TabIndex = 191
        Me.Label79.Text = "Tipo de Visión"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox14.Location = New System.Drawing.Point(16, 18)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox14.TabIndex = 187
        Me.PictureBox14.TabStop = False
        '
        'TxtVisioncro
        '
        Me.TxtVisioncro.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtVisioncro.Location = New System.Drawing.Point(679, 149)
        Me.TxtVisioncro.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtVisioncro.MaxLength = 200
        Me.TxtVisioncro.Multiline = True
        Me.TxtVisioncro.Name = "TxtVisioncro"
        Me.TxtVisioncro.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtVisioncro.Size = New System.Drawing.Size(215, 42)
        Me.TxtVisioncro.TabIndex = 108
        Me.TxtVisioncro.Text = "Normal"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Navy
        Me.Label37.Location = New System.Drawing.Point(707, 198)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(159, 24)
        Me.Label37.TabIndex = 186
        Me.Label37.Text = "Oftalmoscopía"
        '
        'TxtTest
        '
        Me.TxtTest.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtTest.Location = New System.Drawing.Point(219, 227)
        Me.TxtTest.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTest.MaxLength = 200
        Me.TxtTest.Multiline = True
        Me.TxtTest.Name = "TxtTest"
        Me.TxtTest.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTest.Size = New System.Drawing.Size(215, 42)
        Me.TxtTest.TabIndex = 110
        Me.TxtTest.Text = "Normal"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Navy
        Me.Label47.Location = New System.Drawing.Point(541, 198)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(47, 24)
        Me.Label47.TabIndex = 185
        Me.Label47.Text = "Ppc"
        '
        'ChkDiagnos
        '
        Me.ChkDiagnos.AutoSize = True
        Me.ChkDiagnos.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ChkDiagnos.ForeColor = System.Drawing.Color.Navy
        Me.ChkDiagnos.Location = New System.Drawing.Point(53, 16)
        Me.ChkDiagnos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkDiagnos.Name = "ChkDiagnos"
        Me.ChkDiagnos.Size = New System.Drawing.Size(155, 28)
        Me.ChkDiagnos.TabIndex = 103
        Me.ChkDiagnos.Text = "Diagnóstico"
        Me.ChkDiagnos.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Navy
        Me.Label60.Location = New System.Drawing.Point(148, 121)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(139, 24)
        Me.Label60.TabIndex = 181
        Me.Label60.Text = "Tratamiento"
        '
        'OptImgsi
        '
        Me.OptImgsi.AutoSize = True
        Me.OptImgsi.Location = New System.Drawing.Point(640, 318)
        Me.OptImgsi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptImgsi.Name = "OptImgsi"
        Me.OptImgsi.Size = New System.Drawing.Size(40, 20)
        Me.OptImgsi.TabIndex = 121
        Me.OptImgsi.Text = "SI"
        Me.OptImgsi.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Navy
        Me.Label53.Location = New System.Drawing.Point(561, 278)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(245, 25)
        Me.Label53.TabIndex = 169
        Me.Label53.Text = "Solicitud de Imágen"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OptImgno
        '
        Me.OptImgno.AutoSize = True
        Me.OptImgno.Checked = True
        Me.OptImgno.Location = New System.Drawing.Point(704, 318)
        Me.OptImgno.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.OptImgno.Name = "OptImgno"
        Me.OptImgno.Size = New System.Drawing.Size(48, 20)
        Me.OptImgno.TabIndex = 122
        Me.OptImgno.TabStop = True
        Me.OptImgno.Text = "NO"
        Me.OptImgno.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(7, 89)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(38, 20)
        Me.Label39.TabIndex = 178
        Me.Label39.Text = "OI."
        '
        'TxtDiagoi
        '
        Me.TxtDiagoi.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtDiagoi.Location = New System.Drawing.Point(53, 85)
        Me.TxtDiagoi.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiagoi.MaxLength = 50
        Me.TxtDiagoi.Name = "TxtDiagoi"
        Me.TxtDiagoi.Size = New System.Drawing.Size(613, 26)
        Me.TxtDiagoi.TabIndex = 105
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(7, 48)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(43, 20)
        Me.Label46.TabIndex = 177
        Me.Label46.Text = "OD."
        '
        'TxtPpc
        '
        Me.TxtPpc.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtPpc.Location = New System.Drawing.Point(449, 227)
        Me.TxtPpc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPpc.MaxLength = 200
        Me.TxtPpc.Multiline = True
        Me.TxtPpc.Name = "TxtPpc"
        Me.TxtPpc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtPpc.Size = New System.Drawing.Size(216, 42)
        Me.TxtPpc.TabIndex = 111
        Me.TxtPpc.Text = "10/12"
        '
        'TxtOftal
        '
        Me.TxtOftal.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtOftal.Location = New System.Drawing.Point(679, 227)
        Me.TxtOftal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOftal.MaxLength = 200
        Me.TxtOftal.Multiline = True
        Me.TxtOftal.Name = "TxtOftal"
        Me.TxtOftal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtOftal.Size = New System.Drawing.Size(215, 42)
        Me.TxtOftal.TabIndex = 112
        Me.TxtOftal.Text = "Normal"
        '
        'TxtDiagod
        '
        Me.TxtDiagod.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtDiagod.Location = New System.Drawing.Point(53, 46)
        Me.TxtDiagod.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiagod.MaxLength = 50
        Me.TxtDiagod.Name = "TxtDiagod"
        Me.TxtDiagod.Size = New System.Drawing.Size(613, 26)
        Me.TxtDiagod.TabIndex = 104
        '
        'TxtTrata
        '
        Me.TxtTrata.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtTrata.Location = New System.Drawing.Point(5, 149)
        Me.TxtTrata.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTrata.MaxLength = 200
        Me.TxtTrata.Multiline = True
        Me.TxtTrata.Name = "TxtTrata"
        Me.TxtTrata.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtTrata.Size = New System.Drawing.Size(425, 42)
        Me.TxtTrata.TabIndex = 106
        '
        'TxtMotil
        '
        Me.TxtMotil.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtMotil.Location = New System.Drawing.Point(5, 227)
        Me.TxtMotil.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMotil.MaxLength = 200
        Me.TxtMotil.Multiline = True
        Me.TxtMotil.Name = "TxtMotil"
        Me.TxtMotil.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMotil.Size = New System.Drawing.Size(203, 42)
        Me.TxtMotil.TabIndex = 109
        Me.TxtMotil.Text = "Normal"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Navy
        Me.Label44.Location = New System.Drawing.Point(48, 200)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(106, 24)
        Me.Label44.TabIndex = 72
        Me.Label44.Text = "Motilidad"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Navy
        Me.Label41.Location = New System.Drawing.Point(692, 121)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(189, 24)
        Me.Label41.TabIndex = 69
        Me.Label41.Text = "Visión Cromática"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Navy
        Me.Label32.Location = New System.Drawing.Point(253, 200)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(147, 24)
        Me.Label32.TabIndex = 63
        Me.Label32.Text = "Test Ishihara"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Location = New System.Drawing.Point(148, 278)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(158, 24)
        Me.Label40.TabIndex = 66
        Me.Label40.Text = "Observaciones"
        '
        'TxtExamen
        '
        Me.TxtExamen.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtExamen.Location = New System.Drawing.Point(449, 149)
        Me.TxtExamen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtExamen.MaxLength = 200
        Me.TxtExamen.Multiline = True
        Me.TxtExamen.Name = "TxtExamen"
        Me.TxtExamen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtExamen.Size = New System.Drawing.Size(217, 42)
        Me.TxtExamen.TabIndex = 107
        Me.TxtExamen.Text = "Normal"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.Location = New System.Drawing.Point(472, 121)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(187, 24)
        Me.Label31.TabIndex = 60
        Me.Label31.Text = "Examen Externo"
        '
        'TxtObser
        '
        Me.TxtObser.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.TxtObser.Location = New System.Drawing.Point(7, 307)
        Me.TxtObser.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtObser.MaxLength = 200
        Me.TxtObser.Multiline = True
        Me.TxtObser.Name = "TxtObser"
        Me.TxtObser.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtObser.Size = New System.Drawing.Size(443, 42)
        Me.TxtObser.TabIndex = 113
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.PictureBox27)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(1411, 537)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Lentes de Contacto"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.TxtLCodme)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TxtLCodmh)
        Me.GroupBox4.Controls.Add(Me.TxtLCodmg)
        Me.GroupBox4.Controls.Add(Me.TxtLCodmf)
        Me.GroupBox4.Controls.Add(Me.TxtLCodmd)
        Me.GroupBox4.Controls.Add(Me.TxtLCodmc)
        Me.GroupBox4.Controls.Add(Me.TxtLCodmb)
        Me.GroupBox4.Controls.Add(Me.TxtLCodma)
        Me.GroupBox4.Controls.Add(Me.TxtKtmEEld)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.Label66)
        Me.GroupBox4.Controls.Add(Me.Label65)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.TxtKtmrdi3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmrdi2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmrdi1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmrcb3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmrcb2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmrcb1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmotrd)
        Me.GroupBox4.Controls.Add(Me.TxtKtmav3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmav2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmcold)
        Me.GroupBox4.Controls.Add(Me.TxtKtmav1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmee3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmee2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmmatd)
        Me.GroupBox4.Controls.Add(Me.TxtKtmee1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmsob3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmsob2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdisld)
        Me.GroupBox4.Controls.Add(Me.TxtKtmsob1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdis3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdis2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdimld)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdis1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdim3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdim2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmcbld)
        Me.GroupBox4.Controls.Add(Me.TxtKtmdim1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmcb3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmcb2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmpdld)
        Me.GroupBox4.Controls.Add(Me.TxtKtmcb1d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmpd3d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmpd2d)
        Me.GroupBox4.Controls.Add(Me.TxtKtmpd1d)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(279, 2)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(1087, 246)
        Me.GroupBox4.TabIndex = 122
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "OJO DERECHO"
        '
        'TxtLCodme
        '
        Me.TxtLCodme.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodme.Location = New System.Drawing.Point(544, 33)
        Me.TxtLCodme.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodme.MaxLength = 6
        Me.TxtLCodme.Name = "TxtLCodme"
        Me.TxtLCodme.ReadOnly = True
        Me.TxtLCodme.Size = New System.Drawing.Size(101, 24)
        Me.TxtLCodme.TabIndex = 190
        Me.TxtLCodme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(24, 36)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 17)
        Me.Label12.TabIndex = 185
        Me.Label12.Text = "Medida Anterior"
        '
        'TxtLCodmh
        '
        Me.TxtLCodmh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmh.Location = New System.Drawing.Point(933, 33)
        Me.TxtLCodmh.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmh.MaxLength = 20
        Me.TxtLCodmh.Name = "TxtLCodmh"
        Me.TxtLCodmh.ReadOnly = True
        Me.TxtLCodmh.Size = New System.Drawing.Size(125, 24)
        Me.TxtLCodmh.TabIndex = 193
        Me.TxtLCodmh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmg
        '
        Me.TxtLCodmg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmg.Location = New System.Drawing.Point(832, 33)
        Me.TxtLCodmg.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmg.MaxLength = 20
        Me.TxtLCodmg.Name = "TxtLCodmg"
        Me.TxtLCodmg.ReadOnly = True
        Me.TxtLCodmg.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmg.TabIndex = 192
        Me.TxtLCodmg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmf
        '
        Me.TxtLCodmf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmf.Location = New System.Drawing.Point(653, 33)
        Me.TxtLCodmf.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmf.MaxLength = 20
        Me.TxtLCodmf.Name = "TxtLCodmf"
        Me.TxtLCodmf.ReadOnly = True
        Me.TxtLCodmf.Size = New System.Drawing.Size(171, 24)
        Me.TxtLCodmf.TabIndex = 191
        Me.TxtLCodmf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmd
        '
        Me.TxtLCodmd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmd.Location = New System.Drawing.Point(443, 33)
        Me.TxtLCodmd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmd.MaxLength = 6
        Me.TxtLCodmd.Name = "TxtLCodmd"
        Me.TxtLCodmd.ReadOnly = True
        Me.TxtLCodmd.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmd.TabIndex = 189
        Me.TxtLCodmd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmc
        '
        Me.TxtLCodmc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmc.Location = New System.Drawing.Point(340, 33)
        Me.TxtLCodmc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmc.MaxLength = 6
        Me.TxtLCodmc.Name = "TxtLCodmc"
        Me.TxtLCodmc.ReadOnly = True
        Me.TxtLCodmc.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmc.TabIndex = 188
        Me.TxtLCodmc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmb
        '
        Me.TxtLCodmb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmb.Location = New System.Drawing.Point(237, 33)
        Me.TxtLCodmb.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodmb.MaxLength = 6
        Me.TxtLCodmb.Name = "TxtLCodmb"
        Me.TxtLCodmb.ReadOnly = True
        Me.TxtLCodmb.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodmb.TabIndex = 187
        Me.TxtLCodmb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodma
        '
        Me.TxtLCodma.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodma.Location = New System.Drawing.Point(135, 33)
        Me.TxtLCodma.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCodma.MaxLength = 6
        Me.TxtLCodma.Name = "TxtLCodma"
        Me.TxtLCodma.ReadOnly = True
        Me.TxtLCodma.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCodma.TabIndex = 186
        Me.TxtLCodma.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmEEld
        '
        Me.TxtKtmEEld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmEEld.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmEEld.Location = New System.Drawing.Point(544, 210)
        Me.TxtKtmEEld.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmEEld.MaxLength = 6
        Me.TxtKtmEEld.Name = "TxtKtmEEld"
        Me.TxtKtmEEld.Size = New System.Drawing.Size(101, 24)
        Me.TxtKtmEEld.TabIndex = 181
        Me.TxtKtmEEld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(24, 213)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(70, 17)
        Me.Label67.TabIndex = 96
        Me.Label67.Text = "LC. DEFIN"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(24, 162)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(67, 17)
        Me.Label66.TabIndex = 96
        Me.Label66.Text = "TERCERA"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(24, 135)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(69, 17)
        Me.Label65.TabIndex = 96
        Me.Label65.Text = "SEGUNDA"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(24, 106)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(64, 17)
        Me.Label64.TabIndex = 96
        Me.Label64.Text = "PRIMERA"
        '
        'TxtKtmrdi3d
        '
        Me.TxtKtmrdi3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrdi3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrdi3d.Location = New System.Drawing.Point(956, 283)
        Me.TxtKtmrdi3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrdi3d.MaxLength = 6
        Me.TxtKtmrdi3d.Name = "TxtKtmrdi3d"
        Me.TxtKtmrdi3d.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrdi3d.TabIndex = 167
        Me.TxtKtmrdi3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrdi2d
        '
        Me.TxtKtmrdi2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrdi2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrdi2d.Location = New System.Drawing.Point(956, 283)
        Me.TxtKtmrdi2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrdi2d.MaxLength = 6
        Me.TxtKtmrdi2d.Name = "TxtKtmrdi2d"
        Me.TxtKtmrdi2d.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrdi2d.TabIndex = 149
        Me.TxtKtmrdi2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrdi1d
        '
        Me.TxtKtmrdi1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrdi1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrdi1d.Location = New System.Drawing.Point(956, 283)
        Me.TxtKtmrdi1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrdi1d.MaxLength = 6
        Me.TxtKtmrdi1d.Name = "TxtKtmrdi1d"
        Me.TxtKtmrdi1d.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrdi1d.TabIndex = 131
        Me.TxtKtmrdi1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrcb3d
        '
        Me.TxtKtmrcb3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrcb3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrcb3d.Location = New System.Drawing.Point(853, 284)
        Me.TxtKtmrcb3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrcb3d.MaxLength = 6
        Me.TxtKtmrcb3d.Name = "TxtKtmrcb3d"
        Me.TxtKtmrcb3d.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrcb3d.TabIndex = 166
        Me.TxtKtmrcb3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrcb2d
        '
        Me.TxtKtmrcb2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrcb2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrcb2d.Location = New System.Drawing.Point(853, 283)
        Me.TxtKtmrcb2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrcb2d.MaxLength = 6
        Me.TxtKtmrcb2d.Name = "TxtKtmrcb2d"
        Me.TxtKtmrcb2d.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrcb2d.TabIndex = 148
        Me.TxtKtmrcb2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrcb1d
        '
        Me.TxtKtmrcb1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrcb1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrcb1d.Location = New System.Drawing.Point(853, 283)
        Me.TxtKtmrcb1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrcb1d.MaxLength = 6
        Me.TxtKtmrcb1d.Name = "TxtKtmrcb1d"
        Me.TxtKtmrcb1d.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrcb1d.TabIndex = 130
        Me.TxtKtmrcb1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmotrd
        '
        Me.TxtKtmotrd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmotrd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmotrd.Location = New System.Drawing.Point(933, 210)
        Me.TxtKtmotrd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmotrd.MaxLength = 20
        Me.TxtKtmotrd.Name = "TxtKtmotrd"
        Me.TxtKtmotrd.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmotrd.TabIndex = 184
        Me.TxtKtmotrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmav3d
        '
        Me.TxtKtmav3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmav3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmav3d.Location = New System.Drawing.Point(933, 159)
        Me.TxtKtmav3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmav3d.MaxLength = 6
        Me.TxtKtmav3d.Name = "TxtKtmav3d"
        Me.TxtKtmav3d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmav3d.TabIndex = 165
        Me.TxtKtmav3d.Text = "20/"
        Me.TxtKtmav3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmav2d
        '
        Me.TxtKtmav2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmav2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmav2d.Location = New System.Drawing.Point(933, 130)
        Me.TxtKtmav2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmav2d.MaxLength = 6
        Me.TxtKtmav2d.Name = "TxtKtmav2d"
        Me.TxtKtmav2d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmav2d.TabIndex = 147
        Me.TxtKtmav2d.Text = "20/"
        Me.TxtKtmav2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcold
        '
        Me.TxtKtmcold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcold.Location = New System.Drawing.Point(832, 210)
        Me.TxtKtmcold.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcold.MaxLength = 20
        Me.TxtKtmcold.Name = "TxtKtmcold"
        Me.TxtKtmcold.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmcold.TabIndex = 183
        Me.TxtKtmcold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmav1d
        '
        Me.TxtKtmav1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmav1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmav1d.Location = New System.Drawing.Point(933, 103)
        Me.TxtKtmav1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmav1d.MaxLength = 6
        Me.TxtKtmav1d.Name = "TxtKtmav1d"
        Me.TxtKtmav1d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmav1d.TabIndex = 129
        Me.TxtKtmav1d.Text = "20/"
        Me.TxtKtmav1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmee3d
        '
        Me.TxtKtmee3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmee3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmee3d.Location = New System.Drawing.Point(800, 159)
        Me.TxtKtmee3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmee3d.MaxLength = 6
        Me.TxtKtmee3d.Name = "TxtKtmee3d"
        Me.TxtKtmee3d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmee3d.TabIndex = 164
        Me.TxtKtmee3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmee2d
        '
        Me.TxtKtmee2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmee2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmee2d.Location = New System.Drawing.Point(800, 130)
        Me.TxtKtmee2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmee2d.MaxLength = 6
        Me.TxtKtmee2d.Name = "TxtKtmee2d"
        Me.TxtKtmee2d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmee2d.TabIndex = 146
        Me.TxtKtmee2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmmatd
        '
        Me.TxtKtmmatd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmmatd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmmatd.Location = New System.Drawing.Point(653, 210)
        Me.TxtKtmmatd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmmatd.MaxLength = 20
        Me.TxtKtmmatd.Name = "TxtKtmmatd"
        Me.TxtKtmmatd.Size = New System.Drawing.Size(171, 24)
        Me.TxtKtmmatd.TabIndex = 182
        Me.TxtKtmmatd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmee1d
        '
        Me.TxtKtmee1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmee1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmee1d.Location = New System.Drawing.Point(800, 103)
        Me.TxtKtmee1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmee1d.MaxLength = 6
        Me.TxtKtmee1d.Name = "TxtKtmee1d"
        Me.TxtKtmee1d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmee1d.TabIndex = 128
        Me.TxtKtmee1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmsob3d
        '
        Me.TxtKtmsob3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmsob3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmsob3d.Location = New System.Drawing.Point(667, 159)
        Me.TxtKtmsob3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmsob3d.MaxLength = 6
        Me.TxtKtmsob3d.Name = "TxtKtmsob3d"
        Me.TxtKtmsob3d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmsob3d.TabIndex = 163
        Me.TxtKtmsob3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmsob2d
        '
        Me.TxtKtmsob2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmsob2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmsob2d.Location = New System.Drawing.Point(667, 130)
        Me.TxtKtmsob2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmsob2d.MaxLength = 6
        Me.TxtKtmsob2d.Name = "TxtKtmsob2d"
        Me.TxtKtmsob2d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmsob2d.TabIndex = 145
        Me.TxtKtmsob2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdisld
        '
        Me.TxtKtmdisld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdisld.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdisld.Location = New System.Drawing.Point(443, 210)
        Me.TxtKtmdisld.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdisld.MaxLength = 6
        Me.TxtKtmdisld.Name = "TxtKtmdisld"
        Me.TxtKtmdisld.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmdisld.TabIndex = 180
        Me.TxtKtmdisld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmsob1d
        '
        Me.TxtKtmsob1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmsob1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmsob1d.Location = New System.Drawing.Point(667, 103)
        Me.TxtKtmsob1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmsob1d.MaxLength = 6
        Me.TxtKtmsob1d.Name = "TxtKtmsob1d"
        Me.TxtKtmsob1d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmsob1d.TabIndex = 127
        Me.TxtKtmsob1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdis3d
        '
        Me.TxtKtmdis3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdis3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdis3d.Location = New System.Drawing.Point(533, 159)
        Me.TxtKtmdis3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdis3d.MaxLength = 6
        Me.TxtKtmdis3d.Name = "TxtKtmdis3d"
        Me.TxtKtmdis3d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdis3d.TabIndex = 162
        Me.TxtKtmdis3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdis2d
        '
        Me.TxtKtmdis2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdis2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdis2d.Location = New System.Drawing.Point(533, 130)
        Me.TxtKtmdis2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdis2d.MaxLength = 6
        Me.TxtKtmdis2d.Name = "TxtKtmdis2d"
        Me.TxtKtmdis2d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdis2d.TabIndex = 144
        Me.TxtKtmdis2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdimld
        '
        Me.TxtKtmdimld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdimld.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdimld.Location = New System.Drawing.Point(340, 210)
        Me.TxtKtmdimld.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdimld.MaxLength = 6
        Me.TxtKtmdimld.Name = "TxtKtmdimld"
        Me.TxtKtmdimld.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmdimld.TabIndex = 179
        Me.TxtKtmdimld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdis1d
        '
        Me.TxtKtmdis1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdis1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
    End Sub
End Class
