Partial Class FrmExamen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExamen))
        '
        'TxtKtmdis1d
        '
        Me.TxtKtmdis1d.Location = New System.Drawing.Point(533, 103)
        Me.TxtKtmdis1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdis1d.MaxLength = 6
        Me.TxtKtmdis1d.Name = "TxtKtmdis1d"
        Me.TxtKtmdis1d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdis1d.TabIndex = 126
        Me.TxtKtmdis1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdim3d
        '
        Me.TxtKtmdim3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdim3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdim3d.Location = New System.Drawing.Point(401, 159)
        Me.TxtKtmdim3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdim3d.MaxLength = 6
        Me.TxtKtmdim3d.Name = "TxtKtmdim3d"
        Me.TxtKtmdim3d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdim3d.TabIndex = 161
        Me.TxtKtmdim3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdim2d
        '
        Me.TxtKtmdim2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdim2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdim2d.Location = New System.Drawing.Point(401, 130)
        Me.TxtKtmdim2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdim2d.MaxLength = 6
        Me.TxtKtmdim2d.Name = "TxtKtmdim2d"
        Me.TxtKtmdim2d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdim2d.TabIndex = 143
        Me.TxtKtmdim2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcbld
        '
        Me.TxtKtmcbld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcbld.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcbld.Location = New System.Drawing.Point(237, 210)
        Me.TxtKtmcbld.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcbld.MaxLength = 6
        Me.TxtKtmcbld.Name = "TxtKtmcbld"
        Me.TxtKtmcbld.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmcbld.TabIndex = 178
        Me.TxtKtmcbld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdim1d
        '
        Me.TxtKtmdim1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdim1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdim1d.Location = New System.Drawing.Point(401, 103)
        Me.TxtKtmdim1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdim1d.MaxLength = 6
        Me.TxtKtmdim1d.Name = "TxtKtmdim1d"
        Me.TxtKtmdim1d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdim1d.TabIndex = 125
        Me.TxtKtmdim1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcb3d
        '
        Me.TxtKtmcb3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcb3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcb3d.Location = New System.Drawing.Point(268, 159)
        Me.TxtKtmcb3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcb3d.MaxLength = 6
        Me.TxtKtmcb3d.Name = "TxtKtmcb3d"
        Me.TxtKtmcb3d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmcb3d.TabIndex = 160
        Me.TxtKtmcb3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcb2d
        '
        Me.TxtKtmcb2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcb2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcb2d.Location = New System.Drawing.Point(268, 130)
        Me.TxtKtmcb2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcb2d.MaxLength = 6
        Me.TxtKtmcb2d.Name = "TxtKtmcb2d"
        Me.TxtKtmcb2d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmcb2d.TabIndex = 142
        Me.TxtKtmcb2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpdld
        '
        Me.TxtKtmpdld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpdld.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpdld.Location = New System.Drawing.Point(135, 210)
        Me.TxtKtmpdld.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpdld.MaxLength = 6
        Me.TxtKtmpdld.Name = "TxtKtmpdld"
        Me.TxtKtmpdld.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmpdld.TabIndex = 177
        Me.TxtKtmpdld.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcb1d
        '
        Me.TxtKtmcb1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcb1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcb1d.Location = New System.Drawing.Point(268, 103)
        Me.TxtKtmcb1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcb1d.MaxLength = 6
        Me.TxtKtmcb1d.Name = "TxtKtmcb1d"
        Me.TxtKtmcb1d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmcb1d.TabIndex = 124
        Me.TxtKtmcb1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpd3d
        '
        Me.TxtKtmpd3d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpd3d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpd3d.Location = New System.Drawing.Point(135, 159)
        Me.TxtKtmpd3d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpd3d.MaxLength = 6
        Me.TxtKtmpd3d.Name = "TxtKtmpd3d"
        Me.TxtKtmpd3d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmpd3d.TabIndex = 159
        Me.TxtKtmpd3d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpd2d
        '
        Me.TxtKtmpd2d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpd2d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpd2d.Location = New System.Drawing.Point(135, 130)
        Me.TxtKtmpd2d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpd2d.MaxLength = 6
        Me.TxtKtmpd2d.Name = "TxtKtmpd2d"
        Me.TxtKtmpd2d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmpd2d.TabIndex = 141
        Me.TxtKtmpd2d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpd1d
        '
        Me.TxtKtmpd1d.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpd1d.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpd1d.Location = New System.Drawing.Point(135, 103)
        Me.TxtKtmpd1d.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpd1d.MaxLength = 6
        Me.TxtKtmpd1d.Name = "TxtKtmpd1d"
        Me.TxtKtmpd1d.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmpd1d.TabIndex = 123
        Me.TxtKtmpd1d.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(152, 191)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(886, 17)
        Me.Label63.TabIndex = 92
        Me.Label63.Text = "PODER                 C.B.               DIAMETRO            DISEÑO                  EE                          MATERIAL                        COLOR                   OTROS"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Maroon
        Me.Label62.Location = New System.Drawing.Point(132, 82)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(942, 17)
        Me.Label62.TabIndex = 92
        Me.Label62.Text = "         PODER                         C.B.                        DIAMETRO                 DISEÑO                  SOBRERE                        E.E.                          A.V.                 "
        '
        'PictureBox27
        '
        Me.PictureBox27.BackgroundImage = CType(resources.GetObject("PictureBox27.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox27.Location = New System.Drawing.Point(17, 9)
        Me.PictureBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(253, 508)
        Me.PictureBox27.TabIndex = 179
        Me.PictureBox27.TabStop = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.TxtLCoime)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.TxtLCoimh)
        Me.GroupBox9.Controls.Add(Me.TxtLCoimg)
        Me.GroupBox9.Controls.Add(Me.TxtLCoimf)
        Me.GroupBox9.Controls.Add(Me.TxtLCoimd)
        Me.GroupBox9.Controls.Add(Me.TxtLCoimc)
        Me.GroupBox9.Controls.Add(Me.TxtLCoimb)
        Me.GroupBox9.Controls.Add(Me.TxtLCoima)
        Me.GroupBox9.Controls.Add(Me.TxtKtmEEli)
        Me.GroupBox9.Controls.Add(Me.Label68)
        Me.GroupBox9.Controls.Add(Me.Label69)
        Me.GroupBox9.Controls.Add(Me.Label70)
        Me.GroupBox9.Controls.Add(Me.Label71)
        Me.GroupBox9.Controls.Add(Me.TxtKtmrdi3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmrdi2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmrdi1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmrcb3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmrcb2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmrcb1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmotri)
        Me.GroupBox9.Controls.Add(Me.TxtKtmav3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmav2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmcoli)
        Me.GroupBox9.Controls.Add(Me.TxtKtmav1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmee3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmee2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmmati)
        Me.GroupBox9.Controls.Add(Me.TxtKtmee1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmsob3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmsob2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdisli)
        Me.GroupBox9.Controls.Add(Me.TxtKtmsob1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdis3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdis2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdimli)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdis1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdim3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdim2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmcbli)
        Me.GroupBox9.Controls.Add(Me.TxtKtmdim1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmcb3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmcb2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmpdli)
        Me.GroupBox9.Controls.Add(Me.TxtKtmcb1i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmpd3i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmpd2i)
        Me.GroupBox9.Controls.Add(Me.TxtKtmpd1i)
        Me.GroupBox9.Controls.Add(Me.Label72)
        Me.GroupBox9.Controls.Add(Me.Label73)
        Me.GroupBox9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(279, 271)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(1087, 246)
        Me.GroupBox9.TabIndex = 92
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "OJO IZQUIERDO"
        '
        'TxtLCoime
        '
        Me.TxtLCoime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoime.Location = New System.Drawing.Point(544, 33)
        Me.TxtLCoime.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoime.MaxLength = 6
        Me.TxtLCoime.Name = "TxtLCoime"
        Me.TxtLCoime.ReadOnly = True
        Me.TxtLCoime.Size = New System.Drawing.Size(101, 24)
        Me.TxtLCoime.TabIndex = 198
        Me.TxtLCoime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(24, 37)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 17)
        Me.Label13.TabIndex = 193
        Me.Label13.Text = "Medida Anterior"
        '
        'TxtLCoimh
        '
        Me.TxtLCoimh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimh.Location = New System.Drawing.Point(933, 33)
        Me.TxtLCoimh.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimh.MaxLength = 20
        Me.TxtLCoimh.Name = "TxtLCoimh"
        Me.TxtLCoimh.ReadOnly = True
        Me.TxtLCoimh.Size = New System.Drawing.Size(125, 24)
        Me.TxtLCoimh.TabIndex = 201
        Me.TxtLCoimh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimg
        '
        Me.TxtLCoimg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimg.Location = New System.Drawing.Point(832, 33)
        Me.TxtLCoimg.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimg.MaxLength = 20
        Me.TxtLCoimg.Name = "TxtLCoimg"
        Me.TxtLCoimg.ReadOnly = True
        Me.TxtLCoimg.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimg.TabIndex = 200
        Me.TxtLCoimg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimf
        '
        Me.TxtLCoimf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimf.Location = New System.Drawing.Point(653, 33)
        Me.TxtLCoimf.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimf.MaxLength = 20
        Me.TxtLCoimf.Name = "TxtLCoimf"
        Me.TxtLCoimf.ReadOnly = True
        Me.TxtLCoimf.Size = New System.Drawing.Size(171, 24)
        Me.TxtLCoimf.TabIndex = 199
        Me.TxtLCoimf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimd
        '
        Me.TxtLCoimd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimd.Location = New System.Drawing.Point(443, 33)
        Me.TxtLCoimd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimd.MaxLength = 6
        Me.TxtLCoimd.Name = "TxtLCoimd"
        Me.TxtLCoimd.ReadOnly = True
        Me.TxtLCoimd.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimd.TabIndex = 197
        Me.TxtLCoimd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimc
        '
        Me.TxtLCoimc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimc.Location = New System.Drawing.Point(340, 33)
        Me.TxtLCoimc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimc.MaxLength = 6
        Me.TxtLCoimc.Name = "TxtLCoimc"
        Me.TxtLCoimc.ReadOnly = True
        Me.TxtLCoimc.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimc.TabIndex = 196
        Me.TxtLCoimc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimb
        '
        Me.TxtLCoimb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimb.Location = New System.Drawing.Point(237, 33)
        Me.TxtLCoimb.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoimb.MaxLength = 6
        Me.TxtLCoimb.Name = "TxtLCoimb"
        Me.TxtLCoimb.ReadOnly = True
        Me.TxtLCoimb.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoimb.TabIndex = 195
        Me.TxtLCoimb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoima
        '
        Me.TxtLCoima.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoima.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoima.Location = New System.Drawing.Point(135, 33)
        Me.TxtLCoima.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLCoima.MaxLength = 6
        Me.TxtLCoima.Name = "TxtLCoima"
        Me.TxtLCoima.ReadOnly = True
        Me.TxtLCoima.Size = New System.Drawing.Size(93, 24)
        Me.TxtLCoima.TabIndex = 194
        Me.TxtLCoima.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmEEli
        '
        Me.TxtKtmEEli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmEEli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmEEli.Location = New System.Drawing.Point(549, 210)
        Me.TxtKtmEEli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmEEli.MaxLength = 6
        Me.TxtKtmEEli.Name = "TxtKtmEEli"
        Me.TxtKtmEEli.Size = New System.Drawing.Size(101, 24)
        Me.TxtKtmEEli.TabIndex = 189
        Me.TxtKtmEEli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(24, 213)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(70, 17)
        Me.Label68.TabIndex = 96
        Me.Label68.Text = "LC. DEFIN"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(24, 162)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(67, 17)
        Me.Label69.TabIndex = 96
        Me.Label69.Text = "TERCERA"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(24, 135)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(69, 17)
        Me.Label70.TabIndex = 96
        Me.Label70.Text = "SEGUNDA"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(24, 106)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(64, 17)
        Me.Label71.TabIndex = 96
        Me.Label71.Text = "PRIMERA"
        '
        'TxtKtmrdi3i
        '
        Me.TxtKtmrdi3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrdi3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrdi3i.Location = New System.Drawing.Point(953, 262)
        Me.TxtKtmrdi3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrdi3i.MaxLength = 6
        Me.TxtKtmrdi3i.Name = "TxtKtmrdi3i"
        Me.TxtKtmrdi3i.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrdi3i.TabIndex = 176
        Me.TxtKtmrdi3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrdi2i
        '
        Me.TxtKtmrdi2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrdi2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrdi2i.Location = New System.Drawing.Point(953, 262)
        Me.TxtKtmrdi2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrdi2i.MaxLength = 6
        Me.TxtKtmrdi2i.Name = "TxtKtmrdi2i"
        Me.TxtKtmrdi2i.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrdi2i.TabIndex = 158
        Me.TxtKtmrdi2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrdi1i
        '
        Me.TxtKtmrdi1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrdi1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrdi1i.Location = New System.Drawing.Point(953, 261)
        Me.TxtKtmrdi1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrdi1i.MaxLength = 6
        Me.TxtKtmrdi1i.Name = "TxtKtmrdi1i"
        Me.TxtKtmrdi1i.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrdi1i.TabIndex = 140
        Me.TxtKtmrdi1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrcb3i
        '
        Me.TxtKtmrcb3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrcb3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrcb3i.Location = New System.Drawing.Point(852, 261)
        Me.TxtKtmrcb3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrcb3i.MaxLength = 6
        Me.TxtKtmrcb3i.Name = "TxtKtmrcb3i"
        Me.TxtKtmrcb3i.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrcb3i.TabIndex = 175
        Me.TxtKtmrcb3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrcb2i
        '
        Me.TxtKtmrcb2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrcb2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrcb2i.Location = New System.Drawing.Point(851, 262)
        Me.TxtKtmrcb2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrcb2i.MaxLength = 6
        Me.TxtKtmrcb2i.Name = "TxtKtmrcb2i"
        Me.TxtKtmrcb2i.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrcb2i.TabIndex = 157
        Me.TxtKtmrcb2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmrcb1i
        '
        Me.TxtKtmrcb1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmrcb1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmrcb1i.Location = New System.Drawing.Point(851, 261)
        Me.TxtKtmrcb1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmrcb1i.MaxLength = 6
        Me.TxtKtmrcb1i.Name = "TxtKtmrcb1i"
        Me.TxtKtmrcb1i.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmrcb1i.TabIndex = 139
        Me.TxtKtmrcb1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmotri
        '
        Me.TxtKtmotri.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmotri.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmotri.Location = New System.Drawing.Point(939, 210)
        Me.TxtKtmotri.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmotri.MaxLength = 20
        Me.TxtKtmotri.Name = "TxtKtmotri"
        Me.TxtKtmotri.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmotri.TabIndex = 192
        Me.TxtKtmotri.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmav3i
        '
        Me.TxtKtmav3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmav3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmav3i.Location = New System.Drawing.Point(939, 159)
        Me.TxtKtmav3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmav3i.MaxLength = 6
        Me.TxtKtmav3i.Name = "TxtKtmav3i"
        Me.TxtKtmav3i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmav3i.TabIndex = 174
        Me.TxtKtmav3i.Text = "20/"
        Me.TxtKtmav3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmav2i
        '
        Me.TxtKtmav2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmav2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmav2i.Location = New System.Drawing.Point(939, 130)
        Me.TxtKtmav2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmav2i.MaxLength = 6
        Me.TxtKtmav2i.Name = "TxtKtmav2i"
        Me.TxtKtmav2i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmav2i.TabIndex = 156
        Me.TxtKtmav2i.Text = "20/"
        Me.TxtKtmav2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcoli
        '
        Me.TxtKtmcoli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcoli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcoli.Location = New System.Drawing.Point(837, 210)
        Me.TxtKtmcoli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcoli.MaxLength = 20
        Me.TxtKtmcoli.Name = "TxtKtmcoli"
        Me.TxtKtmcoli.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmcoli.TabIndex = 191
        Me.TxtKtmcoli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmav1i
        '
        Me.TxtKtmav1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmav1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmav1i.Location = New System.Drawing.Point(939, 103)
        Me.TxtKtmav1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmav1i.MaxLength = 6
        Me.TxtKtmav1i.Name = "TxtKtmav1i"
        Me.TxtKtmav1i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmav1i.TabIndex = 138
        Me.TxtKtmav1i.Text = "20/"
        Me.TxtKtmav1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmee3i
        '
        Me.TxtKtmee3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmee3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmee3i.Location = New System.Drawing.Point(805, 159)
        Me.TxtKtmee3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmee3i.MaxLength = 6
        Me.TxtKtmee3i.Name = "TxtKtmee3i"
        Me.TxtKtmee3i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmee3i.TabIndex = 173
        Me.TxtKtmee3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmee2i
        '
        Me.TxtKtmee2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmee2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmee2i.Location = New System.Drawing.Point(805, 130)
        Me.TxtKtmee2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmee2i.MaxLength = 6
        Me.TxtKtmee2i.Name = "TxtKtmee2i"
        Me.TxtKtmee2i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmee2i.TabIndex = 155
        Me.TxtKtmee2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmmati
        '
        Me.TxtKtmmati.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmmati.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmmati.Location = New System.Drawing.Point(659, 210)
        Me.TxtKtmmati.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmmati.MaxLength = 20
        Me.TxtKtmmati.Name = "TxtKtmmati"
        Me.TxtKtmmati.Size = New System.Drawing.Size(171, 24)
        Me.TxtKtmmati.TabIndex = 190
        Me.TxtKtmmati.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmee1i
        '
        Me.TxtKtmee1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmee1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmee1i.Location = New System.Drawing.Point(805, 103)
        Me.TxtKtmee1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmee1i.MaxLength = 6
        Me.TxtKtmee1i.Name = "TxtKtmee1i"
        Me.TxtKtmee1i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmee1i.TabIndex = 137
        Me.TxtKtmee1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmsob3i
        '
        Me.TxtKtmsob3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmsob3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmsob3i.Location = New System.Drawing.Point(672, 159)
        Me.TxtKtmsob3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmsob3i.MaxLength = 6
        Me.TxtKtmsob3i.Name = "TxtKtmsob3i"
        Me.TxtKtmsob3i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmsob3i.TabIndex = 172
        Me.TxtKtmsob3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmsob2i
        '
        Me.TxtKtmsob2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmsob2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmsob2i.Location = New System.Drawing.Point(672, 130)
        Me.TxtKtmsob2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmsob2i.MaxLength = 6
        Me.TxtKtmsob2i.Name = "TxtKtmsob2i"
        Me.TxtKtmsob2i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmsob2i.TabIndex = 154
        Me.TxtKtmsob2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdisli
        '
        Me.TxtKtmdisli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdisli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdisli.Location = New System.Drawing.Point(448, 210)
        Me.TxtKtmdisli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdisli.MaxLength = 6
        Me.TxtKtmdisli.Name = "TxtKtmdisli"
        Me.TxtKtmdisli.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmdisli.TabIndex = 188
        Me.TxtKtmdisli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmsob1i
        '
        Me.TxtKtmsob1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmsob1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmsob1i.Location = New System.Drawing.Point(672, 103)
        Me.TxtKtmsob1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmsob1i.MaxLength = 6
        Me.TxtKtmsob1i.Name = "TxtKtmsob1i"
        Me.TxtKtmsob1i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmsob1i.TabIndex = 136
        Me.TxtKtmsob1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdis3i
        '
        Me.TxtKtmdis3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdis3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdis3i.Location = New System.Drawing.Point(539, 159)
        Me.TxtKtmdis3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdis3i.MaxLength = 6
        Me.TxtKtmdis3i.Name = "TxtKtmdis3i"
        Me.TxtKtmdis3i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdis3i.TabIndex = 171
        Me.TxtKtmdis3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdis2i
        '
        Me.TxtKtmdis2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdis2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdis2i.Location = New System.Drawing.Point(539, 130)
        Me.TxtKtmdis2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdis2i.MaxLength = 6
        Me.TxtKtmdis2i.Name = "TxtKtmdis2i"
        Me.TxtKtmdis2i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdis2i.TabIndex = 153
        Me.TxtKtmdis2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdimli
        '
        Me.TxtKtmdimli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdimli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdimli.Location = New System.Drawing.Point(345, 210)
        Me.TxtKtmdimli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdimli.MaxLength = 6
        Me.TxtKtmdimli.Name = "TxtKtmdimli"
        Me.TxtKtmdimli.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmdimli.TabIndex = 187
        Me.TxtKtmdimli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdis1i
        '
        Me.TxtKtmdis1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdis1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdis1i.Location = New System.Drawing.Point(539, 103)
        Me.TxtKtmdis1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdis1i.MaxLength = 6
        Me.TxtKtmdis1i.Name = "TxtKtmdis1i"
        Me.TxtKtmdis1i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdis1i.TabIndex = 135
        Me.TxtKtmdis1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdim3i
        '
        Me.TxtKtmdim3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdim3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdim3i.Location = New System.Drawing.Point(405, 159)
        Me.TxtKtmdim3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdim3i.MaxLength = 6
        Me.TxtKtmdim3i.Name = "TxtKtmdim3i"
        Me.TxtKtmdim3i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdim3i.TabIndex = 170
        Me.TxtKtmdim3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdim2i
        '
        Me.TxtKtmdim2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdim2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdim2i.Location = New System.Drawing.Point(405, 130)
        Me.TxtKtmdim2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdim2i.MaxLength = 6
        Me.TxtKtmdim2i.Name = "TxtKtmdim2i"
        Me.TxtKtmdim2i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdim2i.TabIndex = 152
        Me.TxtKtmdim2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcbli
        '
        Me.TxtKtmcbli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcbli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcbli.Location = New System.Drawing.Point(243, 210)
        Me.TxtKtmcbli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcbli.MaxLength = 6
        Me.TxtKtmcbli.Name = "TxtKtmcbli"
        Me.TxtKtmcbli.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmcbli.TabIndex = 186
        Me.TxtKtmcbli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmdim1i
        '
        Me.TxtKtmdim1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmdim1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmdim1i.Location = New System.Drawing.Point(405, 103)
        Me.TxtKtmdim1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmdim1i.MaxLength = 6
        Me.TxtKtmdim1i.Name = "TxtKtmdim1i"
        Me.TxtKtmdim1i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmdim1i.TabIndex = 134
        Me.TxtKtmdim1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcb3i
        '
        Me.TxtKtmcb3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcb3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcb3i.Location = New System.Drawing.Point(273, 159)
        Me.TxtKtmcb3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcb3i.MaxLength = 6
        Me.TxtKtmcb3i.Name = "TxtKtmcb3i"
        Me.TxtKtmcb3i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmcb3i.TabIndex = 169
        Me.TxtKtmcb3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcb2i
        '
        Me.TxtKtmcb2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcb2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcb2i.Location = New System.Drawing.Point(273, 130)
        Me.TxtKtmcb2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcb2i.MaxLength = 6
        Me.TxtKtmcb2i.Name = "TxtKtmcb2i"
        Me.TxtKtmcb2i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmcb2i.TabIndex = 151
        Me.TxtKtmcb2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpdli
        '
        Me.TxtKtmpdli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpdli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpdli.Location = New System.Drawing.Point(135, 210)
        Me.TxtKtmpdli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpdli.MaxLength = 6
        Me.TxtKtmpdli.Name = "TxtKtmpdli"
        Me.TxtKtmpdli.Size = New System.Drawing.Size(93, 24)
        Me.TxtKtmpdli.TabIndex = 185
        Me.TxtKtmpdli.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmcb1i
        '
        Me.TxtKtmcb1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmcb1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmcb1i.Location = New System.Drawing.Point(273, 103)
        Me.TxtKtmcb1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmcb1i.MaxLength = 6
        Me.TxtKtmcb1i.Name = "TxtKtmcb1i"
        Me.TxtKtmcb1i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmcb1i.TabIndex = 133
        Me.TxtKtmcb1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpd3i
        '
        Me.TxtKtmpd3i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpd3i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpd3i.Location = New System.Drawing.Point(135, 159)
        Me.TxtKtmpd3i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpd3i.MaxLength = 6
        Me.TxtKtmpd3i.Name = "TxtKtmpd3i"
        Me.TxtKtmpd3i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmpd3i.TabIndex = 168
        Me.TxtKtmpd3i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpd2i
        '
        Me.TxtKtmpd2i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpd2i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpd2i.Location = New System.Drawing.Point(135, 130)
        Me.TxtKtmpd2i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpd2i.MaxLength = 6
        Me.TxtKtmpd2i.Name = "TxtKtmpd2i"
        Me.TxtKtmpd2i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmpd2i.TabIndex = 150
        Me.TxtKtmpd2i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtKtmpd1i
        '
        Me.TxtKtmpd1i.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKtmpd1i.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtKtmpd1i.Location = New System.Drawing.Point(135, 103)
        Me.TxtKtmpd1i.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtKtmpd1i.MaxLength = 6
        Me.TxtKtmpd1i.Name = "TxtKtmpd1i"
        Me.TxtKtmpd1i.Size = New System.Drawing.Size(125, 24)
        Me.TxtKtmpd1i.TabIndex = 132
        Me.TxtKtmpd1i.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(152, 191)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(886, 17)
        Me.Label72.TabIndex = 92
        Me.Label72.Text = "PODER                 C.B.               DIAMETRO            DISEÑO                  EE                          MATERIAL                        COLOR                   OTROS"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Maroon
        Me.Label73.Location = New System.Drawing.Point(132, 82)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(942, 17)
        Me.Label73.TabIndex = 92
        Me.Label73.Text = "         PODER                         C.B.                        DIAMETRO                 DISEÑO                  SOBRERE                        E.E.                          A.V.                 "
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Enabled = False
        Me.BtnBuscar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBuscar.Image = CType(resources.GetObject("BtnBuscar.Image"), System.Drawing.Image)
        Me.BtnBuscar.Location = New System.Drawing.Point(1348, 116)
        Me.BtnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(32, 30)
        Me.BtnBuscar.TabIndex = 4
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1066, 121)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 20)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "ID. PACIENTE :"
        '
        'TxtPaciente
        '
        Me.TxtPaciente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(1223, 118)
        Me.TxtPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPaciente.MaxLength = 8
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.Size = New System.Drawing.Size(119, 26)
        Me.TxtPaciente.TabIndex = 3
        '
        'grpdats
        '
        Me.grpdats.BackColor = System.Drawing.Color.Transparent
        Me.grpdats.Controls.Add(Me.TxtHistoria)
        Me.grpdats.Controls.Add(Me.Label52)
        Me.grpdats.Controls.Add(Me.TxtFecnac)
        Me.grpdats.Controls.Add(Me.TxtProfe)
        Me.grpdats.Controls.Add(Me.Label21)
        Me.grpdats.Controls.Add(Me.Label4)
        Me.grpdats.Controls.Add(Me.TxtNomcli)
        Me.grpdats.Controls.Add(Me.TxtApelcli)
        Me.grpdats.Controls.Add(Me.PictureBox5)
        Me.grpdats.Controls.Add(Me.PictureBox2)
        Me.grpdats.Controls.Add(Me.Label14)
        Me.grpdats.Controls.Add(Me.Label54)
        Me.grpdats.Controls.Add(Me.TxtEdad)
        Me.grpdats.Enabled = False
        Me.grpdats.Location = New System.Drawing.Point(45, 144)
        Me.grpdats.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpdats.Name = "grpdats"
        Me.grpdats.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpdats.Size = New System.Drawing.Size(1419, 82)
        Me.grpdats.TabIndex = 58
        Me.grpdats.TabStop = False
        '
        'TxtFecnac
        '
        Me.TxtFecnac.BackColor = System.Drawing.Color.White
        Me.TxtFecnac.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecnac.Location = New System.Drawing.Point(167, 47)
        Me.TxtFecnac.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFecnac.MaxLength = 100
        Me.TxtFecnac.Name = "TxtFecnac"
        Me.TxtFecnac.ReadOnly = True
        Me.TxtFecnac.Size = New System.Drawing.Size(155, 26)
        Me.TxtFecnac.TabIndex = 5
        Me.TxtFecnac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtProfe
        '
        Me.TxtProfe.BackColor = System.Drawing.Color.White
        Me.TxtProfe.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProfe.Location = New System.Drawing.Point(987, 47)
        Me.TxtProfe.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProfe.MaxLength = 100
        Me.TxtProfe.Name = "TxtProfe"
        Me.TxtProfe.ReadOnly = True
        Me.TxtProfe.Size = New System.Drawing.Size(417, 26)
        Me.TxtProfe.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(713, 50)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(271, 20)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "PROFESIÓN / OCUPACION :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(51, 16)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(394, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "NOMBRES Y APELLIDOS DEL PACIENTE :"
        '
        'TxtNomcli
        '
        Me.TxtNomcli.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomcli.Location = New System.Drawing.Point(453, 14)
        Me.TxtNomcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNomcli.MaxLength = 100
        Me.TxtNomcli.Name = "TxtNomcli"
        Me.TxtNomcli.Size = New System.Drawing.Size(351, 26)
        Me.TxtNomcli.TabIndex = 5
    End Sub
End Class
