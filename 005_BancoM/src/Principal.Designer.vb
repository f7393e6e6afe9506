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
        Me.TextBox_01 = New System.Windows.Forms.TextBox()
        Me.TextBox_02 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ListaImg = New System.Windows.Forms.ImageList(Me.components)
        Me.bot_Cancelar = New System.Windows.Forms.Button()
        Me.Bot_Borrar = New System.Windows.Forms.Button()
        Me.Bot_Grabar = New System.Windows.Forms.Button()
        Me.Bot_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bot_Minimizar = New System.Windows.Forms.Button()
        Me.TabOpc = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_102 = New System.Windows.Forms.TextBox()
        Me.TextBox_101 = New System.Windows.Forms.TextBox()
        Me.TextBox_100 = New System.Windows.Forms.TextBox()
        Me.TextBox_09 = New System.Windows.Forms.TextBox()
        Me.TextBox_08 = New System.Windows.Forms.TextBox()
        Me.TextBox_07 = New System.Windows.Forms.TextBox()
        Me.TextBox_06 = New System.Windows.Forms.TextBox()
        Me.TextBox_05 = New System.Windows.Forms.TextBox()
        Me.TextBox_103 = New System.Windows.Forms.TextBox()
        Me.TextBox_03 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Bot_BuscaBanco = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TabOpc.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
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
        Me.Label1.Size = New System.Drawing.Size(406, 45)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ficha de Entidades Bancarias"
        '
        'Bot_AcePTar
        '
        Me.Bot_AcePTar.BackColor = System.Drawing.Color.DodgerBlue
        Me.Bot_AcePTar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Bot_AcePTar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_AcePTar.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bot_AcePTar.ForeColor = System.Drawing.Color.White
        Me.Bot_AcePTar.Location = New System.Drawing.Point(21, 507)
        Me.Bot_AcePTar.Name = "Bot_AcePTar"
        Me.Bot_AcePTar.Size = New System.Drawing.Size(473, 36)
        Me.Bot_AcePTar.TabIndex = 28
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
        Me.BotCancelar.Location = New System.Drawing.Point(500, 507)
        Me.BotCancelar.Name = "BotCancelar"
        Me.BotCancelar.Size = New System.Drawing.Size(123, 36)
        Me.BotCancelar.TabIndex = 29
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
        Me.Bot_SAlir.Location = New System.Drawing.Point(624, 0)
        Me.Bot_SAlir.Name = "Bot_SAlir"
        Me.Bot_SAlir.Size = New System.Drawing.Size(22, 28)
        Me.Bot_SAlir.TabIndex = 13
        Me.Bot_SAlir.Text = "X"
        Me.Bot_ToolTip.SetToolTip(Me.Bot_SAlir, "Salir")
        Me.Bot_SAlir.UseVisualStyleBackColor = False
        '
        'lblEmp
        '
        Me.lblEmp.BackColor = System.Drawing.Color.Transparent
        Me.lblEmp.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmp.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblEmp.Location = New System.Drawing.Point(18, 38)
        Me.lblEmp.Name = "lblEmp"
        Me.lblEmp.Size = New System.Drawing.Size(494, 23)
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
        'TextBox_01
        '
        Me.TextBox_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_01.Location = New System.Drawing.Point(160, 118)
        Me.TextBox_01.Name = "TextBox_01"
        Me.TextBox_01.Size = New System.Drawing.Size(36, 15)
        Me.TextBox_01.TabIndex = 0
        Me.TextBox_01.Tag = "codigo"
        '
        'TextBox_02
        '
        Me.TextBox_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_02.Location = New System.Drawing.Point(160, 144)
        Me.TextBox_02.Name = "TextBox_02"
        Me.TextBox_02.Size = New System.Drawing.Size(296, 15)
        Me.TextBox_02.TabIndex = 1
        Me.TextBox_02.Tag = "descripcion entidad"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label14.Location = New System.Drawing.Point(12, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 31)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Banco"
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
        Me.bot_Cancelar.Location = New System.Drawing.Point(528, 38)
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
        Me.Bot_Borrar.Location = New System.Drawing.Point(560, 38)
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
        Me.Bot_Grabar.Location = New System.Drawing.Point(590, 38)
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
        'Bot_Minimizar
        '
        Me.Bot_Minimizar.BackColor = System.Drawing.Color.Transparent
        Me.Bot_Minimizar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Bot_Minimizar.FlatAppearance.BorderSize = 0
        Me.Bot_Minimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Bot_Minimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_Minimizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bot_Minimizar.ForeColor = System.Drawing.Color.DarkGray
        Me.Bot_Minimizar.Location = New System.Drawing.Point(601, 0)
        Me.Bot_Minimizar.Name = "Bot_Minimizar"
        Me.Bot_Minimizar.Size = New System.Drawing.Size(22, 28)
        Me.Bot_Minimizar.TabIndex = 41
        Me.Bot_Minimizar.Text = "_"
        Me.Bot_ToolTip.SetToolTip(Me.Bot_Minimizar, "Minimizar")
        Me.Bot_Minimizar.UseVisualStyleBackColor = False
        '
        'TabOpc
        '
        Me.TabOpc.Controls.Add(Me.TabPage1)
        Me.TabOpc.Controls.Add(Me.TabPage2)
        Me.TabOpc.Controls.Add(Me.TabPage3)
        Me.TabOpc.Font = New System.Drawing.Font("Segoe UI Light", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabOpc.Location = New System.Drawing.Point(21, 204)
        Me.TabOpc.Name = "TabOpc"
        Me.TabOpc.SelectedIndex = 0
        Me.TabOpc.Size = New System.Drawing.Size(603, 284)
        Me.TabOpc.TabIndex = 39
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.TextBox_102)
        Me.TabPage1.Controls.Add(Me.TextBox_101)
        Me.TabPage1.Controls.Add(Me.TextBox_100)
        Me.TabPage1.Controls.Add(Me.TextBox_09)
        Me.TabPage1.Controls.Add(Me.TextBox_08)
        Me.TabPage1.Controls.Add(Me.TextBox_07)
        Me.TabPage1.Controls.Add(Me.TextBox_06)
        Me.TabPage1.Controls.Add(Me.TextBox_05)
        Me.TabPage1.Controls.Add(Me.TextBox_103)
        Me.TabPage1.Controls.Add(Me.TextBox_03)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(595, 246)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(400, 29)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(36, 15)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.Tag = "dc"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(358, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(36, 15)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Tag = "oficina"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(132, 214)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(415, 15)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.Tag = "observaciones"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(34, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Observaciones "
        '
        'TextBox_102
        '
        Me.TextBox_102.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_102.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_102.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_102.Location = New System.Drawing.Point(450, 30)
        Me.TextBox_102.Name = "TextBox_102"
        Me.TextBox_102.Size = New System.Drawing.Size(99, 15)
        Me.TextBox_102.TabIndex = 8
        Me.TextBox_102.Tag = "cuenta c"
        '
        'TextBox_101
        '
        Me.TextBox_101.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_101.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_101.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_101.Location = New System.Drawing.Point(317, 30)
        Me.TextBox_101.Name = "TextBox_101"
        Me.TextBox_101.Size = New System.Drawing.Size(36, 15)
        Me.TextBox_101.TabIndex = 5
        Me.TextBox_101.Tag = "entidad"
        '
        'TextBox_100
        '
        Me.TextBox_100.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_100.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_100.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_100.Location = New System.Drawing.Point(275, 30)
        Me.TextBox_100.Name = "TextBox_100"
        Me.TextBox_100.Size = New System.Drawing.Size(36, 15)
        Me.TextBox_100.TabIndex = 4
        Me.TextBox_100.Tag = "iban"
        '
        'TextBox_09
        '
        Me.TextBox_09.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_09.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_09.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_09.Location = New System.Drawing.Point(134, 188)
        Me.TextBox_09.Name = "TextBox_09"
        Me.TextBox_09.Size = New System.Drawing.Size(415, 15)
        Me.TextBox_09.TabIndex = 14
        Me.TextBox_09.Tag = "telefonos"
        '
        'TextBox_08
        '
        Me.TextBox_08.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_08.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_08.Location = New System.Drawing.Point(134, 159)
        Me.TextBox_08.Name = "TextBox_08"
        Me.TextBox_08.Size = New System.Drawing.Size(415, 15)
        Me.TextBox_08.TabIndex = 13
        Me.TextBox_08.Tag = "email"
        '
        'TextBox_07
        '
        Me.TextBox_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_07.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_07.Location = New System.Drawing.Point(134, 134)
        Me.TextBox_07.Name = "TextBox_07"
        Me.TextBox_07.Size = New System.Drawing.Size(73, 15)
        Me.TextBox_07.TabIndex = 12
        Me.TextBox_07.Tag = "Nacionalidad"
        '
        'TextBox_06
        '
        Me.TextBox_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_06.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_06.Location = New System.Drawing.Point(134, 108)
        Me.TextBox_06.Name = "TextBox_06"
        Me.TextBox_06.Size = New System.Drawing.Size(415, 15)
        Me.TextBox_06.TabIndex = 11
        Me.TextBox_06.Tag = "Provincia"
        '
        'TextBox_05
        '
        Me.TextBox_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_05.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_05.Location = New System.Drawing.Point(134, 82)
        Me.TextBox_05.Name = "TextBox_05"
        Me.TextBox_05.Size = New System.Drawing.Size(415, 15)
        Me.TextBox_05.TabIndex = 10
        Me.TextBox_05.Tag = "población"
        '
        'TextBox_103
        '
        Me.TextBox_103.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_103.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_103.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_103.Location = New System.Drawing.Point(134, 56)
        Me.TextBox_103.Name = "TextBox_103"
        Me.TextBox_103.Size = New System.Drawing.Size(415, 15)
        Me.TextBox_103.TabIndex = 9
        Me.TextBox_103.Tag = "dirección"
        '
        'TextBox_03
        '
        Me.TextBox_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_03.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_03.Location = New System.Drawing.Point(190, 30)
        Me.TextBox_03.Name = "TextBox_03"
        Me.TextBox_03.Size = New System.Drawing.Size(79, 15)
        Me.TextBox_03.TabIndex = 3
        Me.TextBox_03.Tag = "bic"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(35, 187)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Tfnos"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(34, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 16)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Email"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(34, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 16)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "C.Postal"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(34, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 16)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Provincia"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(34, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Población"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(34, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 16)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Dirección"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(34, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Cuenta (BIC-IBAN-CC)"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.TabPage2.Controls.Add(Me.TextBox6)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(595, 246)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Soporte Mágnetico"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(317, 58)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 16)
        Me.Label23.TabIndex = 51
        Me.Label23.Text = "Otros"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(434, 60)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(128, 15)
        Me.TextBox3.TabIndex = 18
        Me.TextBox3.Tag = "referencia 19"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(178, 147)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(128, 15)
        Me.TextBox5.TabIndex = 20
        Me.TextBox5.Tag = "id c58"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(178, 120)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(128, 15)
        Me.TextBox6.TabIndex = 19
        Me.TextBox6.Tag = "id c32"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(178, 59)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(128, 15)
        Me.TextBox7.TabIndex = 17
        Me.TextBox7.Tag = "cuaderno 19"
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(178, 30)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(128, 15)
        Me.TextBox8.TabIndex = 16
        Me.TextBox8.Tag = "codigo transfer"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(35, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Id Cuaderno 58"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(35, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Id Cuaderno 32"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(35, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 16)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Sufijo C.19 SEPA"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(35, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(124, 16)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Codigo Tranferencia"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.TextBox17)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.TextBox13)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.TextBox15)
        Me.TabPage3.Controls.Add(Me.TextBox16)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.TextBox11)
        Me.TabPage3.Controls.Add(Me.TextBox12)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.TextBox9)
        Me.TabPage3.Controls.Add(Me.TextBox10)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(595, 246)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Contabilidad"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(473, 105)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(106, 15)
        Me.TextBox17.TabIndex = 27
        Me.TextBox17.Tag = "c. riesgo prov"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(357, 104)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 16)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "Remesa(400)"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(473, 130)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(106, 15)
        Me.TextBox13.TabIndex = 28
        Me.TextBox13.Tag = "c. dev. prov"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(357, 129)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 16)
        Me.Label22.TabIndex = 51
        Me.Label22.Text = "Devolución (435)"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label24.Location = New System.Drawing.Point(308, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(201, 31)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "Proveedores"
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(473, 83)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(106, 15)
        Me.TextBox15.TabIndex = 26
        Me.TextBox15.Tag = "c.efecto prov"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(473, 58)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(106, 15)
        Me.TextBox16.TabIndex = 25
        Me.TextBox16.Tag = "c.proveedor"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.Location = New System.Drawing.Point(357, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 16)
        Me.Label25.TabIndex = 46
        Me.Label25.Text = "Efectos (401)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.Location = New System.Drawing.Point(357, 57)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 16)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "Banco (572)"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(169, 129)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(106, 15)
        Me.TextBox11.TabIndex = 24
        Me.TextBox11.Tag = "c dev cliente"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(169, 104)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(106, 15)
        Me.TextBox12.TabIndex = 23
        Me.TextBox12.Tag = "c riesgo"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(53, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 16)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "Devolución (435)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(53, 104)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 16)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Riesgo (5208)"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label17.Location = New System.Drawing.Point(13, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(137, 31)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Clientes"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(169, 81)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(106, 15)
        Me.TextBox9.TabIndex = 22
        Me.TextBox9.Tag = "c efectos"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(169, 57)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(106, 15)
        Me.TextBox10.TabIndex = 21
        Me.TextBox10.Tag = "c cliente"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(53, 81)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 16)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Efectos (431)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(53, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 16)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Banco (572)"
        '
        'Bot_BuscaBanco
        '
        Me.Bot_BuscaBanco.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Bot_BuscaBanco.FlatAppearance.BorderSize = 0
        Me.Bot_BuscaBanco.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Bot_BuscaBanco.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Bot_BuscaBanco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_BuscaBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bot_BuscaBanco.ForeColor = System.Drawing.Color.DimGray
        Me.Bot_BuscaBanco.Location = New System.Drawing.Point(202, 114)
        Me.Bot_BuscaBanco.Name = "Bot_BuscaBanco"
        Me.Bot_BuscaBanco.Size = New System.Drawing.Size(17, 19)
        Me.Bot_BuscaBanco.TabIndex = 40
        Me.Bot_BuscaBanco.Text = "?"
        Me.Bot_BuscaBanco.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(60, 168)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 16)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "CIF"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(160, 169)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(133, 15)
        Me.TextBox14.TabIndex = 2
        Me.TextBox14.Tag = "nif"
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(646, 567)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Bot_Minimizar)
        Me.Controls.Add(Me.Bot_BuscaBanco)
        Me.Controls.Add(Me.TabOpc)
        Me.Controls.Add(Me.Bot_Grabar)
        Me.Controls.Add(Me.Bot_Borrar)
        Me.Controls.Add(Me.bot_Cancelar)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox_02)
        Me.Controls.Add(Me.TextBox_01)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblEmp)
        Me.Controls.Add(Me.BotCancelar)
        Me.Controls.Add(Me.Bot_AcePTar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bot_SAlir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bancos"
        Me.TabOpc.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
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
    Friend WithEvents TextBox_02 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ListaImg As System.Windows.Forms.ImageList
    Friend WithEvents bot_Cancelar As System.Windows.Forms.Button
    Friend WithEvents Bot_Borrar As System.Windows.Forms.Button
    Friend WithEvents Bot_Grabar As System.Windows.Forms.Button
    Friend WithEvents Bot_ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TabOpc As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_09 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_06 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_03 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Bot_BuscaBanco As System.Windows.Forms.Button
    Private WithEvents TextBox_01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Bot_Minimizar As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox

End Class
