Partial Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtPotrebnost))
        Me.DtTimeSeeSrv.Location = New System.Drawing.Point(2, 542)
        Me.DtTimeSeeSrv.Name = "DtTimeSeeSrv"
        Me.DtTimeSeeSrv.Size = New System.Drawing.Size(200, 26)
        Me.DtTimeSeeSrv.TabIndex = 68
        Me.PicBoxLogoSeeSrv.Image = My.Resources.Resource1.logo_gray
        Me.PicBoxLogoSeeSrv.Location = New System.Drawing.Point(10, 180)
        Me.PicBoxLogoSeeSrv.Name = "PicBoxLogoSeeSrv"
        Me.PicBoxLogoSeeSrv.Size = New System.Drawing.Size(600, 342)
        Me.PicBoxLogoSeeSrv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxLogoSeeSrv.TabIndex = 67
        Me.PicBoxLogoSeeSrv.TabStop = False
        Me.RBttSeeSrvPrdmt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSeeSrvPrdmt.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSeeSrvPrdmt.Location = New System.Drawing.Point(850, 540)
        Me.RBttSeeSrvPrdmt.Name = "RBttSeeSrvPrdmt"
        Me.RBttSeeSrvPrdmt.Size = New System.Drawing.Size(175, 30)
        Me.RBttSeeSrvPrdmt.TabIndex = 66
        Me.RBttSeeSrvPrdmt.TabStop = True
        Me.RBttSeeSrvPrdmt.Text = "ПО ПРЕДМЕТАМ"
        Me.RBttSeeSrvPrdmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSeeSrvPrdmt.UseVisualStyleBackColor = True
        Me.RBttSeeSrvPrll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSeeSrvPrll.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSeeSrvPrll.Location = New System.Drawing.Point(665, 540)
        Me.RBttSeeSrvPrll.Name = "RBttSeeSrvPrll"
        Me.RBttSeeSrvPrll.Size = New System.Drawing.Size(175, 30)
        Me.RBttSeeSrvPrll.TabIndex = 65
        Me.RBttSeeSrvPrll.TabStop = True
        Me.RBttSeeSrvPrll.Text = "ПО ПАРАЛЛЕЛЯМ"
        Me.RBttSeeSrvPrll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSeeSrvPrll.UseVisualStyleBackColor = True
        Me.BttSeeSrv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttSeeSrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeeSrv.Location = New System.Drawing.Point(215, 540)
        Me.BttSeeSrv.Name = "BttSeeSrv"
        Me.BttSeeSrv.Size = New System.Drawing.Size(200, 30)
        Me.BttSeeSrv.TabIndex = 64
        Me.BttSeeSrv.Text = "ПОКАЗАТЬ"
        Me.BttSeeSrv.UseVisualStyleBackColor = True
        Me.DGVSeeSrv.AllowUserToAddRows = False
        Me.DGVSeeSrv.AllowUserToDeleteRows = False
        Me.DGVSeeSrv.AllowUserToResizeRows = False
        Me.DGVSeeSrv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVSeeSrv.BackgroundColor = System.Drawing.Color.White
        Me.DGVSeeSrv.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSeeSrv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DGVSeeSrv.ColumnHeadersHeight = 25
        Me.DGVSeeSrv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSeeSrv.DefaultCellStyle = DataGridViewCellStyle27
        Me.DGVSeeSrv.Location = New System.Drawing.Point(0, 0)
        Me.DGVSeeSrv.Name = "DGVSeeSrv"
        Me.DGVSeeSrv.ReadOnly = True
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSeeSrv.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.DGVSeeSrv.RowHeadersVisible = False
        Me.DGVSeeSrv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGVSeeSrv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSeeSrv.Size = New System.Drawing.Size(1032, 530)
        Me.DGVSeeSrv.TabIndex = 60
        Me.PanDopSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDopSet.BackColor = System.Drawing.Color.DimGray
        Me.PanDopSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanDopSet.Controls.Add(Me.PanDopSetClose)
        Me.PanDopSet.Controls.Add(Me.LblHdrUchbnExclusion)
        Me.PanDopSet.Controls.Add(Me.PanDopSetBack)
        Me.PanDopSet.Enabled = False
        Me.PanDopSet.Location = New System.Drawing.Point(300, 80)
        Me.PanDopSet.MinimumSize = New System.Drawing.Size(570, 450)
        Me.PanDopSet.Name = "PanDopSet"
        Me.PanDopSet.Size = New System.Drawing.Size(570, 520)
        Me.PanDopSet.TabIndex = 8
        Me.PanDopSet.Visible = False
        Me.PanDopSetClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDopSetClose.BackColor = System.Drawing.Color.Snow
        Me.PanDopSetClose.Controls.Add(Me.BttUchbnExclusionClose)
        Me.PanDopSetClose.Location = New System.Drawing.Point(503, 5)
        Me.PanDopSetClose.Name = "PanDopSetClose"
        Me.PanDopSetClose.Size = New System.Drawing.Size(60, 60)
        Me.PanDopSetClose.TabIndex = 100
        Me.BttUchbnExclusionClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttUchbnExclusionClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttUchbnExclusionClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttUchbnExclusionClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttUchbnExclusionClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttUchbnExclusionClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttUchbnExclusionClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbnExclusionClose.ForeColor = System.Drawing.Color.White
        Me.BttUchbnExclusionClose.Location = New System.Drawing.Point(5, 5)
        Me.BttUchbnExclusionClose.Name = "BttUchbnExclusionClose"
        Me.BttUchbnExclusionClose.Size = New System.Drawing.Size(50, 50)
        Me.BttUchbnExclusionClose.TabIndex = 1
        Me.BttUchbnExclusionClose.Text = "X"
        Me.BttUchbnExclusionClose.UseVisualStyleBackColor = False
        Me.LblHdrUchbnExclusion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHdrUchbnExclusion.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHdrUchbnExclusion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrUchbnExclusion.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblHdrUchbnExclusion.Location = New System.Drawing.Point(5, 37)
        Me.LblHdrUchbnExclusion.Name = "LblHdrUchbnExclusion"
        Me.LblHdrUchbnExclusion.Size = New System.Drawing.Size(536, 21)
        Me.LblHdrUchbnExclusion.TabIndex = 101
        Me.LblHdrUchbnExclusion.Text = "Дополнительные настройки учета"
        Me.LblHdrUchbnExclusion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PanDopSetBack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDopSetBack.BackColor = System.Drawing.Color.White
        Me.PanDopSetBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanDopSetBack.Controls.Add(Me.ChkBoxTehnoX2)
        Me.PanDopSetBack.Controls.Add(Me.LblGnrlMetod)
        Me.PanDopSetBack.Controls.Add(Me.ChkBoxItog)
        Me.PanDopSetBack.Controls.Add(Me.LblSetKlvPrdmt)
        Me.PanDopSetBack.Controls.Add(Me.LblSetNoPrdmt)
        Me.PanDopSetBack.Controls.Add(Me.LblSetAzbuka)
        Me.PanDopSetBack.Controls.Add(Me.BttUchbnExclAccpt)
        Me.PanDopSetBack.Controls.Add(Me.LblUchbnExclusionNote)
        Me.PanDopSetBack.Controls.Add(Me.ChkBoxAzbukaType)
        Me.PanDopSetBack.Controls.Add(Me.PanIZO)
        Me.PanDopSetBack.Controls.Add(Me.PanMusic)
        Me.PanDopSetBack.Controls.Add(Me.PanTech)
        Me.PanDopSetBack.Controls.Add(Me.PanFizra)
        Me.PanDopSetBack.Controls.Add(Me.ShapeContainer1)
        Me.PanDopSetBack.Location = New System.Drawing.Point(25, 25)
        Me.PanDopSetBack.Name = "PanDopSetBack"
        Me.PanDopSetBack.Size = New System.Drawing.Size(520, 470)
        Me.PanDopSetBack.TabIndex = 0
        Me.ChkBoxTehnoX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkBoxTehnoX2.AutoSize = True
        Me.ChkBoxTehnoX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxTehnoX2.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxTehnoX2.Location = New System.Drawing.Point(20, 362)
        Me.ChkBoxTehnoX2.Name = "ChkBoxTehnoX2"
        Me.ChkBoxTehnoX2.Size = New System.Drawing.Size(413, 20)
        Me.ChkBoxTehnoX2.TabIndex = 76
        Me.ChkBoxTehnoX2.Text = "Удвоить потребность в технологии на параллелях с 5 по 11"
        Me.ChkBoxTehnoX2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ChkBoxTehnoX2.UseVisualStyleBackColor = True
        Me.LblGnrlMetod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblGnrlMetod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblGnrlMetod.Location = New System.Drawing.Point(15, 170)
        Me.LblGnrlMetod.Name = "LblGnrlMetod"
        Me.LblGnrlMetod.Size = New System.Drawing.Size(485, 20)
        Me.LblGnrlMetod.TabIndex = 75
        Me.LblGnrlMetod.Text = "Учесть их в обычном порядке:"
        Me.ChkBoxItog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkBoxItog.AutoSize = True
        Me.ChkBoxItog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxItog.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxItog.Location = New System.Drawing.Point(20, 332)
        Me.ChkBoxItog.Name = "ChkBoxItog"
        Me.ChkBoxItog.Size = New System.Drawing.Size(416, 20)
        Me.ChkBoxItog.TabIndex = 73
        Me.ChkBoxItog.Text = "Подводить промежуточные итоги по уровням образования"
        Me.ChkBoxItog.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ChkBoxItog.UseVisualStyleBackColor = True
        Me.LblSetKlvPrdmt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSetKlvPrdmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSetKlvPrdmt.Location = New System.Drawing.Point(16, 230)
        Me.LblSetKlvPrdmt.Name = "LblSetKlvPrdmt"
        Me.LblSetKlvPrdmt.Size = New System.Drawing.Size(484, 20)
        Me.LblSetKlvPrdmt.TabIndex = 68
        Me.LblSetKlvPrdmt.Text = "Или указать количество экземпляров 'на кабинет':"
        Me.LblSetNoPrdmt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSetNoPrdmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSetNoPrdmt.Location = New System.Drawing.Point(15, 110)
        Me.LblSetNoPrdmt.Name = "LblSetNoPrdmt"
        Me.LblSetNoPrdmt.Size = New System.Drawing.Size(485, 20)
        Me.LblSetNoPrdmt.TabIndex = 67
        Me.LblSetNoPrdmt.Text = "Исключить из расчета следующие учебники:"
        Me.LblSetAzbuka.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblSetAzbuka.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSetAzbuka.Location = New System.Drawing.Point(15, 45)
        Me.LblSetAzbuka.Name = "LblSetAzbuka"
        Me.LblSetAzbuka.Size = New System.Drawing.Size(485, 20)
        Me.LblSetAzbuka.TabIndex = 56
        Me.LblSetAzbuka.Text = "Режим учета ""Азбуки"""
        Me.BttUchbnExclAccpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbnExclAccpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbnExclAccpt.Location = New System.Drawing.Point(325, 425)
        Me.BttUchbnExclAccpt.Name = "BttUchbnExclAccpt"
        Me.BttUchbnExclAccpt.Size = New System.Drawing.Size(175, 30)
        Me.BttUchbnExclAccpt.TabIndex = 54
        Me.BttUchbnExclAccpt.Text = "ПРИМЕНИТЬ"
        Me.BttUchbnExclAccpt.UseVisualStyleBackColor = True
        Me.LblUchbnExclusionNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUchbnExclusionNote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblUchbnExclusionNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbnExclusionNote.ForeColor = System.Drawing.Color.DimGray
        Me.LblUchbnExclusionNote.Location = New System.Drawing.Point(20, 400)
        Me.LblUchbnExclusionNote.Name = "LblUchbnExclusionNote"
        Me.LblUchbnExclusionNote.Size = New System.Drawing.Size(470, 18)
        Me.LblUchbnExclusionNote.TabIndex = 35
        Me.LblUchbnExclusionNote.Text = "Выбранные настройки будут сохранены для последующих расчетов"
        Me.ChkBoxAzbukaType.AutoSize = True
        Me.ChkBoxAzbukaType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxAzbukaType.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxAzbukaType.Location = New System.Drawing.Point(20, 70)
        Me.ChkBoxAzbukaType.Name = "ChkBoxAzbukaType"
        Me.ChkBoxAzbukaType.Size = New System.Drawing.Size(324, 20)
        Me.ChkBoxAzbukaType.TabIndex = 34
        Me.ChkBoxAzbukaType.Text = "Учесть 'Азбуку' отдельно от 'Русского языка'"
        Me.ChkBoxAzbukaType.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ChkBoxAzbukaType.UseVisualStyleBackColor = True
        Me.PanIZO.Controls.Add(Me.RbttKlvIzo)
        Me.PanIZO.Controls.Add(Me.RbttGnrlMetodIZO)
        Me.PanIZO.Controls.Add(Me.RbttNoIzo)
        Me.PanIZO.Controls.Add(Me.UpDwnKlvIzo)
        Me.PanIZO.Location = New System.Drawing.Point(15, 130)
        Me.PanIZO.Name = "PanIZO"
        Me.PanIZO.Size = New System.Drawing.Size(100, 180)
        Me.PanIZO.TabIndex = 69
        Me.RbttKlvIzo.AutoSize = True
        Me.RbttKlvIzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttKlvIzo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttKlvIzo.Location = New System.Drawing.Point(5, 125)
        Me.RbttKlvIzo.Name = "RbttKlvIzo"
        Me.RbttKlvIzo.Size = New System.Drawing.Size(55, 20)
        Me.RbttKlvIzo.TabIndex = 1
        Me.RbttKlvIzo.TabStop = True
        Me.RbttKlvIzo.Text = "ИЗО"
        Me.RbttKlvIzo.UseVisualStyleBackColor = True
        Me.RbttGnrlMetodIZO.AutoSize = True
        Me.RbttGnrlMetodIZO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttGnrlMetodIZO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttGnrlMetodIZO.Location = New System.Drawing.Point(5, 65)
        Me.RbttGnrlMetodIZO.Name = "RbttGnrlMetodIZO"
        Me.RbttGnrlMetodIZO.Size = New System.Drawing.Size(55, 20)
        Me.RbttGnrlMetodIZO.TabIndex = 0
        Me.RbttGnrlMetodIZO.TabStop = True
        Me.RbttGnrlMetodIZO.Text = "ИЗО"
        Me.RbttGnrlMetodIZO.UseVisualStyleBackColor = True
        Me.RbttNoIzo.AutoSize = True
        Me.RbttNoIzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttNoIzo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttNoIzo.Location = New System.Drawing.Point(5, 5)
        Me.RbttNoIzo.Name = "RbttNoIzo"
        Me.RbttNoIzo.Size = New System.Drawing.Size(55, 20)
        Me.RbttNoIzo.TabIndex = 0
        Me.RbttNoIzo.TabStop = True
        Me.RbttNoIzo.Text = "ИЗО"
        Me.RbttNoIzo.UseVisualStyleBackColor = True
        Me.UpDwnKlvIzo.Enabled = False
        Me.UpDwnKlvIzo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UpDwnKlvIzo.Location = New System.Drawing.Point(6, 150)
        Me.UpDwnKlvIzo.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.UpDwnKlvIzo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDwnKlvIzo.Name = "UpDwnKlvIzo"
        Me.UpDwnKlvIzo.Size = New System.Drawing.Size(60, 26)
        Me.UpDwnKlvIzo.TabIndex = 63
        Me.UpDwnKlvIzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDwnKlvIzo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PanMusic.Controls.Add(Me.RbttKlvMus)
        Me.PanMusic.Controls.Add(Me.RbttGnrlMetodMus)
        Me.PanMusic.Controls.Add(Me.RbttNoMus)
        Me.PanMusic.Controls.Add(Me.UpDwnKlvMusic)
        Me.PanMusic.Location = New System.Drawing.Point(125, 130)
        Me.PanMusic.Name = "PanMusic"
        Me.PanMusic.Size = New System.Drawing.Size(100, 180)
        Me.PanMusic.TabIndex = 70
        Me.RbttKlvMus.AutoSize = True
        Me.RbttKlvMus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttKlvMus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttKlvMus.Location = New System.Drawing.Point(5, 125)
        Me.RbttKlvMus.Name = "RbttKlvMus"
        Me.RbttKlvMus.Size = New System.Drawing.Size(77, 20)
        Me.RbttKlvMus.TabIndex = 1
        Me.RbttKlvMus.TabStop = True
        Me.RbttKlvMus.Text = "Музыка"
        Me.RbttKlvMus.UseVisualStyleBackColor = True
        Me.RbttGnrlMetodMus.AutoSize = True
        Me.RbttGnrlMetodMus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttGnrlMetodMus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttGnrlMetodMus.Location = New System.Drawing.Point(5, 65)
        Me.RbttGnrlMetodMus.Name = "RbttGnrlMetodMus"
        Me.RbttGnrlMetodMus.Size = New System.Drawing.Size(77, 20)
        Me.RbttGnrlMetodMus.TabIndex = 0
        Me.RbttGnrlMetodMus.TabStop = True
        Me.RbttGnrlMetodMus.Text = "Музыка"
        Me.RbttGnrlMetodMus.UseVisualStyleBackColor = True
        Me.RbttNoMus.AutoSize = True
        Me.RbttNoMus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttNoMus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttNoMus.Location = New System.Drawing.Point(5, 5)
        Me.RbttNoMus.Name = "RbttNoMus"
        Me.RbttNoMus.Size = New System.Drawing.Size(77, 20)
        Me.RbttNoMus.TabIndex = 0
        Me.RbttNoMus.TabStop = True
        Me.RbttNoMus.Text = "Музыка"
        Me.RbttNoMus.UseVisualStyleBackColor = True
        Me.UpDwnKlvMusic.Enabled = False
        Me.UpDwnKlvMusic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UpDwnKlvMusic.Location = New System.Drawing.Point(6, 150)
        Me.UpDwnKlvMusic.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.UpDwnKlvMusic.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDwnKlvMusic.Name = "UpDwnKlvMusic"
        Me.UpDwnKlvMusic.Size = New System.Drawing.Size(60, 26)
        Me.UpDwnKlvMusic.TabIndex = 64
        Me.UpDwnKlvMusic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDwnKlvMusic.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PanTech.Controls.Add(Me.RbttKlvTech)
        Me.PanTech.Controls.Add(Me.RbttGnrlMetodTech)
        Me.PanTech.Controls.Add(Me.RbttNoTech)
        Me.PanTech.Controls.Add(Me.UpDwnKlvTechno)
        Me.PanTech.Location = New System.Drawing.Point(235, 130)
        Me.PanTech.Name = "PanTech"
        Me.PanTech.Size = New System.Drawing.Size(120, 180)
        Me.PanTech.TabIndex = 71
        Me.RbttKlvTech.AutoSize = True
        Me.RbttKlvTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttKlvTech.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttKlvTech.Location = New System.Drawing.Point(5, 125)
        Me.RbttKlvTech.Name = "RbttKlvTech"
        Me.RbttKlvTech.Size = New System.Drawing.Size(102, 20)
        Me.RbttKlvTech.TabIndex = 1
        Me.RbttKlvTech.TabStop = True
        Me.RbttKlvTech.Text = "Технология"
        Me.RbttKlvTech.UseVisualStyleBackColor = True
        Me.RbttGnrlMetodTech.AutoSize = True
        Me.RbttGnrlMetodTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttGnrlMetodTech.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttGnrlMetodTech.Location = New System.Drawing.Point(5, 65)
        Me.RbttGnrlMetodTech.Name = "RbttGnrlMetodTech"
        Me.RbttGnrlMetodTech.Size = New System.Drawing.Size(102, 20)
        Me.RbttGnrlMetodTech.TabIndex = 0
        Me.RbttGnrlMetodTech.TabStop = True
        Me.RbttGnrlMetodTech.Text = "Технология"
        Me.RbttGnrlMetodTech.UseVisualStyleBackColor = True
        Me.RbttNoTech.AutoSize = True
        Me.RbttNoTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttNoTech.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttNoTech.Location = New System.Drawing.Point(5, 5)
        Me.RbttNoTech.Name = "RbttNoTech"
        Me.RbttNoTech.Size = New System.Drawing.Size(102, 20)
        Me.RbttNoTech.TabIndex = 0
        Me.RbttNoTech.TabStop = True
        Me.RbttNoTech.Text = "Технология"
        Me.RbttNoTech.UseVisualStyleBackColor = True
        Me.UpDwnKlvTechno.Enabled = False
        Me.UpDwnKlvTechno.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UpDwnKlvTechno.Location = New System.Drawing.Point(6, 150)
        Me.UpDwnKlvTechno.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.UpDwnKlvTechno.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDwnKlvTechno.Name = "UpDwnKlvTechno"
        Me.UpDwnKlvTechno.Size = New System.Drawing.Size(60, 26)
        Me.UpDwnKlvTechno.TabIndex = 65
        Me.UpDwnKlvTechno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDwnKlvTechno.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PanFizra.Controls.Add(Me.RbttKlvFiz)
        Me.PanFizra.Controls.Add(Me.RbttGnrlMetodFiz)
        Me.PanFizra.Controls.Add(Me.RbttNoFiz)
        Me.PanFizra.Controls.Add(Me.UpDwnKlvFizra)
        Me.PanFizra.Location = New System.Drawing.Point(365, 130)
        Me.PanFizra.Name = "PanFizra"
        Me.PanFizra.Size = New System.Drawing.Size(135, 180)
        Me.PanFizra.TabIndex = 72
        Me.RbttKlvFiz.AutoSize = True
        Me.RbttKlvFiz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttKlvFiz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttKlvFiz.Location = New System.Drawing.Point(5, 125)
        Me.RbttKlvFiz.Name = "RbttKlvFiz"
        Me.RbttKlvFiz.Size = New System.Drawing.Size(114, 20)
        Me.RbttKlvFiz.TabIndex = 1
        Me.RbttKlvFiz.TabStop = True
        Me.RbttKlvFiz.Text = "Физкультура"
        Me.RbttKlvFiz.UseVisualStyleBackColor = True
        Me.RbttGnrlMetodFiz.AutoSize = True
        Me.RbttGnrlMetodFiz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttGnrlMetodFiz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttGnrlMetodFiz.Location = New System.Drawing.Point(5, 65)
        Me.RbttGnrlMetodFiz.Name = "RbttGnrlMetodFiz"
        Me.RbttGnrlMetodFiz.Size = New System.Drawing.Size(114, 20)
        Me.RbttGnrlMetodFiz.TabIndex = 0
        Me.RbttGnrlMetodFiz.TabStop = True
        Me.RbttGnrlMetodFiz.Text = "Физкультура"
        Me.RbttGnrlMetodFiz.UseVisualStyleBackColor = True
        Me.RbttNoFiz.AutoSize = True
        Me.RbttNoFiz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttNoFiz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RbttNoFiz.Location = New System.Drawing.Point(5, 5)
        Me.RbttNoFiz.Name = "RbttNoFiz"
        Me.RbttNoFiz.Size = New System.Drawing.Size(114, 20)
        Me.RbttNoFiz.TabIndex = 0
        Me.RbttNoFiz.TabStop = True
        Me.RbttNoFiz.Text = "Физкультура"
        Me.RbttNoFiz.UseVisualStyleBackColor = True
        Me.UpDwnKlvFizra.Enabled = False
        Me.UpDwnKlvFizra.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UpDwnKlvFizra.Location = New System.Drawing.Point(6, 150)
        Me.UpDwnKlvFizra.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.UpDwnKlvFizra.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDwnKlvFizra.Name = "UpDwnKlvFizra"
        Me.UpDwnKlvFizra.Size = New System.Drawing.Size(60, 26)
        Me.UpDwnKlvFizra.TabIndex = 66
        Me.UpDwnKlvFizra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDwnKlvFizra.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(518, 468)
        Me.ShapeContainer1.TabIndex = 77
        Me.ShapeContainer1.TabStop = False
        Me.SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.TabControl1)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(1050, 650)
        Me.PanBackGround.TabIndex = 56
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(1000, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 100
        Me.BttWinState.BackColor = System.Drawing.Color.Gainsboro
        Me.BttWinState.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttWinState.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttWinState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttWinState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttWinState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttWinState.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWinState.ForeColor = System.Drawing.Color.White
        Me.BttWinState.Location = New System.Drawing.Point(5, 5)
        Me.BttWinState.Name = "BttWinState"
        Me.BttWinState.Size = New System.Drawing.Size(40, 40)
        Me.BttWinState.TabIndex = 1
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(1033, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 98
        Me.BttClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClose.ForeColor = System.Drawing.Color.White
        Me.BttClose.Location = New System.Drawing.Point(5, 5)
        Me.BttClose.Name = "BttClose"
        Me.BttClose.Size = New System.Drawing.Size(50, 50)
        Me.BttClose.TabIndex = 1
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(1055, 21)
        Me.LblNameForm.TabIndex = 99
        Me.LblNameForm.Text = "Общая потребность"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(950, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 101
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
        Me.BttPrint.TabIndex = 1
        Me.BttPrint.UseVisualStyleBackColor = False
        Me.LblPrdmtSeeInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPrdmtSeeInfo.AutoSize = True
        Me.LblPrdmtSeeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrdmtSeeInfo.ForeColor = System.Drawing.Color.Silver
        Me.LblPrdmtSeeInfo.Location = New System.Drawing.Point(58, 247)
        Me.LblPrdmtSeeInfo.Name = "LblPrdmtSeeInfo"
        Me.LblPrdmtSeeInfo.Size = New System.Drawing.Size(920, 24)
        Me.LblPrdmtSeeInfo.TabIndex = 61
        Me.LblPrdmtSeeInfo.Text = "Вывод информации в данном формате доступен только при автоматическом формировании " & _
    "отчёта"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1098, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.LblHdrShortNameOU)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanDopSet)
        Me.Controls.Add(Me.PanBackGround)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1100, 700)
        Me.Name = "FormOtchtPotrebnost"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.PanHideRaschet.ResumeLayout(False)
        Me.PanHideRaschet.PerformLayout()
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxWait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxSet.ResumeLayout(False)
        Me.GrBoxSet.PerformLayout()
        Me.PanSet12Select.ResumeLayout(False)
        Me.PanSet12Select.PerformLayout()
        CType(Me.UpDwnNewPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlssSelect.ResumeLayout(False)
        Me.GrBoxBtt.ResumeLayout(False)
        Me.GrBoxKlss00.ResumeLayout(False)
        Me.GrBoxKlss00.PerformLayout()
        CType(Me.DGV_Klass00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss01.ResumeLayout(False)
        Me.GrBoxKlss01.PerformLayout()
        CType(Me.DGV_Klass01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss02.ResumeLayout(False)
        Me.GrBoxKlss02.PerformLayout()
        CType(Me.DGV_Klass02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss03.ResumeLayout(False)
        Me.GrBoxKlss03.PerformLayout()
        CType(Me.DGV_Klass03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss04.ResumeLayout(False)
        Me.GrBoxKlss04.PerformLayout()
        CType(Me.DGV_Klass04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss05.ResumeLayout(False)
        Me.GrBoxKlss05.PerformLayout()
        CType(Me.DGV_Klass05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss06.ResumeLayout(False)
        Me.GrBoxKlss06.PerformLayout()
        CType(Me.DGV_Klass06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss07.ResumeLayout(False)
        Me.GrBoxKlss07.PerformLayout()
        CType(Me.DGV_Klass07, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss08.ResumeLayout(False)
        Me.GrBoxKlss08.PerformLayout()
        CType(Me.DGV_Klass08, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss09.ResumeLayout(False)
        Me.GrBoxKlss09.PerformLayout()
        CType(Me.DGV_Klass09, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss10.ResumeLayout(False)
        Me.GrBoxKlss10.PerformLayout()
        CType(Me.DGV_Klass10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss11.ResumeLayout(False)
        Me.GrBoxKlss11.PerformLayout()
        CType(Me.DGV_Klass11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlss12.ResumeLayout(False)
        Me.GrBoxKlss12.PerformLayout()
        CType(Me.DGV_Klass12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanInfoHelp.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DgvPrdmtAll17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPrdmtAll13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PicBoxLogoSeeSrv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVSeeSrv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanDopSet.ResumeLayout(False)
        Me.PanDopSetClose.ResumeLayout(False)
        Me.PanDopSetBack.ResumeLayout(False)
        Me.PanDopSetBack.PerformLayout()
        Me.PanIZO.ResumeLayout(False)
        Me.PanIZO.PerformLayout()
        CType(Me.UpDwnKlvIzo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanMusic.ResumeLayout(False)
        Me.PanMusic.PerformLayout()
        CType(Me.UpDwnKlvMusic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanTech.ResumeLayout(False)
        Me.PanTech.PerformLayout()
        CType(Me.UpDwnKlvTechno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanFizra.ResumeLayout(False)
        Me.PanFizra.PerformLayout()
        CType(Me.UpDwnKlvFizra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
