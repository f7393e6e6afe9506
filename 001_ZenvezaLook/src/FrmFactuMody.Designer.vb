<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFactuMody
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFactuMody))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DtgvDetalleM = New System.Windows.Forms.DataGridView()
        Me.TxtOrden = New System.Windows.Forms.TextBox()
        Me.BtnModificar = New System.Windows.Forms.Button()
        Me.BtnElim = New System.Windows.Forms.Button()
        Me.TxtElimi = New System.Windows.Forms.TextBox()
        CType(Me.DtgvDetalleM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Nasalization", 31.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(21, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(518, 49)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "MODIFICAR FACTURA"
        '
        'DtgvDetalleM
        '
        Me.DtgvDetalleM.AllowUserToAddRows = False
        Me.DtgvDetalleM.AllowUserToDeleteRows = False
        Me.DtgvDetalleM.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DtgvDetalleM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgvDetalleM.Location = New System.Drawing.Point(100, 130)
        Me.DtgvDetalleM.Name = "DtgvDetalleM"
        Me.DtgvDetalleM.RowHeadersWidth = 51
        Me.DtgvDetalleM.RowTemplate.Height = 24
        Me.DtgvDetalleM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DtgvDetalleM.Size = New System.Drawing.Size(763, 269)
        Me.DtgvDetalleM.TabIndex = 265
        '
        'TxtOrden
        '
        Me.TxtOrden.Location = New System.Drawing.Point(817, 76)
        Me.TxtOrden.Name = "TxtOrden"
        Me.TxtOrden.Size = New System.Drawing.Size(110, 22)
        Me.TxtOrden.TabIndex = 266
        Me.TxtOrden.Visible = False
        '
        'BtnModificar
        '
        Me.BtnModificar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModificar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnModificar.Image = CType(resources.GetObject("BtnModificar.Image"), System.Drawing.Image)
        Me.BtnModificar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnModificar.Location = New System.Drawing.Point(668, 447)
        Me.BtnModificar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(185, 33)
        Me.BtnModificar.TabIndex = 303
        Me.BtnModificar.Text = "Mdificar"
        Me.BtnModificar.UseVisualStyleBackColor = True
        '
        'BtnElim
        '
        Me.BtnElim.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnElim.Image = CType(resources.GetObject("BtnElim.Image"), System.Drawing.Image)
        Me.BtnElim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnElim.Location = New System.Drawing.Point(475, 447)
        Me.BtnElim.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElim.Name = "BtnElim"
        Me.BtnElim.Size = New System.Drawing.Size(185, 33)
        Me.BtnElim.TabIndex = 304
        Me.BtnElim.Text = "Eliminar"
        Me.BtnElim.UseVisualStyleBackColor = True
        '
        'TxtElimi
        '
        Me.TxtElimi.Location = New System.Drawing.Point(358, 454)
        Me.TxtElimi.Name = "TxtElimi"
        Me.TxtElimi.Size = New System.Drawing.Size(110, 22)
        Me.TxtElimi.TabIndex = 305
        Me.TxtElimi.Visible = False
        '
        'FrmFactuMody
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(957, 536)
        Me.Controls.Add(Me.TxtElimi)
        Me.Controls.Add(Me.BtnElim)
        Me.Controls.Add(Me.BtnModificar)
        Me.Controls.Add(Me.TxtOrden)
        Me.Controls.Add(Me.DtgvDetalleM)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFactuMody"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DtgvDetalleM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents DtgvDetalleM As DataGridView
    Friend WithEvents TxtOrden As TextBox
    Friend WithEvents BtnModificar As Button
    Friend WithEvents BtnElim As Button
    Friend WithEvents TxtElimi As TextBox
End Class
