<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SrptCierre
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SrptCierre))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbMes = New System.Windows.Forms.ComboBox()
        Me.OptTodocie = New System.Windows.Forms.RadioButton()
        Me.OptFeccie = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnCargadat = New System.Windows.Forms.Button()
        Me.DtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.OptTotalano = New System.Windows.Forms.RadioButton()
        Me.OptMes = New System.Windows.Forms.RadioButton()
        Me.OptVendedor = New System.Windows.Forms.RadioButton()
        Me.CmbEmploy = New System.Windows.Forms.ComboBox()
        Me.gpbMeses = New System.Windows.Forms.GroupBox()
        Me.DudAnio = New System.Windows.Forms.DomainUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.gpbFecha = New System.Windows.Forms.GroupBox()
        Me.BtnFbaja = New System.Windows.Forms.Button()
        Me.BtnFsube = New System.Windows.Forms.Button()
        Me.gpbVenta = New System.Windows.Forms.GroupBox()
        Me.OptVende = New System.Windows.Forms.RadioButton()
        Me.DtgvDetalles = New System.Windows.Forms.DataGridView()
        Me.LblIngre = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblEgre = New System.Windows.Forms.Label()
        Me.LblCierre = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblNumcie = New System.Windows.Forms.Label()
        Me.BtnActualiza = New System.Windows.Forms.Button()
        Me.TxtDepFec = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtObs = New System.Windows.Forms.TextBox()
        Me.TxtDepval = New System.Windows.Forms.TextBox()
        Me.TxtDepdoc = New System.Windows.Forms.TextBox()
        Me.TxtUsr = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LblCrt = New System.Windows.Forms.Label()
        Me.LblVdt = New System.Windows.Forms.Label()
        Me.LblCmp = New System.Windows.Forms.Label()
        Me.LblOdt = New System.Windows.Forms.Label()
        Me.LblTrans = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LblSobra = New System.Windows.Forms.Label()
        Me.LblAdel = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LblFal = New System.Windows.Forms.Label()
        Me.LblGst = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblTarjetas = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.LblCheques = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.LblEfectivo = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LblTotald = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblTransd = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LblTarjetasd = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LblChequesd = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LblEfectivod = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LblNumer = New System.Windows.Forms.Label()
        Me.LblUsr = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbPersonal = New System.Windows.Forms.ComboBox()
        Me.CmbOpciones = New System.Windows.Forms.ComboBox()
        Me.DtgvDetalless = New System.Windows.Forms.DataGridView()
        Me.gpbMeses.SuspendLayout()
        Me.gpbFecha.SuspendLayout()
        Me.gpbVenta.SuspendLayout()
        CType(Me.DtgvDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DtgvDetalless, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(12, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(536, 49)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "CONSULTA DE CIERRE"
        '
        'CmbMes
        '
        Me.CmbMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMes.Enabled = False
        Me.CmbMes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMes.FormattingEnabled = True
        Me.CmbMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.CmbMes.Location = New System.Drawing.Point(591, 16)
        Me.CmbMes.Name = "CmbMes"
        Me.CmbMes.Size = New System.Drawing.Size(182, 26)
        Me.CmbMes.TabIndex = 0
        '
        'OptTodocie
        '
        Me.OptTodocie.AutoSize = True
        Me.OptTodocie.BackColor = System.Drawing.Color.Transparent
        Me.OptTodocie.Checked = True
        Me.OptTodocie.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptTodocie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptTodocie.Location = New System.Drawing.Point(13, 20)
        Me.OptTodocie.Name = "OptTodocie"
        Me.OptTodocie.Size = New System.Drawing.Size(164, 22)
        Me.OptTodocie.TabIndex = 113
        Me.OptTodocie.TabStop = True
        Me.OptTodocie.Text = "TODOS LO CIERRES"
        Me.OptTodocie.UseVisualStyleBackColor = False
        '
        'OptFeccie
        '
        Me.OptFeccie.AutoSize = True
        Me.OptFeccie.BackColor = System.Drawing.Color.Transparent
        Me.OptFeccie.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptFeccie.ForeColor = System.Drawing.Color.Navy
        Me.OptFeccie.Location = New System.Drawing.Point(251, 20)
        Me.OptFeccie.Name = "OptFeccie"
        Me.OptFeccie.Size = New System.Drawing.Size(160, 22)
        Me.OptFeccie.TabIndex = 113
        Me.OptFeccie.Text = "CIERRE POR FECHA"
        Me.OptFeccie.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(329, 219)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1076, 20)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "____________________________________________________________________________________" &
    "_______________________"
        '
        'BtnCargadat
        '
        Me.BtnCargadat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCargadat.Enabled = False
        Me.BtnCargadat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCargadat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCargadat.Image = CType(resources.GetObject("BtnCargadat.Image"), System.Drawing.Image)
        Me.BtnCargadat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCargadat.Location = New System.Drawing.Point(786, 254)
        Me.BtnCargadat.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCargadat.Name = "BtnCargadat"
        Me.BtnCargadat.Size = New System.Drawing.Size(163, 34)
        Me.BtnCargadat.TabIndex = 2
        Me.BtnCargadat.Text = "CARGAR DATOS"
        Me.BtnCargadat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnCargadat.UseVisualStyleBackColor = True
        '
        'DtpFecha
        '
        Me.DtpFecha.Enabled = False
        Me.DtpFecha.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpFecha.Location = New System.Drawing.Point(463, 18)
        Me.DtpFecha.Name = "DtpFecha"
        Me.DtpFecha.Size = New System.Drawing.Size(359, 26)
        Me.DtpFecha.TabIndex = 157
        '
        'OptTotalano
        '
        Me.OptTotalano.AutoSize = True
        Me.OptTotalano.BackColor = System.Drawing.Color.Transparent
        Me.OptTotalano.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptTotalano.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptTotalano.Location = New System.Drawing.Point(300, 18)
        Me.OptTotalano.Name = "OptTotalano"
        Me.OptTotalano.Size = New System.Drawing.Size(151, 22)
        Me.OptTotalano.TabIndex = 113
        Me.OptTotalano.TabStop = True
        Me.OptTotalano.Text = "TODOS LO MESES"
        Me.OptTotalano.UseVisualStyleBackColor = False
        '
        'OptMes
        '
        Me.OptMes.AutoSize = True
        Me.OptMes.BackColor = System.Drawing.Color.Transparent
        Me.OptMes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptMes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptMes.Location = New System.Drawing.Point(479, 18)
        Me.OptMes.Name = "OptMes"
        Me.OptMes.Size = New System.Drawing.Size(90, 22)
        Me.OptMes.TabIndex = 113
        Me.OptMes.TabStop = True
        Me.OptMes.Text = "POR MES"
        Me.OptMes.UseVisualStyleBackColor = False
        '
        'OptVendedor
        '
        Me.OptVendedor.AutoSize = True
        Me.OptVendedor.BackColor = System.Drawing.Color.Transparent
        Me.OptVendedor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptVendedor.ForeColor = System.Drawing.Color.Navy
        Me.OptVendedor.Location = New System.Drawing.Point(252, 18)
        Me.OptVendedor.Name = "OptVendedor"
        Me.OptVendedor.Size = New System.Drawing.Size(191, 22)
        Me.OptVendedor.TabIndex = 113
        Me.OptVendedor.Text = "CIERRE POR VENDEDOR"
        Me.OptVendedor.UseVisualStyleBackColor = False
        '
        'CmbEmploy
        '
        Me.CmbEmploy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEmploy.Enabled = False
        Me.CmbEmploy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEmploy.FormattingEnabled = True
        Me.CmbEmploy.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.CmbEmploy.Location = New System.Drawing.Point(462, 16)
        Me.CmbEmploy.Name = "CmbEmploy"
        Me.CmbEmploy.Size = New System.Drawing.Size(314, 26)
        Me.CmbEmploy.TabIndex = 159
        '
        'gpbMeses
        '
        Me.gpbMeses.BackColor = System.Drawing.Color.Transparent
        Me.gpbMeses.Controls.Add(Me.DudAnio)
        Me.gpbMeses.Controls.Add(Me.Label12)
        Me.gpbMeses.Controls.Add(Me.OptTotalano)
        Me.gpbMeses.Controls.Add(Me.CmbMes)
        Me.gpbMeses.Controls.Add(Me.OptMes)
        Me.gpbMeses.Location = New System.Drawing.Point(31, 122)
        Me.gpbMeses.Name = "gpbMeses"
        Me.gpbMeses.Size = New System.Drawing.Size(788, 50)
        Me.gpbMeses.TabIndex = 0
        Me.gpbMeses.TabStop = False
        Me.gpbMeses.Text = "Opciones"
        '
        'DudAnio
        '
        Me.DudAnio.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DudAnio.Location = New System.Drawing.Point(91, 16)
        Me.DudAnio.Name = "DudAnio"
        Me.DudAnio.Size = New System.Drawing.Size(102, 26)
        Me.DudAnio.TabIndex = 211
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(37, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 18)
        Me.Label12.TabIndex = 211
        Me.Label12.Text = "AÑO :"
        '
        'gpbFecha
        '
        Me.gpbFecha.BackColor = System.Drawing.Color.Transparent
        Me.gpbFecha.Controls.Add(Me.BtnFbaja)
        Me.gpbFecha.Controls.Add(Me.BtnFsube)
        Me.gpbFecha.Controls.Add(Me.OptTodocie)
        Me.gpbFecha.Controls.Add(Me.OptFeccie)
        Me.gpbFecha.Controls.Add(Me.DtpFecha)
        Me.gpbFecha.Enabled = False
        Me.gpbFecha.Location = New System.Drawing.Point(441, 173)
        Me.gpbFecha.Name = "gpbFecha"
        Me.gpbFecha.Size = New System.Drawing.Size(875, 55)
        Me.gpbFecha.TabIndex = 167
        Me.gpbFecha.TabStop = False
        Me.gpbFecha.Text = "Fechas"
        '
        'BtnFbaja
        '
        Me.BtnFbaja.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnFbaja.Enabled = False
        Me.BtnFbaja.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFbaja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnFbaja.Image = CType(resources.GetObject("BtnFbaja.Image"), System.Drawing.Image)
        Me.BtnFbaja.Location = New System.Drawing.Point(828, 18)
        Me.BtnFbaja.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnFbaja.Name = "BtnFbaja"
        Me.BtnFbaja.Size = New System.Drawing.Size(28, 26)
        Me.BtnFbaja.TabIndex = 212
        Me.BtnFbaja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFbaja.UseVisualStyleBackColor = True
        '
        'BtnFsube
        '
        Me.BtnFsube.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnFsube.Enabled = False
        Me.BtnFsube.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFsube.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnFsube.Image = CType(resources.GetObject("BtnFsube.Image"), System.Drawing.Image)
        Me.BtnFsube.Location = New System.Drawing.Point(429, 18)
        Me.BtnFsube.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnFsube.Name = "BtnFsube"
        Me.BtnFsube.Size = New System.Drawing.Size(28, 26)
        Me.BtnFsube.TabIndex = 211
        Me.BtnFsube.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFsube.UseVisualStyleBackColor = True
        '
        'gpbVenta
        '
        Me.gpbVenta.BackColor = System.Drawing.Color.Transparent
        Me.gpbVenta.Controls.Add(Me.OptVende)
        Me.gpbVenta.Controls.Add(Me.CmbEmploy)
        Me.gpbVenta.Controls.Add(Me.OptVendedor)
        Me.gpbVenta.Enabled = False
        Me.gpbVenta.Location = New System.Drawing.Point(835, 122)
        Me.gpbVenta.Name = "gpbVenta"
        Me.gpbVenta.Size = New System.Drawing.Size(786, 50)
        Me.gpbVenta.TabIndex = 170
        Me.gpbVenta.TabStop = False
        Me.gpbVenta.Text = "Vendedores"
        '
        'OptVende
        '
        Me.OptVende.AutoSize = True
        Me.OptVende.BackColor = System.Drawing.Color.Transparent
        Me.OptVende.Checked = True
        Me.OptVende.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptVende.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptVende.Location = New System.Drawing.Point(13, 18)
        Me.OptVende.Name = "OptVende"
        Me.OptVende.Size = New System.Drawing.Size(206, 22)
        Me.OptVende.TabIndex = 113
        Me.OptVende.TabStop = True
        Me.OptVende.Text = "TODOS LOS VENDEDORES"
        Me.OptVende.UseVisualStyleBackColor = False
        '
        'DtgvDetalles
        '
        Me.DtgvDetalles.AllowUserToAddRows = False
        Me.DtgvDetalles.AllowUserToDeleteRows = False
        Me.DtgvDetalles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvDetalles.Location = New System.Drawing.Point(6, 6)
        Me.DtgvDetalles.Name = "DtgvDetalles"
        Me.DtgvDetalles.ReadOnly = True
        Me.DtgvDetalles.RowHeadersWidth = 51
        Me.DtgvDetalles.RowTemplate.Height = 24
        Me.DtgvDetalles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvDetalles.Size = New System.Drawing.Size(1693, 224)
        Me.DtgvDetalles.TabIndex = 171
        '
        'LblIngre
        '
        Me.LblIngre.AutoSize = True
        Me.LblIngre.BackColor = System.Drawing.Color.Transparent
        Me.LblIngre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIngre.ForeColor = System.Drawing.Color.Navy
        Me.LblIngre.Location = New System.Drawing.Point(351, 295)
        Me.LblIngre.Name = "LblIngre"
        Me.LblIngre.Size = New System.Drawing.Size(49, 24)
        Me.LblIngre.TabIndex = 173
        Me.LblIngre.Text = "0,00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(113, 295)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(212, 24)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "TOTAL DE INGRESOS :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Teal
        Me.Label5.Location = New System.Drawing.Point(703, 295)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(203, 24)
        Me.Label5.TabIndex = 151
        Me.Label5.Text = "TOTAL DE EGRESOS :"
        '
        'LblEgre
        '
        Me.LblEgre.AutoSize = True
        Me.LblEgre.BackColor = System.Drawing.Color.Transparent
        Me.LblEgre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEgre.ForeColor = System.Drawing.Color.Teal
        Me.LblEgre.Location = New System.Drawing.Point(932, 295)
        Me.LblEgre.Name = "LblEgre"
        Me.LblEgre.Size = New System.Drawing.Size(49, 24)
        Me.LblEgre.TabIndex = 152
        Me.LblEgre.Text = "0,00"
        '
        'LblCierre
        '
        Me.LblCierre.AutoSize = True
        Me.LblCierre.BackColor = System.Drawing.Color.Transparent
        Me.LblCierre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCierre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblCierre.Location = New System.Drawing.Point(1484, 295)
        Me.LblCierre.Name = "LblCierre"
        Me.LblCierre.Size = New System.Drawing.Size(49, 24)
        Me.LblCierre.TabIndex = 175
        Me.LblCierre.Text = "0,00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(1263, 295)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(195, 24)
        Me.Label8.TabIndex = 174
        Me.Label8.Text = "TOTAL DEL CIERRE :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(21, 328)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1714, 404)
        Me.TabControl1.TabIndex = 210
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LblNumcie)
        Me.TabPage1.Controls.Add(Me.BtnActualiza)
        Me.TabPage1.Controls.Add(Me.TxtDepFec)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.TxtObs)
        Me.TabPage1.Controls.Add(Me.TxtDepval)
        Me.TabPage1.Controls.Add(Me.TxtDepdoc)
        Me.TabPage1.Controls.Add(Me.TxtUsr)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.LblTotal)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.LblCrt)
        Me.TabPage1.Controls.Add(Me.LblVdt)
        Me.TabPage1.Controls.Add(Me.LblCmp)
        Me.TabPage1.Controls.Add(Me.LblOdt)
        Me.TabPage1.Controls.Add(Me.LblTrans)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.LblSobra)
        Me.TabPage1.Controls.Add(Me.LblAdel)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.LblFal)
        Me.TabPage1.Controls.Add(Me.LblGst)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.LblTarjetas)
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.LblCheques)
        Me.TabPage1.Controls.Add(Me.Label79)
        Me.TabPage1.Controls.Add(Me.LblEfectivo)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.DtgvDetalles)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1706, 375)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Cierre General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LblNumcie
        '
        Me.LblNumcie.AutoSize = True
        Me.LblNumcie.BackColor = System.Drawing.Color.Transparent
        Me.LblNumcie.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumcie.ForeColor = System.Drawing.Color.Navy
        Me.LblNumcie.Location = New System.Drawing.Point(1523, 310)
        Me.LblNumcie.Name = "LblNumcie"
        Me.LblNumcie.Size = New System.Drawing.Size(17, 24)
        Me.LblNumcie.TabIndex = 247
        Me.LblNumcie.Text = "-"
        '
        'BtnActualiza
        '
        Me.BtnActualiza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnActualiza.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnActualiza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnActualiza.Image = CType(resources.GetObject("BtnActualiza.Image"), System.Drawing.Image)
        Me.BtnActualiza.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnActualiza.Location = New System.Drawing.Point(1563, 241)
        Me.BtnActualiza.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnActualiza.Name = "BtnActualiza"
        Me.BtnActualiza.Size = New System.Drawing.Size(136, 28)
        Me.BtnActualiza.TabIndex = 246
        Me.BtnActualiza.Text = "ACTUALIZAR"
        Me.BtnActualiza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnActualiza.UseVisualStyleBackColor = True
        '
        'TxtDepFec
        '
        Me.TxtDepFec.BackColor = System.Drawing.Color.White
        Me.TxtDepFec.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDepFec.Location = New System.Drawing.Point(1563, 275)
        Me.TxtDepFec.Name = "TxtDepFec"
        Me.TxtDepFec.Size = New System.Drawing.Size(136, 28)
        Me.TxtDepFec.TabIndex = 245
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(1474, 277)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(82, 24)
        Me.Label24.TabIndex = 244
        Me.Label24.Text = "FECHA :"
        '
        'TxtObs
        '
        Me.TxtObs.BackColor = System.Drawing.Color.White
        Me.TxtObs.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObs.Location = New System.Drawing.Point(1318, 343)
        Me.TxtObs.Name = "TxtObs"
        Me.TxtObs.Size = New System.Drawing.Size(381, 28)
        Me.TxtObs.TabIndex = 243
        '
        'TxtDepval
        '
        Me.TxtDepval.BackColor = System.Drawing.Color.White
        Me.TxtDepval.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDepval.Location = New System.Drawing.Point(1318, 308)
        Me.TxtDepval.Name = "TxtDepval"
        Me.TxtDepval.Size = New System.Drawing.Size(136, 28)
        Me.TxtDepval.TabIndex = 242
        '
        'TxtDepdoc
        '
        Me.TxtDepdoc.BackColor = System.Drawing.Color.White
        Me.TxtDepdoc.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDepdoc.Location = New System.Drawing.Point(1318, 275)
        Me.TxtDepdoc.Name = "TxtDepdoc"
        Me.TxtDepdoc.Size = New System.Drawing.Size(136, 28)
        Me.TxtDepdoc.TabIndex = 241
        '
        'TxtUsr
        '
        Me.TxtUsr.BackColor = System.Drawing.Color.White
        Me.TxtUsr.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsr.Location = New System.Drawing.Point(1318, 241)
        Me.TxtUsr.Name = "TxtUsr"
        Me.TxtUsr.ReadOnly = True
        Me.TxtUsr.Size = New System.Drawing.Size(190, 28)
        Me.TxtUsr.TabIndex = 240
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(1117, 345)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(175, 24)
        Me.Label22.TabIndex = 239
        Me.Label22.Text = "OBSERVACIONES :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(1117, 310)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(183, 24)
        Me.Label21.TabIndex = 238
        Me.Label21.Text = "VALOR DEPOSITO :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(1117, 277)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(169, 24)
        Me.Label19.TabIndex = 237
        Me.Label19.Text = "DOC. DEPOSITO :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(1117, 242)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(176, 24)
        Me.Label16.TabIndex = 236
        Me.Label16.Text = "USUARIO CIERRE :"
        '
        'LblTotal
        '
        Me.LblTotal.BackColor = System.Drawing.Color.Transparent
        Me.LblTotal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.Color.Purple
        Me.LblTotal.Location = New System.Drawing.Point(919, 337)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTotal.Size = New System.Drawing.Size(101, 24)
        Me.LblTotal.TabIndex = 235
        Me.LblTotal.Text = "0,00"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(719, 337)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 24)
        Me.Label7.TabIndex = 234
        Me.Label7.Text = "TOTAL GENERAL :"
        '
        'LblCrt
        '
        Me.LblCrt.BackColor = System.Drawing.Color.Transparent
        Me.LblCrt.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCrt.ForeColor = System.Drawing.Color.Navy
        Me.LblCrt.Location = New System.Drawing.Point(208, 313)
        Me.LblCrt.Name = "LblCrt"
        Me.LblCrt.Size = New System.Drawing.Size(109, 24)
        Me.LblCrt.TabIndex = 233
        Me.LblCrt.Text = "-"
        Me.LblCrt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblVdt
        '
        Me.LblVdt.BackColor = System.Drawing.Color.Transparent
        Me.LblVdt.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblVdt.Location = New System.Drawing.Point(208, 289)
        Me.LblVdt.Name = "LblVdt"
        Me.LblVdt.Size = New System.Drawing.Size(109, 24)
        Me.LblVdt.TabIndex = 232
        Me.LblVdt.Text = "-"
        Me.LblVdt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCmp
        '
        Me.LblCmp.BackColor = System.Drawing.Color.Transparent
        Me.LblCmp.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCmp.ForeColor = System.Drawing.Color.Teal
        Me.LblCmp.Location = New System.Drawing.Point(208, 265)
        Me.LblCmp.Name = "LblCmp"
        Me.LblCmp.Size = New System.Drawing.Size(109, 24)
        Me.LblCmp.TabIndex = 231
        Me.LblCmp.Text = "-"
        Me.LblCmp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOdt
        '
        Me.LblOdt.BackColor = System.Drawing.Color.Transparent
        Me.LblOdt.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOdt.ForeColor = System.Drawing.Color.Black
        Me.LblOdt.Location = New System.Drawing.Point(208, 241)
        Me.LblOdt.Name = "LblOdt"
        Me.LblOdt.Size = New System.Drawing.Size(109, 24)
        Me.LblOdt.TabIndex = 230
        Me.LblOdt.Text = "-"
        Me.LblOdt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTrans
        '
        Me.LblTrans.BackColor = System.Drawing.Color.Transparent
        Me.LblTrans.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTrans.ForeColor = System.Drawing.Color.Black
        Me.LblTrans.Location = New System.Drawing.Point(919, 313)
        Me.LblTrans.Name = "LblTrans"
        Me.LblTrans.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTrans.Size = New System.Drawing.Size(101, 24)
        Me.LblTrans.TabIndex = 229
        Me.LblTrans.Text = "0,00"
        Me.LblTrans.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(719, 313)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(159, 24)
        Me.Label23.TabIndex = 228
        Me.Label23.Text = "TOTAL TRANSF.:"
        '
        'LblSobra
        '
        Me.LblSobra.AutoSize = True
        Me.LblSobra.BackColor = System.Drawing.Color.Transparent
        Me.LblSobra.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSobra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblSobra.Location = New System.Drawing.Point(537, 337)
        Me.LblSobra.Name = "LblSobra"
        Me.LblSobra.Size = New System.Drawing.Size(49, 24)
        Me.LblSobra.TabIndex = 227
        Me.LblSobra.Text = "0,00"
        '
        'LblAdel
        '
        Me.LblAdel.AutoSize = True
        Me.LblAdel.BackColor = System.Drawing.Color.Transparent
        Me.LblAdel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAdel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblAdel.Location = New System.Drawing.Point(537, 265)
        Me.LblAdel.Name = "LblAdel"
        Me.LblAdel.Size = New System.Drawing.Size(49, 24)
        Me.LblAdel.TabIndex = 226
        Me.LblAdel.Text = "0,00"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(388, 337)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(131, 24)
        Me.Label20.TabIndex = 224
        Me.Label20.Text = "SOBRANTES :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(388, 265)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 24)
        Me.Label13.TabIndex = 225
        Me.Label13.Text = "ADELANTOS :"
        '
        'LblFal
        '
        Me.LblFal.AutoSize = True
        Me.LblFal.BackColor = System.Drawing.Color.Transparent
        Me.LblFal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFal.ForeColor = System.Drawing.Color.Maroon
        Me.LblFal.Location = New System.Drawing.Point(537, 313)
        Me.LblFal.Name = "LblFal"
        Me.LblFal.Size = New System.Drawing.Size(49, 24)
        Me.LblFal.TabIndex = 223
        Me.LblFal.Text = "0,00"
        '
        'LblGst
        '
        Me.LblGst.AutoSize = True
        Me.LblGst.BackColor = System.Drawing.Color.Transparent
        Me.LblGst.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGst.ForeColor = System.Drawing.Color.Teal
        Me.LblGst.Location = New System.Drawing.Point(537, 241)
        Me.LblGst.Name = "LblGst"
        Me.LblGst.Size = New System.Drawing.Size(49, 24)
        Me.LblGst.TabIndex = 222
        Me.LblGst.Text = "0,00"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Maroon
        Me.Label18.Location = New System.Drawing.Point(388, 313)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 24)
        Me.Label18.TabIndex = 221
        Me.Label18.Text = "FALTANTES :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Teal
        Me.Label15.Location = New System.Drawing.Point(388, 241)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 24)
        Me.Label15.TabIndex = 220
        Me.Label15.Text = "GASTOS :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(15, 313)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(157, 24)
        Me.Label17.TabIndex = 219
        Me.Label17.Text = "CERTIFICADOS :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(15, 289)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 24)
        Me.Label6.TabIndex = 218
        Me.Label6.Text = "VENTAS :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Teal
        Me.Label9.Location = New System.Drawing.Point(15, 265)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 24)
        Me.Label9.TabIndex = 217
        Me.Label9.Text = "COMP. CAJA :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(15, 241)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(175, 24)
        Me.Label11.TabIndex = 216
        Me.Label11.Text = "ORDEN TRABAJO :"
        '
        'LblTarjetas
        '
        Me.LblTarjetas.BackColor = System.Drawing.Color.Transparent
        Me.LblTarjetas.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarjetas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTarjetas.Location = New System.Drawing.Point(919, 289)
        Me.LblTarjetas.Name = "LblTarjetas"
        Me.LblTarjetas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTarjetas.Size = New System.Drawing.Size(101, 24)
        Me.LblTarjetas.TabIndex = 215
        Me.LblTarjetas.Text = "0,00"
        Me.LblTarjetas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(719, 289)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(179, 24)
        Me.Label72.TabIndex = 214
        Me.Label72.Text = "TOTAL TARJETAS :"
        '
        'LblCheques
        '
        Me.LblCheques.BackColor = System.Drawing.Color.Transparent
        Me.LblCheques.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCheques.ForeColor = System.Drawing.Color.Teal
        Me.LblCheques.Location = New System.Drawing.Point(919, 265)
        Me.LblCheques.Name = "LblCheques"
        Me.LblCheques.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCheques.Size = New System.Drawing.Size(101, 24)
        Me.LblCheques.TabIndex = 213
        Me.LblCheques.Text = "0,00"
        Me.LblCheques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Teal
        Me.Label79.Location = New System.Drawing.Point(719, 265)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(175, 24)
        Me.Label79.TabIndex = 212
        Me.Label79.Text = "TOTAL CHEQUES :"
        '
        'LblEfectivo
        '
        Me.LblEfectivo.BackColor = System.Drawing.Color.Transparent
        Me.LblEfectivo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEfectivo.ForeColor = System.Drawing.Color.Navy
        Me.LblEfectivo.Location = New System.Drawing.Point(919, 241)
        Me.LblEfectivo.Name = "LblEfectivo"
        Me.LblEfectivo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEfectivo.Size = New System.Drawing.Size(101, 24)
        Me.LblEfectivo.TabIndex = 211
        Me.LblEfectivo.Text = "0,00"
        Me.LblEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Navy
        Me.Label77.Location = New System.Drawing.Point(719, 241)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(178, 24)
        Me.Label77.TabIndex = 210
        Me.Label77.Text = "TOTAL EFECTIVO :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LblTotald)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.LblTransd)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.LblTarjetasd)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.LblChequesd)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.LblEfectivod)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.LblNumer)
        Me.TabPage2.Controls.Add(Me.LblUsr)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.CmbPersonal)
        Me.TabPage2.Controls.Add(Me.CmbOpciones)
        Me.TabPage2.Controls.Add(Me.DtgvDetalless)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1706, 375)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Cierre Detallado"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LblTotald
        '
        Me.LblTotald.BackColor = System.Drawing.Color.Transparent
        Me.LblTotald.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotald.ForeColor = System.Drawing.Color.Purple
        Me.LblTotald.Location = New System.Drawing.Point(1379, 341)
        Me.LblTotald.Name = "LblTotald"
        Me.LblTotald.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTotald.Size = New System.Drawing.Size(101, 24)
        Me.LblTotald.TabIndex = 261
        Me.LblTotald.Text = "0,00"
        Me.LblTotald.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Location = New System.Drawing.Point(1179, 341)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 24)
        Me.Label14.TabIndex = 260
        Me.Label14.Text = "TOTAL GENERAL :"
        '
        'LblTransd
        '
        Me.LblTransd.BackColor = System.Drawing.Color.Transparent
        Me.LblTransd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransd.ForeColor = System.Drawing.Color.Black
        Me.LblTransd.Location = New System.Drawing.Point(1379, 317)
        Me.LblTransd.Name = "LblTransd"
        Me.LblTransd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTransd.Size = New System.Drawing.Size(101, 24)
        Me.LblTransd.TabIndex = 255
        Me.LblTransd.Text = "0,00"
        Me.LblTransd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(1179, 317)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(159, 24)
        Me.Label25.TabIndex = 254
        Me.Label25.Text = "TOTAL TRANSF.:"
        '
        'LblTarjetasd
        '
        Me.LblTarjetasd.BackColor = System.Drawing.Color.Transparent
        Me.LblTarjetasd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarjetasd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblTarjetasd.Location = New System.Drawing.Point(1379, 293)
        Me.LblTarjetasd.Name = "LblTarjetasd"
        Me.LblTarjetasd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTarjetasd.Size = New System.Drawing.Size(101, 24)
        Me.LblTarjetasd.TabIndex = 241
        Me.LblTarjetasd.Text = "0,00"
        Me.LblTarjetasd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(1179, 293)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(179, 24)
        Me.Label39.TabIndex = 240
        Me.Label39.Text = "TOTAL TARJETAS :"
        '
        'LblChequesd
        '
        Me.LblChequesd.BackColor = System.Drawing.Color.Transparent
        Me.LblChequesd.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChequesd.ForeColor = System.Drawing.Color.Teal
        Me.LblChequesd.Location = New System.Drawing.Point(1379, 269)
        Me.LblChequesd.Name = "LblChequesd"
        Me.LblChequesd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChequesd.Size = New System.Drawing.Size(101, 24)
        Me.LblChequesd.TabIndex = 239
        Me.LblChequesd.Text = "0,00"
        Me.LblChequesd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Teal
        Me.Label41.Location = New System.Drawing.Point(1179, 269)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(175, 24)
        Me.Label41.TabIndex = 238
        Me.Label41.Text = "TOTAL CHEQUES :"
        '
        'LblEfectivod
        '
        Me.LblEfectivod.BackColor = System.Drawing.Color.Transparent
        Me.LblEfectivod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEfectivod.ForeColor = System.Drawing.Color.Navy
        Me.LblEfectivod.Location = New System.Drawing.Point(1379, 245)
        Me.LblEfectivod.Name = "LblEfectivod"
        Me.LblEfectivod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEfectivod.Size = New System.Drawing.Size(101, 24)
        Me.LblEfectivod.TabIndex = 237
        Me.LblEfectivod.Text = "0,00"
        Me.LblEfectivod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Navy
        Me.Label43.Location = New System.Drawing.Point(1179, 245)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(178, 24)
        Me.Label43.TabIndex = 236
        Me.Label43.Text = "TOTAL EFECTIVO :"
        '
        'LblNumer
        '
        Me.LblNumer.AutoSize = True
        Me.LblNumer.BackColor = System.Drawing.Color.Transparent
        Me.LblNumer.Font = New System.Drawing.Font("Verdana", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNumer.Location = New System.Drawing.Point(150, 194)
        Me.LblNumer.Name = "LblNumer"
        Me.LblNumer.Size = New System.Drawing.Size(30, 29)
        Me.LblNumer.TabIndex = 211
        Me.LblNumer.Text = "0"
        '
        'LblUsr
        '
        Me.LblUsr.AutoSize = True
        Me.LblUsr.BackColor = System.Drawing.Color.Transparent
        Me.LblUsr.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsr.ForeColor = System.Drawing.Color.Navy
        Me.LblUsr.Location = New System.Drawing.Point(16, 199)
        Me.LblUsr.Name = "LblUsr"
        Me.LblUsr.Size = New System.Drawing.Size(92, 24)
        Me.LblUsr.TabIndex = 211
        Me.LblUsr.Text = "USUARIO"
        Me.LblUsr.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(16, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 24)
        Me.Label10.TabIndex = 174
        Me.Label10.Text = "OPCIONES"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(16, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 173
        Me.Label3.Text = "PERSONAL"
        '
        'CmbPersonal
        '
        Me.CmbPersonal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPersonal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPersonal.FormattingEnabled = True
        Me.CmbPersonal.Items.AddRange(New Object() {"Todos", "Ana Torres", "Lucia Vega", "Mario Castro", "Raul Salas"})
        Me.CmbPersonal.Location = New System.Drawing.Point(16, 44)
        Me.CmbPersonal.Name = "CmbPersonal"
        Me.CmbPersonal.Size = New System.Drawing.Size(182, 26)
        Me.CmbPersonal.TabIndex = 4
        '
        'CmbOpciones
        '
        Me.CmbOpciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOpciones.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOpciones.FormattingEnabled = True
        Me.CmbOpciones.Items.AddRange(New Object() {"Orden de Trabajo", "Comprobantes de Caja", "Ventas", "Certificados/Examen", "Gastos"})
        Me.CmbOpciones.Location = New System.Drawing.Point(16, 129)
        Me.CmbOpciones.Name = "CmbOpciones"
        Me.CmbOpciones.Size = New System.Drawing.Size(182, 26)
        Me.CmbOpciones.TabIndex = 3
        '
        'DtgvDetalless
        '
        Me.DtgvDetalless.AllowUserToAddRows = False
        Me.DtgvDetalless.AllowUserToDeleteRows = False
        Me.DtgvDetalless.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvDetalless.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvDetalless.Location = New System.Drawing.Point(229, 6)
        Me.DtgvDetalless.Name = "DtgvDetalless"
        Me.DtgvDetalless.ReadOnly = True
        Me.DtgvDetalless.RowHeadersWidth = 51
        Me.DtgvDetalless.RowTemplate.Height = 24
        Me.DtgvDetalless.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvDetalless.Size = New System.Drawing.Size(1471, 227)
        Me.DtgvDetalless.TabIndex = 2
        '
        'SrptCierre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1749, 788)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblEgre)
        Me.Controls.Add(Me.LblIngre)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LblCierre)
        Me.Controls.Add(Me.gpbVenta)
        Me.Controls.Add(Me.gpbFecha)
        Me.Controls.Add(Me.gpbMeses)
        Me.Controls.Add(Me.BtnCargadat)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SrptCierre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.gpbMeses.ResumeLayout(False)
        Me.gpbMeses.PerformLayout()
        Me.gpbFecha.ResumeLayout(False)
        Me.gpbFecha.PerformLayout()
        Me.gpbVenta.ResumeLayout(False)
        Me.gpbVenta.PerformLayout()
        CType(Me.DtgvDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DtgvDetalless, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents CmbMes As ComboBox
    Friend WithEvents OptTodocie As RadioButton
    Friend WithEvents OptFeccie As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnCargadat As Button
    Friend WithEvents DtpFecha As DateTimePicker
    Friend WithEvents OptTotalano As RadioButton
    Friend WithEvents OptMes As RadioButton
    Friend WithEvents OptVendedor As RadioButton
    Friend WithEvents CmbEmploy As ComboBox
    Friend WithEvents gpbMeses As GroupBox
    Friend WithEvents gpbFecha As GroupBox
    Friend WithEvents gpbVenta As GroupBox
    Friend WithEvents OptVende As RadioButton
    Friend WithEvents DtgvDetalles As DataGridView
    Friend WithEvents LblIngre As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LblEgre As Label
    Friend WithEvents LblCierre As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents CmbPersonal As ComboBox
    Friend WithEvents CmbOpciones As ComboBox
    Friend WithEvents DtgvDetalless As DataGridView
    Friend WithEvents Label10 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LblUsr As Label
    Friend WithEvents LblNumer As Label
    Friend WithEvents LblTotal As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents LblCrt As Label
    Friend WithEvents LblVdt As Label
    Friend WithEvents LblCmp As Label
    Friend WithEvents LblOdt As Label
    Friend WithEvents LblTrans As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents LblSobra As Label
    Friend WithEvents LblAdel As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents LblFal As Label
    Friend WithEvents LblGst As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LblTarjetas As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents LblCheques As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents LblEfectivo As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents LblTotald As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents LblTransd As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents LblTarjetasd As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents LblChequesd As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents LblEfectivod As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents DudAnio As DomainUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtObs As TextBox
    Friend WithEvents TxtDepval As TextBox
    Friend WithEvents TxtDepdoc As TextBox
    Friend WithEvents TxtUsr As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TxtDepFec As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents BtnActualiza As Button
    Friend WithEvents LblNumcie As Label
    Friend WithEvents BtnFbaja As Button
    Friend WithEvents BtnFsube As Button
End Class
