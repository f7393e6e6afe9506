Partial Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenTrabajo))
        Me.RxfaaoAvc.Size = New System.Drawing.Size(56, 21)
        Me.RxfaaoAvc.TabIndex = 70
        Me.RxfaaoAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaaoAv
        '
        Me.RxfaaoAv.BackColor = System.Drawing.Color.White
        Me.RxfaaoAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaaoAv.Location = New System.Drawing.Point(189, 102)
        Me.RxfaaoAv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaaoAv.MaxLength = 8
        Me.RxfaaoAv.Name = "RxfaaoAv"
        Me.RxfaaoAv.ReadOnly = True
        Me.RxfaaoAv.Size = New System.Drawing.Size(56, 21)
        Me.RxfaaoAv.TabIndex = 69
        Me.RxfaaoAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Olive
        Me.Label124.Location = New System.Drawing.Point(225, 86)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(44, 15)
        Me.Label124.TabIndex = 79
        Me.Label124.Text = "AV / AO"
        '
        'RxfaoiAvc
        '
        Me.RxfaoiAvc.BackColor = System.Drawing.Color.White
        Me.RxfaoiAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaoiAvc.Location = New System.Drawing.Point(249, 58)
        Me.RxfaoiAvc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaoiAvc.MaxLength = 8
        Me.RxfaoiAvc.Name = "RxfaoiAvc"
        Me.RxfaoiAvc.ReadOnly = True
        Me.RxfaoiAvc.Size = New System.Drawing.Size(56, 21)
        Me.RxfaoiAvc.TabIndex = 68
        Me.RxfaoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaDp
        '
        Me.RxfaDp.BackColor = System.Drawing.Color.White
        Me.RxfaDp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaDp.Location = New System.Drawing.Point(53, 102)
        Me.RxfaDp.MaxLength = 6
        Me.RxfaDp.Name = "RxfaDp"
        Me.RxfaDp.ReadOnly = True
        Me.RxfaDp.Size = New System.Drawing.Size(46, 21)
        Me.RxfaDp.TabIndex = 72
        Me.RxfaDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodAvc
        '
        Me.RxfaodAvc.BackColor = System.Drawing.Color.White
        Me.RxfaodAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaodAvc.Location = New System.Drawing.Point(249, 32)
        Me.RxfaodAvc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaodAvc.MaxLength = 8
        Me.RxfaodAvc.Name = "RxfaodAvc"
        Me.RxfaodAvc.ReadOnly = True
        Me.RxfaodAvc.Size = New System.Drawing.Size(56, 21)
        Me.RxfaodAvc.TabIndex = 63
        Me.RxfaodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodEje
        '
        Me.RxfaodEje.BackColor = System.Drawing.Color.White
        Me.RxfaodEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaodEje.Location = New System.Drawing.Point(140, 32)
        Me.RxfaodEje.MaxLength = 6
        Me.RxfaodEje.Name = "RxfaodEje"
        Me.RxfaodEje.ReadOnly = True
        Me.RxfaodEje.Size = New System.Drawing.Size(46, 21)
        Me.RxfaodEje.TabIndex = 70
        Me.RxfaodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodCyl
        '
        Me.RxfaodCyl.BackColor = System.Drawing.Color.White
        Me.RxfaodCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaodCyl.Location = New System.Drawing.Point(91, 32)
        Me.RxfaodCyl.MaxLength = 6
        Me.RxfaodCyl.Name = "RxfaodCyl"
        Me.RxfaodCyl.ReadOnly = True
        Me.RxfaodCyl.Size = New System.Drawing.Size(46, 21)
        Me.RxfaodCyl.TabIndex = 68
        Me.RxfaodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Green
        Me.Label125.Location = New System.Drawing.Point(256, 16)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(45, 15)
        Me.Label125.TabIndex = 76
        Me.Label125.Text = "AV / VC"
        '
        'RxfaodEsf
        '
        Me.RxfaodEsf.BackColor = System.Drawing.Color.White
        Me.RxfaodEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaodEsf.Location = New System.Drawing.Point(40, 32)
        Me.RxfaodEsf.MaxLength = 6
        Me.RxfaodEsf.Name = "RxfaodEsf"
        Me.RxfaodEsf.ReadOnly = True
        Me.RxfaodEsf.Size = New System.Drawing.Size(46, 21)
        Me.RxfaodEsf.TabIndex = 66
        Me.RxfaodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiAv
        '
        Me.RxfaoiAv.BackColor = System.Drawing.Color.White
        Me.RxfaoiAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaoiAv.Location = New System.Drawing.Point(189, 58)
        Me.RxfaoiAv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaoiAv.MaxLength = 15
        Me.RxfaoiAv.Name = "RxfaoiAv"
        Me.RxfaoiAv.ReadOnly = True
        Me.RxfaoiAv.Size = New System.Drawing.Size(56, 21)
        Me.RxfaoiAv.TabIndex = 67
        Me.RxfaoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaodAv
        '
        Me.RxfaodAv.BackColor = System.Drawing.Color.White
        Me.RxfaodAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaodAv.Location = New System.Drawing.Point(189, 32)
        Me.RxfaodAv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaodAv.MaxLength = 15
        Me.RxfaodAv.Name = "RxfaodAv"
        Me.RxfaodAv.ReadOnly = True
        Me.RxfaodAv.Size = New System.Drawing.Size(56, 21)
        Me.RxfaodAv.TabIndex = 62
        Me.RxfaodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(125, 86)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(31, 15)
        Me.Label126.TabIndex = 73
        Me.Label126.Text = "Add."
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(64, 86)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(25, 15)
        Me.Label127.TabIndex = 71
        Me.Label127.Text = "DP."
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Green
        Me.Label128.Location = New System.Drawing.Point(148, 16)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(32, 15)
        Me.Label128.TabIndex = 67
        Me.Label128.Text = "Eje º"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Green
        Me.Label129.Location = New System.Drawing.Point(101, 16)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(27, 15)
        Me.Label129.TabIndex = 66
        Me.Label129.Text = "Cyl."
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Green
        Me.Label130.Location = New System.Drawing.Point(196, 16)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(43, 15)
        Me.Label130.TabIndex = 65
        Me.Label130.Text = "AV / VL"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Navy
        Me.Label132.Location = New System.Drawing.Point(10, 60)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(19, 15)
        Me.Label132.TabIndex = 64
        Me.Label132.Text = "OI"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Green
        Me.Label133.Location = New System.Drawing.Point(50, 16)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(28, 15)
        Me.Label133.TabIndex = 63
        Me.Label133.Text = "Esf."
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Navy
        Me.Label134.Location = New System.Drawing.Point(10, 35)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(25, 15)
        Me.Label134.TabIndex = 62
        Me.Label134.Text = "OD"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PictureBox37)
        Me.GroupBox6.Controls.Add(Me.OptVla)
        Me.GroupBox6.Controls.Add(Me.OptMla)
        Me.GroupBox6.Controls.Add(Me.OptVca)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(242, 275)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(550, 48)
        Me.GroupBox6.TabIndex = 41
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Medidas"
        '
        'PictureBox37
        '
        Me.PictureBox37.BackgroundImage = CType(resources.GetObject("PictureBox37.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox37.Location = New System.Drawing.Point(10, 20)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox37.TabIndex = 72
        Me.PictureBox37.TabStop = False
        '
        'OptVla
        '
        Me.OptVla.AutoSize = True
        Me.OptVla.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptVla.ForeColor = System.Drawing.Color.Olive
        Me.OptVla.Location = New System.Drawing.Point(231, 19)
        Me.OptVla.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptVla.Name = "OptVla"
        Me.OptVla.Size = New System.Drawing.Size(169, 21)
        Me.OptVla.TabIndex = 70
        Me.OptVla.Text = "VL - VISTA LEJANA"
        Me.OptVla.UseVisualStyleBackColor = True
        '
        'OptMla
        '
        Me.OptMla.AutoSize = True
        Me.OptMla.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMla.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptMla.Location = New System.Drawing.Point(404, 19)
        Me.OptMla.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptMla.Name = "OptMla"
        Me.OptMla.Size = New System.Drawing.Size(123, 21)
        Me.OptMla.TabIndex = 71
        Me.OptMla.Text = "MULTIFOCAL"
        Me.OptMla.UseVisualStyleBackColor = True
        '
        'OptVca
        '
        Me.OptVca.AutoSize = True
        Me.OptVca.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptVca.ForeColor = System.Drawing.Color.Green
        Me.OptVca.Location = New System.Drawing.Point(45, 19)
        Me.OptVca.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptVca.Name = "OptVca"
        Me.OptVca.Size = New System.Drawing.Size(184, 21)
        Me.OptVca.TabIndex = 69
        Me.OptVca.Text = "VC - VISTA CERCANA"
        Me.OptVca.UseVisualStyleBackColor = True
        '
        'LblTipvis
        '
        Me.LblTipvis.BackColor = System.Drawing.Color.Transparent
        Me.LblTipvis.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LblTipvis.ForeColor = System.Drawing.Color.Purple
        Me.LblTipvis.Location = New System.Drawing.Point(9, 280)
        Me.LblTipvis.Name = "LblTipvis"
        Me.LblTipvis.Size = New System.Drawing.Size(171, 41)
        Me.LblTipvis.TabIndex = 56
        Me.LblTipvis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.TxtDiferencia)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.TxtRecibe)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage2.Size = New System.Drawing.Size(1157, 562)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Productos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(982, 496)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(144, 23)
        Me.Label28.TabIndex = 68
        Me.Label28.Text = "DIFERENCIA"
        '
        'TxtDiferencia
        '
        Me.TxtDiferencia.BackColor = System.Drawing.Color.White
        Me.TxtDiferencia.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiferencia.ForeColor = System.Drawing.Color.Navy
        Me.TxtDiferencia.Location = New System.Drawing.Point(1010, 523)
        Me.TxtDiferencia.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDiferencia.Name = "TxtDiferencia"
        Me.TxtDiferencia.ReadOnly = True
        Me.TxtDiferencia.Size = New System.Drawing.Size(84, 30)
        Me.TxtDiferencia.TabIndex = 83
        Me.TxtDiferencia.Text = "0,00"
        Me.TxtDiferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(730, 496)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(118, 23)
        Me.Label27.TabIndex = 66
        Me.Label27.Text = "RECIBIDO"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label87)
        Me.GroupBox8.Controls.Add(Me.Label86)
        Me.GroupBox8.Controls.Add(Me.TxtNtrans)
        Me.GroupBox8.Controls.Add(Me.Label85)
        Me.GroupBox8.Controls.Add(Me.PictureBox36)
        Me.GroupBox8.Controls.Add(Me.TxtTransfer)
        Me.GroupBox8.Controls.Add(Me.BtnElimTransfer)
        Me.GroupBox8.Controls.Add(Me.Label84)
        Me.GroupBox8.Controls.Add(Me.Label83)
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Controls.Add(Me.GroupBox11)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(722, 11)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox8.Size = New System.Drawing.Size(423, 479)
        Me.GroupBox8.TabIndex = 58
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Formas de Pago"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Enabled = False
        Me.Label87.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.Label87.ForeColor = System.Drawing.Color.Navy
        Me.Label87.Location = New System.Drawing.Point(61, 172)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(112, 17)
        Me.Label87.TabIndex = 96
        Me.Label87.Text = "Transferencia :"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Enabled = False
        Me.Label86.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(250, 202)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(51, 14)
        Me.Label86.TabIndex = 95
        Me.Label86.Text = "Valor :"
        '
        'TxtNtrans
        '
        Me.TxtNtrans.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNtrans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtNtrans.Location = New System.Drawing.Point(133, 198)
        Me.TxtNtrans.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNtrans.MaxLength = 7
        Me.TxtNtrans.Name = "TxtNtrans"
        Me.TxtNtrans.ReadOnly = True
        Me.TxtNtrans.Size = New System.Drawing.Size(104, 24)
        Me.TxtNtrans.TabIndex = 93
        Me.TxtNtrans.Text = "0"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Enabled = False
        Me.Label85.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(22, 202)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(79, 14)
        Me.Label85.TabIndex = 94
        Me.Label85.Text = "Nº Transf :"
        '
        'PictureBox36
        '
        Me.PictureBox36.BackgroundImage = CType(resources.GetObject("PictureBox36.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox36.Location = New System.Drawing.Point(22, 171)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox36.TabIndex = 92
        Me.PictureBox36.TabStop = False
        '
        'TxtTransfer
        '
        Me.TxtTransfer.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransfer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTransfer.Location = New System.Drawing.Point(312, 198)
        Me.TxtTransfer.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTransfer.MaxLength = 6
        Me.TxtTransfer.Name = "TxtTransfer"
        Me.TxtTransfer.ReadOnly = True
        Me.TxtTransfer.Size = New System.Drawing.Size(66, 24)
        Me.TxtTransfer.TabIndex = 69
        Me.TxtTransfer.Text = "0,00"
        Me.TxtTransfer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnElimTransfer
        '
        Me.BtnElimTransfer.Enabled = False
        Me.BtnElimTransfer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimTransfer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimTransfer.Image = CType(resources.GetObject("BtnElimTransfer.Image"), System.Drawing.Image)
        Me.BtnElimTransfer.Location = New System.Drawing.Point(382, 197)
        Me.BtnElimTransfer.Name = "BtnElimTransfer"
        Me.BtnElimTransfer.Size = New System.Drawing.Size(24, 24)
        Me.BtnElimTransfer.TabIndex = 88
        Me.BtnElimTransfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimTransfer.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Purple
        Me.Label84.Location = New System.Drawing.Point(86, 17)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(263, 18)
        Me.Label84.TabIndex = 72
        Me.Label84.Text = "Selección de Formas de Pago"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(26, 281)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(380, 18)
        Me.Label83.TabIndex = 71
        Me.Label83.Text = "Detalle de Pago con Tarjetas y/o Cheques"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TxtLote)
        Me.GroupBox12.Controls.Add(Me.PictureBox33)
        Me.GroupBox12.Controls.Add(Me.Label64)
        Me.GroupBox12.Controls.Add(Me.OptDifiere)
        Me.GroupBox12.Controls.Add(Me.OptCorriente)
        Me.GroupBox12.Controls.Add(Me.TxtBancos)
        Me.GroupBox12.Controls.Add(Me.BtnPagos)
        Me.GroupBox12.Controls.Add(Me.TxtPagos)
        Me.GroupBox12.Controls.Add(Me.Label37)
        Me.GroupBox12.Controls.Add(Me.PictureBox32)
        Me.GroupBox12.Controls.Add(Me.Label36)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.PictureBox27)
        Me.GroupBox12.Controls.Add(Me.TxtDifiere)
        Me.GroupBox12.Controls.Add(Me.OptData)
        Me.GroupBox12.Controls.Add(Me.OptMedia)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.PictureBox24)
        Me.GroupBox12.Controls.Add(Me.TxtVoucher)
        Me.GroupBox12.Controls.Add(Me.Label30)
        Me.GroupBox12.Controls.Add(Me.Label33)
        Me.GroupBox12.Controls.Add(Me.PictureBox25)
        Me.GroupBox12.Controls.Add(Me.TxtNcheque)
        Me.GroupBox12.Controls.Add(Me.Label32)
        Me.GroupBox12.Enabled = False
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox12.Location = New System.Drawing.Point(14, 301)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox12.Size = New System.Drawing.Size(401, 167)
        Me.GroupBox12.TabIndex = 70
        Me.GroupBox12.TabStop = False
        '
        'TxtLote
        '
        Me.TxtLote.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLote.Location = New System.Drawing.Point(116, 74)
        Me.TxtLote.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLote.MaxLength = 7
        Me.TxtLote.Name = "TxtLote"
        Me.TxtLote.ReadOnly = True
        Me.TxtLote.Size = New System.Drawing.Size(62, 24)
        Me.TxtLote.TabIndex = 74
        Me.TxtLote.Text = "0"
        '
        'PictureBox33
        '
        Me.PictureBox33.BackgroundImage = CType(resources.GetObject("PictureBox33.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox33.Location = New System.Drawing.Point(16, 76)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox33.TabIndex = 91
        Me.PictureBox33.TabStop = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Enabled = False
        Me.Label64.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(42, 78)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(66, 14)
        Me.Label64.TabIndex = 90
        Me.Label64.Text = "Nº Lote :"
        '
        'OptDifiere
        '
        Me.OptDifiere.AutoSize = True
        Me.OptDifiere.Enabled = False
        Me.OptDifiere.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.OptDifiere.ForeColor = System.Drawing.Color.Navy
        Me.OptDifiere.Location = New System.Drawing.Point(219, 104)
        Me.OptDifiere.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptDifiere.Name = "OptDifiere"
        Me.OptDifiere.Size = New System.Drawing.Size(79, 18)
        Me.OptDifiere.TabIndex = 77
        Me.OptDifiere.Text = "Diferido"
        Me.OptDifiere.UseVisualStyleBackColor = True
        '
        'OptCorriente
        '
        Me.OptCorriente.AutoSize = True
        Me.OptCorriente.Enabled = False
        Me.OptCorriente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.OptCorriente.ForeColor = System.Drawing.Color.Navy
        Me.OptCorriente.Location = New System.Drawing.Point(127, 104)
        Me.OptCorriente.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptCorriente.Name = "OptCorriente"
        Me.OptCorriente.Size = New System.Drawing.Size(88, 18)
        Me.OptCorriente.TabIndex = 76
        Me.OptCorriente.Text = "Corriente"
        Me.OptCorriente.UseVisualStyleBackColor = True
        '
        'TxtBancos
        '
        Me.TxtBancos.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtBancos.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtBancos.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBancos.Location = New System.Drawing.Point(158, 45)
        Me.TxtBancos.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtBancos.Name = "TxtBancos"
        Me.TxtBancos.Size = New System.Drawing.Size(234, 24)
        Me.TxtBancos.TabIndex = 73
        Me.TxtBancos.Visible = False
        '
        'BtnPagos
        '
        Me.BtnPagos.Enabled = False
        Me.BtnPagos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPagos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPagos.Image = CType(resources.GetObject("BtnPagos.Image"), System.Drawing.Image)
        Me.BtnPagos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPagos.Location = New System.Drawing.Point(307, 131)
        Me.BtnPagos.Name = "BtnPagos"
        Me.BtnPagos.Size = New System.Drawing.Size(84, 24)
        Me.BtnPagos.TabIndex = 81
        Me.BtnPagos.Text = "Ingresar"
        Me.BtnPagos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPagos.UseVisualStyleBackColor = True
        '
        'TxtPagos
        '
        Me.TxtPagos.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtPagos.Location = New System.Drawing.Point(241, 132)
        Me.TxtPagos.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPagos.MaxLength = 6
        Me.TxtPagos.Name = "TxtPagos"
        Me.TxtPagos.ReadOnly = True
        Me.TxtPagos.Size = New System.Drawing.Size(55, 24)
        Me.TxtPagos.TabIndex = 80
        Me.TxtPagos.Text = "0,00"
        Me.TxtPagos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(190, 136)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 14)
        Me.Label37.TabIndex = 88
        Me.Label37.Text = "Valor :"
        '
        'PictureBox32
        '
        Me.PictureBox32.BackgroundImage = CType(resources.GetObject("PictureBox32.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox32.Location = New System.Drawing.Point(16, 104)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox32.TabIndex = 86
        Me.PictureBox32.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Enabled = False
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(42, 106)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 14)
        Me.Label36.TabIndex = 85
        Me.Label36.Text = "Plazos :"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Enabled = False
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(332, 106)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(63, 14)
        Me.Label35.TabIndex = 84
        Me.Label35.Text = "mes(es)"
        '
        'PictureBox27
        '
        Me.PictureBox27.BackgroundImage = CType(resources.GetObject("PictureBox27.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox27.Location = New System.Drawing.Point(16, 21)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox27.TabIndex = 80
        Me.PictureBox27.TabStop = False
        '
        'TxtDifiere
        '
        Me.TxtDifiere.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDifiere.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtDifiere.Location = New System.Drawing.Point(307, 102)
        Me.TxtDifiere.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDifiere.Name = "TxtDifiere"
        Me.TxtDifiere.ReadOnly = True
        Me.TxtDifiere.Size = New System.Drawing.Size(21, 24)
        Me.TxtDifiere.TabIndex = 78
        Me.TxtDifiere.Text = "0"
        Me.TxtDifiere.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OptData
        '
        Me.OptData.AutoSize = True
        Me.OptData.Enabled = False
        Me.OptData.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptData.ForeColor = System.Drawing.Color.Navy
        Me.OptData.Location = New System.Drawing.Point(176, 21)
        Me.OptData.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptData.Name = "OptData"
        Me.OptData.Size = New System.Drawing.Size(88, 18)
        Me.OptData.TabIndex = 71
        Me.OptData.TabStop = True
        Me.OptData.Text = "Data Fast"
        Me.OptData.UseVisualStyleBackColor = True
        '
        'OptMedia
        '
        Me.OptMedia.AutoSize = True
        Me.OptMedia.Enabled = False
        Me.OptMedia.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMedia.ForeColor = System.Drawing.Color.Navy
        Me.OptMedia.Location = New System.Drawing.Point(296, 21)
        Me.OptMedia.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptMedia.Name = "OptMedia"
        Me.OptMedia.Size = New System.Drawing.Size(91, 18)
        Me.OptMedia.TabIndex = 72
        Me.OptMedia.TabStop = True
        Me.OptMedia.Text = "Media Net"
        Me.OptMedia.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Enabled = False
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(42, 23)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(112, 14)
        Me.Label34.TabIndex = 79
        Me.Label34.Text = "Medio de Pago :"
        '
        'PictureBox24
        '
        Me.PictureBox24.BackgroundImage = CType(resources.GetObject("PictureBox24.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox24.Location = New System.Drawing.Point(16, 47)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox24.TabIndex = 70
        Me.PictureBox24.TabStop = False
        '
        'TxtVoucher
        '
        Me.TxtVoucher.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVoucher.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtVoucher.Location = New System.Drawing.Point(330, 74)
        Me.TxtVoucher.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtVoucher.MaxLength = 7
        Me.TxtVoucher.Name = "TxtVoucher"
        Me.TxtVoucher.ReadOnly = True
        Me.TxtVoucher.Size = New System.Drawing.Size(62, 24)
        Me.TxtVoucher.TabIndex = 75
        Me.TxtVoucher.Text = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(42, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 14)
        Me.Label30.TabIndex = 64
        Me.Label30.Text = "Banco / Tarjeta :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Enabled = False
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(205, 78)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(108, 14)
        Me.Label33.TabIndex = 74
        Me.Label33.Text = "Nº Referencia :"
        '
        'PictureBox25
        '
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox25.Location = New System.Drawing.Point(16, 134)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox25.TabIndex = 72
        Me.PictureBox25.TabStop = False
        '
        'TxtNcheque
        '
        Me.TxtNcheque.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNcheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtNcheque.Location = New System.Drawing.Point(116, 132)
        Me.TxtNcheque.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNcheque.MaxLength = 6
        Me.TxtNcheque.Name = "TxtNcheque"
        Me.TxtNcheque.ReadOnly = True
        Me.TxtNcheque.Size = New System.Drawing.Size(60, 24)
        Me.TxtNcheque.TabIndex = 79
        Me.TxtNcheque.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Enabled = False
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(42, 136)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 14)
        Me.Label32.TabIndex = 71
        Me.Label32.Text = "Nº Cheq. :"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TxtEfectivo)
        Me.GroupBox11.Controls.Add(Me.TxttEfectivo)
        Me.GroupBox11.Controls.Add(Me.TxtTraspaval)
        Me.GroupBox11.Controls.Add(Me.ChkTraspaso)
        Me.GroupBox11.Controls.Add(Me.BtnElimTraspa)
        Me.GroupBox11.Controls.Add(Me.PictureBox39)
        Me.GroupBox11.Controls.Add(Me.TxtTraspaso)
        Me.GroupBox11.Controls.Add(Me.ChkTarDeb)
        Me.GroupBox11.Controls.Add(Me.ChkEfectivo)
        Me.GroupBox11.Controls.Add(Me.ChkTarCred)
        Me.GroupBox11.Controls.Add(Me.ChkCheque)
        Me.GroupBox11.Controls.Add(Me.CmbTransfer)
        Me.GroupBox11.Controls.Add(Me.BtnElimefec)
        Me.GroupBox11.Controls.Add(Me.BtnElimtardeb)
        Me.GroupBox11.Controls.Add(Me.BtnElimTarcred)
        Me.GroupBox11.Controls.Add(Me.BtnElimche)
        Me.GroupBox11.Controls.Add(Me.LblNches)
        Me.GroupBox11.Controls.Add(Me.PictureBox31)
        Me.GroupBox11.Controls.Add(Me.PictureBox30)
        Me.GroupBox11.Controls.Add(Me.PictureBox29)
        Me.GroupBox11.Controls.Add(Me.PictureBox28)
        Me.GroupBox11.Controls.Add(Me.PictureBox22)
        Me.GroupBox11.Controls.Add(Me.TxtTarDeb)
        Me.GroupBox11.Controls.Add(Me.TxtTarCred)
        Me.GroupBox11.Controls.Add(Me.TxtCheque)
        Me.GroupBox11.Controls.Add(Me.PictureBox23)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(14, 37)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox11.Size = New System.Drawing.Size(401, 225)
        Me.GroupBox11.TabIndex = 59
        Me.GroupBox11.TabStop = False
        '
        'TxtEfectivo
        '
        Me.TxtEfectivo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEfectivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtEfectivo.Location = New System.Drawing.Point(199, 20)
        Me.TxtEfectivo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtEfectivo.MaxLength = 6
        Me.TxtEfectivo.Name = "TxtEfectivo"
        Me.TxtEfectivo.ReadOnly = True
        Me.TxtEfectivo.Size = New System.Drawing.Size(66, 24)
        Me.TxtEfectivo.TabIndex = 61
        Me.TxtEfectivo.Text = "0,00"
        Me.TxtEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxttEfectivo
        '
        Me.TxttEfectivo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxttEfectivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxttEfectivo.Location = New System.Drawing.Point(199, 20)
        Me.TxttEfectivo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxttEfectivo.MaxLength = 6
        Me.TxttEfectivo.Name = "TxttEfectivo"
        Me.TxttEfectivo.ReadOnly = True
        Me.TxttEfectivo.Size = New System.Drawing.Size(66, 24)
        Me.TxttEfectivo.TabIndex = 73
        Me.TxttEfectivo.Text = "0,00"
        Me.TxttEfectivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxttEfectivo.Visible = False
        '
        'TxtTraspaval
        '
        Me.TxtTraspaval.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTraspaval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTraspaval.Location = New System.Drawing.Point(298, 191)
        Me.TxtTraspaval.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTraspaval.MaxLength = 6
        Me.TxtTraspaval.Name = "TxtTraspaval"
        Me.TxtTraspaval.ReadOnly = True
        Me.TxtTraspaval.Size = New System.Drawing.Size(66, 24)
        Me.TxtTraspaval.TabIndex = 97
        Me.TxtTraspaval.Text = "0,00"
        Me.TxtTraspaval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkTraspaso
        '
        Me.ChkTraspaso.AutoSize = True
        Me.ChkTraspaso.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkTraspaso.ForeColor = System.Drawing.Color.Navy
        Me.ChkTraspaso.Location = New System.Drawing.Point(44, 193)
        Me.ChkTraspaso.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ChkTraspaso.Name = "ChkTraspaso"
        Me.ChkTraspaso.Size = New System.Drawing.Size(152, 21)
        Me.ChkTraspaso.TabIndex = 88
        Me.ChkTraspaso.TabStop = True
        Me.ChkTraspaso.Text = "Traspaso :   ODT:"
        Me.ChkTraspaso.UseVisualStyleBackColor = True
        '
        'BtnElimTraspa
        '
        Me.BtnElimTraspa.Enabled = False
        Me.BtnElimTraspa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimTraspa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimTraspa.Image = CType(resources.GetObject("BtnElimTraspa.Image"), System.Drawing.Image)
        Me.BtnElimTraspa.Location = New System.Drawing.Point(368, 190)
        Me.BtnElimTraspa.Name = "BtnElimTraspa"
        Me.BtnElimTraspa.Size = New System.Drawing.Size(24, 24)
        Me.BtnElimTraspa.TabIndex = 91
        Me.BtnElimTraspa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimTraspa.UseVisualStyleBackColor = True
        '
        'PictureBox39
        '
        Me.PictureBox39.BackgroundImage = CType(resources.GetObject("PictureBox39.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox39.Location = New System.Drawing.Point(8, 193)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox39.TabIndex = 90
        Me.PictureBox39.TabStop = False
        '
        'TxtTraspaso
        '
        Me.TxtTraspaso.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTraspaso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTraspaso.Location = New System.Drawing.Point(197, 191)
        Me.TxtTraspaso.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTraspaso.MaxLength = 5
        Me.TxtTraspaso.Name = "TxtTraspaso"
        Me.TxtTraspaso.ReadOnly = True
        Me.TxtTraspaso.Size = New System.Drawing.Size(66, 24)
        Me.TxtTraspaso.TabIndex = 89
        Me.TxtTraspaso.Text = "-"
        '
        'ChkTarDeb
        '
        Me.ChkTarDeb.AutoSize = True
        Me.ChkTarDeb.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkTarDeb.ForeColor = System.Drawing.Color.Navy
        Me.ChkTarDeb.Location = New System.Drawing.Point(44, 103)
        Me.ChkTarDeb.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ChkTarDeb.Name = "ChkTarDeb"
        Me.ChkTarDeb.Size = New System.Drawing.Size(136, 21)
        Me.ChkTarDeb.TabIndex = 66
        Me.ChkTarDeb.TabStop = True
        Me.ChkTarDeb.Text = "Tarjeta Débito :"
        Me.ChkTarDeb.UseVisualStyleBackColor = True
        '
        'ChkEfectivo
        '
        Me.ChkEfectivo.AutoSize = True
        Me.ChkEfectivo.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.ChkEfectivo.Location = New System.Drawing.Point(44, 22)
        Me.ChkEfectivo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ChkEfectivo.Name = "ChkEfectivo"
        Me.ChkEfectivo.Size = New System.Drawing.Size(92, 21)
        Me.ChkEfectivo.TabIndex = 60
        Me.ChkEfectivo.TabStop = True
        Me.ChkEfectivo.Text = "Efectivo :"
        Me.ChkEfectivo.UseVisualStyleBackColor = True
        '
        'ChkTarCred
        '
        Me.ChkTarCred.AutoSize = True
        Me.ChkTarCred.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkTarCred.ForeColor = System.Drawing.Color.Navy
        Me.ChkTarCred.Location = New System.Drawing.Point(44, 76)
        Me.ChkTarCred.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ChkTarCred.Name = "ChkTarCred"
        Me.ChkTarCred.Size = New System.Drawing.Size(141, 21)
        Me.ChkTarCred.TabIndex = 64
        Me.ChkTarCred.TabStop = True
        Me.ChkTarCred.Text = "Tarjeta Crédito :"
        Me.ChkTarCred.UseVisualStyleBackColor = True
        '
        'ChkCheque
        '
        Me.ChkCheque.AutoSize = True
        Me.ChkCheque.Font = New System.Drawing.Font("Verdana", 10.2!)
        Me.ChkCheque.ForeColor = System.Drawing.Color.Navy
        Me.ChkCheque.Location = New System.Drawing.Point(44, 50)
        Me.ChkCheque.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ChkCheque.Name = "ChkCheque"
        Me.ChkCheque.Size = New System.Drawing.Size(90, 21)
        Me.ChkCheque.TabIndex = 62
        Me.ChkCheque.TabStop = True
        Me.ChkCheque.Text = "Cheque :"
        Me.ChkCheque.UseVisualStyleBackColor = True
        '
        'CmbTransfer
        '
        Me.CmbTransfer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTransfer.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTransfer.FormattingEnabled = True
        Me.CmbTransfer.Location = New System.Drawing.Point(199, 132)
        Me.CmbTransfer.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CmbTransfer.Name = "CmbTransfer"
        Me.CmbTransfer.Size = New System.Drawing.Size(193, 25)
        Me.CmbTransfer.TabIndex = 68
        '
        'BtnElimefec
        '
        Me.BtnElimefec.Enabled = False
        Me.BtnElimefec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimefec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimefec.Image = CType(resources.GetObject("BtnElimefec.Image"), System.Drawing.Image)
        Me.BtnElimefec.Location = New System.Drawing.Point(270, 20)
        Me.BtnElimefec.Name = "BtnElimefec"
        Me.BtnElimefec.Size = New System.Drawing.Size(24, 24)
        Me.BtnElimefec.TabIndex = 84
        Me.BtnElimefec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimefec.UseVisualStyleBackColor = True
        '
        'BtnElimtardeb
        '
        Me.BtnElimtardeb.Enabled = False
        Me.BtnElimtardeb.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimtardeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimtardeb.Image = CType(resources.GetObject("BtnElimtardeb.Image"), System.Drawing.Image)
        Me.BtnElimtardeb.Location = New System.Drawing.Point(270, 101)
        Me.BtnElimtardeb.Name = "BtnElimtardeb"
        Me.BtnElimtardeb.Size = New System.Drawing.Size(24, 24)
        Me.BtnElimtardeb.TabIndex = 87
        Me.BtnElimtardeb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimtardeb.UseVisualStyleBackColor = True
        '
        'BtnElimTarcred
        '
        Me.BtnElimTarcred.Enabled = False
        Me.BtnElimTarcred.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimTarcred.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimTarcred.Image = CType(resources.GetObject("BtnElimTarcred.Image"), System.Drawing.Image)
        Me.BtnElimTarcred.Location = New System.Drawing.Point(270, 74)
        Me.BtnElimTarcred.Name = "BtnElimTarcred"
        Me.BtnElimTarcred.Size = New System.Drawing.Size(24, 24)
        Me.BtnElimTarcred.TabIndex = 86
        Me.BtnElimTarcred.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimTarcred.UseVisualStyleBackColor = True
        '
        'BtnElimche
        '
        Me.BtnElimche.Enabled = False
        Me.BtnElimche.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElimche.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElimche.Image = CType(resources.GetObject("BtnElimche.Image"), System.Drawing.Image)
        Me.BtnElimche.Location = New System.Drawing.Point(270, 47)
        Me.BtnElimche.Name = "BtnElimche"
        Me.BtnElimche.Size = New System.Drawing.Size(24, 24)
        Me.BtnElimche.TabIndex = 85
        Me.BtnElimche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnElimche.UseVisualStyleBackColor = True
        '
        'LblNches
        '
        Me.LblNches.AutoSize = True
        Me.LblNches.BackColor = System.Drawing.Color.Transparent
        Me.LblNches.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNches.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNches.Location = New System.Drawing.Point(181, 52)
        Me.LblNches.Name = "LblNches"
        Me.LblNches.Size = New System.Drawing.Size(16, 14)
        Me.LblNches.TabIndex = 86
        Me.LblNches.Text = "0"
        Me.LblNches.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblNches.Visible = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackgroundImage = CType(resources.GetObject("PictureBox31.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox31.Location = New System.Drawing.Point(8, 104)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox31.TabIndex = 84
        Me.PictureBox31.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackgroundImage = CType(resources.GetObject("PictureBox30.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox30.Location = New System.Drawing.Point(8, 77)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox30.TabIndex = 83
        Me.PictureBox30.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackgroundImage = CType(resources.GetObject("PictureBox29.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox29.Location = New System.Drawing.Point(8, 50)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox29.TabIndex = 82
        Me.PictureBox29.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackgroundImage = CType(resources.GetObject("PictureBox28.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox28.Location = New System.Drawing.Point(8, 23)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox28.TabIndex = 81
        Me.PictureBox28.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackgroundImage = CType(resources.GetObject("PictureBox22.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox22.Location = New System.Drawing.Point(332, 8)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(50, 43)
        Me.PictureBox22.TabIndex = 64
        Me.PictureBox22.TabStop = False
        '
        'TxtTarDeb
        '
        Me.TxtTarDeb.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarDeb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTarDeb.Location = New System.Drawing.Point(199, 102)
        Me.TxtTarDeb.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTarDeb.Name = "TxtTarDeb"
        Me.TxtTarDeb.ReadOnly = True
        Me.TxtTarDeb.Size = New System.Drawing.Size(66, 24)
        Me.TxtTarDeb.TabIndex = 67
        Me.TxtTarDeb.Text = "0,00"
        Me.TxtTarDeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTarCred
        '
        Me.TxtTarCred.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarCred.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtTarCred.Location = New System.Drawing.Point(199, 75)
        Me.TxtTarCred.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTarCred.MaxLength = 6
        Me.TxtTarCred.Name = "TxtTarCred"
        Me.TxtTarCred.ReadOnly = True
        Me.TxtTarCred.Size = New System.Drawing.Size(66, 24)
        Me.TxtTarCred.TabIndex = 65
        Me.TxtTarCred.Text = "0,00"
        Me.TxtTarCred.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCheque
        '
        Me.TxtCheque.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtCheque.Location = New System.Drawing.Point(199, 48)
        Me.TxtCheque.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCheque.MaxLength = 6
        Me.TxtCheque.Name = "TxtCheque"
        Me.TxtCheque.ReadOnly = True
        Me.TxtCheque.Size = New System.Drawing.Size(66, 24)
        Me.TxtCheque.TabIndex = 63
        Me.TxtCheque.Text = "0,00"
        Me.TxtCheque.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox23
        '
        Me.PictureBox23.BackgroundImage = CType(resources.GetObject("PictureBox23.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox23.Location = New System.Drawing.Point(298, 24)
        Me.PictureBox23.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(84, 128)
        Me.PictureBox23.TabIndex = 65
        Me.PictureBox23.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label150)
        Me.GroupBox7.Controls.Add(Me.CmbArmmarca)
        Me.GroupBox7.Controls.Add(Me.Label123)
        Me.GroupBox7.Controls.Add(Me.TxtObserva)
        Me.GroupBox7.Controls.Add(Me.Label122)
        Me.GroupBox7.Controls.Add(Me.Label121)
        Me.GroupBox7.Controls.Add(Me.Label120)
        Me.GroupBox7.Controls.Add(Me.TxtPrecio)
        Me.GroupBox7.Controls.Add(Me.TxtCanti)
        Me.GroupBox7.Controls.Add(Me.TxtDescrip)
        Me.GroupBox7.Controls.Add(Me.Label119)
        Me.GroupBox7.Controls.Add(Me.TxtProducto)
        Me.GroupBox7.Controls.Add(Me.Label82)
        Me.GroupBox7.Controls.Add(Me.Label81)
        Me.GroupBox7.Controls.Add(Me.Label80)
        Me.GroupBox7.Controls.Add(Me.Label79)
        Me.GroupBox7.Controls.Add(Me.BtnCambi)
    End Sub

End Class
