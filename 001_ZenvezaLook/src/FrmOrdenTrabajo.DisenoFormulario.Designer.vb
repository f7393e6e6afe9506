Partial Class FrmOrdenTrabajo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        'TxtCargardatos
        '
        Me.TxtCargardatos.ReadOnly = True
        Me.TxtCargardatos.Size = New System.Drawing.Size(39, 24)
        Me.TxtCargardatos.TabIndex = 68
        Me.TxtCargardatos.Text = "0"
        Me.TxtCargardatos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCargardatos.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(847, 121)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(198, 18)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Nº ORDEN TRABAJO :"
        '
        'LblNumorden
        '
        Me.LblNumorden.AutoSize = True
        Me.LblNumorden.BackColor = System.Drawing.Color.Transparent
        Me.LblNumorden.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumorden.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblNumorden.Location = New System.Drawing.Point(1043, 121)
        Me.LblNumorden.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblNumorden.Name = "LblNumorden"
        Me.LblNumorden.Size = New System.Drawing.Size(0, 18)
        Me.LblNumorden.TabIndex = 20
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.Color.Transparent
        Me.LblFecha.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblFecha.Location = New System.Drawing.Point(806, 144)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(0, 14)
        Me.LblFecha.TabIndex = 55
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtLenrecder
        '
        Me.TxtLenrecder.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenrecder.Location = New System.Drawing.Point(744, 10)
        Me.TxtLenrecder.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLenrecder.Name = "TxtLenrecder"
        Me.TxtLenrecder.ReadOnly = True
        Me.TxtLenrecder.Size = New System.Drawing.Size(123, 24)
        Me.TxtLenrecder.TabIndex = 56
        Me.TxtLenrecder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtLenrecder.Visible = False
        '
        'TxtLenrecizq
        '
        Me.TxtLenrecizq.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenrecizq.Location = New System.Drawing.Point(615, 10)
        Me.TxtLenrecizq.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLenrecizq.Name = "TxtLenrecizq"
        Me.TxtLenrecizq.ReadOnly = True
        Me.TxtLenrecizq.Size = New System.Drawing.Size(123, 24)
        Me.TxtLenrecizq.TabIndex = 57
        Me.TxtLenrecizq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtLenrecizq.Visible = False
        '
        'TxtMail
        '
        Me.TxtMail.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMail.Location = New System.Drawing.Point(916, 10)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.ReadOnly = True
        Me.TxtMail.Size = New System.Drawing.Size(123, 24)
        Me.TxtMail.TabIndex = 58
        Me.TxtMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtMail.Visible = False
        '
        'TxtLenrecizqc
        '
        Me.TxtLenrecizqc.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenrecizqc.Location = New System.Drawing.Point(615, 37)
        Me.TxtLenrecizqc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLenrecizqc.Name = "TxtLenrecizqc"
        Me.TxtLenrecizqc.ReadOnly = True
        Me.TxtLenrecizqc.Size = New System.Drawing.Size(123, 24)
        Me.TxtLenrecizqc.TabIndex = 70
        Me.TxtLenrecizqc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtLenrecizqc.Visible = False
        '
        'TxtLenrecderc
        '
        Me.TxtLenrecderc.Font = New System.Drawing.Font("Verdana", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLenrecderc.Location = New System.Drawing.Point(744, 37)
        Me.TxtLenrecderc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtLenrecderc.Name = "TxtLenrecderc"
        Me.TxtLenrecderc.ReadOnly = True
        Me.TxtLenrecderc.Size = New System.Drawing.Size(123, 24)
        Me.TxtLenrecderc.TabIndex = 69
        Me.TxtLenrecderc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtLenrecderc.Visible = False
        '
        'Lineas
        '
        Me.Lineas.Location = New System.Drawing.Point(566, 42)
        Me.Lineas.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Lineas.Name = "Lineas"
        Me.Lineas.Size = New System.Drawing.Size(39, 20)
        Me.Lineas.TabIndex = 71
        Me.Lineas.Visible = False
        '
        'TxtId
        '
        Me.TxtId.Location = New System.Drawing.Point(926, 38)
        Me.TxtId.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TxtId.Name = "TxtId"
        Me.TxtId.Size = New System.Drawing.Size(52, 20)
        Me.TxtId.TabIndex = 72
        Me.TxtId.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox18.Controls.Add(Me.optSuc)
        Me.GroupBox18.Controls.Add(Me.optPrin)
        Me.GroupBox18.Enabled = False
        Me.GroupBox18.Location = New System.Drawing.Point(406, 84)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GroupBox18.Size = New System.Drawing.Size(224, 60)
        Me.GroupBox18.TabIndex = 6
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Selección del Local"
        '
        'optSuc
        '
        Me.optSuc.AutoSize = True
        Me.optSuc.Enabled = False
        Me.optSuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSuc.ForeColor = System.Drawing.Color.Green
        Me.optSuc.Location = New System.Drawing.Point(122, 24)
        Me.optSuc.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.optSuc.Name = "optSuc"
        Me.optSuc.Size = New System.Drawing.Size(84, 22)
        Me.optSuc.TabIndex = 5
        Me.optSuc.Text = "Sucursal"
        Me.optSuc.UseVisualStyleBackColor = True
        '
        'optPrin
        '
        Me.optPrin.AutoSize = True
        Me.optPrin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPrin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optPrin.Location = New System.Drawing.Point(19, 24)
        Me.optPrin.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.optPrin.Name = "optPrin"
        Me.optPrin.Size = New System.Drawing.Size(82, 22)
        Me.optPrin.TabIndex = 2
        Me.optPrin.Text = "Principal"
        Me.optPrin.UseVisualStyleBackColor = True
        '
        'FrmOrdenTrabajo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1243, 774)
        Me.Controls.Add(Me.GroupBox18)
        Me.Controls.Add(Me.OptExam)
        Me.Controls.Add(Me.TxtId)
        Me.Controls.Add(Me.OptRepa)
        Me.Controls.Add(Me.Lineas)
        Me.Controls.Add(Me.TxtLenrecizqc)
        Me.Controls.Add(Me.TxtLenrecderc)
        Me.Controls.Add(Me.TxtCargardatos)
        Me.Controls.Add(Me.TxtMail)
        Me.Controls.Add(Me.TxtLenrecizq)
        Me.Controls.Add(Me.TxtLenrecder)
        Me.Controls.Add(Me.LblFecha)
        Me.Controls.Add(Me.LblNumorden)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tablero)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOrdenTrabajo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tablero.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRxFi.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.grpLentes.ResumeLayout(False)
        Me.grpLentes.PerformLayout()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Valores.ResumeLayout(False)
        Me.Valores.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtgvProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PtbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
