Partial Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenTrabajo))
        Me.TxtLCoima2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCoima2.TabIndex = 196
        Me.TxtLCoima2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodme2
        '
        Me.TxtLCodme2.BackColor = System.Drawing.Color.White
        Me.TxtLCodme2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodme2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodme2.Location = New System.Drawing.Point(375, 29)
        Me.TxtLCodme2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodme2.MaxLength = 6
        Me.TxtLCodme2.Name = "TxtLCodme2"
        Me.TxtLCodme2.ReadOnly = True
        Me.TxtLCodme2.Size = New System.Drawing.Size(77, 21)
        Me.TxtLCodme2.TabIndex = 191
        Me.TxtLCodme2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(9, 32)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(67, 15)
        Me.Label77.TabIndex = 186
        Me.Label77.Text = "OJO DER. :"
        '
        'TxtLCodmh2
        '
        Me.TxtLCodmh2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmh2.Location = New System.Drawing.Point(662, 29)
        Me.TxtLCodmh2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodmh2.MaxLength = 20
        Me.TxtLCodmh2.Name = "TxtLCodmh2"
        Me.TxtLCodmh2.ReadOnly = True
        Me.TxtLCodmh2.Size = New System.Drawing.Size(95, 21)
        Me.TxtLCodmh2.TabIndex = 194
        Me.TxtLCodmh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmg2
        '
        Me.TxtLCodmg2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmg2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmg2.Location = New System.Drawing.Point(588, 29)
        Me.TxtLCodmg2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodmg2.MaxLength = 20
        Me.TxtLCodmg2.Name = "TxtLCodmg2"
        Me.TxtLCodmg2.ReadOnly = True
        Me.TxtLCodmg2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCodmg2.TabIndex = 193
        Me.TxtLCodmg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmf2
        '
        Me.TxtLCodmf2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmf2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmf2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmf2.Location = New System.Drawing.Point(455, 29)
        Me.TxtLCodmf2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodmf2.MaxLength = 20
        Me.TxtLCodmf2.Name = "TxtLCodmf2"
        Me.TxtLCodmf2.ReadOnly = True
        Me.TxtLCodmf2.Size = New System.Drawing.Size(129, 21)
        Me.TxtLCodmf2.TabIndex = 192
        Me.TxtLCodmf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmd2
        '
        Me.TxtLCodmd2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmd2.Location = New System.Drawing.Point(301, 29)
        Me.TxtLCodmd2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodmd2.MaxLength = 6
        Me.TxtLCodmd2.Name = "TxtLCodmd2"
        Me.TxtLCodmd2.ReadOnly = True
        Me.TxtLCodmd2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCodmd2.TabIndex = 190
        Me.TxtLCodmd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmc2
        '
        Me.TxtLCodmc2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmc2.Location = New System.Drawing.Point(226, 29)
        Me.TxtLCodmc2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodmc2.MaxLength = 6
        Me.TxtLCodmc2.Name = "TxtLCodmc2"
        Me.TxtLCodmc2.ReadOnly = True
        Me.TxtLCodmc2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCodmc2.TabIndex = 189
        Me.TxtLCodmc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodmb2
        '
        Me.TxtLCodmb2.BackColor = System.Drawing.Color.White
        Me.TxtLCodmb2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodmb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodmb2.Location = New System.Drawing.Point(152, 29)
        Me.TxtLCodmb2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodmb2.MaxLength = 6
        Me.TxtLCodmb2.Name = "TxtLCodmb2"
        Me.TxtLCodmb2.ReadOnly = True
        Me.TxtLCodmb2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCodmb2.TabIndex = 188
        Me.TxtLCodmb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCodma2
        '
        Me.TxtLCodma2.BackColor = System.Drawing.Color.White
        Me.TxtLCodma2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCodma2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCodma2.Location = New System.Drawing.Point(78, 29)
        Me.TxtLCodma2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLCodma2.MaxLength = 6
        Me.TxtLCodma2.Name = "TxtLCodma2"
        Me.TxtLCodma2.ReadOnly = True
        Me.TxtLCodma2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCodma2.TabIndex = 187
        Me.TxtLCodma2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(90, 14)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(640, 13)
        Me.Label78.TabIndex = 185
        Me.Label78.Text = "PODER           C.B.        DIAMETRO      DISEÑO            EE                MATERIAL                   COLOR              OTROS"
        '
        'RxfodEje
        '
        Me.RxfodEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEje.Location = New System.Drawing.Point(177, 90)
        Me.RxfodEje.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodEje.MaxLength = 6
        Me.RxfodEje.Name = "RxfodEje"
        Me.RxfodEje.Size = New System.Drawing.Size(46, 21)
        Me.RxfodEje.TabIndex = 32
        Me.RxfodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Navy
        Me.Label117.Location = New System.Drawing.Point(600, 115)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(29, 15)
        Me.Label117.TabIndex = 264
        Me.Label117.Text = "Base"
        '
        'RxfoiEsf
        '
        Me.RxfoiEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEsf.Location = New System.Drawing.Point(449, 90)
        Me.RxfoiEsf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiEsf.MaxLength = 6
        Me.RxfoiEsf.Name = "RxfoiEsf"
        Me.RxfoiEsf.Size = New System.Drawing.Size(46, 21)
        Me.RxfoiEsf.TabIndex = 34
        Me.RxfoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Navy
        Me.Label118.Location = New System.Drawing.Point(452, 115)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(35, 15)
        Me.Label118.TabIndex = 263
        Me.Label118.Text = "Valor"
        '
        'RxfoiCyl
        '
        Me.RxfoiCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiCyl.Location = New System.Drawing.Point(499, 90)
        Me.RxfoiCyl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiCyl.MaxLength = 6
        Me.RxfoiCyl.Name = "RxfoiCyl"
        Me.RxfoiCyl.Size = New System.Drawing.Size(46, 21)
        Me.RxfoiCyl.TabIndex = 35
        Me.RxfoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiBasep
        '
        Me.RxfoiBasep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiBasep.Location = New System.Drawing.Point(702, 130)
        Me.RxfoiBasep.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiBasep.MaxLength = 20
        Me.RxfoiBasep.Name = "RxfoiBasep"
        Me.RxfoiBasep.Size = New System.Drawing.Size(35, 21)
        Me.RxfoiBasep.TabIndex = 78
        '
        'RxfoiEje
        '
        Me.RxfoiEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEje.Location = New System.Drawing.Point(549, 90)
        Me.RxfoiEje.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiEje.MaxLength = 6
        Me.RxfoiEje.Name = "RxfoiEje"
        Me.RxfoiEje.Size = New System.Drawing.Size(46, 21)
        Me.RxfoiEje.TabIndex = 36
        Me.RxfoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiEjep
        '
        Me.RxfoiEjep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiEjep.Location = New System.Drawing.Point(499, 130)
        Me.RxfoiEjep.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiEjep.MaxLength = 6
        Me.RxfoiEjep.Name = "RxfoiEjep"
        Me.RxfoiEjep.Size = New System.Drawing.Size(46, 21)
        Me.RxfoiEjep.TabIndex = 77
        Me.RxfoiEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Navy
        Me.Label96.Location = New System.Drawing.Point(86, 72)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(29, 15)
        Me.Label96.TabIndex = 109
        Me.Label96.Text = "Esf."
        '
        'RxfoiValp
        '
        Me.RxfoiValp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiValp.Location = New System.Drawing.Point(449, 130)
        Me.RxfoiValp.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiValp.MaxLength = 6
        Me.RxfoiValp.Name = "RxfoiValp"
        Me.RxfoiValp.Size = New System.Drawing.Size(46, 21)
        Me.RxfoiValp.TabIndex = 76
        Me.RxfoiValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Navy
        Me.Label94.Location = New System.Drawing.Point(224, 72)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(48, 15)
        Me.Label94.TabIndex = 111
        Me.Label94.Text = "AV / VL"
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Purple
        Me.Label111.Location = New System.Drawing.Point(5, 132)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(66, 17)
        Me.Label111.TabIndex = 262
        Me.Label111.Text = "PRISMA"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Navy
        Me.Label93.Location = New System.Drawing.Point(136, 72)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 15)
        Me.Label93.TabIndex = 110
        Me.Label93.Text = "Cyl."
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Navy
        Me.Label112.Location = New System.Drawing.Point(134, 115)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(35, 15)
        Me.Label112.TabIndex = 261
        Me.Label112.Text = "Eje º"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Navy
        Me.Label92.Location = New System.Drawing.Point(184, 72)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(35, 15)
        Me.Label92.TabIndex = 112
        Me.Label92.Text = "Eje º"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Navy
        Me.Label113.Location = New System.Drawing.Point(230, 115)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(29, 15)
        Me.Label113.TabIndex = 260
        Me.Label113.Text = "Base"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Navy
        Me.Label91.Location = New System.Drawing.Point(705, 53)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(22, 15)
        Me.Label91.TabIndex = 113
        Me.Label91.Text = "DP."
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Navy
        Me.Label114.Location = New System.Drawing.Point(80, 115)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(35, 15)
        Me.Label114.TabIndex = 259
        Me.Label114.Text = "Valor"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Navy
        Me.Label90.Location = New System.Drawing.Point(705, 93)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(29, 15)
        Me.Label90.TabIndex = 114
        Me.Label90.Text = "Alt."
        '
        'RxfodBasep
        '
        Me.RxfodBasep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodBasep.Location = New System.Drawing.Point(331, 130)
        Me.RxfodBasep.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodBasep.MaxLength = 20
        Me.RxfodBasep.Name = "RxfodBasep"
        Me.RxfodBasep.Size = New System.Drawing.Size(36, 21)
        Me.RxfodBasep.TabIndex = 75
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Navy
        Me.Label89.Location = New System.Drawing.Point(705, 133)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(29, 15)
        Me.Label89.TabIndex = 115
        Me.Label89.Text = "Add."
        '
        'RxfodEjep
        '
        Me.RxfodEjep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEjep.Location = New System.Drawing.Point(127, 130)
        Me.RxfodEjep.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodEjep.MaxLength = 6
        Me.RxfodEjep.Name = "RxfodEjep"
        Me.RxfodEjep.Size = New System.Drawing.Size(46, 21)
        Me.RxfodEjep.TabIndex = 74
        Me.RxfodEjep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfDp
        '
        Me.RxfDp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfDp.Location = New System.Drawing.Point(739, 50)
        Me.RxfDp.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfDp.MaxLength = 6
        Me.RxfDp.Name = "RxfDp"
        Me.RxfDp.Size = New System.Drawing.Size(46, 21)
        Me.RxfDp.TabIndex = 38
        Me.RxfDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfodValp
        '
        Me.RxfodValp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodValp.Location = New System.Drawing.Point(77, 130)
        Me.RxfodValp.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodValp.MaxLength = 6
        Me.RxfodValp.Name = "RxfodValp"
        Me.RxfodValp.Size = New System.Drawing.Size(46, 21)
        Me.RxfodValp.TabIndex = 73
        Me.RxfodValp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfAlt
        '
        Me.RxfAlt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfAlt.Location = New System.Drawing.Point(739, 90)
        Me.RxfAlt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfAlt.MaxLength = 6
        Me.RxfAlt.Name = "RxfAlt"
        Me.RxfAlt.Size = New System.Drawing.Size(46, 21)
        Me.RxfAlt.TabIndex = 39
        Me.RxfAlt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblPrecio
        '
        Me.LblPrecio.AutoSize = True
        Me.LblPrecio.BackColor = System.Drawing.Color.Transparent
        Me.LblPrecio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrecio.ForeColor = System.Drawing.Color.Navy
        Me.LblPrecio.Location = New System.Drawing.Point(705, 8)
        Me.LblPrecio.Name = "LblPrecio"
        Me.LblPrecio.Size = New System.Drawing.Size(10, 15)
        Me.LblPrecio.TabIndex = 116
        Me.LblPrecio.Text = "-"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Navy
        Me.Label75.Location = New System.Drawing.Point(5, 33)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(79, 15)
        Me.Label75.TabIndex = 117
        Me.Label75.Text = "Lentes Rec.:"
        '
        'RxfodAv
        '
        Me.RxfodAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAv.Location = New System.Drawing.Point(227, 90)
        Me.RxfodAv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodAv.MaxLength = 8
        Me.RxfodAv.Name = "RxfodAv"
        Me.RxfodAv.Size = New System.Drawing.Size(46, 21)
        Me.RxfodAv.TabIndex = 33
        Me.RxfodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Navy
        Me.Label74.Location = New System.Drawing.Point(90, 33)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(16, 15)
        Me.Label74.TabIndex = 118
        Me.Label74.Text = "OD"
        '
        'RxfoiAv
        '
        Me.RxfoiAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAv.Location = New System.Drawing.Point(599, 90)
        Me.RxfoiAv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiAv.MaxLength = 8
        Me.RxfoiAv.Name = "RxfoiAv"
        Me.RxfoiAv.Size = New System.Drawing.Size(46, 21)
        Me.RxfoiAv.TabIndex = 37
        Me.RxfoiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Navy
        Me.Label73.Location = New System.Drawing.Point(395, 33)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(16, 15)
        Me.Label73.TabIndex = 119
        Me.Label73.Text = "OI"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(458, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 15)
        Me.Label19.TabIndex = 120
        Me.Label19.Text = "Esf."
        '
        'TxtLender
        '
        Me.TxtLender.BackColor = System.Drawing.Color.White
        Me.TxtLender.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLender.Location = New System.Drawing.Point(112, 30)
        Me.TxtLender.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLender.MaxLength = 100
        Me.TxtLender.Name = "TxtLender"
        Me.TxtLender.ReadOnly = True
        Me.TxtLender.Size = New System.Drawing.Size(270, 21)
        Me.TxtLender.TabIndex = 120
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(596, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 15)
        Me.Label18.TabIndex = 121
        Me.Label18.Text = "AV / VL"
        '
        'TxtLenIzq
        '
        Me.TxtLenIzq.BackColor = System.Drawing.Color.White
        Me.TxtLenIzq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenIzq.Location = New System.Drawing.Point(415, 30)
        Me.TxtLenIzq.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLenIzq.MaxLength = 100
        Me.TxtLenIzq.Name = "TxtLenIzq"
        Me.TxtLenIzq.ReadOnly = True
        Me.TxtLenIzq.Size = New System.Drawing.Size(285, 21)
        Me.TxtLenIzq.TabIndex = 121
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(508, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 15)
        Me.Label17.TabIndex = 122
        Me.Label17.Text = "Cyl."
        '
        'TxtFechaexa
        '
        Me.TxtFechaexa.BackColor = System.Drawing.Color.White
        Me.TxtFechaexa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFechaexa.Location = New System.Drawing.Point(425, 5)
        Me.TxtFechaexa.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtFechaexa.MaxLength = 20
        Me.TxtFechaexa.Name = "TxtFechaexa"
        Me.TxtFechaexa.ReadOnly = True
        Me.TxtFechaexa.Size = New System.Drawing.Size(110, 21)
        Me.TxtFechaexa.TabIndex = 107
        Me.TxtFechaexa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(556, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 15)
        Me.Label16.TabIndex = 123
        Me.Label16.Text = "Eje º"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Navy
        Me.Label72.Location = New System.Drawing.Point(285, 8)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(136, 14)
        Me.Label72.TabIndex = 108
        Me.Label72.Text = "Fecha del Examen :"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(5, 74)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(70, 37)
        Me.Label62.TabIndex = 105
        Me.Label62.Text = "Ojo Derecho"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtHistoria
        '
        Me.TxtHistoria.BackColor = System.Drawing.Color.White
        Me.TxtHistoria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHistoria.Location = New System.Drawing.Point(190, 5)
        Me.TxtHistoria.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtHistoria.MaxLength = 10
        Me.TxtHistoria.Name = "TxtHistoria"
        Me.TxtHistoria.ReadOnly = True
        Me.TxtHistoria.Size = New System.Drawing.Size(80, 21)
        Me.TxtHistoria.TabIndex = 113
        Me.TxtHistoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Navy
        Me.Label66.Location = New System.Drawing.Point(274, 72)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 15)
        Me.Label66.TabIndex = 124
        Me.Label66.Text = "AV / VC"
        '
        'RxfodAvc
        '
        Me.RxfodAvc.BackColor = System.Drawing.Color.White
        Me.RxfodAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodAvc.Location = New System.Drawing.Point(277, 90)
        Me.RxfodAvc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodAvc.MaxLength = 8
        Me.RxfodAvc.Name = "RxfodAvc"
        Me.RxfodAvc.ReadOnly = True
        Me.RxfodAvc.Size = New System.Drawing.Size(46, 21)
        Me.RxfodAvc.TabIndex = 125
        Me.RxfodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfoiAvc
        '
        Me.RxfoiAvc.BackColor = System.Drawing.Color.White
        Me.RxfoiAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfoiAvc.Location = New System.Drawing.Point(649, 90)
        Me.RxfoiAvc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfoiAvc.MaxLength = 8
        Me.RxfoiAvc.Name = "RxfoiAvc"
        Me.RxfoiAvc.ReadOnly = True
        Me.RxfoiAvc.Size = New System.Drawing.Size(46, 21)
        Me.RxfoiAvc.TabIndex = 126
        Me.RxfoiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Navy
        Me.Label67.Location = New System.Drawing.Point(646, 72)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(48, 15)
        Me.Label67.TabIndex = 127
        Me.Label67.Text = "AV / VC"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label147)
        Me.TabPage5.Controls.Add(Me.LblOptometra)
        Me.TabPage5.Controls.Add(Me.grpLentes)
        Me.TabPage5.Controls.Add(Me.TxtFecExa)
        Me.TabPage5.Controls.Add(Me.PictureBox38)
        Me.TabPage5.Controls.Add(Me.Label131)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage5.Size = New System.Drawing.Size(789, 237)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Historial del Paciente"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Navy
        Me.Label147.Location = New System.Drawing.Point(300, 8)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(88, 14)
        Me.Label147.TabIndex = 5
        Me.Label147.Text = "Optómetra :"
        '
        'LblOptometra
        '
        Me.LblOptometra.AutoSize = True
        Me.LblOptometra.BackColor = System.Drawing.Color.Transparent
        Me.LblOptometra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOptometra.ForeColor = System.Drawing.Color.Navy
        Me.LblOptometra.Location = New System.Drawing.Point(395, 8)
        Me.LblOptometra.Name = "LblOptometra"
        Me.LblOptometra.Size = New System.Drawing.Size(10, 15)
        Me.LblOptometra.TabIndex = 6
        Me.LblOptometra.Text = "-"
        '
        'grpLentes
        '
        Me.grpLentes.Controls.Add(Me.Lbllvista)
        Me.grpLentes.Controls.Add(Me.LbllOdt)
        Me.grpLentes.Controls.Add(Me.RxlAdd)
        Me.grpLentes.Controls.Add(Me.RxlDp)
        Me.grpLentes.Controls.Add(Me.Label148)
        Me.grpLentes.Controls.Add(Me.Label149)
        Me.grpLentes.Controls.Add(Me.RxloiAvc)
        Me.grpLentes.Controls.Add(Me.RxloiEje)
        Me.grpLentes.Controls.Add(Me.RxloiCyl)
        Me.grpLentes.Controls.Add(Me.Label142)
        Me.grpLentes.Controls.Add(Me.RxloiEsf)
        Me.grpLentes.Controls.Add(Me.RxloiAv)
        Me.grpLentes.Controls.Add(Me.Label143)
        Me.grpLentes.Controls.Add(Me.Label144)
        Me.grpLentes.Controls.Add(Me.Label145)
        Me.grpLentes.Controls.Add(Me.Label146)
        Me.grpLentes.Controls.Add(Me.RxlodAvc)
        Me.grpLentes.Controls.Add(Me.RxlodEje)
        Me.grpLentes.Controls.Add(Me.RxlodCyl)
        Me.grpLentes.Controls.Add(Me.Label135)
        Me.grpLentes.Controls.Add(Me.RxlodEsf)
        Me.grpLentes.Controls.Add(Me.RxlodAv)
        Me.grpLentes.Controls.Add(Me.Label138)
        Me.grpLentes.Controls.Add(Me.Label139)
        Me.grpLentes.Controls.Add(Me.Label140)
        Me.grpLentes.Controls.Add(Me.Label141)
        Me.grpLentes.Controls.Add(Me.TxtLenOix)
        Me.grpLentes.Controls.Add(Me.Label136)
        Me.grpLentes.Controls.Add(Me.Label137)
        Me.grpLentes.Controls.Add(Me.TxtLenOdx)
        Me.grpLentes.Location = New System.Drawing.Point(330, 32)
        Me.grpLentes.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpLentes.Name = "grpLentes"
        Me.grpLentes.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpLentes.Size = New System.Drawing.Size(452, 182)
        Me.grpLentes.TabIndex = 3
        Me.grpLentes.TabStop = False
        Me.grpLentes.Text = "Última Orden de Trabajo"
        '
        'Lbllvista
        '
        Me.Lbllvista.AutoSize = True
        Me.Lbllvista.BackColor = System.Drawing.Color.Transparent
        Me.Lbllvista.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbllvista.ForeColor = System.Drawing.Color.Navy
        Me.Lbllvista.Location = New System.Drawing.Point(250, 16)
        Me.Lbllvista.Name = "Lbllvista"
        Me.Lbllvista.Size = New System.Drawing.Size(10, 15)
        Me.Lbllvista.TabIndex = 20
        Me.Lbllvista.Text = "-"
        '
        'LbllOdt
        '
        Me.LbllOdt.AutoSize = True
        Me.LbllOdt.BackColor = System.Drawing.Color.Transparent
        Me.LbllOdt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbllOdt.ForeColor = System.Drawing.Color.Navy
        Me.LbllOdt.Location = New System.Drawing.Point(75, 16)
        Me.LbllOdt.Name = "LbllOdt"
        Me.LbllOdt.Size = New System.Drawing.Size(10, 15)
        Me.LbllOdt.TabIndex = 19
        Me.LbllOdt.Text = "-"
        '
        'RxlAdd
        '
        Me.RxlAdd.BackColor = System.Drawing.Color.White
        Me.RxlAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxlAdd.Location = New System.Drawing.Point(370, 52)
        Me.RxlAdd.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxlAdd.MaxLength = 6
        Me.RxlAdd.Name = "RxlAdd"
        Me.RxlAdd.ReadOnly = True
        Me.RxlAdd.Size = New System.Drawing.Size(46, 21)
        Me.RxlAdd.TabIndex = 18
        Me.RxlAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxlDp
        '
        Me.RxlDp.BackColor = System.Drawing.Color.White
        Me.RxlDp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxlDp.Location = New System.Drawing.Point(315, 52)
        Me.RxlDp.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxlDp.MaxLength = 6
        Me.RxlDp.Name = "RxlDp"
        Me.RxlDp.ReadOnly = True
        Me.RxlDp.Size = New System.Drawing.Size(46, 21)
        Me.RxlDp.TabIndex = 17
        Me.RxlDp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Navy
        Me.Label148.Location = New System.Drawing.Point(325, 36)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(22, 15)
        Me.Label148.TabIndex = 16
        Me.Label148.Text = "DP."
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Navy
        Me.Label149.Location = New System.Drawing.Point(378, 36)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(29, 15)
        Me.Label149.TabIndex = 15
        Me.Label149.Text = "Add."
        '
        'RxloiAvc
        '
        Me.RxloiAvc.BackColor = System.Drawing.Color.White
        Me.RxloiAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxloiAvc.Location = New System.Drawing.Point(249, 78)
        Me.RxloiAvc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxloiAvc.MaxLength = 8
        Me.RxloiAvc.Name = "RxloiAvc"
        Me.RxloiAvc.ReadOnly = True
        Me.RxloiAvc.Size = New System.Drawing.Size(56, 21)
        Me.RxloiAvc.TabIndex = 14
        Me.RxloiAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxloiEje
        '
        Me.RxloiEje.BackColor = System.Drawing.Color.White
        Me.RxloiEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxloiEje.Location = New System.Drawing.Point(140, 78)
        Me.RxloiEje.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxloiEje.MaxLength = 6
        Me.RxloiEje.Name = "RxloiEje"
        Me.RxloiEje.ReadOnly = True
        Me.RxloiEje.Size = New System.Drawing.Size(46, 21)
        Me.RxloiEje.TabIndex = 13
        Me.RxloiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxloiCyl
        '
        Me.RxloiCyl.BackColor = System.Drawing.Color.White
        Me.RxloiCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxloiCyl.Location = New System.Drawing.Point(91, 78)
        Me.RxloiCyl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxloiCyl.MaxLength = 6
        Me.RxloiCyl.Name = "RxloiCyl"
        Me.RxloiCyl.ReadOnly = True
        Me.RxloiCyl.Size = New System.Drawing.Size(46, 21)
        Me.RxloiCyl.TabIndex = 12
        Me.RxloiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Navy
        Me.Label142.Location = New System.Drawing.Point(10, 81)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(16, 15)
        Me.Label142.TabIndex = 11
        Me.Label142.Text = "OI"
        '
        'RxloiEsf
        '
        Me.RxloiEsf.BackColor = System.Drawing.Color.White
        Me.RxloiEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxloiEsf.Location = New System.Drawing.Point(40, 78)
        Me.RxloiEsf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxloiEsf.MaxLength = 6
        Me.RxloiEsf.Name = "RxloiEsf"
        Me.RxloiEsf.ReadOnly = True
        Me.RxloiEsf.Size = New System.Drawing.Size(46, 21)
        Me.RxloiEsf.TabIndex = 10
        Me.RxloiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxloiAv
        '
        Me.RxloiAv.BackColor = System.Drawing.Color.White
        Me.RxloiAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxloiAv.Location = New System.Drawing.Point(189, 78)
        Me.RxloiAv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxloiAv.MaxLength = 8
        Me.RxloiAv.Name = "RxloiAv"
        Me.RxloiAv.ReadOnly = True
        Me.RxloiAv.Size = New System.Drawing.Size(56, 21)
        Me.RxloiAv.TabIndex = 9
        Me.RxloiAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Navy
        Me.Label143.Location = New System.Drawing.Point(50, 36)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 15)
        Me.Label143.TabIndex = 8
        Me.Label143.Text = "Esf."
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Navy
        Me.Label144.Location = New System.Drawing.Point(101, 36)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(29, 15)
        Me.Label144.TabIndex = 7
        Me.Label144.Text = "Cyl."
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Navy
        Me.Label145.Location = New System.Drawing.Point(148, 36)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(35, 15)
        Me.Label145.TabIndex = 6
        Me.Label145.Text = "Eje º"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Navy
        Me.Label146.Location = New System.Drawing.Point(196, 36)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(48, 15)
        Me.Label146.TabIndex = 5
        Me.Label146.Text = "AV / VL"
        '
        'RxlodAvc
        '
        Me.RxlodAvc.BackColor = System.Drawing.Color.White
        Me.RxlodAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxlodAvc.Location = New System.Drawing.Point(249, 52)
        Me.RxlodAvc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxlodAvc.MaxLength = 8
        Me.RxlodAvc.Name = "RxlodAvc"
        Me.RxlodAvc.ReadOnly = True
        Me.RxlodAvc.Size = New System.Drawing.Size(56, 21)
        Me.RxlodAvc.TabIndex = 4
        Me.RxlodAvc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxlodEje
        '
        Me.RxlodEje.BackColor = System.Drawing.Color.White
        Me.RxlodEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxlodEje.Location = New System.Drawing.Point(140, 52)
        Me.RxlodEje.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxlodEje.MaxLength = 6
        Me.RxlodEje.Name = "RxlodEje"
        Me.RxlodEje.ReadOnly = True
        Me.RxlodEje.Size = New System.Drawing.Size(46, 21)
        Me.RxlodEje.TabIndex = 3
        Me.RxlodEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxlodCyl
        '
        Me.RxlodCyl.BackColor = System.Drawing.Color.White
        Me.RxlodCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxlodCyl.Location = New System.Drawing.Point(91, 52)
        Me.RxlodCyl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxlodCyl.MaxLength = 6
        Me.RxlodCyl.Name = "RxlodCyl"
        Me.RxlodCyl.ReadOnly = True
        Me.RxlodCyl.Size = New System.Drawing.Size(46, 21)
        Me.RxlodCyl.TabIndex = 2
        Me.RxlodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Navy
        Me.Label135.Location = New System.Drawing.Point(10, 55)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(16, 15)
        Me.Label135.TabIndex = 21
        Me.Label135.Text = "OD"
        '
        'RxlodEsf
        '
        Me.RxlodEsf.BackColor = System.Drawing.Color.White
        Me.RxlodEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxlodEsf.Location = New System.Drawing.Point(40, 52)
        Me.RxlodEsf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxlodEsf.MaxLength = 6
        Me.RxlodEsf.Name = "RxlodEsf"
        Me.RxlodEsf.ReadOnly = True
        Me.RxlodEsf.Size = New System.Drawing.Size(46, 21)
        Me.RxlodEsf.TabIndex = 1
        Me.RxlodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxlodAv
        '
        Me.RxlodAv.BackColor = System.Drawing.Color.White
        Me.RxlodAv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxlodAv.Location = New System.Drawing.Point(189, 52)
        Me.RxlodAv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxlodAv.MaxLength = 8
        Me.RxlodAv.Name = "RxlodAv"
        Me.RxlodAv.ReadOnly = True
        Me.RxlodAv.Size = New System.Drawing.Size(56, 21)
        Me.RxlodAv.TabIndex = 0
        Me.RxlodAv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Navy
        Me.Label138.Location = New System.Drawing.Point(256, 36)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(48, 15)
        Me.Label138.TabIndex = 22
        Me.Label138.Text = "AV / VC"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.Navy
        Me.Label139.Location = New System.Drawing.Point(10, 16)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(67, 15)
        Me.Label139.TabIndex = 23
        Me.Label139.Text = "Nº Orden :"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Navy
        Me.Label140.Location = New System.Drawing.Point(200, 16)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(54, 15)
        Me.Label140.TabIndex = 24
        Me.Label140.Text = "Visión :"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Navy
        Me.Label141.Location = New System.Drawing.Point(10, 108)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(130, 15)
        Me.Label141.TabIndex = 25
        Me.Label141.Text = "Lentes de la Orden :"
        '
        'TxtLenOix
        '
        Me.TxtLenOix.BackColor = System.Drawing.Color.White
        Me.TxtLenOix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenOix.Location = New System.Drawing.Point(45, 150)
        Me.TxtLenOix.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLenOix.MaxLength = 150
        Me.TxtLenOix.Name = "TxtLenOix"
        Me.TxtLenOix.ReadOnly = True
        Me.TxtLenOix.Size = New System.Drawing.Size(395, 21)
        Me.TxtLenOix.TabIndex = 26
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Navy
        Me.Label136.Location = New System.Drawing.Point(10, 128)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(29, 15)
        Me.Label136.TabIndex = 27
        Me.Label136.Text = "OD :"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Navy
        Me.Label137.Location = New System.Drawing.Point(10, 153)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 15)
        Me.Label137.TabIndex = 28
        Me.Label137.Text = "OI :"
        '
        'TxtLenOdx
        '
        Me.TxtLenOdx.BackColor = System.Drawing.Color.White
        Me.TxtLenOdx.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenOdx.Location = New System.Drawing.Point(45, 125)
        Me.TxtLenOdx.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLenOdx.MaxLength = 150
        Me.TxtLenOdx.Name = "TxtLenOdx"
        Me.TxtLenOdx.ReadOnly = True
        Me.TxtLenOdx.Size = New System.Drawing.Size(395, 21)
        Me.TxtLenOdx.TabIndex = 29
        '
        'TxtFecExa
        '
        Me.TxtFecExa.BackColor = System.Drawing.Color.White
        Me.TxtFecExa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecExa.Location = New System.Drawing.Point(160, 5)
        Me.TxtFecExa.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtFecExa.MaxLength = 20
        Me.TxtFecExa.Name = "TxtFecExa"
        Me.TxtFecExa.ReadOnly = True
        Me.TxtFecExa.Size = New System.Drawing.Size(110, 21)
        Me.TxtFecExa.TabIndex = 4
        Me.TxtFecExa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox38
        '
        Me.PictureBox38.BackgroundImage = CType(resources.GetObject("PictureBox38.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox38.Location = New System.Drawing.Point(7, 6)
        Me.PictureBox38.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox38.TabIndex = 2
        Me.PictureBox38.TabStop = False
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Navy
        Me.Label131.Location = New System.Drawing.Point(30, 8)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(128, 14)
        Me.Label131.TabIndex = 1
        Me.Label131.Text = "Examen Anterior :"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RxfaoiEje)
        Me.GroupBox9.Controls.Add(Me.RxfaoiCyl)
        Me.GroupBox9.Controls.Add(Me.RxfaAdd)
        Me.GroupBox9.Controls.Add(Me.RxfaoiEsf)
        Me.GroupBox9.Controls.Add(Me.RxfaaoAvc)
        Me.GroupBox9.Controls.Add(Me.RxfaaoAv)
        Me.GroupBox9.Controls.Add(Me.Label124)
        Me.GroupBox9.Controls.Add(Me.RxfaoiAvc)
        Me.GroupBox9.Controls.Add(Me.RxfaDp)
        Me.GroupBox9.Controls.Add(Me.RxfaodAvc)
        Me.GroupBox9.Controls.Add(Me.RxfaodEje)
        Me.GroupBox9.Controls.Add(Me.RxfaodCyl)
        Me.GroupBox9.Controls.Add(Me.Label125)
        Me.GroupBox9.Controls.Add(Me.RxfaodEsf)
        Me.GroupBox9.Controls.Add(Me.RxfaoiAv)
        Me.GroupBox9.Controls.Add(Me.RxfaodAv)
        Me.GroupBox9.Controls.Add(Me.Label126)
        Me.GroupBox9.Controls.Add(Me.Label127)
        Me.GroupBox9.Controls.Add(Me.Label128)
        Me.GroupBox9.Controls.Add(Me.Label129)
        Me.GroupBox9.Controls.Add(Me.Label130)
        Me.GroupBox9.Controls.Add(Me.Label132)
        Me.GroupBox9.Controls.Add(Me.Label133)
        Me.GroupBox9.Controls.Add(Me.Label134)
        Me.GroupBox9.Location = New System.Drawing.Point(7, 32)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox9.Size = New System.Drawing.Size(315, 130)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Rx Anterior"
        '
        'RxfaoiEje
        '
        Me.RxfaoiEje.BackColor = System.Drawing.Color.White
        Me.RxfaoiEje.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaoiEje.Location = New System.Drawing.Point(140, 58)
        Me.RxfaoiEje.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaoiEje.MaxLength = 6
        Me.RxfaoiEje.Name = "RxfaoiEje"
        Me.RxfaoiEje.ReadOnly = True
        Me.RxfaoiEje.Size = New System.Drawing.Size(46, 21)
        Me.RxfaoiEje.TabIndex = 71
        Me.RxfaoiEje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiCyl
        '
        Me.RxfaoiCyl.BackColor = System.Drawing.Color.White
        Me.RxfaoiCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaoiCyl.Location = New System.Drawing.Point(91, 58)
        Me.RxfaoiCyl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaoiCyl.MaxLength = 6
        Me.RxfaoiCyl.Name = "RxfaoiCyl"
        Me.RxfaoiCyl.ReadOnly = True
        Me.RxfaoiCyl.Size = New System.Drawing.Size(46, 21)
        Me.RxfaoiCyl.TabIndex = 65
        Me.RxfaoiCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaAdd
        '
        Me.RxfaAdd.BackColor = System.Drawing.Color.White
        Me.RxfaAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaAdd.Location = New System.Drawing.Point(117, 102)
        Me.RxfaAdd.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaAdd.MaxLength = 6
        Me.RxfaAdd.Name = "RxfaAdd"
        Me.RxfaAdd.ReadOnly = True
        Me.RxfaAdd.Size = New System.Drawing.Size(46, 21)
        Me.RxfaAdd.TabIndex = 73
        Me.RxfaAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaoiEsf
        '
        Me.RxfaoiEsf.BackColor = System.Drawing.Color.White
        Me.RxfaoiEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaoiEsf.Location = New System.Drawing.Point(40, 58)
        Me.RxfaoiEsf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaoiEsf.MaxLength = 6
        Me.RxfaoiEsf.Name = "RxfaoiEsf"
        Me.RxfaoiEsf.ReadOnly = True
        Me.RxfaoiEsf.Size = New System.Drawing.Size(46, 21)
        Me.RxfaoiEsf.TabIndex = 64
        Me.RxfaoiEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RxfaaoAvc
        '
        Me.RxfaaoAvc.BackColor = System.Drawing.Color.White
        Me.RxfaaoAvc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfaaoAvc.Location = New System.Drawing.Point(249, 102)
        Me.RxfaaoAvc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfaaoAvc.MaxLength = 8
        Me.RxfaaoAvc.Name = "RxfaaoAvc"
        Me.RxfaaoAvc.ReadOnly = True
    End Sub

End Class
