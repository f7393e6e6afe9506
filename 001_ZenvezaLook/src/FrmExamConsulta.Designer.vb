<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExamConsulta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExamConsulta))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnActualiza = New System.Windows.Forms.Button()
        Me.BtnNuevo = New System.Windows.Forms.Button()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.grpDatos = New System.Windows.Forms.GroupBox()
        Me.TxtHistoria = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnHistoria = New System.Windows.Forms.Button()
        Me.BtnVimagen = New System.Windows.Forms.Button()
        Me.BtnCimagen = New System.Windows.Forms.Button()
        Me.TxtImagen = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtFecnac = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.grpdats = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BtnBuscli = New System.Windows.Forms.Button()
        Me.BtnBuscar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtPaciente = New System.Windows.Forms.TextBox()
        Me.TxtApelcli = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DtgvHistorias = New System.Windows.Forms.DataGridView()
        Me.lblFecha = New System.Windows.Forms.Label()
        Me.FileImage = New System.Windows.Forms.OpenFileDialog()
        Me.BtnTodohist = New System.Windows.Forms.Button()
        Me.grpDatos.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpdats.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtgvHistorias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(25, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(608, 49)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "CONSULTA DE HISTORIAS"
        '
        'BtnActualiza
        '
        Me.BtnActualiza.Enabled = False
        Me.BtnActualiza.Image = CType(resources.GetObject("BtnActualiza.Image"), System.Drawing.Image)
        Me.BtnActualiza.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnActualiza.Location = New System.Drawing.Point(785, 579)
        Me.BtnActualiza.Name = "BtnActualiza"
        Me.BtnActualiza.Size = New System.Drawing.Size(141, 46)
        Me.BtnActualiza.TabIndex = 69
        Me.BtnActualiza.Text = "Actualizar Historia"
        Me.BtnActualiza.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnActualiza.UseVisualStyleBackColor = True
        '
        'BtnNuevo
        '
        Me.BtnNuevo.Enabled = False
        Me.BtnNuevo.Image = CType(resources.GetObject("BtnNuevo.Image"), System.Drawing.Image)
        Me.BtnNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnNuevo.Location = New System.Drawing.Point(932, 579)
        Me.BtnNuevo.Name = "BtnNuevo"
        Me.BtnNuevo.Size = New System.Drawing.Size(141, 46)
        Me.BtnNuevo.TabIndex = 63
        Me.BtnNuevo.Text = "Nueva Búsqueda"
        Me.BtnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnNuevo.UseVisualStyleBackColor = True
        '
        'BtnSalir
        '
        Me.BtnSalir.Image = CType(resources.GetObject("BtnSalir.Image"), System.Drawing.Image)
        Me.BtnSalir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnSalir.Location = New System.Drawing.Point(1079, 579)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(141, 46)
        Me.BtnSalir.TabIndex = 64
        Me.BtnSalir.Text = "Salir Módulo"
        Me.BtnSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'grpDatos
        '
        Me.grpDatos.BackColor = System.Drawing.Color.Transparent
        Me.grpDatos.Controls.Add(Me.TxtHistoria)
        Me.grpDatos.Controls.Add(Me.PictureBox6)
        Me.grpDatos.Controls.Add(Me.Label6)
        Me.grpDatos.Controls.Add(Me.BtnHistoria)
        Me.grpDatos.Controls.Add(Me.BtnVimagen)
        Me.grpDatos.Controls.Add(Me.BtnCimagen)
        Me.grpDatos.Controls.Add(Me.TxtImagen)
        Me.grpDatos.Controls.Add(Me.PictureBox4)
        Me.grpDatos.Controls.Add(Me.Label4)
        Me.grpDatos.Controls.Add(Me.TxtFecnac)
        Me.grpDatos.Controls.Add(Me.PictureBox5)
        Me.grpDatos.Controls.Add(Me.Label5)
        Me.grpDatos.Enabled = False
        Me.grpDatos.Location = New System.Drawing.Point(557, 313)
        Me.grpDatos.Name = "grpDatos"
        Me.grpDatos.Size = New System.Drawing.Size(601, 230)
        Me.grpDatos.TabIndex = 62
        Me.grpDatos.TabStop = False
        Me.grpDatos.Text = "Detalles"
        '
        'TxtHistoria
        '
        Me.TxtHistoria.BackColor = System.Drawing.Color.White
        Me.TxtHistoria.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHistoria.Location = New System.Drawing.Point(298, 22)
        Me.TxtHistoria.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHistoria.MaxLength = 100
        Me.TxtHistoria.Name = "TxtHistoria"
        Me.TxtHistoria.ReadOnly = True
        Me.TxtHistoria.Size = New System.Drawing.Size(276, 30)
        Me.TxtHistoria.TabIndex = 6
        Me.TxtHistoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox6.Location = New System.Drawing.Point(16, 29)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox6.TabIndex = 68
        Me.PictureBox6.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(49, 29)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 20)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Nº HISTORIA:"
        '
        'BtnHistoria
        '
        Me.BtnHistoria.Image = CType(resources.GetObject("BtnHistoria.Image"), System.Drawing.Image)
        Me.BtnHistoria.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnHistoria.Location = New System.Drawing.Point(400, 160)
        Me.BtnHistoria.Name = "BtnHistoria"
        Me.BtnHistoria.Size = New System.Drawing.Size(170, 58)
        Me.BtnHistoria.TabIndex = 11
        Me.BtnHistoria.Text = "Mostrar Historial"
        Me.BtnHistoria.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnHistoria.UseVisualStyleBackColor = True
        '
        'BtnVimagen
        '
        Me.BtnVimagen.Enabled = False
        Me.BtnVimagen.Image = CType(resources.GetObject("BtnVimagen.Image"), System.Drawing.Image)
        Me.BtnVimagen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnVimagen.Location = New System.Drawing.Point(206, 160)
        Me.BtnVimagen.Name = "BtnVimagen"
        Me.BtnVimagen.Size = New System.Drawing.Size(173, 58)
        Me.BtnVimagen.TabIndex = 10
        Me.BtnVimagen.Text = "Ver Imágen"
        Me.BtnVimagen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnVimagen.UseVisualStyleBackColor = True
        '
        'BtnCimagen
        '
        Me.BtnCimagen.Enabled = False
        Me.BtnCimagen.Image = CType(resources.GetObject("BtnCimagen.Image"), System.Drawing.Image)
        Me.BtnCimagen.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnCimagen.Location = New System.Drawing.Point(16, 160)
        Me.BtnCimagen.Name = "BtnCimagen"
        Me.BtnCimagen.Size = New System.Drawing.Size(173, 58)
        Me.BtnCimagen.TabIndex = 9
        Me.BtnCimagen.Text = "Cargar Imágen"
        Me.BtnCimagen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnCimagen.UseVisualStyleBackColor = True
        '
        'TxtImagen
        '
        Me.TxtImagen.BackColor = System.Drawing.Color.White
        Me.TxtImagen.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImagen.Location = New System.Drawing.Point(298, 113)
        Me.TxtImagen.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtImagen.MaxLength = 100
        Me.TxtImagen.Name = "TxtImagen"
        Me.TxtImagen.ReadOnly = True
        Me.TxtImagen.Size = New System.Drawing.Size(276, 30)
        Me.TxtImagen.TabIndex = 8
        Me.TxtImagen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(16, 120)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox4.TabIndex = 65
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(49, 120)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(209, 20)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "ESTADO DE IMAGEN:"
        '
        'TxtFecnac
        '
        Me.TxtFecnac.BackColor = System.Drawing.Color.White
        Me.TxtFecnac.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecnac.Location = New System.Drawing.Point(298, 65)
        Me.TxtFecnac.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFecnac.MaxLength = 100
        Me.TxtFecnac.Name = "TxtFecnac"
        Me.TxtFecnac.ReadOnly = True
        Me.TxtFecnac.Size = New System.Drawing.Size(276, 30)
        Me.TxtFecnac.TabIndex = 7
        Me.TxtFecnac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.Location = New System.Drawing.Point(16, 72)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox5.TabIndex = 62
        Me.PictureBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(49, 72)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(218, 20)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "FECHA A CONSULTAR:"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(404, 273)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox3.TabIndex = 68
        Me.PictureBox3.TabStop = False
        '
        'grpdats
        '
        Me.grpdats.BackColor = System.Drawing.Color.Transparent
        Me.grpdats.Controls.Add(Me.Label10)
        Me.grpdats.Controls.Add(Me.BtnBuscli)
        Me.grpdats.Controls.Add(Me.BtnBuscar)
        Me.grpdats.Controls.Add(Me.Label2)
        Me.grpdats.Controls.Add(Me.Label3)
        Me.grpdats.Controls.Add(Me.TxtPaciente)
        Me.grpdats.Controls.Add(Me.TxtApelcli)
        Me.grpdats.Controls.Add(Me.PictureBox1)
        Me.grpdats.Controls.Add(Me.PictureBox2)
        Me.grpdats.Location = New System.Drawing.Point(21, 149)
        Me.grpdats.Name = "grpdats"
        Me.grpdats.Size = New System.Drawing.Size(1137, 104)
        Me.grpdats.TabIndex = 61
        Me.grpdats.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Hobo Std", 13.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(7, 14)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(503, 33)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "BUSQUEDA DEL HISTORIAL DEL PACIENTE:"
        '
        'BtnBuscli
        '
        Me.BtnBuscli.Enabled = False
        Me.BtnBuscli.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscli.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBuscli.Image = CType(resources.GetObject("BtnBuscli.Image"), System.Drawing.Image)
        Me.BtnBuscli.Location = New System.Drawing.Point(1058, 60)
        Me.BtnBuscli.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscli.Name = "BtnBuscli"
        Me.BtnBuscli.Size = New System.Drawing.Size(32, 30)
        Me.BtnBuscli.TabIndex = 4
        Me.BtnBuscli.UseVisualStyleBackColor = True
        '
        'BtnBuscar
        '
        Me.BtnBuscar.Enabled = False
        Me.BtnBuscar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBuscar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnBuscar.Image = CType(resources.GetObject("BtnBuscar.Image"), System.Drawing.Image)
        Me.BtnBuscar.Location = New System.Drawing.Point(1058, 22)
        Me.BtnBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnBuscar.Name = "BtnBuscar"
        Me.BtnBuscar.Size = New System.Drawing.Size(32, 30)
        Me.BtnBuscar.TabIndex = 2
        Me.BtnBuscar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(689, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(238, 20)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "CODIGO DEL PACIENTE:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(38, 65)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(364, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "NOMBRES Y APELLIDOS COMPLETOS:"
        '
        'TxtPaciente
        '
        Me.TxtPaciente.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaciente.Location = New System.Drawing.Point(932, 22)
        Me.TxtPaciente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPaciente.MaxLength = 8
        Me.TxtPaciente.Name = "TxtPaciente"
        Me.TxtPaciente.Size = New System.Drawing.Size(118, 30)
        Me.TxtPaciente.TabIndex = 1
        '
        'TxtApelcli
        '
        Me.TxtApelcli.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApelcli.Location = New System.Drawing.Point(410, 60)
        Me.TxtApelcli.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApelcli.MaxLength = 200
        Me.TxtApelcli.Name = "TxtApelcli"
        Me.TxtApelcli.Size = New System.Drawing.Size(640, 30)
        Me.TxtApelcli.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(659, 26)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox1.TabIndex = 57
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(13, 64)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 23)
        Me.PictureBox2.TabIndex = 50
        Me.PictureBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Hobo Std", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(424, 270)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(281, 28)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "HISTORIAL DE CONSULTAS"
        '
        'DtgvHistorias
        '
        Me.DtgvHistorias.AllowUserToAddRows = False
        Me.DtgvHistorias.AllowUserToDeleteRows = False
        Me.DtgvHistorias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvHistorias.Enabled = False
        Me.DtgvHistorias.Location = New System.Drawing.Point(21, 320)
        Me.DtgvHistorias.Name = "DtgvHistorias"
        Me.DtgvHistorias.ReadOnly = True
        Me.DtgvHistorias.RowHeadersWidth = 51
        Me.DtgvHistorias.RowTemplate.Height = 24
        Me.DtgvHistorias.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DtgvHistorias.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvHistorias.Size = New System.Drawing.Size(530, 360)
        Me.DtgvHistorias.TabIndex = 65
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.BackColor = System.Drawing.Color.Transparent
        Me.lblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFecha.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFecha.Location = New System.Drawing.Point(698, 126)
        Me.lblFecha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFecha.Size = New System.Drawing.Size(0, 20)
        Me.lblFecha.TabIndex = 66
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FileImage
        '
        Me.FileImage.FileName = "OpenFileDialog1"
        '
        'BtnTodohist
        '
        Me.BtnTodohist.Image = CType(resources.GetObject("BtnTodohist.Image"), System.Drawing.Image)
        Me.BtnTodohist.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnTodohist.Location = New System.Drawing.Point(609, 579)
        Me.BtnTodohist.Name = "BtnTodohist"
        Me.BtnTodohist.Size = New System.Drawing.Size(170, 46)
        Me.BtnTodohist.TabIndex = 71
        Me.BtnTodohist.Text = "Todo el Historial"
        Me.BtnTodohist.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnTodohist.UseVisualStyleBackColor = True
        '
        'FrmExamConsulta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1266, 743)
        Me.Controls.Add(Me.BtnTodohist)
        Me.Controls.Add(Me.BtnActualiza)
        Me.Controls.Add(Me.BtnNuevo)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.grpDatos)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.grpdats)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DtgvHistorias)
        Me.Controls.Add(Me.lblFecha)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExamConsulta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grpDatos.ResumeLayout(False)
        Me.grpDatos.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpdats.ResumeLayout(False)
        Me.grpdats.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtgvHistorias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents BtnActualiza As Button
    Friend WithEvents BtnNuevo As Button
    Friend WithEvents BtnSalir As Button
    Friend WithEvents grpDatos As GroupBox
    Friend WithEvents TxtHistoria As TextBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents BtnHistoria As Button
    Friend WithEvents BtnVimagen As Button
    Friend WithEvents BtnCimagen As Button
    Friend WithEvents TxtImagen As TextBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtFecnac As TextBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents grpdats As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents BtnBuscli As Button
    Friend WithEvents BtnBuscar As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtPaciente As TextBox
    Friend WithEvents TxtApelcli As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents DtgvHistorias As DataGridView
    Friend WithEvents lblFecha As Label
    Friend WithEvents FileImage As OpenFileDialog
    Friend WithEvents ExaaltDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents BtnTodohist As Button
End Class
