Partial Class FrmCierrePrin
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCierrePrin))
        Me.Label20.TabIndex = 144
        Me.Label20.Text = "ORDEN DE TRABAJO :"
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(201, 118)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(635, 18)
        Me.Label40.TabIndex = 169
        Me.Label40.Text = "_________________________________________________________"
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(38, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 18)
        Me.Label19.TabIndex = 143
        Me.Label19.Text = "OPCIONES"
        Me.LblUsr3.BackColor = System.Drawing.Color.Transparent
        Me.LblUsr3.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsr3.ForeColor = System.Drawing.Color.Navy
        Me.LblUsr3.Location = New System.Drawing.Point(557, 35)
        Me.LblUsr3.Name = "LblUsr3"
        Me.LblUsr3.Size = New System.Drawing.Size(146, 18)
        Me.LblUsr3.TabIndex = 142
        Me.LblUsr3.Text = "-"
        Me.LblUsr3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(576, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 18)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "USUARIO"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblUsr2.BackColor = System.Drawing.Color.Transparent
        Me.LblUsr2.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsr2.ForeColor = System.Drawing.Color.Navy
        Me.LblUsr2.Location = New System.Drawing.Point(395, 35)
        Me.LblUsr2.Name = "LblUsr2"
        Me.LblUsr2.Size = New System.Drawing.Size(146, 18)
        Me.LblUsr2.TabIndex = 140
        Me.LblUsr2.Text = "-"
        Me.LblUsr2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(421, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 18)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "USUARIO"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblUsr1.BackColor = System.Drawing.Color.Transparent
        Me.LblUsr1.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsr1.ForeColor = System.Drawing.Color.Navy
        Me.LblUsr1.Location = New System.Drawing.Point(234, 35)
        Me.LblUsr1.Name = "LblUsr1"
        Me.LblUsr1.Size = New System.Drawing.Size(146, 18)
        Me.LblUsr1.TabIndex = 138
        Me.LblUsr1.Text = "-"
        Me.LblUsr1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(266, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 18)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "USUARIO"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox2.Controls.Add(Me.RngCrt)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.RngVdt)
        Me.GroupBox2.Controls.Add(Me.RngCmp)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.RngOdt)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.LblNumcie)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.BtnCargadat)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1520, 50)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.RngCrt.AutoSize = True
        Me.RngCrt.BackColor = System.Drawing.Color.Transparent
        Me.RngCrt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RngCrt.ForeColor = System.Drawing.Color.Navy
        Me.RngCrt.Location = New System.Drawing.Point(1412, 19)
        Me.RngCrt.Name = "RngCrt"
        Me.RngCrt.Size = New System.Drawing.Size(0, 18)
        Me.RngCrt.TabIndex = 142
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(1328, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 18)
        Me.Label3.TabIndex = 141
        Me.Label3.Text = "Nº CRT :"
        Me.RngVdt.AutoSize = True
        Me.RngVdt.BackColor = System.Drawing.Color.Transparent
        Me.RngVdt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RngVdt.ForeColor = System.Drawing.Color.Navy
        Me.RngVdt.Location = New System.Drawing.Point(1179, 19)
        Me.RngVdt.Name = "RngVdt"
        Me.RngVdt.Size = New System.Drawing.Size(0, 18)
        Me.RngVdt.TabIndex = 140
        Me.RngCmp.AutoSize = True
        Me.RngCmp.BackColor = System.Drawing.Color.Transparent
        Me.RngCmp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RngCmp.ForeColor = System.Drawing.Color.Navy
        Me.RngCmp.Location = New System.Drawing.Point(875, 19)
        Me.RngCmp.Name = "RngCmp"
        Me.RngCmp.Size = New System.Drawing.Size(0, 18)
        Me.RngCmp.TabIndex = 140
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(1098, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 18)
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "Nº VDT :"
        Me.RngOdt.AutoSize = True
        Me.RngOdt.BackColor = System.Drawing.Color.Transparent
        Me.RngOdt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RngOdt.ForeColor = System.Drawing.Color.Navy
        Me.RngOdt.Location = New System.Drawing.Point(577, 19)
        Me.RngOdt.Name = "RngOdt"
        Me.RngOdt.Size = New System.Drawing.Size(0, 18)
        Me.RngOdt.TabIndex = 138
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(791, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 18)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "Nº CMP :"
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(493, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 18)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "Nº ODT :"
        Me.LblNumcie.AutoSize = True
        Me.LblNumcie.BackColor = System.Drawing.Color.Transparent
        Me.LblNumcie.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumcie.ForeColor = System.Drawing.Color.Navy
        Me.LblNumcie.Location = New System.Drawing.Point(326, 19)
        Me.LblNumcie.Name = "LblNumcie"
        Me.LblNumcie.Size = New System.Drawing.Size(0, 18)
        Me.LblNumcie.TabIndex = 136
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(217, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 18)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Nº CIERRE :"
        Me.BtnCargadat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCargadat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCargadat.Image = CType(resources.GetObject("BtnCargadat.Image"), System.Drawing.Image)
        Me.BtnCargadat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCargadat.Location = New System.Drawing.Point(14, 16)
        Me.BtnCargadat.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCargadat.Name = "BtnCargadat"
        Me.BtnCargadat.Size = New System.Drawing.Size(181, 25)
        Me.BtnCargadat.TabIndex = 1
        Me.BtnCargadat.Text = "CARGAR DATOS"
        Me.BtnCargadat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCargadat.UseVisualStyleBackColor = True
        Me.Lblcomfinal.AutoSize = True
        Me.Lblcomfinal.BackColor = System.Drawing.Color.Transparent
        Me.Lblcomfinal.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblcomfinal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lblcomfinal.Location = New System.Drawing.Point(182, 658)
        Me.Lblcomfinal.Name = "Lblcomfinal"
        Me.Lblcomfinal.Size = New System.Drawing.Size(51, 20)
        Me.Lblcomfinal.TabIndex = 215
        Me.Lblcomfinal.Text = "0,00"
        Me.Lblcomfinal.Visible = False
        Me.TabPage2.Controls.Add(Me.LblFactu1)
        Me.TabPage2.Controls.Add(Me.LblFactu)
        Me.TabPage2.Controls.Add(Me.OptUsr4)
        Me.TabPage2.Controls.Add(Me.LblTotal)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.LblNumer)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.LblTarjetas)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.LblEfectivo)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.lblUsr)
        Me.TabPage2.Controls.Add(Me.OptUsr3)
        Me.TabPage2.Controls.Add(Me.OptUsr2)
        Me.TabPage2.Controls.Add(Me.OptUsr1)
        Me.TabPage2.Controls.Add(Me.OptTodo)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1558, 691)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Detalles"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.LblFactu1.AutoSize = True
        Me.LblFactu1.BackColor = System.Drawing.Color.Transparent
        Me.LblFactu1.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactu1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblFactu1.Location = New System.Drawing.Point(523, 640)
        Me.LblFactu1.Name = "LblFactu1"
        Me.LblFactu1.Size = New System.Drawing.Size(0, 36)
        Me.LblFactu1.TabIndex = 151
        Me.LblFactu1.Visible = False
        Me.LblFactu.AutoSize = True
        Me.LblFactu.BackColor = System.Drawing.Color.Transparent
        Me.LblFactu.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblFactu.Location = New System.Drawing.Point(112, 640)
        Me.LblFactu.Name = "LblFactu"
        Me.LblFactu.Size = New System.Drawing.Size(361, 36)
        Me.LblFactu.TabIndex = 150
        Me.LblFactu.Text = "TOTAL FACTURADO :"
        Me.LblFactu.Visible = False
        Me.OptUsr4.AutoSize = True
        Me.OptUsr4.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptUsr4.Location = New System.Drawing.Point(1160, 21)
        Me.OptUsr4.Name = "OptUsr4"
        Me.OptUsr4.Size = New System.Drawing.Size(17, 16)
        Me.OptUsr4.TabIndex = 149
        Me.OptUsr4.UseVisualStyleBackColor = True
        Me.LblTotal.AutoSize = True
        Me.LblTotal.BackColor = System.Drawing.Color.Transparent
        Me.LblTotal.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTotal.Location = New System.Drawing.Point(1320, 640)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(89, 36)
        Me.LblTotal.TabIndex = 148
        Me.LblTotal.Text = "0,00"
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(998, 640)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(311, 36)
        Me.Label72.TabIndex = 147
        Me.Label72.Text = "TOTAL GENERAL :"
        Me.LblNumer.AutoSize = True
        Me.LblNumer.BackColor = System.Drawing.Color.Transparent
        Me.LblNumer.Font = New System.Drawing.Font("Verdana", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNumer.Location = New System.Drawing.Point(323, 584)
        Me.LblNumer.Name = "LblNumer"
        Me.LblNumer.Size = New System.Drawing.Size(28, 28)
        Me.LblNumer.TabIndex = 146
        Me.LblNumer.Text = "0"
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Verdana", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(116, 584)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(167, 28)
        Me.Label75.TabIndex = 145
        Me.Label75.Text = "Nº Docum. :"
        Me.LblTarjetas.AutoSize = True
        Me.LblTarjetas.BackColor = System.Drawing.Color.Transparent
        Me.LblTarjetas.Font = New System.Drawing.Font("Verdana", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarjetas.ForeColor = System.Drawing.Color.Teal
        Me.LblTarjetas.Location = New System.Drawing.Point(1326, 584)
        Me.LblTarjetas.Name = "LblTarjetas"
        Me.LblTarjetas.Size = New System.Drawing.Size(68, 28)
        Me.LblTarjetas.TabIndex = 144
        Me.LblTarjetas.Text = "0,00"
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Verdana", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Teal
        Me.Label79.Location = New System.Drawing.Point(1049, 584)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(253, 28)
        Me.Label79.TabIndex = 143
        Me.Label79.Text = "TOTAL TARJETAS :"
        Me.LblEfectivo.AutoSize = True
        Me.LblEfectivo.BackColor = System.Drawing.Color.Transparent
        Me.LblEfectivo.Font = New System.Drawing.Font("Verdana", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.LblEfectivo.Location = New System.Drawing.Point(837, 584)
        Me.LblEfectivo.Name = "LblEfectivo"
        Me.LblEfectivo.Size = New System.Drawing.Size(68, 28)
        Me.LblEfectivo.TabIndex = 142
        Me.LblEfectivo.Text = "0,00"
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Verdana", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Navy
        Me.Label77.Location = New System.Drawing.Point(560, 584)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(253, 28)
        Me.Label77.TabIndex = 141
        Me.Label77.Text = "TOTAL EFECTIVO :"
        Me.lblUsr.AutoSize = True
        Me.lblUsr.BackColor = System.Drawing.Color.Transparent
        Me.lblUsr.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblUsr.Location = New System.Drawing.Point(20, 21)
        Me.lblUsr.Name = "lblUsr"
        Me.lblUsr.Size = New System.Drawing.Size(278, 28)
        Me.lblUsr.TabIndex = 140
        Me.lblUsr.Text = "FECHA DEL CIERRE :"
        Me.lblUsr.Visible = False
        Me.OptUsr3.AutoSize = True
        Me.OptUsr3.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptUsr3.Location = New System.Drawing.Point(937, 21)
        Me.OptUsr3.Name = "OptUsr3"
        Me.OptUsr3.Size = New System.Drawing.Size(17, 16)
        Me.OptUsr3.TabIndex = 110
        Me.OptUsr3.UseVisualStyleBackColor = True
        Me.OptUsr2.AutoSize = True
        Me.OptUsr2.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptUsr2.Location = New System.Drawing.Point(719, 21)
        Me.OptUsr2.Name = "OptUsr2"
        Me.OptUsr2.Size = New System.Drawing.Size(17, 16)
        Me.OptUsr2.TabIndex = 110
        Me.OptUsr2.UseVisualStyleBackColor = True
        Me.OptUsr1.AutoSize = True
        Me.OptUsr1.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptUsr1.Location = New System.Drawing.Point(475, 21)
        Me.OptUsr1.Name = "OptUsr1"
        Me.OptUsr1.Size = New System.Drawing.Size(17, 16)
        Me.OptUsr1.TabIndex = 110
        Me.OptUsr1.UseVisualStyleBackColor = True
        Me.OptTodo.AutoSize = True
        Me.OptTodo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptTodo.Location = New System.Drawing.Point(345, 21)
        Me.OptTodo.Name = "OptTodo"
        Me.OptTodo.Size = New System.Drawing.Size(78, 24)
        Me.OptTodo.TabIndex = 110
        Me.OptTodo.Text = "Todos"
        Me.OptTodo.UseVisualStyleBackColor = True
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.OptFct)
        Me.GroupBox9.Controls.Add(Me.OptAnul)
        Me.GroupBox9.Controls.Add(Me.OptChq)
        Me.GroupBox9.Controls.Add(Me.OptTrj)
        Me.GroupBox9.Controls.Add(Me.OptGst)
        Me.GroupBox9.Controls.Add(Me.OptCer)
        Me.GroupBox9.Controls.Add(Me.OptVdt)
        Me.GroupBox9.Controls.Add(Me.OptCmp)
        Me.GroupBox9.Controls.Add(Me.OptOdt)
        Me.GroupBox9.Location = New System.Drawing.Point(19, 61)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1483, 72)
        Me.GroupBox9.TabIndex = 109
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "OPCIONES"
        Me.OptFct.AutoSize = True
        Me.OptFct.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptFct.Location = New System.Drawing.Point(335, 30)
        Me.OptFct.Name = "OptFct"
        Me.OptFct.Size = New System.Drawing.Size(102, 24)
        Me.OptFct.TabIndex = 9
        Me.OptFct.TabStop = True
        Me.OptFct.Text = "Facturas"
        Me.OptFct.UseVisualStyleBackColor = True
        Me.OptAnul.AutoSize = True
        Me.OptAnul.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptAnul.Location = New System.Drawing.Point(1312, 30)
        Me.OptAnul.Name = "OptAnul"
        Me.OptAnul.Size = New System.Drawing.Size(152, 24)
        Me.OptAnul.TabIndex = 8
        Me.OptAnul.TabStop = True
        Me.OptAnul.Text = "Odt. Anuladas"
        Me.OptAnul.UseVisualStyleBackColor = True
        Me.OptChq.AutoSize = True
        Me.OptChq.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptChq.Location = New System.Drawing.Point(1156, 30)
        Me.OptChq.Name = "OptChq"
        Me.OptChq.Size = New System.Drawing.Size(104, 24)
        Me.OptChq.TabIndex = 7
        Me.OptChq.TabStop = True
        Me.OptChq.Text = "Cheques"
        Me.OptChq.UseVisualStyleBackColor = True
        Me.OptTrj.AutoSize = True
        Me.OptTrj.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptTrj.Location = New System.Drawing.Point(1022, 30)
        Me.OptTrj.Name = "OptTrj"
        Me.OptTrj.Size = New System.Drawing.Size(97, 24)
        Me.OptTrj.TabIndex = 6
        Me.OptTrj.TabStop = True
        Me.OptTrj.Text = "Tarjetas"
        Me.OptTrj.UseVisualStyleBackColor = True
        Me.OptGst.AutoSize = True
        Me.OptGst.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptGst.Location = New System.Drawing.Point(882, 30)
        Me.OptGst.Name = "OptGst"
        Me.OptGst.Size = New System.Drawing.Size(88, 24)
        Me.OptGst.TabIndex = 5
        Me.OptGst.TabStop = True
        Me.OptGst.Text = "Gastos"
        Me.OptGst.UseVisualStyleBackColor = True
        Me.OptCer.AutoSize = True
        Me.OptCer.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCer.Location = New System.Drawing.Point(635, 30)
        Me.OptCer.Name = "OptCer"
        Me.OptCer.Size = New System.Drawing.Size(208, 24)
        Me.OptCer.TabIndex = 4
        Me.OptCer.TabStop = True
        Me.OptCer.Text = "Certificados/Examen"
        Me.OptCer.UseVisualStyleBackColor = True
        Me.OptVdt.AutoSize = True
        Me.OptVdt.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptVdt.Location = New System.Drawing.Point(497, 30)
        Me.OptVdt.Name = "OptVdt"
        Me.OptVdt.Size = New System.Drawing.Size(88, 24)
        Me.OptVdt.TabIndex = 3
        Me.OptVdt.TabStop = True
        Me.OptVdt.Text = "Ventas"
        Me.OptVdt.UseVisualStyleBackColor = True
        Me.OptCmp.AutoSize = True
        Me.OptCmp.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCmp.Location = New System.Drawing.Point(194, 30)
        Me.OptCmp.Name = "OptCmp"
        Me.OptCmp.Size = New System.Drawing.Size(92, 24)
        Me.OptCmp.TabIndex = 1
        Me.OptCmp.TabStop = True
        Me.OptCmp.Text = "C. Caja"
        Me.OptCmp.UseVisualStyleBackColor = True
        Me.OptOdt.AutoSize = True
        Me.OptOdt.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptOdt.Location = New System.Drawing.Point(33, 30)
        Me.OptOdt.Name = "OptOdt"
        Me.OptOdt.Size = New System.Drawing.Size(117, 24)
        Me.OptOdt.TabIndex = 0
        Me.OptOdt.TabStop = True
        Me.OptOdt.Text = "O. Trabajo"
        Me.OptOdt.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.DtgvDetalles)
        Me.GroupBox7.Location = New System.Drawing.Point(19, 151)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1483, 420)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Detalles por items"
        Me.DtgvDetalles.AllowUserToAddRows = False
        Me.DtgvDetalles.AllowUserToDeleteRows = False
        Me.DtgvDetalles.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvDetalles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvDetalles.Location = New System.Drawing.Point(6, 21)
        Me.DtgvDetalles.Name = "DtgvDetalles"
        Me.DtgvDetalles.ReadOnly = True
        Me.DtgvDetalles.RowHeadersWidth = 51
        Me.DtgvDetalles.RowTemplate.Height = 24
        Me.DtgvDetalles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvDetalles.Size = New System.Drawing.Size(1471, 371)
        Me.DtgvDetalles.TabIndex = 1
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(609, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 28)
        Me.Label10.TabIndex = 138
        Me.Label10.Text = "FECHA"
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(309, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(278, 28)
        Me.Label11.TabIndex = 137
        Me.Label11.Text = "FECHA DEL CIERRE :"
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(1171, 124)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 28)
        Me.Label12.TabIndex = 139
        Me.Label12.Text = "HORA"
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Navy
        Me.Label96.Location = New System.Drawing.Point(1085, 623)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(86, 18)
        Me.Label96.TabIndex = 227
        Me.Label96.Text = "LOCAL 2:"
        Me.Txtvlote2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtvlote2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Txtvlote2.Location = New System.Drawing.Point(1138, 647)
        Me.Txtvlote2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txtvlote2.MaxLength = 7
        Me.Txtvlote2.Name = "Txtvlote2"
        Me.Txtvlote2.ReadOnly = True
        Me.Txtvlote2.Size = New System.Drawing.Size(72, 26)
        Me.Txtvlote2.TabIndex = 225
        Me.Txtvlote2.Text = "0,00"
        Me.Txtvlote2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLote2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLote2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtLote2.Location = New System.Drawing.Point(1057, 647)
        Me.TxtLote2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLote2.MaxLength = 4
        Me.TxtLote2.Name = "TxtLote2"
        Me.TxtLote2.ReadOnly = True
        Me.TxtLote2.Size = New System.Drawing.Size(72, 26)
        Me.TxtLote2.TabIndex = 226
        Me.TxtLote2.Text = "-"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1632, 984)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCierrePrin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PctTotalusr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctLote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTotalusr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTotalusr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTotalusr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PctTrausr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTrjusr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctChqusr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTrausr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTrjusr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctChqusr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTrausr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTrjusr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctChqusr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTrausr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctTrjusr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctChqusr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.DtgvDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
