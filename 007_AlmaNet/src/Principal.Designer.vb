<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Bot_AcePTar = New System.Windows.Forms.Button()
        Me.BotCancelar = New System.Windows.Forms.Button()
        Me.Bot_SAlir = New System.Windows.Forms.Button()
        Me.lblEmp = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_01 = New System.Windows.Forms.TextBox()
        Me.TextBox_02 = New System.Windows.Forms.TextBox()
        Me.TextBox_03 = New System.Windows.Forms.TextBox()
        Me.TextBox_04 = New System.Windows.Forms.TextBox()
        Me.TextBox_05 = New System.Windows.Forms.TextBox()
        Me.TextBox_06 = New System.Windows.Forms.TextBox()
        Me.TextBox_07 = New System.Windows.Forms.TextBox()
        Me.TextBox_08 = New System.Windows.Forms.TextBox()
        Me.TextBox_09 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ListaImg = New System.Windows.Forms.ImageList(Me.components)
        Me.bot_Cancelar = New System.Windows.Forms.Button()
        Me.Bot_Borrar = New System.Windows.Forms.Button()
        Me.Bot_Grabar = New System.Windows.Forms.Button()
        Me.Bot_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ClPorcVariacionPVP = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ClRopo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(12, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(257, 45)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ficha de Almacén"
        '
        'Bot_AcePTar
        '
        Me.Bot_AcePTar.BackColor = System.Drawing.Color.DodgerBlue
        Me.Bot_AcePTar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Bot_AcePTar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_AcePTar.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bot_AcePTar.ForeColor = System.Drawing.Color.White
        Me.Bot_AcePTar.Location = New System.Drawing.Point(21, 469)
        Me.Bot_AcePTar.Name = "Bot_AcePTar"
        Me.Bot_AcePTar.Size = New System.Drawing.Size(545, 36)
        Me.Bot_AcePTar.TabIndex = 3
        Me.Bot_AcePTar.Text = "Aceptar"
        Me.Bot_AcePTar.UseVisualStyleBackColor = False
        '
        'BotCancelar
        '
        Me.BotCancelar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BotCancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BotCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BotCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotCancelar.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotCancelar.ForeColor = System.Drawing.Color.Gray
        Me.BotCancelar.Location = New System.Drawing.Point(572, 469)
        Me.BotCancelar.Name = "BotCancelar"
        Me.BotCancelar.Size = New System.Drawing.Size(118, 36)
        Me.BotCancelar.TabIndex = 4
        Me.BotCancelar.Text = "Cancelar"
        Me.BotCancelar.UseVisualStyleBackColor = False
        '
        'Bot_SAlir
        '
        Me.Bot_SAlir.BackColor = System.Drawing.Color.Transparent
        Me.Bot_SAlir.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Bot_SAlir.FlatAppearance.BorderSize = 0
        Me.Bot_SAlir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Bot_SAlir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_SAlir.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bot_SAlir.ForeColor = System.Drawing.Color.DarkGray
        Me.Bot_SAlir.Location = New System.Drawing.Point(694, 0)
        Me.Bot_SAlir.Name = "Bot_SAlir"
        Me.Bot_SAlir.Size = New System.Drawing.Size(22, 28)
        Me.Bot_SAlir.TabIndex = 13
        Me.Bot_SAlir.Text = "X"
        Me.Bot_SAlir.UseVisualStyleBackColor = False
        '
        'lblEmp
        '
        Me.lblEmp.BackColor = System.Drawing.Color.Transparent
        Me.lblEmp.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmp.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblEmp.Location = New System.Drawing.Point(18, 38)
        Me.lblEmp.Name = "lblEmp"
        Me.lblEmp.Size = New System.Drawing.Size(441, 23)
        Me.lblEmp.TabIndex = 14
        Me.lblEmp.Text = "Almacén"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(59, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Código"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(60, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Nombre"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(54, 243)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Dirección"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(54, 270)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Población"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(54, 296)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Provincia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(54, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "C. Postal"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(54, 348)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Email"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(54, 374)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Telefonos"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(55, 399)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Contactos"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label13.Location = New System.Drawing.Point(14, 190)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(317, 33)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Generales"
        '
        'TextBox_01
        '
        Me.TextBox_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_01.Location = New System.Drawing.Point(160, 118)
        Me.TextBox_01.Name = "TextBox_01"
        Me.TextBox_01.Size = New System.Drawing.Size(36, 15)
        Me.TextBox_01.TabIndex = 25
        Me.TextBox_01.Tag = "text01"
        '
        'TextBox_02
        '
        Me.TextBox_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_02.Location = New System.Drawing.Point(160, 144)
        Me.TextBox_02.Name = "TextBox_02"
        Me.TextBox_02.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_02.TabIndex = 26
        Me.TextBox_02.Tag = "text02"
        '
        'TextBox_03
        '
        Me.TextBox_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_03.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_03.Location = New System.Drawing.Point(154, 242)
        Me.TextBox_03.Name = "TextBox_03"
        Me.TextBox_03.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_03.TabIndex = 27
        Me.TextBox_03.Tag = "text03"
        '
        'TextBox_04
        '
        Me.TextBox_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_04.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_04.Location = New System.Drawing.Point(154, 270)
        Me.TextBox_04.Name = "TextBox_04"
        Me.TextBox_04.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_04.TabIndex = 28
        Me.TextBox_04.Tag = "text04"
        '
        'TextBox_05
        '
        Me.TextBox_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_05.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_05.Location = New System.Drawing.Point(154, 296)
        Me.TextBox_05.Name = "TextBox_05"
        Me.TextBox_05.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_05.TabIndex = 29
        Me.TextBox_05.Tag = "text05"
        '
        'TextBox_06
        '
        Me.TextBox_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_06.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_06.Location = New System.Drawing.Point(154, 322)
        Me.TextBox_06.Name = "TextBox_06"
        Me.TextBox_06.Size = New System.Drawing.Size(56, 15)
        Me.TextBox_06.TabIndex = 30
        Me.TextBox_06.Tag = "text06"
        '
        'TextBox_07
        '
        Me.TextBox_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_07.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_07.Location = New System.Drawing.Point(154, 348)
        Me.TextBox_07.Name = "TextBox_07"
        Me.TextBox_07.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_07.TabIndex = 31
        Me.TextBox_07.Tag = "text07"
        '
        'TextBox_08
        '
        Me.TextBox_08.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_08.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_08.Location = New System.Drawing.Point(154, 373)
        Me.TextBox_08.Name = "TextBox_08"
        Me.TextBox_08.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_08.TabIndex = 32
        Me.TextBox_08.Tag = "text08"
        '
        'TextBox_09
        '
        Me.TextBox_09.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_09.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_09.Location = New System.Drawing.Point(154, 402)
        Me.TextBox_09.Name = "TextBox_09"
        Me.TextBox_09.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_09.TabIndex = 33
        Me.TextBox_09.Tag = "text09"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label14.Location = New System.Drawing.Point(12, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 31)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Almacén"
        '
        'ListaImg
        '
        Me.ListaImg.ImageStream = CType(resources.GetObject("ListaImg.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ListaImg.TransparentColor = System.Drawing.Color.Transparent
        Me.ListaImg.Images.SetKeyName(0, "cancel.png")
        Me.ListaImg.Images.SetKeyName(1, "delete.png")
        Me.ListaImg.Images.SetKeyName(2, "save.png")
        '
        'bot_Cancelar
        '
        Me.bot_Cancelar.BackColor = System.Drawing.Color.Transparent
        Me.bot_Cancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bot_Cancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bot_Cancelar.ImageIndex = 0
        Me.bot_Cancelar.ImageList = Me.ListaImg
        Me.bot_Cancelar.Location = New System.Drawing.Point(595, 22)
        Me.bot_Cancelar.Name = "bot_Cancelar"
        Me.bot_Cancelar.Size = New System.Drawing.Size(26, 23)
        Me.bot_Cancelar.TabIndex = 36
        Me.Bot_ToolTip.SetToolTip(Me.bot_Cancelar, "Cancelar")
        Me.bot_Cancelar.UseVisualStyleBackColor = False
        '
        'Bot_Borrar
        '
        Me.Bot_Borrar.BackColor = System.Drawing.Color.Transparent
        Me.Bot_Borrar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Bot_Borrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_Borrar.ImageIndex = 1
        Me.Bot_Borrar.ImageList = Me.ListaImg
        Me.Bot_Borrar.Location = New System.Drawing.Point(627, 22)
        Me.Bot_Borrar.Name = "Bot_Borrar"
        Me.Bot_Borrar.Size = New System.Drawing.Size(26, 23)
        Me.Bot_Borrar.TabIndex = 37
        Me.Bot_ToolTip.SetToolTip(Me.Bot_Borrar, "Borrar")
        Me.Bot_Borrar.UseVisualStyleBackColor = False
        '
        'Bot_Grabar
        '
        Me.Bot_Grabar.BackColor = System.Drawing.Color.Transparent
        Me.Bot_Grabar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Bot_Grabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_Grabar.ImageIndex = 2
        Me.Bot_Grabar.ImageList = Me.ListaImg
        Me.Bot_Grabar.Location = New System.Drawing.Point(657, 22)
        Me.Bot_Grabar.Name = "Bot_Grabar"
        Me.Bot_Grabar.Size = New System.Drawing.Size(31, 23)
        Me.Bot_Grabar.TabIndex = 38
        Me.Bot_ToolTip.SetToolTip(Me.Bot_Grabar, "Grabar")
        Me.Bot_Grabar.UseVisualStyleBackColor = False
        '
        'Bot_ToolTip
        '
        Me.Bot_ToolTip.AutoPopDelay = 5000
        Me.Bot_ToolTip.BackColor = System.Drawing.Color.White
        Me.Bot_ToolTip.ForeColor = System.Drawing.Color.Black
        Me.Bot_ToolTip.InitialDelay = 100
        Me.Bot_ToolTip.ReshowDelay = 100
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label2.Location = New System.Drawing.Point(516, 330)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 33)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Extras"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(519, 372)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 16)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "% de Variación sobre el PVP"
        '
        'ClPorcVariacionPVP
        '
        Me.ClPorcVariacionPVP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClPorcVariacionPVP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ClPorcVariacionPVP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClPorcVariacionPVP.Location = New System.Drawing.Point(522, 399)
        Me.ClPorcVariacionPVP.Name = "ClPorcVariacionPVP"
        Me.ClPorcVariacionPVP.Size = New System.Drawing.Size(64, 15)
        Me.ClPorcVariacionPVP.TabIndex = 41
        Me.ClPorcVariacionPVP.Tag = "porc"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label15.Location = New System.Drawing.Point(516, 243)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(148, 33)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "ROPO"
        '
        'ClRopo
        '
        Me.ClRopo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClRopo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ClRopo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClRopo.Location = New System.Drawing.Point(522, 289)
        Me.ClRopo.Name = "ClRopo"
        Me.ClRopo.Size = New System.Drawing.Size(165, 15)
        Me.ClRopo.TabIndex = 43
        Me.ClRopo.Tag = "porc"
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(714, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.ClRopo)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ClPorcVariacionPVP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Bot_Grabar)
        Me.Controls.Add(Me.Bot_Borrar)
        Me.Controls.Add(Me.bot_Cancelar)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox_09)
        Me.Controls.Add(Me.TextBox_08)
        Me.Controls.Add(Me.TextBox_07)
        Me.Controls.Add(Me.TextBox_06)
        Me.Controls.Add(Me.TextBox_05)
        Me.Controls.Add(Me.TextBox_04)
        Me.Controls.Add(Me.TextBox_03)
        Me.Controls.Add(Me.TextBox_02)
        Me.Controls.Add(Me.TextBox_01)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblEmp)
        Me.Controls.Add(Me.BotCancelar)
        Me.Controls.Add(Me.Bot_AcePTar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bot_SAlir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Almacenes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Bot_AcePTar As System.Windows.Forms.Button
    Friend WithEvents BotCancelar As System.Windows.Forms.Button
    Friend WithEvents Bot_SAlir As System.Windows.Forms.Button
    Friend WithEvents lblEmp As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox_01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_03 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_06 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_09 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ListaImg As System.Windows.Forms.ImageList
    Friend WithEvents bot_Cancelar As System.Windows.Forms.Button
    Friend WithEvents Bot_Borrar As System.Windows.Forms.Button
    Friend WithEvents Bot_Grabar As System.Windows.Forms.Button
    Friend WithEvents Bot_ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ClPorcVariacionPVP As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ClRopo As System.Windows.Forms.TextBox

End Class
