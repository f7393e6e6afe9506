Partial Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdenTrabajo))
        Me.GroupBox7.Controls.Add(Me.TxtTotacambi)
        Me.GroupBox7.Controls.Add(Me.TxtDestocambi)
        Me.GroupBox7.Controls.Add(Me.TxtCangrilla)
        Me.GroupBox7.Controls.Add(Me.TxtPremeno)
        Me.GroupBox7.Controls.Add(Me.TxtPreuor)
        Me.GroupBox7.Controls.Add(Me.TxtPreucambi)
        Me.GroupBox7.Controls.Add(Me.TxtCodecambi)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.Valores)
        Me.GroupBox7.Controls.Add(Me.DtgvProductos)
        Me.GroupBox7.Controls.Add(Me.TxtCategoria)
        Me.GroupBox7.Enabled = False
        Me.GroupBox7.Location = New System.Drawing.Point(28, 3)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox7.Size = New System.Drawing.Size(662, 514)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Detalle Productos"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label150.Location = New System.Drawing.Point(221, 23)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(54, 14)
        Me.Label150.TabIndex = 292
        Me.Label150.Text = "MARCA"
        '
        'CmbArmmarca
        '
        Me.CmbArmmarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbArmmarca.Enabled = False
        Me.CmbArmmarca.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbArmmarca.FormattingEnabled = True
        Me.CmbArmmarca.Location = New System.Drawing.Point(176, 39)
        Me.CmbArmmarca.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CmbArmmarca.Name = "CmbArmmarca"
        Me.CmbArmmarca.Size = New System.Drawing.Size(144, 25)
        Me.CmbArmmarca.TabIndex = 73
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(168, 440)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(124, 14)
        Me.Label123.TabIndex = 291
        Me.Label123.Text = "OBSERVACIONES"
        '
        'TxtObserva
        '
        Me.TxtObserva.BackColor = System.Drawing.Color.White
        Me.TxtObserva.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObserva.Location = New System.Drawing.Point(10, 459)
        Me.TxtObserva.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtObserva.MaxLength = 200
        Me.TxtObserva.Multiline = True
        Me.TxtObserva.Name = "TxtObserva"
        Me.TxtObserva.Size = New System.Drawing.Size(432, 42)
        Me.TxtObserva.TabIndex = 290
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label122.Location = New System.Drawing.Point(592, 23)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(59, 14)
        Me.Label122.TabIndex = 83
        Me.Label122.Text = "PRECIO"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label121.Location = New System.Drawing.Point(406, 23)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(103, 14)
        Me.Label121.TabIndex = 82
        Me.Label121.Text = "DESCRIPCION"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label120.Location = New System.Drawing.Point(8, 23)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(49, 14)
        Me.Label120.TabIndex = 81
        Me.Label120.Text = "CANTI"
        '
        'TxtPrecio
        '
        Me.TxtPrecio.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrecio.Location = New System.Drawing.Point(589, 39)
        Me.TxtPrecio.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPrecio.Name = "TxtPrecio"
        Me.TxtPrecio.ReadOnly = True
        Me.TxtPrecio.Size = New System.Drawing.Size(62, 24)
        Me.TxtPrecio.TabIndex = 80
        Me.TxtPrecio.Text = "0,00"
        Me.TxtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCanti
        '
        Me.TxtCanti.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCanti.Location = New System.Drawing.Point(10, 39)
        Me.TxtCanti.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCanti.Name = "TxtCanti"
        Me.TxtCanti.Size = New System.Drawing.Size(30, 24)
        Me.TxtCanti.TabIndex = 79
        Me.TxtCanti.Text = "1"
        Me.TxtCanti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDescrip
        '
        Me.TxtDescrip.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescrip.Location = New System.Drawing.Point(323, 39)
        Me.TxtDescrip.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDescrip.Name = "TxtDescrip"
        Me.TxtDescrip.Size = New System.Drawing.Size(262, 24)
        Me.TxtDescrip.TabIndex = 78
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label119.Location = New System.Drawing.Point(68, 23)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(84, 14)
        Me.Label119.TabIndex = 77
        Me.Label119.Text = "PRODUCTO"
        '
        'TxtProducto
        '
        Me.TxtProducto.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProducto.Location = New System.Drawing.Point(43, 39)
        Me.TxtProducto.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtProducto.Name = "TxtProducto"
        Me.TxtProducto.Size = New System.Drawing.Size(129, 24)
        Me.TxtProducto.TabIndex = 76
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label82.Location = New System.Drawing.Point(546, 288)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(65, 14)
        Me.Label82.TabIndex = 75
        Me.Label82.Text = "P. FINAL"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(448, 288)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(90, 14)
        Me.Label81.TabIndex = 74
        Me.Label81.Text = "DESCUENTO"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label80.Location = New System.Drawing.Point(365, 288)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 14)
        Me.Label80.TabIndex = 73
        Me.Label80.Text = "PRECIO"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label79.Location = New System.Drawing.Point(172, 288)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(84, 14)
        Me.Label79.TabIndex = 72
        Me.Label79.Text = "PRODUCTO"
        '
        'BtnCambi
        '
        Me.BtnCambi.Enabled = False
        Me.BtnCambi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCambi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCambi.Image = CType(resources.GetObject("BtnCambi.Image"), System.Drawing.Image)
        Me.BtnCambi.Location = New System.Drawing.Point(627, 306)
        Me.BtnCambi.Name = "BtnCambi"
        Me.BtnCambi.Size = New System.Drawing.Size(24, 23)
        Me.BtnCambi.TabIndex = 58
        Me.BtnCambi.UseVisualStyleBackColor = True
        '
        'TxtTotacambi
        '
        Me.TxtTotacambi.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotacambi.Location = New System.Drawing.Point(540, 306)
        Me.TxtTotacambi.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTotacambi.Name = "TxtTotacambi"
        Me.TxtTotacambi.ReadOnly = True
        Me.TxtTotacambi.Size = New System.Drawing.Size(74, 24)
        Me.TxtTotacambi.TabIndex = 57
        Me.TxtTotacambi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDestocambi
        '
        Me.TxtDestocambi.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDestocambi.Location = New System.Drawing.Point(452, 306)
        Me.TxtDestocambi.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDestocambi.Name = "TxtDestocambi"
        Me.TxtDestocambi.Size = New System.Drawing.Size(74, 24)
        Me.TxtDestocambi.TabIndex = 57
        Me.TxtDestocambi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCangrilla
        '
        Me.TxtCangrilla.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCangrilla.Location = New System.Drawing.Point(52, 306)
        Me.TxtCangrilla.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCangrilla.Name = "TxtCangrilla"
        Me.TxtCangrilla.Size = New System.Drawing.Size(74, 24)
        Me.TxtCangrilla.TabIndex = 57
        Me.TxtCangrilla.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCangrilla.Visible = False
        '
        'TxtPremeno
        '
        Me.TxtPremeno.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPremeno.Location = New System.Drawing.Point(52, 308)
        Me.TxtPremeno.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPremeno.Name = "TxtPremeno"
        Me.TxtPremeno.Size = New System.Drawing.Size(74, 24)
        Me.TxtPremeno.TabIndex = 57
        Me.TxtPremeno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPremeno.Visible = False
        '
        'TxtPreuor
        '
        Me.TxtPreuor.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPreuor.Location = New System.Drawing.Point(52, 308)
        Me.TxtPreuor.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPreuor.Name = "TxtPreuor"
        Me.TxtPreuor.Size = New System.Drawing.Size(74, 24)
        Me.TxtPreuor.TabIndex = 57
        Me.TxtPreuor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPreuor.Visible = False
        '
        'TxtPreucambi
        '
        Me.TxtPreucambi.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPreucambi.Location = New System.Drawing.Point(356, 306)
        Me.TxtPreucambi.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtPreucambi.Name = "TxtPreucambi"
        Me.TxtPreucambi.Size = New System.Drawing.Size(74, 24)
        Me.TxtPreucambi.TabIndex = 57
        Me.TxtPreucambi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCodecambi
        '
        Me.TxtCodecambi.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodecambi.Location = New System.Drawing.Point(126, 306)
        Me.TxtCodecambi.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCodecambi.Name = "TxtCodecambi"
        Me.TxtCodecambi.ReadOnly = True
        Me.TxtCodecambi.Size = New System.Drawing.Size(170, 24)
        Me.TxtCodecambi.TabIndex = 57
        Me.TxtCodecambi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.BtnDesEmpresa)
        Me.GroupBox10.Controls.Add(Me.Label70)
        Me.GroupBox10.Controls.Add(Me.Label69)
        Me.GroupBox10.Controls.Add(Me.TxtLentes)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.BtnProductos)
        Me.GroupBox10.Location = New System.Drawing.Point(10, 340)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox10.Size = New System.Drawing.Size(431, 100)
        Me.GroupBox10.TabIndex = 45
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Búsqueda de Productos"
        '
        'BtnDesEmpresa
        '
        Me.BtnDesEmpresa.Enabled = False
        Me.BtnDesEmpresa.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDesEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDesEmpresa.Image = CType(resources.GetObject("BtnDesEmpresa.Image"), System.Drawing.Image)
        Me.BtnDesEmpresa.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnDesEmpresa.Location = New System.Drawing.Point(193, 17)
        Me.BtnDesEmpresa.Name = "BtnDesEmpresa"
        Me.BtnDesEmpresa.Size = New System.Drawing.Size(226, 29)
        Me.BtnDesEmpresa.TabIndex = 73
        Me.BtnDesEmpresa.Text = "DESCUENTO EMPRESARIAL"
        Me.BtnDesEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDesEmpresa.UseVisualStyleBackColor = True
        Me.BtnDesEmpresa.Visible = False
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Purple
        Me.Label70.Location = New System.Drawing.Point(146, 80)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(142, 16)
        Me.Label70.TabIndex = 72
        Me.Label70.Text = "LADO IZQUIERDO"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label69.Location = New System.Drawing.Point(8, 80)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(145, 14)
        Me.Label69.TabIndex = 71
        Me.Label69.Text = "Ubicación del Lente :"
        '
        'TxtLentes
        '
        Me.TxtLentes.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLentes.Location = New System.Drawing.Point(136, 54)
        Me.TxtLentes.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLentes.Name = "TxtLentes"
        Me.TxtLentes.ReadOnly = True
        Me.TxtLentes.Size = New System.Drawing.Size(144, 20)
        Me.TxtLentes.TabIndex = 48
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.Location = New System.Drawing.Point(8, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(126, 14)
        Me.Label20.TabIndex = 54
        Me.Label20.Text = "Código del Lente :"
        '
        'BtnProductos
        '
        Me.BtnProductos.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProductos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnProductos.Image = CType(resources.GetObject("BtnProductos.Image"), System.Drawing.Image)
        Me.BtnProductos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnProductos.Location = New System.Drawing.Point(10, 17)
        Me.BtnProductos.Name = "BtnProductos"
        Me.BtnProductos.Size = New System.Drawing.Size(166, 29)
        Me.BtnProductos.TabIndex = 46
        Me.BtnProductos.Text = "BUSCAR PRODUCTOS"
        Me.BtnProductos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnProductos.UseVisualStyleBackColor = True
        '
        'Valores
        '
        Me.Valores.Controls.Add(Me.PictureBox20)
        Me.Valores.Controls.Add(Me.PictureBox19)
        Me.Valores.Controls.Add(Me.PictureBox18)
        Me.Valores.Controls.Add(Me.PictureBox17)
        Me.Valores.Controls.Add(Me.TxtTotal)
        Me.Valores.Controls.Add(Me.Label23)
        Me.Valores.Controls.Add(Me.Label26)
        Me.Valores.Controls.Add(Me.TxtSubto)
        Me.Valores.Controls.Add(Me.TxtDescu)
        Me.Valores.Controls.Add(Me.Label24)
        Me.Valores.Controls.Add(Me.TxtIva)
        Me.Valores.Controls.Add(Me.Label25)
        Me.Valores.Controls.Add(Me.TxtBase)
        Me.Valores.Controls.Add(Me.Label31)
        Me.Valores.Location = New System.Drawing.Point(450, 340)
        Me.Valores.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Valores.Name = "Valores"
        Me.Valores.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Valores.Size = New System.Drawing.Size(200, 134)
        Me.Valores.TabIndex = 52
        Me.Valores.TabStop = False
        Me.Valores.Text = "Valores"
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox20.Location = New System.Drawing.Point(5, 72)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox20.TabIndex = 69
        Me.PictureBox20.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.Location = New System.Drawing.Point(5, 44)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox19.TabIndex = 68
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackgroundImage = CType(resources.GetObject("PictureBox18.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox18.Location = New System.Drawing.Point(5, 141)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox18.TabIndex = 67
        Me.PictureBox18.TabStop = False
        Me.PictureBox18.Visible = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = CType(resources.GetObject("PictureBox17.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.Location = New System.Drawing.Point(5, 18)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox17.TabIndex = 66
        Me.PictureBox17.TabStop = False
        '
        'TxtTotal
        '
        Me.TxtTotal.BackColor = System.Drawing.Color.White
        Me.TxtTotal.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtTotal.Location = New System.Drawing.Point(109, 102)
        Me.TxtTotal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtTotal.MaxLength = 6
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.Size = New System.Drawing.Size(80, 24)
        Me.TxtTotal.TabIndex = 57
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(27, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 14)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "Subtotal :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(7, 106)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 14)
        Me.Label26.TabIndex = 65
        Me.Label26.Text = "TOTAL VENTA:"
        '
        'TxtSubto
        '
        Me.TxtSubto.BackColor = System.Drawing.Color.White
        Me.TxtSubto.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubto.Location = New System.Drawing.Point(121, 15)
        Me.TxtSubto.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtSubto.MaxLength = 6
        Me.TxtSubto.Name = "TxtSubto"
        Me.TxtSubto.ReadOnly = True
        Me.TxtSubto.Size = New System.Drawing.Size(66, 24)
        Me.TxtSubto.TabIndex = 53
        Me.TxtSubto.Text = "0,00"
        Me.TxtSubto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDescu
        '
        Me.TxtDescu.BackColor = System.Drawing.Color.White
        Me.TxtDescu.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescu.ForeColor = System.Drawing.Color.Black
        Me.TxtDescu.Location = New System.Drawing.Point(121, 138)
        Me.TxtDescu.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtDescu.MaxLength = 6
        Me.TxtDescu.Name = "TxtDescu"
        Me.TxtDescu.ReadOnly = True
        Me.TxtDescu.Size = New System.Drawing.Size(66, 24)
        Me.TxtDescu.TabIndex = 54
        Me.TxtDescu.Text = "0,00"
        Me.TxtDescu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDescu.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(27, 142)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 14)
        Me.Label24.TabIndex = 59
        Me.Label24.Text = "Descuento :"
        Me.Label24.Visible = False
        '
        'TxtIva
        '
        Me.TxtIva.BackColor = System.Drawing.Color.White
        Me.TxtIva.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIva.Location = New System.Drawing.Point(121, 69)
        Me.TxtIva.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtIva.MaxLength = 6
        Me.TxtIva.Name = "TxtIva"
        Me.TxtIva.ReadOnly = True
        Me.TxtIva.Size = New System.Drawing.Size(66, 24)
        Me.TxtIva.TabIndex = 56
        Me.TxtIva.Text = "0,00"
        Me.TxtIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(27, 73)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 14)
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "I.V.A. :"
        '
        'TxtBase
        '
        Me.TxtBase.BackColor = System.Drawing.Color.White
        Me.TxtBase.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBase.Location = New System.Drawing.Point(121, 41)
        Me.TxtBase.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtBase.MaxLength = 6
        Me.TxtBase.Name = "TxtBase"
        Me.TxtBase.ReadOnly = True
        Me.TxtBase.Size = New System.Drawing.Size(66, 24)
        Me.TxtBase.TabIndex = 55
        Me.TxtBase.Text = "0,00"
        Me.TxtBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(27, 46)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(78, 14)
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "Base Imp.:"
        '
        'DtgvProductos
        '
        Me.DtgvProductos.AllowUserToAddRows = False
        Me.DtgvProductos.AllowUserToDeleteRows = False
        Me.DtgvProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DtgvProductos.Location = New System.Drawing.Point(10, 65)
        Me.DtgvProductos.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DtgvProductos.Name = "DtgvProductos"
        Me.DtgvProductos.ReadOnly = True
        Me.DtgvProductos.RowHeadersWidth = 51
        Me.DtgvProductos.RowTemplate.Height = 24
        Me.DtgvProductos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvProductos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvProductos.Size = New System.Drawing.Size(641, 219)
        Me.DtgvProductos.TabIndex = 55
        '
        'Column1
        '
        Me.Column1.HeaderText = "ELM"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'TxtCategoria
        '
        Me.TxtCategoria.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCategoria.Location = New System.Drawing.Point(43, 39)
        Me.TxtCategoria.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCategoria.Name = "TxtCategoria"
        Me.TxtCategoria.Size = New System.Drawing.Size(129, 24)
        Me.TxtCategoria.TabIndex = 77
        Me.TxtCategoria.Visible = False
        '
        'TxtRecibe
        '
        Me.TxtRecibe.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecibe.ForeColor = System.Drawing.Color.Navy
        Me.TxtRecibe.Location = New System.Drawing.Point(736, 523)
        Me.TxtRecibe.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtRecibe.Name = "TxtRecibe"
        Me.TxtRecibe.ReadOnly = True
        Me.TxtRecibe.Size = New System.Drawing.Size(102, 30)
        Me.TxtRecibe.TabIndex = 82
        Me.TxtRecibe.Text = "0,00"
        Me.TxtRecibe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox16)
        Me.TabPage3.Controls.Add(Me.OptArmN)
        Me.TabPage3.Controls.Add(Me.OptArmS)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.LblUsrautor)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.TxtKeyauthorized)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.ChkAutorizado)
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.TabPage3.Controls.Add(Me.LblEntrega)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1157, 562)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Detalles de Entrega"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox16.Location = New System.Drawing.Point(18, 143)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(116, 66)
        Me.PictureBox16.TabIndex = 110
        Me.PictureBox16.TabStop = False
        '
        'OptArmN
        '
        Me.OptArmN.AutoSize = True
        Me.OptArmN.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptArmN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptArmN.Location = New System.Drawing.Point(311, 182)
        Me.OptArmN.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptArmN.Name = "OptArmN"
        Me.OptArmN.Size = New System.Drawing.Size(60, 27)
        Me.OptArmN.TabIndex = 109
        Me.OptArmN.TabStop = True
        Me.OptArmN.Text = "NO"
        Me.OptArmN.UseVisualStyleBackColor = True
        '
        'OptArmS
        '
        Me.OptArmS.AutoSize = True
        Me.OptArmS.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptArmS.ForeColor = System.Drawing.Color.Black
        Me.OptArmS.Location = New System.Drawing.Point(213, 182)
        Me.OptArmS.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.OptArmS.Name = "OptArmS"
        Me.OptArmS.Size = New System.Drawing.Size(52, 27)
        Me.OptArmS.TabIndex = 108
        Me.OptArmS.TabStop = True
        Me.OptArmS.Text = "SI"
        Me.OptArmS.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(142, 143)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(346, 23)
        Me.Label22.TabIndex = 107
        Me.Label22.Text = "EL PACIENTE DEJA ARMAZON ?"
        '
        'LblUsrautor
        '
        Me.LblUsrautor.BackColor = System.Drawing.Color.Transparent
        Me.LblUsrautor.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsrautor.ForeColor = System.Drawing.Color.Navy
        Me.LblUsrautor.Location = New System.Drawing.Point(190, 316)
        Me.LblUsrautor.Name = "LblUsrautor"
        Me.LblUsrautor.Size = New System.Drawing.Size(218, 15)
        Me.LblUsrautor.TabIndex = 94
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Enabled = False
        Me.Label38.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Purple
        Me.Label38.Location = New System.Drawing.Point(71, 316)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(113, 14)
        Me.Label38.TabIndex = 93
        Me.Label38.Text = "Autorizado por :"
        '
        'TxtKeyauthorized
        '
        Me.TxtKeyauthorized.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TxtKeyauthorized.Location = New System.Drawing.Point(223, 285)
        Me.TxtKeyauthorized.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtKeyauthorized.MaxLength = 25
        Me.TxtKeyauthorized.Name = "TxtKeyauthorized"
        Me.TxtKeyauthorized.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.TxtKeyauthorized.ReadOnly = True
        Me.TxtKeyauthorized.Size = New System.Drawing.Size(192, 21)
        Me.TxtKeyauthorized.TabIndex = 91
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Enabled = False
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Red
        Me.Label68.Location = New System.Drawing.Point(71, 288)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(159, 14)
        Me.Label68.TabIndex = 92
        Me.Label68.Text = "Clave de Autorización :"
        '
        'ChkAutorizado
        '
        Me.ChkAutorizado.AutoSize = True
        Me.ChkAutorizado.Enabled = False
        Me.ChkAutorizado.Font = New System.Drawing.Font("Verdana", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAutorizado.Location = New System.Drawing.Point(62, 258)
        Me.ChkAutorizado.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ChkAutorizado.Name = "ChkAutorizado"
        Me.ChkAutorizado.Size = New System.Drawing.Size(350, 22)
        Me.ChkAutorizado.TabIndex = 90
        Me.ChkAutorizado.Text = "Autorizar la solicitud de la Orden de Trabajo"
        Me.ChkAutorizado.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.BtnSalir)
        Me.GroupBox15.Controls.Add(Me.BtnPrinter)
        Me.GroupBox15.Controls.Add(Me.BtnRegistrar)
        Me.GroupBox15.Location = New System.Drawing.Point(64, 465)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox15.Size = New System.Drawing.Size(355, 58)
        Me.GroupBox15.TabIndex = 89
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Controles"
        '
        'BtnSalir
        '
        Me.BtnSalir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSalir.Location = New System.Drawing.Point(251, 20)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(79, 28)
        Me.BtnSalir.TabIndex = 92
        Me.BtnSalir.Text = "   Salir"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'BtnPrinter
        '
        Me.BtnPrinter.Enabled = False
        Me.BtnPrinter.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrinter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPrinter.Image = CType(resources.GetObject("BtnPrinter.Image"), System.Drawing.Image)
        Me.BtnPrinter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrinter.Location = New System.Drawing.Point(156, 20)
        Me.BtnPrinter.Name = "BtnPrinter"
        Me.BtnPrinter.Size = New System.Drawing.Size(79, 28)
        Me.BtnPrinter.TabIndex = 91
        Me.BtnPrinter.Text = "Imprimir "
        Me.BtnPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnPrinter.UseVisualStyleBackColor = True
        '
        'BtnRegistrar
        '
        Me.BtnRegistrar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegistrar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRegistrar.Image = CType(resources.GetObject("BtnRegistrar.Image"), System.Drawing.Image)
        Me.BtnRegistrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRegistrar.Location = New System.Drawing.Point(15, 20)
        Me.BtnRegistrar.Name = "BtnRegistrar"
        Me.BtnRegistrar.Size = New System.Drawing.Size(121, 28)
        Me.BtnRegistrar.TabIndex = 90
        Me.BtnRegistrar.Text = "Registrar Orden"
        Me.BtnRegistrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRegistrar.UseVisualStyleBackColor = True
        '
        'LblEntrega
        '
        Me.LblEntrega.BackColor = System.Drawing.Color.Transparent
        Me.LblEntrega.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntrega.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblEntrega.Location = New System.Drawing.Point(64, 414)
        Me.LblEntrega.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblEntrega.Name = "LblEntrega"
        Me.LblEntrega.Size = New System.Drawing.Size(346, 20)
        Me.LblEntrega.TabIndex = 55
        Me.LblEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(58, 375)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(358, 33)
        Me.Label49.TabIndex = 54
        Me.Label49.Text = "EL PACIENTE PODRA VENIR A RETIRAR SU ORDEN A PARTIR DEL :"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.PictureBox35)
        Me.GroupBox14.Controls.Add(Me.Label45)
        Me.GroupBox14.Controls.Add(Me.Label44)
        Me.GroupBox14.Controls.Add(Me.TxtNomploy)
        Me.GroupBox14.Controls.Add(Me.Label43)
        Me.GroupBox14.Controls.Add(Me.TxtApelploy)
        Me.GroupBox14.Controls.Add(Me.Label42)
        Me.GroupBox14.Controls.Add(Me.TxtUsuario)
        Me.GroupBox14.Controls.Add(Me.PtbFoto)
        Me.GroupBox14.Controls.Add(Me.PictureBox34)
        Me.GroupBox14.Controls.Add(Me.Label40)
        Me.GroupBox14.Controls.Add(Me.Label41)
        Me.GroupBox14.Location = New System.Drawing.Point(535, 37)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox14.Size = New System.Drawing.Size(560, 486)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "DATOS DE LA PERSONA QUE ATENDIO"
        '
        'PictureBox35
        '
        Me.PictureBox35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox35.Location = New System.Drawing.Point(29, 335)
        Me.PictureBox35.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(514, 139)
        Me.PictureBox35.TabIndex = 64
        Me.PictureBox35.TabStop = False
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("3 of 9 Barcode", 28.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(99, 220)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(240, 45)
        Me.Label45.TabIndex = 63
        Me.Label45.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(17, 224)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 14)
        Me.Label44.TabIndex = 62
        Me.Label44.Text = "Acceso :"
        '
        'TxtNomploy
        '
        Me.TxtNomploy.BackColor = System.Drawing.Color.White
        Me.TxtNomploy.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNomploy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtNomploy.Location = New System.Drawing.Point(110, 112)
        Me.TxtNomploy.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtNomploy.Name = "TxtNomploy"
        Me.TxtNomploy.ReadOnly = True
        Me.TxtNomploy.Size = New System.Drawing.Size(230, 24)
        Me.TxtNomploy.TabIndex = 61
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(13, 116)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(75, 14)
        Me.Label43.TabIndex = 60
        Me.Label43.Text = "Nombres :"
        '
        'TxtApelploy
        '
        Me.TxtApelploy.BackColor = System.Drawing.Color.White
        Me.TxtApelploy.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApelploy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtApelploy.Location = New System.Drawing.Point(110, 72)
        Me.TxtApelploy.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtApelploy.Name = "TxtApelploy"
        Me.TxtApelploy.ReadOnly = True
        Me.TxtApelploy.Size = New System.Drawing.Size(230, 24)
        Me.TxtApelploy.TabIndex = 59
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(13, 76)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(76, 14)
        Me.Label42.TabIndex = 58
        Me.Label42.Text = "Apellidos :"
        '
        'TxtUsuario
        '
        Me.TxtUsuario.BackColor = System.Drawing.Color.White
        Me.TxtUsuario.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtUsuario.Location = New System.Drawing.Point(381, 294)
        Me.TxtUsuario.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.ReadOnly = True
        Me.TxtUsuario.Size = New System.Drawing.Size(144, 24)
        Me.TxtUsuario.TabIndex = 57
        Me.TxtUsuario.Visible = False
        '
        'PtbFoto
        '
        Me.PtbFoto.BackgroundImage = CType(resources.GetObject("PtbFoto.BackgroundImage"), System.Drawing.Image)
        Me.PtbFoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PtbFoto.Location = New System.Drawing.Point(368, 18)
        Me.PtbFoto.Name = "PtbFoto"
        Me.PtbFoto.Size = New System.Drawing.Size(166, 225)
        Me.PtbFoto.TabIndex = 56
        Me.PtbFoto.TabStop = False
        '
        'PictureBox34
        '
        Me.PictureBox34.BackColor = System.Drawing.Color.Black
        Me.PictureBox34.Location = New System.Drawing.Point(381, 25)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(162, 226)
        Me.PictureBox34.TabIndex = 55
        Me.PictureBox34.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(382, 274)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(153, 14)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "Código del Empleado :"
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Verdana", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Maroon
        Me.Label41.Location = New System.Drawing.Point(75, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(227, 17)
        Me.Label41.TabIndex = 53
        Me.Label41.Text = "PACIENTE ATENDIDO POR :"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.LblPorce)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.TxtSaldo)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.TxtOrden)
        Me.GroupBox13.Controls.Add(Me.Label39)
        Me.GroupBox13.Enabled = False
        Me.GroupBox13.Location = New System.Drawing.Point(61, 37)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(355, 86)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "DETALLES DE ORDEN DE TRABAJO"
        '
        'LblPorce
        '
        Me.LblPorce.AutoSize = True
        Me.LblPorce.BackColor = System.Drawing.Color.Transparent
        Me.LblPorce.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPorce.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPorce.Location = New System.Drawing.Point(302, 54)
        Me.LblPorce.Name = "LblPorce"
        Me.LblPorce.Size = New System.Drawing.Size(31, 14)
        Me.LblPorce.TabIndex = 63
        Me.LblPorce.Text = "0%"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(194, 54)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(20, 14)
        Me.Label47.TabIndex = 62
        Me.Label47.Text = "$."
        '
        'TxtSaldo
        '
        Me.TxtSaldo.BackColor = System.Drawing.Color.White
        Me.TxtSaldo.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaldo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtSaldo.Location = New System.Drawing.Point(218, 50)
        Me.TxtSaldo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtSaldo.Name = "TxtSaldo"
        Me.TxtSaldo.ReadOnly = True
        Me.TxtSaldo.Size = New System.Drawing.Size(80, 24)
        Me.TxtSaldo.TabIndex = 61
        Me.TxtSaldo.Text = "0,00"
        Me.TxtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(13, 54)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(178, 14)
        Me.Label48.TabIndex = 60
        Me.Label48.Text = "Valor Pendiente de Pago :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(172, 27)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(45, 14)
        Me.Label46.TabIndex = 59
        Me.Label46.Text = "ODT :"
        '
        'TxtOrden
        '
        Me.TxtOrden.BackColor = System.Drawing.Color.White
        Me.TxtOrden.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtOrden.Location = New System.Drawing.Point(218, 23)
        Me.TxtOrden.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtOrden.Name = "TxtOrden"
        Me.TxtOrden.ReadOnly = True
        Me.TxtOrden.Size = New System.Drawing.Size(131, 24)
        Me.TxtOrden.TabIndex = 58
        Me.TxtOrden.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(13, 27)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(153, 14)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "Nº Orden de Trabajo :"
        '
        'TxtCargardatos
        '
        Me.TxtCargardatos.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCargardatos.Location = New System.Drawing.Point(566, 10)
        Me.TxtCargardatos.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtCargardatos.Name = "TxtCargardatos"
    End Sub

End Class
