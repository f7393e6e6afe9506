<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrConfig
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_01 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_02 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_03 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_04 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox_05 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_06 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox_07 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_08 = New System.Windows.Forms.TextBox()
        Me.Bot_AcePTar = New System.Windows.Forms.Button()
        Me.BotCancelar = New System.Windows.Forms.Button()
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
        Me.Label1.Size = New System.Drawing.Size(196, 45)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Configuración"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(20, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Carpeta de ficheros"
        '
        'TextBox_01
        '
        Me.TextBox_01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_01.Location = New System.Drawing.Point(160, 70)
        Me.TextBox_01.Name = "TextBox_01"
        Me.TextBox_01.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_01.TabIndex = 0
        Me.TextBox_01.Tag = "FolderSaveXML"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(20, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Usuario FTP"
        '
        'TextBox_02
        '
        Me.TextBox_02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_02.Location = New System.Drawing.Point(160, 98)
        Me.TextBox_02.Name = "TextBox_02"
        Me.TextBox_02.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_02.TabIndex = 1
        Me.TextBox_02.Tag = "FTPname"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(20, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Ruta FTP"
        '
        'TextBox_03
        '
        Me.TextBox_03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_03.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_03.Location = New System.Drawing.Point(160, 126)
        Me.TextBox_03.Name = "TextBox_03"
        Me.TextBox_03.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_03.TabIndex = 2
        Me.TextBox_03.Tag = "FTPpath"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(20, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Clave FTP"
        '
        'TextBox_04
        '
        Me.TextBox_04.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_04.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_04.Location = New System.Drawing.Point(160, 154)
        Me.TextBox_04.Name = "TextBox_04"
        Me.TextBox_04.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_04.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_04.TabIndex = 3
        Me.TextBox_04.Tag = "FTPpass"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(20, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Tipos de factura"
        '
        'TextBox_05
        '
        Me.TextBox_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_05.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_05.Location = New System.Drawing.Point(160, 182)
        Me.TextBox_05.Name = "TextBox_05"
        Me.TextBox_05.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_05.TabIndex = 4
        Me.TextBox_05.Tag = "TipoFac"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(20, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Familia / Marca"
        '
        'TextBox_06
        '
        Me.TextBox_06.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_06.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_06.Location = New System.Drawing.Point(160, 210)
        Me.TextBox_06.Name = "TextBox_06"
        Me.TextBox_06.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_06.TabIndex = 5
        Me.TextBox_06.Tag = "Familia"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(20, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Código de proveedor"
        '
        'TextBox_07
        '
        Me.TextBox_07.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_07.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_07.Location = New System.Drawing.Point(160, 238)
        Me.TextBox_07.Name = "TextBox_07"
        Me.TextBox_07.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_07.TabIndex = 6
        Me.TextBox_07.Tag = "CodigoProveedor"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(20, 266)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Tipos propios"
        '
        'TextBox_08
        '
        Me.TextBox_08.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_08.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_08.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_08.Location = New System.Drawing.Point(160, 266)
        Me.TextBox_08.Name = "TextBox_08"
        Me.TextBox_08.Size = New System.Drawing.Size(280, 15)
        Me.TextBox_08.TabIndex = 7
        Me.TextBox_08.Tag = "TiposPropios"
        '
        'Bot_AcePTar
        '
        Me.Bot_AcePTar.BackColor = System.Drawing.Color.DodgerBlue
        Me.Bot_AcePTar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.Bot_AcePTar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bot_AcePTar.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bot_AcePTar.ForeColor = System.Drawing.Color.White
        Me.Bot_AcePTar.Location = New System.Drawing.Point(20, 314)
        Me.Bot_AcePTar.Name = "Bot_AcePTar"
        Me.Bot_AcePTar.Size = New System.Drawing.Size(296, 36)
        Me.Bot_AcePTar.TabIndex = 8
        Me.Bot_AcePTar.Text = "Aceptar"
        Me.Bot_AcePTar.UseVisualStyleBackColor = False
        '
        'BotCancelar
        '
        Me.BotCancelar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BotCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotCancelar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BotCancelar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BotCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BotCancelar.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotCancelar.ForeColor = System.Drawing.Color.Gray
        Me.BotCancelar.Location = New System.Drawing.Point(322, 314)
        Me.BotCancelar.Name = "BotCancelar"
        Me.BotCancelar.Size = New System.Drawing.Size(118, 36)
        Me.BotCancelar.TabIndex = 9
        Me.BotCancelar.Text = "Cancelar"
        Me.BotCancelar.UseVisualStyleBackColor = False
        '
        'FrConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BotCancelar
        Me.ClientSize = New System.Drawing.Size(460, 370)
        Me.ControlBox = False
        Me.Controls.Add(Me.BotCancelar)
        Me.Controls.Add(Me.Bot_AcePTar)
        Me.Controls.Add(Me.TextBox_08)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox_07)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox_06)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox_05)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox_04)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox_03)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_02)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox_01)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_01 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_02 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_03 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_04 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox_05 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox_06 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox_07 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox_08 As System.Windows.Forms.TextBox
    Friend WithEvents Bot_AcePTar As System.Windows.Forms.Button
    Friend WithEvents BotCancelar As System.Windows.Forms.Button
End Class
