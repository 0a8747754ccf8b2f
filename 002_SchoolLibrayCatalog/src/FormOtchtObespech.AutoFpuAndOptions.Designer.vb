Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'RBttFpuSelct02
        '
        Me.RBttFpuSelct02.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct02.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct02.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct02.Location = New System.Drawing.Point(90, 3)
        Me.RBttFpuSelct02.Name = "RBttFpuSelct02"
        Me.RBttFpuSelct02.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct02.TabIndex = 1
        Me.RBttFpuSelct02.TabStop = True
        Me.RBttFpuSelct02.Text = "2 кл."
        Me.RBttFpuSelct02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct02.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct03
        '
        Me.RBttFpuSelct03.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct03.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct03.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct03.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct03.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct03.Location = New System.Drawing.Point(177, 3)
        Me.RBttFpuSelct03.Name = "RBttFpuSelct03"
        Me.RBttFpuSelct03.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct03.TabIndex = 2
        Me.RBttFpuSelct03.TabStop = True
        Me.RBttFpuSelct03.Text = "3 кл."
        Me.RBttFpuSelct03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct03.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct07
        '
        Me.RBttFpuSelct07.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct07.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct07.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct07.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct07.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct07.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct07.Location = New System.Drawing.Point(525, 3)
        Me.RBttFpuSelct07.Name = "RBttFpuSelct07"
        Me.RBttFpuSelct07.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct07.TabIndex = 6
        Me.RBttFpuSelct07.TabStop = True
        Me.RBttFpuSelct07.Text = "7 кл."
        Me.RBttFpuSelct07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct07.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct05
        '
        Me.RBttFpuSelct05.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct05.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct05.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct05.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct05.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct05.Location = New System.Drawing.Point(351, 3)
        Me.RBttFpuSelct05.Name = "RBttFpuSelct05"
        Me.RBttFpuSelct05.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct05.TabIndex = 4
        Me.RBttFpuSelct05.TabStop = True
        Me.RBttFpuSelct05.Text = "5 кл."
        Me.RBttFpuSelct05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct05.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct04
        '
        Me.RBttFpuSelct04.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct04.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct04.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct04.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct04.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct04.Location = New System.Drawing.Point(264, 3)
        Me.RBttFpuSelct04.Name = "RBttFpuSelct04"
        Me.RBttFpuSelct04.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct04.TabIndex = 3
        Me.RBttFpuSelct04.TabStop = True
        Me.RBttFpuSelct04.Text = "4 кл."
        Me.RBttFpuSelct04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct04.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct10
        '
        Me.RBttFpuSelct10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct10.Location = New System.Drawing.Point(786, 3)
        Me.RBttFpuSelct10.Name = "RBttFpuSelct10"
        Me.RBttFpuSelct10.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct10.TabIndex = 9
        Me.RBttFpuSelct10.TabStop = True
        Me.RBttFpuSelct10.Text = "10 кл."
        Me.RBttFpuSelct10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct10.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct09
        '
        Me.RBttFpuSelct09.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct09.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct09.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct09.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct09.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct09.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct09.Location = New System.Drawing.Point(699, 3)
        Me.RBttFpuSelct09.Name = "RBttFpuSelct09"
        Me.RBttFpuSelct09.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct09.TabIndex = 8
        Me.RBttFpuSelct09.TabStop = True
        Me.RBttFpuSelct09.Text = "9 кл."
        Me.RBttFpuSelct09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct09.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct08
        '
        Me.RBttFpuSelct08.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct08.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct08.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct08.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct08.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct08.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct08.Location = New System.Drawing.Point(612, 3)
        Me.RBttFpuSelct08.Name = "RBttFpuSelct08"
        Me.RBttFpuSelct08.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct08.TabIndex = 7
        Me.RBttFpuSelct08.TabStop = True
        Me.RBttFpuSelct08.Text = "8 кл."
        Me.RBttFpuSelct08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct08.UseVisualStyleBackColor = True
        '
        'BttUchbFPUNext
        '
        Me.BttUchbFPUNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbFPUNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbFPUNext.Location = New System.Drawing.Point(855, 560)
        Me.BttUchbFPUNext.Name = "BttUchbFPUNext"
        Me.BttUchbFPUNext.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbFPUNext.TabIndex = 15
        Me.BttUchbFPUNext.Text = "ПРОДОЛЖИТЬ"
        Me.BttUchbFPUNext.UseVisualStyleBackColor = True
        '
        'LblUchbFPUHdr
        '
        Me.LblUchbFPUHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUchbFPUHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbFPUHdr.Location = New System.Drawing.Point(15, 10)
        Me.LblUchbFPUHdr.Name = "LblUchbFPUHdr"
        Me.LblUchbFPUHdr.Size = New System.Drawing.Size(1030, 50)
        Me.LblUchbFPUHdr.TabIndex = 7
        Me.LblUchbFPUHdr.Text = "Выберите учебники, по которым необходимо произвести расчет," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и нажмите кно" & _
            "пку ""ПРОДОЛЖИТЬ"""
        Me.LblUchbFPUHdr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BttUchbFPUSelectAll
        '
        Me.BttUchbFPUSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbFPUSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbFPUSelectAll.Location = New System.Drawing.Point(220, 560)
        Me.BttUchbFPUSelectAll.Name = "BttUchbFPUSelectAll"
        Me.BttUchbFPUSelectAll.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbFPUSelectAll.TabIndex = 14
        Me.BttUchbFPUSelectAll.Text = "ВЫДЕЛИТЬ ВСЕ"
        Me.BttUchbFPUSelectAll.UseVisualStyleBackColor = True
        '
        'BttUchbFPUListAdd
        '
        Me.BttUchbFPUListAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbFPUListAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbFPUListAdd.Location = New System.Drawing.Point(5, 560)
        Me.BttUchbFPUListAdd.Name = "BttUchbFPUListAdd"
        Me.BttUchbFPUListAdd.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbFPUListAdd.TabIndex = 13
        Me.BttUchbFPUListAdd.Text = "ДОБАВИТЬ К СПИСКУ"
        Me.BttUchbFPUListAdd.UseVisualStyleBackColor = True
        '
        'BttUchbFPUSelected
        '
        Me.BttUchbFPUSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbFPUSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbFPUSelected.Location = New System.Drawing.Point(435, 560)
        Me.BttUchbFPUSelected.Name = "BttUchbFPUSelected"
        Me.BttUchbFPUSelected.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbFPUSelected.TabIndex = 17
        Me.BttUchbFPUSelected.Text = "СПИСОК  ВЫБРАННЫХ"
        Me.BttUchbFPUSelected.UseVisualStyleBackColor = True
        '
        'BttUchbFPUSelect
        '
        Me.BttUchbFPUSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbFPUSelect.Enabled = False
        Me.BttUchbFPUSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbFPUSelect.Location = New System.Drawing.Point(435, 560)
        Me.BttUchbFPUSelect.Name = "BttUchbFPUSelect"
        Me.BttUchbFPUSelect.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbFPUSelect.TabIndex = 27
        Me.BttUchbFPUSelect.Text = "ПРОДОЛЖИТЬ ВЫБОР"
        Me.BttUchbFPUSelect.UseVisualStyleBackColor = True
        Me.BttUchbFPUSelect.Visible = False
        '
        'BttUchbFPUListDel
        '
        Me.BttUchbFPUListDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbFPUListDel.Enabled = False
        Me.BttUchbFPUListDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbFPUListDel.Location = New System.Drawing.Point(5, 560)
        Me.BttUchbFPUListDel.Name = "BttUchbFPUListDel"
        Me.BttUchbFPUListDel.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbFPUListDel.TabIndex = 26
        Me.BttUchbFPUListDel.Text = "УДАЛИТЬ ИЗ СПИСКА"
        Me.BttUchbFPUListDel.UseVisualStyleBackColor = True
        Me.BttUchbFPUListDel.Visible = False
        '
        'DGVUchbFPU
        '
        Me.DGVUchbFPU.AllowUserToAddRows = False
        Me.DGVUchbFPU.AllowUserToDeleteRows = False
        Me.DGVUchbFPU.AllowUserToResizeRows = False
        Me.DGVUchbFPU.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchbFPU.BackgroundColor = System.Drawing.Color.White
        Me.DGVUchbFPU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchbFPU.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGVUchbFPU.Location = New System.Drawing.Point(5, 120)
        Me.DGVUchbFPU.Name = "DGVUchbFPU"
        Me.DGVUchbFPU.ReadOnly = True
        Me.DGVUchbFPU.RowHeadersVisible = False
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchbFPU.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVUchbFPU.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchbFPU.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchbFPU.Size = New System.Drawing.Size(1050, 430)
        Me.DGVUchbFPU.TabIndex = 18
        '
        'DGVUchbFPUProm
        '
        Me.DGVUchbFPUProm.AllowUserToAddRows = False
        Me.DGVUchbFPUProm.AllowUserToDeleteRows = False
        Me.DGVUchbFPUProm.AllowUserToResizeRows = False
        Me.DGVUchbFPUProm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchbFPUProm.BackgroundColor = System.Drawing.Color.LightYellow
        Me.DGVUchbFPUProm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVUchbFPUProm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FpuPromClmn00, Me.FpuPromClmn01, Me.FpuPromClmn02, Me.FpuPromClmn03, Me.FpuPromClmn04})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchbFPUProm.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVUchbFPUProm.Enabled = False
        Me.DGVUchbFPUProm.Location = New System.Drawing.Point(5, 120)
        Me.DGVUchbFPUProm.Name = "DGVUchbFPUProm"
        Me.DGVUchbFPUProm.ReadOnly = True
        Me.DGVUchbFPUProm.RowHeadersVisible = False
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchbFPUProm.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVUchbFPUProm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchbFPUProm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchbFPUProm.Size = New System.Drawing.Size(1050, 430)
        Me.DGVUchbFPUProm.TabIndex = 12
        Me.DGVUchbFPUProm.Visible = False
        '
        'FpuPromClmn00
        '
        Me.FpuPromClmn00.HeaderText = "fpuid"
        Me.FpuPromClmn00.MaxInputLength = 11
        Me.FpuPromClmn00.Name = "FpuPromClmn00"
        Me.FpuPromClmn00.ReadOnly = True
        Me.FpuPromClmn00.Visible = False
        '
        'FpuPromClmn01
        '
        Me.FpuPromClmn01.HeaderText = "title"
        Me.FpuPromClmn01.MaxInputLength = 250
        Me.FpuPromClmn01.Name = "FpuPromClmn01"
        Me.FpuPromClmn01.ReadOnly = True
        '
        'FpuPromClmn02
        '
        Me.FpuPromClmn02.HeaderText = "autor"
        Me.FpuPromClmn02.MaxInputLength = 250
        Me.FpuPromClmn02.Name = "FpuPromClmn02"
        Me.FpuPromClmn02.ReadOnly = True
        '
        'FpuPromClmn03
        '
        Me.FpuPromClmn03.HeaderText = "klass"
        Me.FpuPromClmn03.MaxInputLength = 10
        Me.FpuPromClmn03.Name = "FpuPromClmn03"
        Me.FpuPromClmn03.ReadOnly = True
        '
        'FpuPromClmn04
        '
        Me.FpuPromClmn04.HeaderText = "oblast"
        Me.FpuPromClmn04.MaxInputLength = 3
        Me.FpuPromClmn04.Name = "FpuPromClmn04"
        Me.FpuPromClmn04.ReadOnly = True
        Me.FpuPromClmn04.Visible = False
        '
        'PanAutoFirst
        '
        Me.PanAutoFirst.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbFpuOldNo)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbShcOldNo)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbFpuObmnNo)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbShcObmnNo)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbFpuSpisNo)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbShcSpisNo)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbFPUSelect)
        Me.PanAutoFirst.Controls.Add(Me.ChkBoxUchbShcoolAll)
        Me.PanAutoFirst.Controls.Add(Me.PanAutoFirstSelect02)
        Me.PanAutoFirst.Controls.Add(Me.PanAutoFirstSelect01)
        Me.PanAutoFirst.Controls.Add(Me.BttAutoFirstNext)
        Me.PanAutoFirst.Controls.Add(Me.LblAutoFirstHdr)
        Me.PanAutoFirst.Enabled = False
        Me.PanAutoFirst.Location = New System.Drawing.Point(10, 45)
        Me.PanAutoFirst.Name = "PanAutoFirst"
        Me.PanAutoFirst.Size = New System.Drawing.Size(1060, 598)
        Me.PanAutoFirst.TabIndex = 15
        Me.PanAutoFirst.Visible = False
        '
        'ChkBoxUchbFpuOldNo
        '
        Me.ChkBoxUchbFpuOldNo.Enabled = False
        Me.ChkBoxUchbFpuOldNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbFpuOldNo.Location = New System.Drawing.Point(610, 470)
        Me.ChkBoxUchbFpuOldNo.Name = "ChkBoxUchbFpuOldNo"
        Me.ChkBoxUchbFpuOldNo.Size = New System.Drawing.Size(259, 24)
        Me.ChkBoxUchbFpuOldNo.TabIndex = 23
        Me.ChkBoxUchbFpuOldNo.Text = "Кроме устаревших книг"
        Me.ChkBoxUchbFpuOldNo.UseVisualStyleBackColor = True
        '
        'ChkBoxUchbShcOldNo
        '
        Me.ChkBoxUchbShcOldNo.Enabled = False
        Me.ChkBoxUchbShcOldNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbShcOldNo.Location = New System.Drawing.Point(200, 470)
        Me.ChkBoxUchbShcOldNo.Name = "ChkBoxUchbShcOldNo"
        Me.ChkBoxUchbShcOldNo.Size = New System.Drawing.Size(259, 24)
        Me.ChkBoxUchbShcOldNo.TabIndex = 22
        Me.ChkBoxUchbShcOldNo.Text = "Кроме устаревших книг"
        Me.ChkBoxUchbShcOldNo.UseVisualStyleBackColor = True
        '
        'ChkBoxUchbFpuObmnNo
        '
        Me.ChkBoxUchbFpuObmnNo.Enabled = False
        Me.ChkBoxUchbFpuObmnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbFpuObmnNo.Location = New System.Drawing.Point(610, 500)
        Me.ChkBoxUchbFpuObmnNo.Name = "ChkBoxUchbFpuObmnNo"
        Me.ChkBoxUchbFpuObmnNo.Size = New System.Drawing.Size(259, 24)
        Me.ChkBoxUchbFpuObmnNo.TabIndex = 21
        Me.ChkBoxUchbFpuObmnNo.Text = "Кроме книг, взятых по обмену"
        Me.ChkBoxUchbFpuObmnNo.UseVisualStyleBackColor = True
        '
        'ChkBoxUchbShcObmnNo
        '
        Me.ChkBoxUchbShcObmnNo.Enabled = False
        Me.ChkBoxUchbShcObmnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbShcObmnNo.Location = New System.Drawing.Point(200, 500)
        Me.ChkBoxUchbShcObmnNo.Name = "ChkBoxUchbShcObmnNo"
        Me.ChkBoxUchbShcObmnNo.Size = New System.Drawing.Size(259, 24)
        Me.ChkBoxUchbShcObmnNo.TabIndex = 20
        Me.ChkBoxUchbShcObmnNo.Text = "Кроме книг, взятых по обмену"
        Me.ChkBoxUchbShcObmnNo.UseVisualStyleBackColor = True
        '
        'ChkBoxUchbFpuSpisNo
        '
        Me.ChkBoxUchbFpuSpisNo.Checked = True
        Me.ChkBoxUchbFpuSpisNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxUchbFpuSpisNo.Enabled = False
        Me.ChkBoxUchbFpuSpisNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbFpuSpisNo.Location = New System.Drawing.Point(610, 440)
        Me.ChkBoxUchbFpuSpisNo.Name = "ChkBoxUchbFpuSpisNo"
        Me.ChkBoxUchbFpuSpisNo.Size = New System.Drawing.Size(259, 24)
        Me.ChkBoxUchbFpuSpisNo.TabIndex = 19
        Me.ChkBoxUchbFpuSpisNo.Text = "Кроме книг, ранее списанных"
        Me.ChkBoxUchbFpuSpisNo.UseVisualStyleBackColor = True
        '
        'ChkBoxUchbShcSpisNo
        '
        Me.ChkBoxUchbShcSpisNo.Checked = True
        Me.ChkBoxUchbShcSpisNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxUchbShcSpisNo.Enabled = False
        Me.ChkBoxUchbShcSpisNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbShcSpisNo.Location = New System.Drawing.Point(200, 440)
        Me.ChkBoxUchbShcSpisNo.Name = "ChkBoxUchbShcSpisNo"
        Me.ChkBoxUchbShcSpisNo.Size = New System.Drawing.Size(259, 24)
        Me.ChkBoxUchbShcSpisNo.TabIndex = 18
        Me.ChkBoxUchbShcSpisNo.Text = "Кроме книг, ранее списанных"
        Me.ChkBoxUchbShcSpisNo.UseVisualStyleBackColor = True
        '
        'ChkBoxUchbFPUSelect
        '
        Me.ChkBoxUchbFPUSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkBoxUchbFPUSelect.Checked = True
        Me.ChkBoxUchbFPUSelect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxUchbFPUSelect.Enabled = False
        Me.ChkBoxUchbFPUSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbFPUSelect.Location = New System.Drawing.Point(610, 410)
        Me.ChkBoxUchbFPUSelect.Name = "ChkBoxUchbFPUSelect"
        Me.ChkBoxUchbFPUSelect.Size = New System.Drawing.Size(315, 24)
        Me.ChkBoxUchbFPUSelect.TabIndex = 17
        Me.ChkBoxUchbFPUSelect.Text = "Выбрать только необходимые учебники"
        Me.ChkBoxUchbFPUSelect.UseVisualStyleBackColor = True
        '
        'ChkBoxUchbShcoolAll
        '
        Me.ChkBoxUchbShcoolAll.Checked = True
        Me.ChkBoxUchbShcoolAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxUchbShcoolAll.Enabled = False
        Me.ChkBoxUchbShcoolAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxUchbShcoolAll.Location = New System.Drawing.Point(200, 410)
        Me.ChkBoxUchbShcoolAll.Name = "ChkBoxUchbShcoolAll"
        Me.ChkBoxUchbShcoolAll.Size = New System.Drawing.Size(294, 24)
        Me.ChkBoxUchbShcoolAll.TabIndex = 16
        Me.ChkBoxUchbShcoolAll.Text = "Выбрать все имеющиеся учебники"
        Me.ChkBoxUchbShcoolAll.UseVisualStyleBackColor = True
        '
        'PanAutoFirstSelect02
        '
        Me.PanAutoFirstSelect02.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAutoFirstSelect02.Controls.Add(Me.TableLayoutPanel2)
        Me.PanAutoFirstSelect02.Location = New System.Drawing.Point(135, 290)
        Me.PanAutoFirstSelect02.Name = "PanAutoFirstSelect02"
        Me.PanAutoFirstSelect02.Size = New System.Drawing.Size(800, 110)
        Me.PanAutoFirstSelect02.TabIndex = 15
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.RBttUchbFPU, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.RBttUchbScholl, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(800, 110)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'RBttUchbFPU
        '
        Me.RBttUchbFPU.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttUchbFPU.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttUchbFPU.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttUchbFPU.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttUchbFPU.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttUchbFPU.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttUchbFPU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttUchbFPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttUchbFPU.Location = New System.Drawing.Point(408, 3)
        Me.RBttUchbFPU.Name = "RBttUchbFPU"
        Me.RBttUchbFPU.Size = New System.Drawing.Size(389, 104)
        Me.RBttUchbFPU.TabIndex = 3
        Me.RBttUchbFPU.TabStop = True
        Me.RBttUchbFPU.Text = "УЧЕБНИКИ  ИЗ  ФПУ"
        Me.RBttUchbFPU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttUchbFPU.UseVisualStyleBackColor = False
        '
        'RBttUchbScholl
        '
        Me.RBttUchbScholl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttUchbScholl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttUchbScholl.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttUchbScholl.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttUchbScholl.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttUchbScholl.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttUchbScholl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttUchbScholl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttUchbScholl.Location = New System.Drawing.Point(3, 3)
        Me.RBttUchbScholl.Name = "RBttUchbScholl"
        Me.RBttUchbScholl.Size = New System.Drawing.Size(389, 104)
        Me.RBttUchbScholl.TabIndex = 2
        Me.RBttUchbScholl.TabStop = True
        Me.RBttUchbScholl.Text = "ТОЛЬКО  СВОИ  УЧЕБНИКИ"
        Me.RBttUchbScholl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttUchbScholl.UseVisualStyleBackColor = False
        '
        'PanAutoFirstSelect01
        '
        Me.PanAutoFirstSelect01.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAutoFirstSelect01.Controls.Add(Me.TableLayoutPanel3)
        Me.PanAutoFirstSelect01.Location = New System.Drawing.Point(135, 170)
        Me.PanAutoFirstSelect01.Name = "PanAutoFirstSelect01"
        Me.PanAutoFirstSelect01.Size = New System.Drawing.Size(800, 110)
        Me.PanAutoFirstSelect01.TabIndex = 14
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.RBttOldUchGod, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.RBttNewUchGod, 2, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(800, 110)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'RBttOldUchGod
        '
        Me.RBttOldUchGod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttOldUchGod.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttOldUchGod.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttOldUchGod.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttOldUchGod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttOldUchGod.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttOldUchGod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttOldUchGod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttOldUchGod.Location = New System.Drawing.Point(3, 3)
        Me.RBttOldUchGod.Name = "RBttOldUchGod"
        Me.RBttOldUchGod.Size = New System.Drawing.Size(389, 104)
        Me.RBttOldUchGod.TabIndex = 0
        Me.RBttOldUchGod.TabStop = True
        Me.RBttOldUchGod.Text = "ТЕКУЩИЙ  УЧЕБНЫЙ  ГОД"
        Me.RBttOldUchGod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttOldUchGod.UseVisualStyleBackColor = False
        '
        'RBttNewUchGod
        '
        Me.RBttNewUchGod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttNewUchGod.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttNewUchGod.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttNewUchGod.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttNewUchGod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttNewUchGod.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttNewUchGod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttNewUchGod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttNewUchGod.Location = New System.Drawing.Point(408, 3)
        Me.RBttNewUchGod.Name = "RBttNewUchGod"
        Me.RBttNewUchGod.Size = New System.Drawing.Size(389, 104)
        Me.RBttNewUchGod.TabIndex = 1
        Me.RBttNewUchGod.TabStop = True
        Me.RBttNewUchGod.Text = "СЛЕДУЮЩИЙ  УЧЕБНЫЙ  ГОД"
        Me.RBttNewUchGod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttNewUchGod.UseVisualStyleBackColor = False
        '
        'BttAutoFirstNext
        '
        Me.BttAutoFirstNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAutoFirstNext.Enabled = False
        Me.BttAutoFirstNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAutoFirstNext.Location = New System.Drawing.Point(855, 560)
        Me.BttAutoFirstNext.Name = "BttAutoFirstNext"
        Me.BttAutoFirstNext.Size = New System.Drawing.Size(200, 30)
        Me.BttAutoFirstNext.TabIndex = 13
        Me.BttAutoFirstNext.Text = "ПРОДОЛЖИТЬ"
        Me.BttAutoFirstNext.UseVisualStyleBackColor = True
        '
        'LblAutoFirstHdr
        '
        Me.LblAutoFirstHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAutoFirstHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAutoFirstHdr.Location = New System.Drawing.Point(15, 10)
        Me.LblAutoFirstHdr.Name = "LblAutoFirstHdr"
        Me.LblAutoFirstHdr.Size = New System.Drawing.Size(1030, 50)
        Me.LblAutoFirstHdr.TabIndex = 7
        Me.LblAutoFirstHdr.Text = "Выберите условия, по которым необходимо произвести расчет," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и нажмите кн" & _
            "опку ""ПРОДОЛЖИТЬ"""
        Me.LblAutoFirstHdr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanAutoKlassy
        '
        Me.PanAutoKlassy.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAutoKlassy.Controls.Add(Me.DGVKlassy)
        Me.PanAutoKlassy.Controls.Add(Me.BttAutoKlassyNext)
        Me.PanAutoKlassy.Controls.Add(Me.LblAutoKlassyHdr)
        Me.PanAutoKlassy.Enabled = False
        Me.PanAutoKlassy.Location = New System.Drawing.Point(10, 45)
        Me.PanAutoKlassy.Name = "PanAutoKlassy"
        Me.PanAutoKlassy.Size = New System.Drawing.Size(1060, 598)
        Me.PanAutoKlassy.TabIndex = 17
        Me.PanAutoKlassy.Visible = False
        '
        'DGVKlassy
        '
        Me.DGVKlassy.AllowUserToAddRows = False
        Me.DGVKlassy.AllowUserToDeleteRows = False
        Me.DGVKlassy.AllowUserToResizeColumns = False
        Me.DGVKlassy.AllowUserToResizeRows = False
        Me.DGVKlassy.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVKlassy.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVKlassy.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVKlassy.ColumnHeadersHeight = 35
        Me.DGVKlassy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVKlassy.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColKlsNum, Me.ColKlsA, Me.ColKlsB, Me.ColKlsV, Me.ColKlsG, Me.ColKlsD, Me.ColKlsE, Me.ColKlsAll})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVKlassy.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGVKlassy.Location = New System.Drawing.Point(5, 75)
        Me.DGVKlassy.MultiSelect = False
        Me.DGVKlassy.Name = "DGVKlassy"
        Me.DGVKlassy.RowHeadersVisible = False
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVKlassy.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DGVKlassy.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVKlassy.Size = New System.Drawing.Size(1050, 475)
        Me.DGVKlassy.TabIndex = 14
        '
    End Sub

End Class
