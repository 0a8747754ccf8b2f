Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtObespech))
        '
        'ColKlsNum
        '
        Me.ColKlsNum.Frozen = True
        Me.ColKlsNum.HeaderText = "Классы"
        Me.ColKlsNum.MaxInputLength = 2
        Me.ColKlsNum.Name = "ColKlsNum"
        Me.ColKlsNum.ReadOnly = True
        Me.ColKlsNum.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColKlsNum.Width = 200
        '
        'ColKlsA
        '
        Me.ColKlsA.Frozen = True
        Me.ColKlsA.HeaderText = "А"
        Me.ColKlsA.MaxInputLength = 2
        Me.ColKlsA.Name = "ColKlsA"
        Me.ColKlsA.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColKlsB
        '
        Me.ColKlsB.Frozen = True
        Me.ColKlsB.HeaderText = "Б"
        Me.ColKlsB.MaxInputLength = 2
        Me.ColKlsB.Name = "ColKlsB"
        Me.ColKlsB.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColKlsV
        '
        Me.ColKlsV.Frozen = True
        Me.ColKlsV.HeaderText = "В"
        Me.ColKlsV.MaxInputLength = 2
        Me.ColKlsV.Name = "ColKlsV"
        Me.ColKlsV.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColKlsG
        '
        Me.ColKlsG.Frozen = True
        Me.ColKlsG.HeaderText = "Г"
        Me.ColKlsG.MaxInputLength = 2
        Me.ColKlsG.Name = "ColKlsG"
        Me.ColKlsG.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColKlsD
        '
        Me.ColKlsD.Frozen = True
        Me.ColKlsD.HeaderText = "Д"
        Me.ColKlsD.MaxInputLength = 2
        Me.ColKlsD.Name = "ColKlsD"
        Me.ColKlsD.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColKlsE
        '
        Me.ColKlsE.Frozen = True
        Me.ColKlsE.HeaderText = "Е"
        Me.ColKlsE.MaxInputLength = 2
        Me.ColKlsE.Name = "ColKlsE"
        Me.ColKlsE.ReadOnly = True
        Me.ColKlsE.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColKlsAll
        '
        Me.ColKlsAll.Frozen = True
        Me.ColKlsAll.HeaderText = "ИТОГО (параллель):"
        Me.ColKlsAll.MaxInputLength = 3
        Me.ColKlsAll.Name = "ColKlsAll"
        Me.ColKlsAll.ReadOnly = True
        Me.ColKlsAll.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColKlsAll.Width = 250
        '
        'BttAutoKlassyNext
        '
        Me.BttAutoKlassyNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAutoKlassyNext.Enabled = False
        Me.BttAutoKlassyNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAutoKlassyNext.Location = New System.Drawing.Point(855, 560)
        Me.BttAutoKlassyNext.Name = "BttAutoKlassyNext"
        Me.BttAutoKlassyNext.Size = New System.Drawing.Size(200, 30)
        Me.BttAutoKlassyNext.TabIndex = 13
        Me.BttAutoKlassyNext.Text = "ПРОДОЛЖИТЬ"
        Me.BttAutoKlassyNext.UseVisualStyleBackColor = True
        '
        'LblAutoKlassyHdr
        '
        Me.LblAutoKlassyHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAutoKlassyHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAutoKlassyHdr.Location = New System.Drawing.Point(15, 10)
        Me.LblAutoKlassyHdr.Name = "LblAutoKlassyHdr"
        Me.LblAutoKlassyHdr.Size = New System.Drawing.Size(1030, 50)
        Me.LblAutoKlassyHdr.TabIndex = 7
        Me.LblAutoKlassyHdr.Text = "Проверьте на соответствие количество учеников в классах и на параллелях," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и нажмите кнопку ""ПРОДОЛЖИТЬ"""
        Me.LblAutoKlassyHdr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(980, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 119
        '
        'BttPrint
        '
        Me.BttPrint.BackColor = System.Drawing.Color.Gainsboro
        Me.BttPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttPrint.Enabled = False
        Me.BttPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrint.ForeColor = System.Drawing.Color.White
        Me.BttPrint.Image = CType(resources.GetObject("BttPrint.Image"), System.Drawing.Image)
        Me.BttPrint.Location = New System.Drawing.Point(5, 5)
        Me.BttPrint.Name = "BttPrint"
        Me.BttPrint.Size = New System.Drawing.Size(30, 30)
        Me.BttPrint.TabIndex = 99
        Me.BttPrint.UseVisualStyleBackColor = False
        '
        'FormOtchtObespech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1128, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanModeSelect)
        Me.Controls.Add(Me.PanAuto)
        Me.Controls.Add(Me.PanUchbSelectOther)
        Me.Controls.Add(Me.PanDgvEndData)
        Me.Controls.Add(Me.PanUchbSelect)
        Me.Controls.Add(Me.PanKlassesSelect)
        Me.Controls.Add(Me.PanGrid)
        Me.Controls.Add(Me.PanBackGround)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1130, 700)
        Me.Name = "FormOtchtObespech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBackGround.PerformLayout()
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxSetSelect.ResumeLayout(False)
        Me.GrBoxSetSelect.PerformLayout()
        Me.PanSet12Select.ResumeLayout(False)
        Me.PanSet12Select.PerformLayout()
        Me.GrBoxKlassSelect.ResumeLayout(False)
        Me.GrBoxBtt.ResumeLayout(False)
        Me.GrBoxKlass00.ResumeLayout(False)
        CType(Me.DGV_Klass00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass01.ResumeLayout(False)
        CType(Me.DGV_Klass01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass02.ResumeLayout(False)
        CType(Me.DGV_Klass02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass03.ResumeLayout(False)
        CType(Me.DGV_Klass03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass04.ResumeLayout(False)
        CType(Me.DGV_Klass04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass05.ResumeLayout(False)
        CType(Me.DGV_Klass05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass06.ResumeLayout(False)
        CType(Me.DGV_Klass06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass07.ResumeLayout(False)
        CType(Me.DGV_Klass07, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass08.ResumeLayout(False)
        CType(Me.DGV_Klass08, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass09.ResumeLayout(False)
        CType(Me.DGV_Klass09, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass10.ResumeLayout(False)
        CType(Me.DGV_Klass10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass11.ResumeLayout(False)
        CType(Me.DGV_Klass11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlass12.ResumeLayout(False)
        CType(Me.DGV_Klass12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlassAll.ResumeLayout(False)
        Me.PanGrid.ResumeLayout(False)
        CType(Me.PicBoxWite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanKlassesSelect.ResumeLayout(False)
        Me.PanKlassGroup.ResumeLayout(False)
        Me.PanChkKlasses12.ResumeLayout(False)
        Me.PanChkKlasses11.ResumeLayout(False)
        Me.PanChkKlasses10.ResumeLayout(False)
        Me.PanChkKlasses09.ResumeLayout(False)
        Me.PanChkKlasses08.ResumeLayout(False)
        Me.PanChkKlasses07.ResumeLayout(False)
        Me.PanChkKlasses06.ResumeLayout(False)
        Me.PanChkKlasses05.ResumeLayout(False)
        Me.PanChkKlasses04.ResumeLayout(False)
        Me.PanChkKlasses03.ResumeLayout(False)
        Me.PanChkKlasses02.ResumeLayout(False)
        Me.PanChkKlasses01.ResumeLayout(False)
        Me.PanChkKlasses00.ResumeLayout(False)
        Me.GrBoxUchbSelected.ResumeLayout(False)
        Me.PanModeSelect.ResumeLayout(False)
        CType(Me.PicBoxSelect23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxSelect22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxSelect21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxNoSelectMove23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxNoSelectMove22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxNoSelectMove21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxNoSelect21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxNoSelect22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxNoSelect23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxLock21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxLock22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxLock23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxModeSelectHelp.ResumeLayout(False)
        Me.PanUchbSelect.ResumeLayout(False)
        Me.PanDgvEndData.ResumeLayout(False)
        CType(Me.DGVEndData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanUchbSelectOther.ResumeLayout(False)
        Me.PanUchbSelect01.ResumeLayout(False)
        Me.PanUchbSelectIZO.ResumeLayout(False)
        CType(Me.DGVIZO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanUchbSelectMusic.ResumeLayout(False)
        CType(Me.DGVMUSIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanUchbSelectTechno.ResumeLayout(False)
        CType(Me.DGVTECHNO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanUchbSelectFizra.ResumeLayout(False)
        CType(Me.DGVFIZRA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAuto.ResumeLayout(False)
        Me.PanAutoUchbSchool.ResumeLayout(False)
        CType(Me.PicBoxGrBllSch07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllSch06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllSch05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllSch04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllSch03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllSch02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllSch01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPanUchbSchool.ResumeLayout(False)
        CType(Me.DGVUchbSchool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVUchbSchoolProm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAutoUchbFPU.ResumeLayout(False)
        CType(Me.PicBoxGrBllFpu07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllFpu06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllFpu05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllFpu04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllFpu03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllFpu02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxGrBllFpu01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DGVUchbFPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVUchbFPUProm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAutoFirst.ResumeLayout(False)
        Me.PanAutoFirstSelect02.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.PanAutoFirstSelect01.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.PanAutoKlassy.ResumeLayout(False)
        CType(Me.DGVKlassy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
