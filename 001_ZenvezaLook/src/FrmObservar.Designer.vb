<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmObservar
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
        Me.LblCode = New System.Windows.Forms.Label()
        Me.LblDatos = New System.Windows.Forms.Label()
        Me.lblMensaje = New System.Windows.Forms.Label()
        Me.TxtMensaje = New System.Windows.Forms.TextBox()
        Me.BtnMensaje = New System.Windows.Forms.Button()
        Me.BtnSalir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PACIENTE :"
        '
        'LblCode
        '
        Me.LblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCode.Location = New System.Drawing.Point(138, 9)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(120, 24)
        Me.LblCode.TabIndex = 1
        Me.LblCode.Text = "-"
        '
        'LblDatos
        '
        Me.LblDatos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDatos.Location = New System.Drawing.Point(12, 38)
        Me.LblDatos.Name = "LblDatos"
        Me.LblDatos.Size = New System.Drawing.Size(498, 24)
        Me.LblDatos.TabIndex = 2
        Me.LblDatos.Text = "-"
        '
        'lblMensaje
        '
        Me.lblMensaje.BackColor = System.Drawing.Color.White
        Me.lblMensaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.ForeColor = System.Drawing.Color.Maroon
        Me.lblMensaje.Location = New System.Drawing.Point(12, 70)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(498, 110)
        Me.lblMensaje.TabIndex = 3
        '
        'TxtMensaje
        '
        Me.TxtMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMensaje.Location = New System.Drawing.Point(12, 70)
        Me.TxtMensaje.MaxLength = 250
        Me.TxtMensaje.Multiline = True
        Me.TxtMensaje.Name = "TxtMensaje"
        Me.TxtMensaje.Size = New System.Drawing.Size(498, 110)
        Me.TxtMensaje.TabIndex = 4
        '
        'BtnMensaje
        '
        Me.BtnMensaje.Enabled = False
        Me.BtnMensaje.Location = New System.Drawing.Point(206, 192)
        Me.BtnMensaje.Name = "BtnMensaje"
        Me.BtnMensaje.Size = New System.Drawing.Size(147, 33)
        Me.BtnMensaje.TabIndex = 5
        Me.BtnMensaje.Text = "GUARDAR"
        Me.BtnMensaje.UseVisualStyleBackColor = True
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(363, 192)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(147, 33)
        Me.BtnSalir.TabIndex = 6
        Me.BtnSalir.Text = "SALIR"
        Me.BtnSalir.UseVisualStyleBackColor = True
        '
        'FrmObservar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(522, 237)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnMensaje)
        Me.Controls.Add(Me.TxtMensaje)
        Me.Controls.Add(Me.lblMensaje)
        Me.Controls.Add(Me.LblDatos)
        Me.Controls.Add(Me.LblCode)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmObservar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OBSERVACIONES DEL PACIENTE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents LblCode As Label
    Friend WithEvents LblDatos As Label
    Friend WithEvents lblMensaje As Label
    Friend WithEvents TxtMensaje As TextBox
    Friend WithEvents BtnMensaje As Button
    Friend WithEvents BtnSalir As Button
End Class
