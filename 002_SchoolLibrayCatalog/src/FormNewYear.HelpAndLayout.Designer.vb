Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormNewYear))
        Me.LblHlp07.Size = New System.Drawing.Size(44, 18)
        Me.LblHlp07.TabIndex = 207
        Me.LblHlp07.Text = "1-ый"
        '
        'LblHlp05
        '
        Me.LblHlp05.AutoSize = True
        Me.LblHlp05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp05.Location = New System.Drawing.Point(122, 170)
        Me.LblHlp05.Name = "LblHlp05"
        Me.LblHlp05.Size = New System.Drawing.Size(44, 18)
        Me.LblHlp05.TabIndex = 208
        Me.LblHlp05.Text = "1-ый"
        '
        'LblHlp03
        '
        Me.LblHlp03.AutoSize = True
        Me.LblHlp03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp03.Location = New System.Drawing.Point(22, 170)
        Me.LblHlp03.Name = "LblHlp03"
        Me.LblHlp03.Size = New System.Drawing.Size(44, 18)
        Me.LblHlp03.TabIndex = 209
        Me.LblHlp03.Text = "1-ый"
        '
        'RbttHlp03
        '
        Me.RbttHlp03.AutoSize = True
        Me.RbttHlp03.Checked = True
        Me.RbttHlp03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttHlp03.Location = New System.Drawing.Point(225, 140)
        Me.RbttHlp03.Name = "RbttHlp03"
        Me.RbttHlp03.Size = New System.Drawing.Size(49, 20)
        Me.RbttHlp03.TabIndex = 203
        Me.RbttHlp03.TabStop = True
        Me.RbttHlp03.Text = "три"
        Me.RbttHlp03.UseVisualStyleBackColor = True
        '
        'RbttHlp02
        '
        Me.RbttHlp02.AutoSize = True
        Me.RbttHlp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttHlp02.Location = New System.Drawing.Point(125, 140)
        Me.RbttHlp02.Name = "RbttHlp02"
        Me.RbttHlp02.Size = New System.Drawing.Size(50, 20)
        Me.RbttHlp02.TabIndex = 202
        Me.RbttHlp02.Text = "два"
        Me.RbttHlp02.UseVisualStyleBackColor = True
        '
        'RbttHlp01
        '
        Me.RbttHlp01.AutoSize = True
        Me.RbttHlp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttHlp01.Location = New System.Drawing.Point(25, 140)
        Me.RbttHlp01.Name = "RbttHlp01"
        Me.RbttHlp01.Size = New System.Drawing.Size(58, 20)
        Me.RbttHlp01.TabIndex = 201
        Me.RbttHlp01.Text = "один"
        Me.RbttHlp01.UseVisualStyleBackColor = True
        '
        'LblHlp02
        '
        Me.LblHlp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp02.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp02.Location = New System.Drawing.Point(20, 90)
        Me.LblHlp02.Name = "LblHlp02"
        Me.LblHlp02.Size = New System.Drawing.Size(425, 40)
        Me.LblHlp02.TabIndex = 3
        Me.LblHlp02.Text = "Выберите необходимое количество классов на каждой параллели образовательной орган" & _
    "изации"
        '
        'LblHlp13
        '
        Me.LblHlp13.AutoSize = True
        Me.LblHlp13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp13.Location = New System.Drawing.Point(490, 50)
        Me.LblHlp13.Name = "LblHlp13"
        Me.LblHlp13.Size = New System.Drawing.Size(369, 25)
        Me.LblHlp13.TabIndex = 2
        Me.LblHlp13.Text = "Импортирование классов из файла"
        '
        'LblHlp01
        '
        Me.LblHlp01.AutoSize = True
        Me.LblHlp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp01.Location = New System.Drawing.Point(10, 50)
        Me.LblHlp01.Name = "LblHlp01"
        Me.LblHlp01.Size = New System.Drawing.Size(340, 25)
        Me.LblHlp01.TabIndex = 1
        Me.LblHlp01.Text = "Формирование классов вручную"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        Me.OpenFileDialog.Title = "ОТКРЫТЬ ФАЙЛ В ФОРМАТЕ EXCEL"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.ColumnHeadersVisible = False
        Me.DGV.Enabled = False
        Me.DGV.Location = New System.Drawing.Point(300, 500)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV.Size = New System.Drawing.Size(414, 167)
        Me.DGV.TabIndex = 200
        Me.DGV.TabStop = False
        Me.DGV.Visible = False
        '
        'PanHelp01
        '
        Me.PanHelp01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanHelp01.BackColor = System.Drawing.Color.White
        Me.PanHelp01.Controls.Add(Me.LblHlp21)
        Me.PanHelp01.Controls.Add(Me.LblHlp20)
        Me.PanHelp01.Controls.Add(Me.LblHlpMemoryTag01)
        Me.PanHelp01.Controls.Add(Me.LblHlp19)
        Me.PanHelp01.Controls.Add(Me.LblHlp18)
        Me.PanHelp01.Enabled = False
        Me.PanHelp01.Location = New System.Drawing.Point(25, 25)
        Me.PanHelp01.Name = "PanHelp01"
        Me.PanHelp01.Size = New System.Drawing.Size(950, 420)
        Me.PanHelp01.TabIndex = 201
        Me.PanHelp01.Visible = False
        '
        'LblHlp21
        '
        Me.LblHlp21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp21.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp21.Location = New System.Drawing.Point(495, 90)
        Me.LblHlp21.Name = "LblHlp21"
        Me.LblHlp21.Size = New System.Drawing.Size(425, 255)
        Me.LblHlp21.TabIndex = 6
        Me.LblHlp21.Text = resources.GetString("LblHlp21.Text")
        '
        'LblHlp20
        '
        Me.LblHlp20.AutoSize = True
        Me.LblHlp20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp20.Location = New System.Drawing.Point(490, 50)
        Me.LblHlp20.Name = "LblHlp20"
        Me.LblHlp20.Size = New System.Drawing.Size(286, 25)
        Me.LblHlp20.TabIndex = 5
        Me.LblHlp20.Text = "Расформирование классов"
        '
        'LblHlpMemoryTag01
        '
        Me.LblHlpMemoryTag01.AutoSize = True
        Me.LblHlpMemoryTag01.Enabled = False
        Me.LblHlpMemoryTag01.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpMemoryTag01.ForeColor = System.Drawing.Color.Maroon
        Me.LblHlpMemoryTag01.Location = New System.Drawing.Point(15, 390)
        Me.LblHlpMemoryTag01.Name = "LblHlpMemoryTag01"
        Me.LblHlpMemoryTag01.Size = New System.Drawing.Size(860, 25)
        Me.LblHlpMemoryTag01.TabIndex = 0
        Me.LblHlpMemoryTag01.Text = "Панель справочной информации 01. Должна оставаться выше всех панелей формы"
        Me.LblHlpMemoryTag01.Visible = False
        '
        'LblHlp19
        '
        Me.LblHlp19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp19.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp19.Location = New System.Drawing.Point(20, 90)
        Me.LblHlp19.Name = "LblHlp19"
        Me.LblHlp19.Size = New System.Drawing.Size(425, 287)
        Me.LblHlp19.TabIndex = 3
        Me.LblHlp19.Text = resources.GetString("LblHlp19.Text")
        '
        'LblHlp18
        '
        Me.LblHlp18.AutoSize = True
        Me.LblHlp18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp18.Location = New System.Drawing.Point(10, 50)
        Me.LblHlp18.Name = "LblHlp18"
        Me.LblHlp18.Size = New System.Drawing.Size(250, 25)
        Me.LblHlp18.TabIndex = 1
        Me.LblHlp18.Text = "Формирование классов"
        '
        'FormNewYear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttMeClose
        Me.ClientSize = New System.Drawing.Size(998, 468)
        Me.ControlBox = False
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.LblFormHeader)
        Me.Controls.Add(Me.ListBoxUchnKolvo)
        Me.Controls.Add(Me.ListBoxItemsPrepare)
        Me.Controls.Add(Me.ListBoxPrepody)
        Me.Controls.Add(Me.ListBoxUchGod)
        Me.Controls.Add(Me.ListBoxKlassy)
        Me.Controls.Add(Me.PanHelp01)
        Me.Controls.Add(Me.PanHelp02)
        Me.Controls.Add(Me.PanUchGod)
        Me.Controls.Add(Me.PanClassy)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 470)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 470)
        Me.Name = "FormNewYear"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanUchGod.ResumeLayout(False)
        Me.PanUchGod.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanClassy.ResumeLayout(False)
        Me.PanClassy.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TP00.ResumeLayout(False)
        Me.TP00.PerformLayout()
        Me.Pan00ElementsHide.ResumeLayout(False)
        Me.Pan00ElementsHide.PerformLayout()
        Me.TP01.ResumeLayout(False)
        Me.TP01.PerformLayout()
        Me.TP02.ResumeLayout(False)
        Me.TP02.PerformLayout()
        Me.TP03.ResumeLayout(False)
        Me.TP03.PerformLayout()
        Me.TP04.ResumeLayout(False)
        Me.TP04.PerformLayout()
        Me.TP05.ResumeLayout(False)
        Me.TP05.PerformLayout()
        Me.TP06.ResumeLayout(False)
        Me.TP06.PerformLayout()
        Me.TP07.ResumeLayout(False)
        Me.TP07.PerformLayout()
        Me.TP08.ResumeLayout(False)
        Me.TP08.PerformLayout()
        Me.TP09.ResumeLayout(False)
        Me.TP09.PerformLayout()
        Me.TP10.ResumeLayout(False)
        Me.TP10.PerformLayout()
        Me.TP11.ResumeLayout(False)
        Me.TP11.PerformLayout()
        Me.TP12.ResumeLayout(False)
        Me.TP12.PerformLayout()
        Me.Pan12ElementsHide.ResumeLayout(False)
        Me.Pan12ElementsHide.PerformLayout()
        Me.PanBttHlp.ResumeLayout(False)
        Me.PanHelp02.ResumeLayout(False)
        Me.PanHelp02.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanHelp01.ResumeLayout(False)
        Me.PanHelp01.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
