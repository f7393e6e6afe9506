Partial Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenTrabajo))
        Me.TxtAltmder.ReadOnly = True
        Me.TxtAltmder.Size = New System.Drawing.Size(46, 21)
        Me.TxtAltmder.TabIndex = 233
        Me.TxtAltmder.Text = "-"
        Me.TxtAltmder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(26, 182)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(90, 15)
        Me.Label109.TabIndex = 244
        Me.Label109.Text = "INTERPUPILAR"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Navy
        Me.Label103.Location = New System.Drawing.Point(56, 104)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(73, 15)
        Me.Label103.TabIndex = 234
        Me.Label103.Text = "Alt. Montaje"
        '
        'TxtInterle
        '
        Me.TxtInterle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInterle.Location = New System.Drawing.Point(9, 211)
        Me.TxtInterle.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtInterle.MaxLength = 6
        Me.TxtInterle.Name = "TxtInterle"
        Me.TxtInterle.ReadOnly = True
        Me.TxtInterle.Size = New System.Drawing.Size(46, 21)
        Me.TxtInterle.TabIndex = 243
        Me.TxtInterle.Text = "-"
        Me.TxtInterle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Navy
        Me.Label102.Location = New System.Drawing.Point(43, 122)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(51, 15)
        Me.Label102.TabIndex = 235
        Me.Label102.Text = "Montura"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Navy
        Me.Label104.Location = New System.Drawing.Point(246, 122)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 15)
        Me.Label104.TabIndex = 242
        Me.Label104.Text = "Cuadro"
        '
        'TxtAltcder
        '
        Me.TxtAltcder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltcder.Location = New System.Drawing.Point(92, 138)
        Me.TxtAltcder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtAltcder.MaxLength = 6
        Me.TxtAltcder.Name = "TxtAltcder"
        Me.TxtAltcder.ReadOnly = True
        Me.TxtAltcder.Size = New System.Drawing.Size(46, 21)
        Me.TxtAltcder.TabIndex = 236
        Me.TxtAltcder.Text = "-"
        Me.TxtAltcder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtAltcizq
        '
        Me.TxtAltcizq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltcizq.Location = New System.Drawing.Point(244, 138)
        Me.TxtAltcizq.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtAltcizq.MaxLength = 6
        Me.TxtAltcizq.Name = "TxtAltcizq"
        Me.TxtAltcizq.ReadOnly = True
        Me.TxtAltcizq.Size = New System.Drawing.Size(46, 21)
        Me.TxtAltcizq.TabIndex = 241
        Me.TxtAltcizq.Text = "-"
        Me.TxtAltcizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Navy
        Me.Label101.Location = New System.Drawing.Point(94, 122)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(48, 15)
        Me.Label101.TabIndex = 237
        Me.Label101.Text = "Cuadro"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Navy
        Me.Label105.Location = New System.Drawing.Point(195, 122)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(51, 15)
        Me.Label105.TabIndex = 240
        Me.Label105.Text = "Montura"
        '
        'TxtAltmizq
        '
        Me.TxtAltmizq.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAltmizq.Location = New System.Drawing.Point(195, 138)
        Me.TxtAltmizq.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtAltmizq.MaxLength = 6
        Me.TxtAltmizq.Name = "TxtAltmizq"
        Me.TxtAltmizq.ReadOnly = True
        Me.TxtAltmizq.Size = New System.Drawing.Size(46, 21)
        Me.TxtAltmizq.TabIndex = 238
        Me.TxtAltmizq.Text = "-"
        Me.TxtAltmizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPanto
        '
        Me.TxtPanto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPanto.Location = New System.Drawing.Point(99, 275)
        Me.TxtPanto.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPanto.MaxLength = 6
        Me.TxtPanto.Name = "TxtPanto"
        Me.TxtPanto.ReadOnly = True
        Me.TxtPanto.Size = New System.Drawing.Size(46, 21)
        Me.TxtPanto.TabIndex = 84
        Me.TxtPanto.Text = "-"
        Me.TxtPanto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Navy
        Me.Label106.Location = New System.Drawing.Point(212, 104)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(73, 15)
        Me.Label106.TabIndex = 239
        Me.Label106.Text = "Alt. Montaje"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Purple
        Me.Label52.Location = New System.Drawing.Point(86, 258)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(82, 15)
        Me.Label52.TabIndex = 86
        Me.Label52.Text = "Pantoscópico"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Purple
        Me.Label51.Location = New System.Drawing.Point(239, 195)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(33, 15)
        Me.Label51.TabIndex = 87
        Me.Label51.Text = "Vbox"
        '
        'TxtVbox
        '
        Me.TxtVbox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVbox.Location = New System.Drawing.Point(232, 211)
        Me.TxtVbox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtVbox.MaxLength = 6
        Me.TxtVbox.Name = "TxtVbox"
        Me.TxtVbox.ReadOnly = True
        Me.TxtVbox.Size = New System.Drawing.Size(46, 21)
        Me.TxtVbox.TabIndex = 82
        Me.TxtVbox.Text = "-"
        Me.TxtVbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox21
        '
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox21.Location = New System.Drawing.Point(27, 5)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(178, 183)
        Me.PictureBox21.TabIndex = 197
        Me.PictureBox21.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.DtpOptica)
        Me.GroupBox5.Controls.Add(Me.PictureBox15)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.BtnOptica)
        Me.GroupBox5.Controls.Add(Me.PictureBox14)
        Me.GroupBox5.Controls.Add(Me.TxtOptica)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(27, 190)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(962, 41)
        Me.GroupBox5.TabIndex = 25
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Examen Optico Externo"
        '
        'DtpOptica
        '
        Me.DtpOptica.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpOptica.Location = New System.Drawing.Point(642, 13)
        Me.DtpOptica.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DtpOptica.Name = "DtpOptica"
        Me.DtpOptica.Size = New System.Drawing.Size(265, 20)
        Me.DtpOptica.TabIndex = 27
        Me.DtpOptica.Value = New Date(2017, 4, 5, 0, 0, 0, 0)
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImage = CType(resources.GetObject("PictureBox15.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox15.Location = New System.Drawing.Point(488, 13)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox15.TabIndex = 54
        Me.PictureBox15.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(513, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(135, 14)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "Fecha del Examen :"
        '
        'BtnOptica
        '
        Me.BtnOptica.Enabled = False
        Me.BtnOptica.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOptica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOptica.Image = CType(resources.GetObject("BtnOptica.Image"), System.Drawing.Image)
        Me.BtnOptica.Location = New System.Drawing.Point(911, 13)
        Me.BtnOptica.Name = "BtnOptica"
        Me.BtnOptica.Size = New System.Drawing.Size(24, 19)
        Me.BtnOptica.TabIndex = 28
        Me.BtnOptica.UseVisualStyleBackColor = True
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox14.Location = New System.Drawing.Point(16, 13)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox14.TabIndex = 51
        Me.PictureBox14.TabStop = False
        '
        'TxtOptica
        '
        Me.TxtOptica.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOptica.Location = New System.Drawing.Point(253, 13)
        Me.TxtOptica.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtOptica.MaxLength = 50
        Me.TxtOptica.Name = "TxtOptica"
        Me.TxtOptica.Size = New System.Drawing.Size(225, 20)
        Me.TxtOptica.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(40, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(224, 14)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Registre el nombre de la Optica :"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Label65)
        Me.GroupBox4.Controls.Add(Me.CmbEmprevin)
        Me.GroupBox4.Controls.Add(Me.PictureBox26)
        Me.GroupBox4.Controls.Add(Me.BtnVinculo)
        Me.GroupBox4.Controls.Add(Me.ChkVinculo)
        Me.GroupBox4.Controls.Add(Me.TxtNomvinc)
        Me.GroupBox4.Controls.Add(Me.TxtProfe)
        Me.GroupBox4.Controls.Add(Me.TxtOcupa)
        Me.GroupBox4.Controls.Add(Me.TxtLutraba)
        Me.GroupBox4.Controls.Add(Me.TxtCelu)
        Me.GroupBox4.Controls.Add(Me.TxtTelef)
        Me.GroupBox4.Controls.Add(Me.TxtProv)
        Me.GroupBox4.Controls.Add(Me.TxtCity)
        Me.GroupBox4.Controls.Add(Me.TxtDire)
        Me.GroupBox4.Controls.Add(Me.TxtEdad)
        Me.GroupBox4.Controls.Add(Me.TxtFecnac)
        Me.GroupBox4.Controls.Add(Me.TxtCedula)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.PictureBox13)
        Me.GroupBox4.Controls.Add(Me.PictureBox12)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.PictureBox11)
        Me.GroupBox4.Controls.Add(Me.PictureBox10)
        Me.GroupBox4.Controls.Add(Me.PictureBox9)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.PictureBox8)
        Me.GroupBox4.Controls.Add(Me.PictureBox7)
        Me.GroupBox4.Controls.Add(Me.PictureBox6)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.TxtCliente)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.GroupBox4.Location = New System.Drawing.Point(210, 50)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(938, 138)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Datos Principales del Paciente"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(426, 19)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(162, 14)
        Me.Label65.TabIndex = 61
        Me.Label65.Text = "NOMBRES Y APELLIDOS :"
        Me.Label65.Visible = False
        '
        'CmbEmprevin
        '
        Me.CmbEmprevin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmprevin.Enabled = False
        Me.CmbEmprevin.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEmprevin.FormattingEnabled = True
        Me.CmbEmprevin.Location = New System.Drawing.Point(224, 110)
        Me.CmbEmprevin.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CmbEmprevin.Name = "CmbEmprevin"
        Me.CmbEmprevin.Size = New System.Drawing.Size(283, 20)
        Me.CmbEmprevin.TabIndex = 22
        '
        'PictureBox26
        '
        Me.PictureBox26.BackgroundImage = CType(resources.GetObject("PictureBox26.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox26.Location = New System.Drawing.Point(401, 17)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox26.TabIndex = 60
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Visible = False
        '
        'BtnVinculo
        '
        Me.BtnVinculo.Enabled = False
        Me.BtnVinculo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVinculo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnVinculo.Image = CType(resources.GetObject("BtnVinculo.Image"), System.Drawing.Image)
        Me.BtnVinculo.Location = New System.Drawing.Point(903, 111)
        Me.BtnVinculo.Name = "BtnVinculo"
        Me.BtnVinculo.Size = New System.Drawing.Size(24, 19)
        Me.BtnVinculo.TabIndex = 24
        Me.BtnVinculo.UseVisualStyleBackColor = True
        '
        'ChkVinculo
        '
        Me.ChkVinculo.AutoSize = True
        Me.ChkVinculo.Enabled = False
        Me.ChkVinculo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVinculo.ForeColor = System.Drawing.Color.Purple
        Me.ChkVinculo.Location = New System.Drawing.Point(7, 111)
        Me.ChkVinculo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ChkVinculo.Name = "ChkVinculo"
        Me.ChkVinculo.Size = New System.Drawing.Size(217, 18)
        Me.ChkVinculo.TabIndex = 21
        Me.ChkVinculo.Text = "PACIENTE CON VINCULACION:"
        Me.ChkVinculo.UseVisualStyleBackColor = True
        '
        'TxtNomvinc
        '
        Me.TxtNomvinc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtNomvinc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtNomvinc.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomvinc.Location = New System.Drawing.Point(515, 111)
        Me.TxtNomvinc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNomvinc.Name = "TxtNomvinc"
        Me.TxtNomvinc.ReadOnly = True
        Me.TxtNomvinc.Size = New System.Drawing.Size(384, 20)
        Me.TxtNomvinc.TabIndex = 23
        Me.TxtNomvinc.Visible = False
        '
        'TxtProfe
        '
        Me.TxtProfe.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProfe.Location = New System.Drawing.Point(778, 88)
        Me.TxtProfe.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtProfe.Name = "TxtProfe"
        Me.TxtProfe.ReadOnly = True
        Me.TxtProfe.Size = New System.Drawing.Size(150, 20)
        Me.TxtProfe.TabIndex = 20
        Me.TxtProfe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtOcupa
        '
        Me.TxtOcupa.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOcupa.Location = New System.Drawing.Point(515, 88)
        Me.TxtOcupa.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtOcupa.Name = "TxtOcupa"
        Me.TxtOcupa.ReadOnly = True
        Me.TxtOcupa.Size = New System.Drawing.Size(161, 20)
        Me.TxtOcupa.TabIndex = 19
        Me.TxtOcupa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLutraba
        '
        Me.TxtLutraba.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLutraba.Location = New System.Drawing.Point(153, 88)
        Me.TxtLutraba.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLutraba.Name = "TxtLutraba"
        Me.TxtLutraba.ReadOnly = True
        Me.TxtLutraba.Size = New System.Drawing.Size(233, 20)
        Me.TxtLutraba.TabIndex = 18
        Me.TxtLutraba.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCelu
        '
        Me.TxtCelu.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCelu.Location = New System.Drawing.Point(805, 64)
        Me.TxtCelu.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCelu.MaxLength = 10
        Me.TxtCelu.Name = "TxtCelu"
        Me.TxtCelu.ReadOnly = True
        Me.TxtCelu.Size = New System.Drawing.Size(123, 20)
        Me.TxtCelu.TabIndex = 17
        Me.TxtCelu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTelef
        '
        Me.TxtTelef.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelef.Location = New System.Drawing.Point(553, 64)
        Me.TxtTelef.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTelef.Name = "TxtTelef"
        Me.TxtTelef.ReadOnly = True
        Me.TxtTelef.Size = New System.Drawing.Size(123, 20)
        Me.TxtTelef.TabIndex = 16
        Me.TxtTelef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtProv
        '
        Me.TxtProv.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProv.Location = New System.Drawing.Point(332, 64)
        Me.TxtProv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtProv.Name = "TxtProv"
        Me.TxtProv.ReadOnly = True
        Me.TxtProv.Size = New System.Drawing.Size(123, 20)
        Me.TxtProv.TabIndex = 15
        Me.TxtProv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCity
        '
        Me.TxtCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCity.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCity.Location = New System.Drawing.Point(91, 64)
        Me.TxtCity.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.ReadOnly = True
        Me.TxtCity.Size = New System.Drawing.Size(123, 20)
        Me.TxtCity.TabIndex = 14
        Me.TxtCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCity.Visible = False
        '
        'TxtDire
        '
        Me.TxtDire.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDire.Location = New System.Drawing.Point(228, 41)
        Me.TxtDire.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDire.Name = "TxtDire"
        Me.TxtDire.ReadOnly = True
        Me.TxtDire.Size = New System.Drawing.Size(700, 20)
        Me.TxtDire.TabIndex = 13
        Me.TxtDire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtEdad
        '
        Me.TxtEdad.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEdad.Location = New System.Drawing.Point(797, 17)
        Me.TxtEdad.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtEdad.Name = "TxtEdad"
        Me.TxtEdad.ReadOnly = True
        Me.TxtEdad.Size = New System.Drawing.Size(131, 20)
        Me.TxtEdad.TabIndex = 12
        Me.TxtEdad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtFecnac
        '
        Me.TxtFecnac.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecnac.Location = New System.Drawing.Point(492, 17)
        Me.TxtFecnac.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtFecnac.Name = "TxtFecnac"
        Me.TxtFecnac.ReadOnly = True
        Me.TxtFecnac.Size = New System.Drawing.Size(131, 20)
        Me.TxtFecnac.TabIndex = 11
        Me.TxtFecnac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCedula
        '
        Me.TxtCedula.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCedula.Location = New System.Drawing.Point(228, 17)
        Me.TxtCedula.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCedula.MaxLength = 10
        Me.TxtCedula.Name = "TxtCedula"
        Me.TxtCedula.ReadOnly = True
        Me.TxtCedula.Size = New System.Drawing.Size(96, 20)
        Me.TxtCedula.TabIndex = 10
        Me.TxtCedula.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(699, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 14)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "PROFESION :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(21, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 14)
        Me.Label11.TabIndex = 77
        Me.Label11.Text = "LUGAR DE TRABAJO :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(735, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 14)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "CELULAR :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(238, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 14)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "PROVINCIA :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(21, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 14)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "CIUDAD :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(21, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 14)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "DIRECCION DOMICILIARIA :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(689, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 14)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "EDAD ACTUAL :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(361, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 14)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "FECHA DE NACIM. :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(21, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 14)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "NUMERO DE IDENTIFICACION :"
        '
        'PictureBox13
        '
        Me.PictureBox13.BackgroundImage = CType(resources.GetObject("PictureBox13.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox13.Location = New System.Drawing.Point(685, 88)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox13.TabIndex = 82
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox12.Location = New System.Drawing.Point(409, 88)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox12.TabIndex = 79
        Me.PictureBox12.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(426, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(93, 14)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "OCUPACION :"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox11.Location = New System.Drawing.Point(7, 88)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox11.TabIndex = 76
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox10.Location = New System.Drawing.Point(721, 64)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox10.TabIndex = 73
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Location = New System.Drawing.Point(478, 64)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox9.TabIndex = 70
        Me.PictureBox9.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(496, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 14)
        Me.Label9.TabIndex = 71
        Me.Label9.Text = "TELEF.:"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox8.Location = New System.Drawing.Point(224, 64)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox8.TabIndex = 67
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox7.Location = New System.Drawing.Point(7, 64)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox7.TabIndex = 64
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(6, 41)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox6.TabIndex = 61
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(673, 17)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox5.TabIndex = 58
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(344, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox4.TabIndex = 55
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(6, 17)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox3.TabIndex = 51
        Me.PictureBox3.TabStop = False
        '
        'TxtCliente
        '
        Me.TxtCliente.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.Location = New System.Drawing.Point(590, 17)
        Me.TxtCliente.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.Size = New System.Drawing.Size(338, 20)
        Me.TxtCliente.TabIndex = 28
        Me.TxtCliente.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.BtnPaciente)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.TxtPaciente)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Location = New System.Drawing.Point(210, 2)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(938, 43)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Búsqueda del Paciente"
        '
        'BtnPaciente
        '
        Me.BtnPaciente.Enabled = False
        Me.BtnPaciente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPaciente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPaciente.Image = CType(resources.GetObject("BtnPaciente.Image"), System.Drawing.Image)
        Me.BtnPaciente.Location = New System.Drawing.Point(903, 14)
        Me.BtnPaciente.Name = "BtnPaciente"
        Me.BtnPaciente.Size = New System.Drawing.Size(24, 21)
        Me.BtnPaciente.TabIndex = 8
        Me.BtnPaciente.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(16, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        'TxtPaciente
        '
        Me.TxtPaciente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(410, 14)
        Me.TxtPaciente.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.Size = New System.Drawing.Size(481, 22)
        Me.TxtPaciente.TabIndex = 7
        Me.TxtPaciente.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(40, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(364, 14)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "DIGITE LOS APELLIDOS Y NOMBRES DEL PACIENTE :"
        '
        'grpRxFi
        '
        Me.grpRxFi.Controls.Add(Me.TabControl1)
        Me.grpRxFi.Controls.Add(Me.GroupBox6)
        Me.grpRxFi.Controls.Add(Me.LblTipvis)
        Me.grpRxFi.Enabled = False
        Me.grpRxFi.Location = New System.Drawing.Point(13, 235)
        Me.grpRxFi.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpRxFi.Name = "grpRxFi"
        Me.grpRxFi.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpRxFi.Size = New System.Drawing.Size(796, 327)
        Me.grpRxFi.TabIndex = 29
        Me.grpRxFi.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(6, 13)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(797, 263)
        Me.TabControl1.TabIndex = 72
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CmboiBasep)
        Me.TabPage4.Controls.Add(Me.CmbodBasep)
        Me.TabPage4.Controls.Add(Me.RxfAdd)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label115)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.RxfodEsf)
        Me.TabPage4.Controls.Add(Me.Label116)
        Me.TabPage4.Controls.Add(Me.RxfodCyl)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Controls.Add(Me.RxfodEje)
        Me.TabPage4.Controls.Add(Me.Label117)
        Me.TabPage4.Controls.Add(Me.RxfoiEsf)
        Me.TabPage4.Controls.Add(Me.Label118)
        Me.TabPage4.Controls.Add(Me.RxfoiCyl)
        Me.TabPage4.Controls.Add(Me.RxfoiBasep)
        Me.TabPage4.Controls.Add(Me.RxfoiEje)
        Me.TabPage4.Controls.Add(Me.RxfoiEjep)
        Me.TabPage4.Controls.Add(Me.Label96)
        Me.TabPage4.Controls.Add(Me.RxfoiValp)
        Me.TabPage4.Controls.Add(Me.Label94)
        Me.TabPage4.Controls.Add(Me.Label111)
        Me.TabPage4.Controls.Add(Me.Label93)
        Me.TabPage4.Controls.Add(Me.Label112)
        Me.TabPage4.Controls.Add(Me.Label92)
        Me.TabPage4.Controls.Add(Me.Label113)
        Me.TabPage4.Controls.Add(Me.Label91)
        Me.TabPage4.Controls.Add(Me.Label114)
        Me.TabPage4.Controls.Add(Me.Label90)
        Me.TabPage4.Controls.Add(Me.RxfodBasep)
        Me.TabPage4.Controls.Add(Me.Label89)
        Me.TabPage4.Controls.Add(Me.RxfodEjep)
        Me.TabPage4.Controls.Add(Me.RxfDp)
        Me.TabPage4.Controls.Add(Me.RxfodValp)
        Me.TabPage4.Controls.Add(Me.RxfAlt)
        Me.TabPage4.Controls.Add(Me.LblPrecio)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Controls.Add(Me.RxfodAv)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.RxfoiAv)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.TxtLender)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.TxtLenIzq)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.TxtFechaexa)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.TxtHistoria)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.RxfodAvc)
        Me.TabPage4.Controls.Add(Me.RxfoiAvc)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage4.Size = New System.Drawing.Size(789, 237)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Medida RX-FINAL"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CmboiBasep
        '
        Me.CmboiBasep.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmboiBasep.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmboiBasep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmboiBasep.FormattingEnabled = True
        Me.CmboiBasep.Items.AddRange(New Object() {"SUPERIOR", "INFERIOR", "NASAL", "TEMPORAL", "SUPERIOR NASAL", "SUPERIOR TEMPORAL", "INFERIOR NASAL", "INFERIOR TEMPORAL"})
        Me.CmboiBasep.Location = New System.Drawing.Point(548, 130)
        Me.CmboiBasep.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CmboiBasep.Name = "CmboiBasep"
        Me.CmboiBasep.Size = New System.Drawing.Size(152, 23)
        Me.CmboiBasep.TabIndex = 80
        '
        'CmbodBasep
        '
        Me.CmbodBasep.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbodBasep.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbodBasep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbodBasep.FormattingEnabled = True
        Me.CmbodBasep.Items.AddRange(New Object() {"SUPERIOR", "INFERIOR", "NASAL", "TEMPORAL", "SUPERIOR NASAL", "SUPERIOR TEMPORAL", "INFERIOR NASAL", "INFERIOR TEMPORAL"})
        Me.CmbodBasep.Location = New System.Drawing.Point(176, 130)
        Me.CmbodBasep.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CmbodBasep.Name = "CmbodBasep"
        Me.CmbodBasep.Size = New System.Drawing.Size(152, 23)
        Me.CmbodBasep.TabIndex = 79
        '
        'RxfAdd
        '
        Me.RxfAdd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfAdd.Location = New System.Drawing.Point(739, 130)
        Me.RxfAdd.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfAdd.MaxLength = 6
        Me.RxfAdd.Name = "RxfAdd"
        Me.RxfAdd.Size = New System.Drawing.Size(46, 21)
        Me.RxfAdd.TabIndex = 40
        Me.RxfAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Navy
        Me.Label71.Location = New System.Drawing.Point(100, 8)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(85, 14)
        Me.Label71.TabIndex = 112
        Me.Label71.Text = "Nº Historia:"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Purple
        Me.Label115.Location = New System.Drawing.Point(370, 132)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(62, 17)
        Me.Label115.TabIndex = 266
        Me.Label115.Text = "PRISMA"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(359, 74)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(85, 37)
        Me.Label63.TabIndex = 106
        Me.Label63.Text = "Ojo Izquierdo"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RxfodEsf
        '
        Me.RxfodEsf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodEsf.Location = New System.Drawing.Point(77, 90)
        Me.RxfodEsf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodEsf.MaxLength = 6
        Me.RxfodEsf.Name = "RxfodEsf"
        Me.RxfodEsf.Size = New System.Drawing.Size(46, 21)
        Me.RxfodEsf.TabIndex = 30
        Me.RxfodEsf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Navy
        Me.Label116.Location = New System.Drawing.Point(506, 115)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(32, 15)
        Me.Label116.TabIndex = 265
        Me.Label116.Text = "Eje º"
        '
        'RxfodCyl
        '
        Me.RxfodCyl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxfodCyl.Location = New System.Drawing.Point(127, 90)
        Me.RxfodCyl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.RxfodCyl.MaxLength = 6
        Me.RxfodCyl.Name = "RxfodCyl"
        Me.RxfodCyl.Size = New System.Drawing.Size(46, 21)
        Me.RxfodCyl.TabIndex = 31
        Me.RxfodCyl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TxtLCoime2)
        Me.GroupBox16.Controls.Add(Me.Label76)
        Me.GroupBox16.Controls.Add(Me.TxtLCoimh2)
        Me.GroupBox16.Controls.Add(Me.TxtLCoimg2)
        Me.GroupBox16.Controls.Add(Me.TxtLCoimf2)
        Me.GroupBox16.Controls.Add(Me.TxtLCoimd2)
        Me.GroupBox16.Controls.Add(Me.TxtLCoimc2)
        Me.GroupBox16.Controls.Add(Me.TxtLCoimb2)
        Me.GroupBox16.Controls.Add(Me.TxtLCoima2)
        Me.GroupBox16.Controls.Add(Me.TxtLCodme2)
        Me.GroupBox16.Controls.Add(Me.Label77)
        Me.GroupBox16.Controls.Add(Me.TxtLCodmh2)
        Me.GroupBox16.Controls.Add(Me.TxtLCodmg2)
        Me.GroupBox16.Controls.Add(Me.TxtLCodmf2)
        Me.GroupBox16.Controls.Add(Me.TxtLCodmd2)
        Me.GroupBox16.Controls.Add(Me.TxtLCodmc2)
        Me.GroupBox16.Controls.Add(Me.TxtLCodmb2)
        Me.GroupBox16.Controls.Add(Me.TxtLCodma2)
        Me.GroupBox16.Controls.Add(Me.Label78)
        Me.GroupBox16.Location = New System.Drawing.Point(7, 156)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox16.Size = New System.Drawing.Size(766, 77)
        Me.GroupBox16.TabIndex = 196
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Lentes de Contacto"
        '
        'TxtLCoime2
        '
        Me.TxtLCoime2.BackColor = System.Drawing.Color.White
        Me.TxtLCoime2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoime2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoime2.Location = New System.Drawing.Point(375, 51)
        Me.TxtLCoime2.MaxLength = 6
        Me.TxtLCoime2.Name = "TxtLCoime2"
        Me.TxtLCoime2.ReadOnly = True
        Me.TxtLCoime2.Size = New System.Drawing.Size(77, 21)
        Me.TxtLCoime2.TabIndex = 200
        Me.TxtLCoime2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(9, 54)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(60, 13)
        Me.Label76.TabIndex = 195
        Me.Label76.Text = "OJO IZQ. :"
        '
        'TxtLCoimh2
        '
        Me.TxtLCoimh2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimh2.Location = New System.Drawing.Point(662, 51)
        Me.TxtLCoimh2.MaxLength = 20
        Me.TxtLCoimh2.Name = "TxtLCoimh2"
        Me.TxtLCoimh2.ReadOnly = True
        Me.TxtLCoimh2.Size = New System.Drawing.Size(95, 21)
        Me.TxtLCoimh2.TabIndex = 203
        Me.TxtLCoimh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimg2
        '
        Me.TxtLCoimg2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimg2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimg2.Location = New System.Drawing.Point(588, 51)
        Me.TxtLCoimg2.MaxLength = 20
        Me.TxtLCoimg2.Name = "TxtLCoimg2"
        Me.TxtLCoimg2.ReadOnly = True
        Me.TxtLCoimg2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCoimg2.TabIndex = 202
        Me.TxtLCoimg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimf2
        '
        Me.TxtLCoimf2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimf2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimf2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimf2.Location = New System.Drawing.Point(455, 51)
        Me.TxtLCoimf2.MaxLength = 20
        Me.TxtLCoimf2.Name = "TxtLCoimf2"
        Me.TxtLCoimf2.ReadOnly = True
        Me.TxtLCoimf2.Size = New System.Drawing.Size(129, 21)
        Me.TxtLCoimf2.TabIndex = 201
        Me.TxtLCoimf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimd2
        '
        Me.TxtLCoimd2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimd2.Location = New System.Drawing.Point(301, 51)
        Me.TxtLCoimd2.MaxLength = 6
        Me.TxtLCoimd2.Name = "TxtLCoimd2"
        Me.TxtLCoimd2.ReadOnly = True
        Me.TxtLCoimd2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCoimd2.TabIndex = 199
        Me.TxtLCoimd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimc2
        '
        Me.TxtLCoimc2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimc2.Location = New System.Drawing.Point(226, 51)
        Me.TxtLCoimc2.MaxLength = 6
        Me.TxtLCoimc2.Name = "TxtLCoimc2"
        Me.TxtLCoimc2.ReadOnly = True
        Me.TxtLCoimc2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCoimc2.TabIndex = 198
        Me.TxtLCoimc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoimb2
        '
        Me.TxtLCoimb2.BackColor = System.Drawing.Color.White
        Me.TxtLCoimb2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoimb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoimb2.Location = New System.Drawing.Point(152, 51)
        Me.TxtLCoimb2.MaxLength = 6
        Me.TxtLCoimb2.Name = "TxtLCoimb2"
        Me.TxtLCoimb2.ReadOnly = True
        Me.TxtLCoimb2.Size = New System.Drawing.Size(71, 21)
        Me.TxtLCoimb2.TabIndex = 197
        Me.TxtLCoimb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLCoima2
        '
        Me.TxtLCoima2.BackColor = System.Drawing.Color.White
        Me.TxtLCoima2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLCoima2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLCoima2.Location = New System.Drawing.Point(78, 51)
        Me.TxtLCoima2.MaxLength = 6
        Me.TxtLCoima2.Name = "TxtLCoima2"
        Me.TxtLCoima2.ReadOnly = True
    End Sub

End Class
