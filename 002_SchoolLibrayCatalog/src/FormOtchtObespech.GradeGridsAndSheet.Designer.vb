Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'RBttKlassSelectAll
        '
        Me.RBttKlassSelectAll.TabStop = True
        Me.RBttKlassSelectAll.Text = "ВЫБРАННЫЕ"
        Me.RBttKlassSelectAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectAll.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect8
        '
        Me.RBttKlassSelect8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect8.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect8.Location = New System.Drawing.Point(125, 82)
        Me.RBttKlassSelect8.Name = "RBttKlassSelect8"
        Me.RBttKlassSelect8.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect8.TabIndex = 8
        Me.RBttKlassSelect8.TabStop = True
        Me.RBttKlassSelect8.Text = "8"
        Me.RBttKlassSelect8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect8.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect4
        '
        Me.RBttKlassSelect4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect4.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect4.Location = New System.Drawing.Point(125, 50)
        Me.RBttKlassSelect4.Name = "RBttKlassSelect4"
        Me.RBttKlassSelect4.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect4.TabIndex = 4
        Me.RBttKlassSelect4.TabStop = True
        Me.RBttKlassSelect4.Text = "4"
        Me.RBttKlassSelect4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect4.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect11
        '
        Me.RBttKlassSelect11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect11.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect11.Location = New System.Drawing.Point(85, 114)
        Me.RBttKlassSelect11.Name = "RBttKlassSelect11"
        Me.RBttKlassSelect11.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect11.TabIndex = 11
        Me.RBttKlassSelect11.TabStop = True
        Me.RBttKlassSelect11.Text = "11"
        Me.RBttKlassSelect11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect11.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect10
        '
        Me.RBttKlassSelect10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect10.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect10.Location = New System.Drawing.Point(45, 114)
        Me.RBttKlassSelect10.Name = "RBttKlassSelect10"
        Me.RBttKlassSelect10.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect10.TabIndex = 10
        Me.RBttKlassSelect10.TabStop = True
        Me.RBttKlassSelect10.Text = "10"
        Me.RBttKlassSelect10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect10.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect7
        '
        Me.RBttKlassSelect7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect7.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect7.Location = New System.Drawing.Point(85, 82)
        Me.RBttKlassSelect7.Name = "RBttKlassSelect7"
        Me.RBttKlassSelect7.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect7.TabIndex = 7
        Me.RBttKlassSelect7.TabStop = True
        Me.RBttKlassSelect7.Text = "7"
        Me.RBttKlassSelect7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect7.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect6
        '
        Me.RBttKlassSelect6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect6.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect6.Location = New System.Drawing.Point(45, 82)
        Me.RBttKlassSelect6.Name = "RBttKlassSelect6"
        Me.RBttKlassSelect6.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect6.TabIndex = 6
        Me.RBttKlassSelect6.TabStop = True
        Me.RBttKlassSelect6.Text = "6"
        Me.RBttKlassSelect6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect6.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect9
        '
        Me.RBttKlassSelect9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect9.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect9.Location = New System.Drawing.Point(5, 114)
        Me.RBttKlassSelect9.Name = "RBttKlassSelect9"
        Me.RBttKlassSelect9.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect9.TabIndex = 9
        Me.RBttKlassSelect9.TabStop = True
        Me.RBttKlassSelect9.Text = "9"
        Me.RBttKlassSelect9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect9.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect3
        '
        Me.RBttKlassSelect3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect3.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect3.Location = New System.Drawing.Point(85, 50)
        Me.RBttKlassSelect3.Name = "RBttKlassSelect3"
        Me.RBttKlassSelect3.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect3.TabIndex = 3
        Me.RBttKlassSelect3.TabStop = True
        Me.RBttKlassSelect3.Text = "3"
        Me.RBttKlassSelect3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect3.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect5
        '
        Me.RBttKlassSelect5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect5.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect5.Location = New System.Drawing.Point(5, 82)
        Me.RBttKlassSelect5.Name = "RBttKlassSelect5"
        Me.RBttKlassSelect5.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect5.TabIndex = 5
        Me.RBttKlassSelect5.TabStop = True
        Me.RBttKlassSelect5.Text = "5"
        Me.RBttKlassSelect5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect5.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect2
        '
        Me.RBttKlassSelect2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect2.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect2.Location = New System.Drawing.Point(45, 50)
        Me.RBttKlassSelect2.Name = "RBttKlassSelect2"
        Me.RBttKlassSelect2.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect2.TabIndex = 2
        Me.RBttKlassSelect2.TabStop = True
        Me.RBttKlassSelect2.Text = "2"
        Me.RBttKlassSelect2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect2.UseVisualStyleBackColor = False

        '_____________________________________________________________
        '
        'RBttKlassSelect1
        '
        Me.RBttKlassSelect1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect1.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect1.Location = New System.Drawing.Point(5, 50)
        Me.RBttKlassSelect1.Name = "RBttKlassSelect1"
        Me.RBttKlassSelect1.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelect1.TabIndex = 1
        Me.RBttKlassSelect1.TabStop = True
        Me.RBttKlassSelect1.Text = "1"
        Me.RBttKlassSelect1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect1.UseVisualStyleBackColor = False

        '
        'GrBoxBtt
        '
        Me.GrBoxBtt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxBtt.BackColor = System.Drawing.Color.White
        Me.GrBoxBtt.Controls.Add(Me.BttSelectedClear)
        Me.GrBoxBtt.Controls.Add(Me.BttSelectedKlass)
        Me.GrBoxBtt.Controls.Add(Me.BttAddBookSelected)
        Me.GrBoxBtt.Location = New System.Drawing.Point(905, 245)
        Me.GrBoxBtt.Name = "GrBoxBtt"
        Me.GrBoxBtt.Size = New System.Drawing.Size(165, 125)
        Me.GrBoxBtt.TabIndex = 93
        Me.GrBoxBtt.TabStop = False
        '
        'BttSelectedClear
        '
        Me.BttSelectedClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSelectedClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSelectedClear.Location = New System.Drawing.Point(5, 50)
        Me.BttSelectedClear.Name = "BttSelectedClear"
        Me.BttSelectedClear.Size = New System.Drawing.Size(156, 30)
        Me.BttSelectedClear.TabIndex = 51
        Me.BttSelectedClear.Text = "ОЧИСТИТЬ ВЫБОР"
        Me.BttSelectedClear.UseVisualStyleBackColor = True
        '
        'BttSelectedKlass
        '
        Me.BttSelectedKlass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSelectedKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSelectedKlass.Location = New System.Drawing.Point(5, 85)
        Me.BttSelectedKlass.Name = "BttSelectedKlass"
        Me.BttSelectedKlass.Size = New System.Drawing.Size(156, 30)
        Me.BttSelectedKlass.TabIndex = 52
        Me.BttSelectedKlass.Text = "ВЫБОРКА КЛАССОВ"
        Me.BttSelectedKlass.UseVisualStyleBackColor = True
        '
        'BttAddBookSelected
        '
        Me.BttAddBookSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAddBookSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAddBookSelected.Location = New System.Drawing.Point(5, 15)
        Me.BttAddBookSelected.Name = "BttAddBookSelected"
        Me.BttAddBookSelected.Size = New System.Drawing.Size(156, 30)
        Me.BttAddBookSelected.TabIndex = 50
        Me.BttAddBookSelected.Text = "ДОБАВИТЬ К ОТЧЕТУ"
        Me.BttAddBookSelected.UseVisualStyleBackColor = True
        '
        'GrBoxKlass00
        '
        Me.GrBoxKlass00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass00.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass00.Controls.Add(Me.DGV_Klass00)
        Me.GrBoxKlass00.Enabled = False
        Me.GrBoxKlass00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass00.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass00.Name = "GrBoxKlass00"
        Me.GrBoxKlass00.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass00.TabIndex = 94
        Me.GrBoxKlass00.TabStop = False
        Me.GrBoxKlass00.Text = "ПОДГОТОВИТЕЛЬНЫЕ  КЛАССЫ"
        Me.GrBoxKlass00.Visible = False
        '
        'DGV_Klass00
        '
        Me.DGV_Klass00.AllowUserToAddRows = False
        Me.DGV_Klass00.AllowUserToDeleteRows = False
        Me.DGV_Klass00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass00.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass00.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass00.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass00.Name = "DGV_Klass00"
        Me.DGV_Klass00.ReadOnly = True
        Me.DGV_Klass00.RowHeadersVisible = False
        Me.DGV_Klass00.RowTemplate.Height = 28
        Me.DGV_Klass00.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass00.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass00.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass00.TabIndex = 8
        '
        'GrBoxKlass01
        '
        Me.GrBoxKlass01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass01.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass01.Controls.Add(Me.DGV_Klass01)
        Me.GrBoxKlass01.Enabled = False
        Me.GrBoxKlass01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass01.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass01.Name = "GrBoxKlass01"
        Me.GrBoxKlass01.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass01.TabIndex = 95
        Me.GrBoxKlass01.TabStop = False
        Me.GrBoxKlass01.Text = "1-e  КЛАССЫ"
        Me.GrBoxKlass01.Visible = False
        '
        'DGV_Klass01
        '
        Me.DGV_Klass01.AllowUserToAddRows = False
        Me.DGV_Klass01.AllowUserToDeleteRows = False
        Me.DGV_Klass01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass01.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass01.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass01.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass01.Name = "DGV_Klass01"
        Me.DGV_Klass01.ReadOnly = True
        Me.DGV_Klass01.RowHeadersVisible = False
        Me.DGV_Klass01.RowTemplate.Height = 28
        Me.DGV_Klass01.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass01.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass01.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass01.TabIndex = 8
        '
        'GrBoxKlass02
        '
        Me.GrBoxKlass02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass02.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass02.Controls.Add(Me.DGV_Klass02)
        Me.GrBoxKlass02.Enabled = False
        Me.GrBoxKlass02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass02.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass02.Name = "GrBoxKlass02"
        Me.GrBoxKlass02.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass02.TabIndex = 96
        Me.GrBoxKlass02.TabStop = False
        Me.GrBoxKlass02.Text = "2-e  КЛАССЫ"
        Me.GrBoxKlass02.Visible = False
        '
        'DGV_Klass02
        '
        Me.DGV_Klass02.AllowUserToAddRows = False
        Me.DGV_Klass02.AllowUserToDeleteRows = False
        Me.DGV_Klass02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass02.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass02.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass02.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass02.Name = "DGV_Klass02"
        Me.DGV_Klass02.ReadOnly = True
        Me.DGV_Klass02.RowHeadersVisible = False
        Me.DGV_Klass02.RowTemplate.Height = 28
        Me.DGV_Klass02.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass02.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass02.TabIndex = 8
        '
        'GrBoxKlass03
        '
        Me.GrBoxKlass03.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass03.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass03.Controls.Add(Me.DGV_Klass03)
        Me.GrBoxKlass03.Enabled = False
        Me.GrBoxKlass03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass03.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass03.Name = "GrBoxKlass03"
        Me.GrBoxKlass03.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass03.TabIndex = 97
        Me.GrBoxKlass03.TabStop = False
        Me.GrBoxKlass03.Text = "3-е КЛАССЫ"
        Me.GrBoxKlass03.Visible = False
        '
        'DGV_Klass03
        '
        Me.DGV_Klass03.AllowUserToAddRows = False
        Me.DGV_Klass03.AllowUserToDeleteRows = False
        Me.DGV_Klass03.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass03.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass03.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass03.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass03.Name = "DGV_Klass03"
        Me.DGV_Klass03.ReadOnly = True
        Me.DGV_Klass03.RowHeadersVisible = False
        Me.DGV_Klass03.RowTemplate.Height = 28
        Me.DGV_Klass03.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass03.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass03.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass03.TabIndex = 8
        '
        'GrBoxKlass04
        '
        Me.GrBoxKlass04.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass04.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass04.Controls.Add(Me.DGV_Klass04)
        Me.GrBoxKlass04.Enabled = False
        Me.GrBoxKlass04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass04.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass04.Name = "GrBoxKlass04"
        Me.GrBoxKlass04.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass04.TabIndex = 98
        Me.GrBoxKlass04.TabStop = False
        Me.GrBoxKlass04.Text = "4-e  КЛАССЫ"
        Me.GrBoxKlass04.Visible = False
        '
        'DGV_Klass04
        '
        Me.DGV_Klass04.AllowUserToAddRows = False
        Me.DGV_Klass04.AllowUserToDeleteRows = False
        Me.DGV_Klass04.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass04.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass04.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass04.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass04.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass04.Name = "DGV_Klass04"
        Me.DGV_Klass04.ReadOnly = True
        Me.DGV_Klass04.RowHeadersVisible = False
        Me.DGV_Klass04.RowTemplate.Height = 28
        Me.DGV_Klass04.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass04.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass04.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass04.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass04.TabIndex = 8
        '
        'GrBoxKlass05
        '
        Me.GrBoxKlass05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass05.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass05.Controls.Add(Me.DGV_Klass05)
        Me.GrBoxKlass05.Enabled = False
        Me.GrBoxKlass05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass05.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass05.Name = "GrBoxKlass05"
        Me.GrBoxKlass05.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass05.TabIndex = 99
        Me.GrBoxKlass05.TabStop = False
        Me.GrBoxKlass05.Text = "5-e  КЛАССЫ"
        Me.GrBoxKlass05.Visible = False
        '
        'DGV_Klass05
        '
        Me.DGV_Klass05.AllowUserToAddRows = False
        Me.DGV_Klass05.AllowUserToDeleteRows = False
        Me.DGV_Klass05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass05.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass05.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass05.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass05.Name = "DGV_Klass05"
        Me.DGV_Klass05.ReadOnly = True
        Me.DGV_Klass05.RowHeadersVisible = False
        Me.DGV_Klass05.RowTemplate.Height = 28
        Me.DGV_Klass05.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass05.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass05.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass05.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass05.TabIndex = 8
        '
        'GrBoxKlass06
        '
        Me.GrBoxKlass06.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass06.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass06.Controls.Add(Me.DGV_Klass06)
        Me.GrBoxKlass06.Enabled = False
        Me.GrBoxKlass06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass06.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass06.Name = "GrBoxKlass06"
        Me.GrBoxKlass06.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass06.TabIndex = 100
        Me.GrBoxKlass06.TabStop = False
        Me.GrBoxKlass06.Text = "6-e  КЛАССЫ"
        Me.GrBoxKlass06.Visible = False
        '
        'DGV_Klass06
        '
        Me.DGV_Klass06.AllowUserToAddRows = False
        Me.DGV_Klass06.AllowUserToDeleteRows = False
        Me.DGV_Klass06.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass06.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass06.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass06.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass06.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass06.Name = "DGV_Klass06"
        Me.DGV_Klass06.ReadOnly = True
        Me.DGV_Klass06.RowHeadersVisible = False
        Me.DGV_Klass06.RowTemplate.Height = 28
        Me.DGV_Klass06.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass06.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass06.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass06.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass06.TabIndex = 8
        '
        'GrBoxKlass07
        '
        Me.GrBoxKlass07.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass07.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass07.Controls.Add(Me.DGV_Klass07)
        Me.GrBoxKlass07.Enabled = False
        Me.GrBoxKlass07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass07.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass07.Name = "GrBoxKlass07"
        Me.GrBoxKlass07.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass07.TabIndex = 101
        Me.GrBoxKlass07.TabStop = False
        Me.GrBoxKlass07.Text = "7-e  КЛАССЫ"
        Me.GrBoxKlass07.Visible = False
        '
        'DGV_Klass07
        '
        Me.DGV_Klass07.AllowUserToAddRows = False
        Me.DGV_Klass07.AllowUserToDeleteRows = False
        Me.DGV_Klass07.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass07.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass07.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass07.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass07.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass07.Name = "DGV_Klass07"
        Me.DGV_Klass07.ReadOnly = True
        Me.DGV_Klass07.RowHeadersVisible = False
        Me.DGV_Klass07.RowTemplate.Height = 28
        Me.DGV_Klass07.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass07.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass07.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass07.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass07.TabIndex = 8
        '
        'GrBoxKlass08
        '
        Me.GrBoxKlass08.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass08.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass08.Controls.Add(Me.DGV_Klass08)
        Me.GrBoxKlass08.Enabled = False
        Me.GrBoxKlass08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass08.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass08.Name = "GrBoxKlass08"
        Me.GrBoxKlass08.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass08.TabIndex = 102
        Me.GrBoxKlass08.TabStop = False
        Me.GrBoxKlass08.Text = "8-e  КЛАССЫ"
        Me.GrBoxKlass08.Visible = False
        '
        'DGV_Klass08
        '
        Me.DGV_Klass08.AllowUserToAddRows = False
        Me.DGV_Klass08.AllowUserToDeleteRows = False
        Me.DGV_Klass08.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass08.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass08.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass08.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass08.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass08.Name = "DGV_Klass08"
        Me.DGV_Klass08.ReadOnly = True
        Me.DGV_Klass08.RowHeadersVisible = False
        Me.DGV_Klass08.RowTemplate.Height = 28
        Me.DGV_Klass08.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass08.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass08.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass08.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass08.TabIndex = 8
        '
        'GrBoxKlass09
        '
        Me.GrBoxKlass09.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass09.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass09.Controls.Add(Me.DGV_Klass09)
        Me.GrBoxKlass09.Enabled = False
        Me.GrBoxKlass09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass09.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass09.Name = "GrBoxKlass09"
        Me.GrBoxKlass09.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass09.TabIndex = 103
        Me.GrBoxKlass09.TabStop = False
        Me.GrBoxKlass09.Text = "9-e  КЛАССЫ"
        Me.GrBoxKlass09.Visible = False
        '
        'DGV_Klass09
        '
        Me.DGV_Klass09.AllowUserToAddRows = False
        Me.DGV_Klass09.AllowUserToDeleteRows = False
        Me.DGV_Klass09.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass09.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass09.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass09.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass09.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass09.Name = "DGV_Klass09"
        Me.DGV_Klass09.ReadOnly = True
        Me.DGV_Klass09.RowHeadersVisible = False
        Me.DGV_Klass09.RowTemplate.Height = 28
        Me.DGV_Klass09.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass09.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass09.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass09.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass09.TabIndex = 8
        '
        'GrBoxKlass10
        '
        Me.GrBoxKlass10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass10.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass10.Controls.Add(Me.DGV_Klass10)
        Me.GrBoxKlass10.Enabled = False
        Me.GrBoxKlass10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass10.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass10.Name = "GrBoxKlass10"
        Me.GrBoxKlass10.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass10.TabIndex = 104
        Me.GrBoxKlass10.TabStop = False
        Me.GrBoxKlass10.Text = "10-e  КЛАССЫ"
        Me.GrBoxKlass10.Visible = False
        '
        'DGV_Klass10
        '
        Me.DGV_Klass10.AllowUserToAddRows = False
        Me.DGV_Klass10.AllowUserToDeleteRows = False
        Me.DGV_Klass10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass10.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass10.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass10.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass10.Name = "DGV_Klass10"
        Me.DGV_Klass10.ReadOnly = True
        Me.DGV_Klass10.RowHeadersVisible = False
        Me.DGV_Klass10.RowTemplate.Height = 28
        Me.DGV_Klass10.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass10.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass10.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass10.TabIndex = 8
        '
        'GrBoxKlass11
        '
        Me.GrBoxKlass11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass11.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass11.Controls.Add(Me.DGV_Klass11)
        Me.GrBoxKlass11.Enabled = False
        Me.GrBoxKlass11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass11.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass11.Name = "GrBoxKlass11"
        Me.GrBoxKlass11.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass11.TabIndex = 105
        Me.GrBoxKlass11.TabStop = False
        Me.GrBoxKlass11.Text = "11-e  КЛАССЫ"
        Me.GrBoxKlass11.Visible = False
        '
        'DGV_Klass11
        '
        Me.DGV_Klass11.AllowUserToAddRows = False
        Me.DGV_Klass11.AllowUserToDeleteRows = False
        Me.DGV_Klass11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass11.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass11.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass11.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass11.Name = "DGV_Klass11"
        Me.DGV_Klass11.ReadOnly = True
        Me.DGV_Klass11.RowHeadersVisible = False
        Me.DGV_Klass11.RowTemplate.Height = 28
        Me.DGV_Klass11.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass11.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass11.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass11.TabIndex = 8
        '
        'GrBoxKlass12
        '
        Me.GrBoxKlass12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlass12.BackColor = System.Drawing.Color.White
        Me.GrBoxKlass12.Controls.Add(Me.DGV_Klass12)
        Me.GrBoxKlass12.Enabled = False
        Me.GrBoxKlass12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlass12.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlass12.Name = "GrBoxKlass12"
        Me.GrBoxKlass12.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlass12.TabIndex = 106
        Me.GrBoxKlass12.TabStop = False
        Me.GrBoxKlass12.Text = "12-e  КЛАССЫ"
        Me.GrBoxKlass12.Visible = False
        '
        'DGV_Klass12
        '
        Me.DGV_Klass12.AllowUserToAddRows = False
        Me.DGV_Klass12.AllowUserToDeleteRows = False
        Me.DGV_Klass12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass12.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass12.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass12.Location = New System.Drawing.Point(5, 20)
        Me.DGV_Klass12.Name = "DGV_Klass12"
        Me.DGV_Klass12.ReadOnly = True
        Me.DGV_Klass12.RowHeadersVisible = False
        Me.DGV_Klass12.RowTemplate.Height = 28
        Me.DGV_Klass12.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Klass12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass12.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass12.Size = New System.Drawing.Size(875, 570)
        Me.DGV_Klass12.TabIndex = 8
        '
        'GrBoxKlassAll
        '
        Me.GrBoxKlassAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlassAll.BackColor = System.Drawing.Color.White
        Me.GrBoxKlassAll.Controls.Add(Me.LVwParallelAll)
        Me.GrBoxKlassAll.Enabled = False
        Me.GrBoxKlassAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlassAll.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxKlassAll.Location = New System.Drawing.Point(10, 50)
        Me.GrBoxKlassAll.Name = "GrBoxKlassAll"
        Me.GrBoxKlassAll.Size = New System.Drawing.Size(885, 595)
        Me.GrBoxKlassAll.TabIndex = 107
        Me.GrBoxKlassAll.TabStop = False
        Me.GrBoxKlassAll.Text = "СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ"
        Me.GrBoxKlassAll.Visible = False
        '
        'LVwParallelAll
        '
        Me.LVwParallelAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LVwParallelAll.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVwAllCol00, Me.LVwAllCol01, Me.LVwAllCol02, Me.LVwAllCol03, Me.LVwAllCol04, Me.LVwAllCol05})
        Me.LVwParallelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallelAll.FullRowSelect = True
        Me.LVwParallelAll.GridLines = True
        Me.LVwParallelAll.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVwParallelAll.Location = New System.Drawing.Point(5, 20)
        Me.LVwParallelAll.MultiSelect = False
        Me.LVwParallelAll.Name = "LVwParallelAll"
        Me.LVwParallelAll.ShowGroups = False
        Me.LVwParallelAll.ShowItemToolTips = True
        Me.LVwParallelAll.Size = New System.Drawing.Size(875, 570)
        Me.LVwParallelAll.TabIndex = 8
        Me.LVwParallelAll.UseCompatibleStateImageBehavior = False
        Me.LVwParallelAll.View = System.Windows.Forms.View.Details
        '
        'LVwAllCol00
        '
        Me.LVwAllCol00.Text = "Параллель"
        Me.LVwAllCol00.Width = 170
        '
        'LVwAllCol01
        '
        Me.LVwAllCol01.Text = "Наименование учебника"
        Me.LVwAllCol01.Width = 256
        '
        'LVwAllCol02
        '
        Me.LVwAllCol02.Text = "Автор / Группа авторов"
        Me.LVwAllCol02.Width = 336
        '
        'LVwAllCol03
        '
        Me.LVwAllCol03.Text = "УЧБ НАЛЧ"
        Me.LVwAllCol03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol03.Width = 89
        '
        'LVwAllCol04
        '
        Me.LVwAllCol04.Text = "Класс"
        Me.LVwAllCol04.Width = 0
        '
        'LVwAllCol05
        '
        Me.LVwAllCol05.Text = "Предмет ИД"
        Me.LVwAllCol05.Width = 0
        '
        'PanGrid
        '
        Me.PanGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanGrid.BackColor = System.Drawing.Color.White
        Me.PanGrid.Controls.Add(Me.BttDataSrvGo)
        Me.PanGrid.Controls.Add(Me.BttExclPaste)
        Me.PanGrid.Controls.Add(Me.BttExclCopy)
        Me.PanGrid.Controls.Add(Me.BttExclCut)
        Me.PanGrid.Controls.Add(Me.BttClearBookExcel)
        Me.PanGrid.Controls.Add(Me.BttClearSheetExcel)
        Me.PanGrid.Controls.Add(Me.BttOtchetSaveAs)
        Me.PanGrid.Controls.Add(Me.RGrd)
        Me.PanGrid.Enabled = False
        Me.PanGrid.Location = New System.Drawing.Point(25, 25)
        Me.PanGrid.Name = "PanGrid"
        Me.PanGrid.Size = New System.Drawing.Size(1080, 650)
        Me.PanGrid.TabIndex = 108
        Me.PanGrid.Visible = False
        '
        'BttDataSrvGo
        '
        Me.BttDataSrvGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDataSrvGo.Enabled = False
        Me.BttDataSrvGo.Location = New System.Drawing.Point(120, 608)
        Me.BttDataSrvGo.Name = "BttDataSrvGo"
        Me.BttDataSrvGo.Size = New System.Drawing.Size(130, 32)
        Me.BttDataSrvGo.TabIndex = 31
        Me.BttDataSrvGo.Text = "ОТПРАВИТЬ"
        Me.BttDataSrvGo.UseVisualStyleBackColor = True
        '
        'BttExclPaste
        '
        Me.BttExclPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclPaste.BackgroundImage = My.Resources.Resource1.paste32_drk
        Me.BttExclPaste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclPaste.Location = New System.Drawing.Point(82, 608)
        Me.BttExclPaste.Name = "BttExclPaste"
        Me.BttExclPaste.Size = New System.Drawing.Size(32, 32)
        Me.BttExclPaste.TabIndex = 28
        Me.BttExclPaste.UseVisualStyleBackColor = True
        '
        'BttExclCopy
        '
        Me.BttExclCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclCopy.BackgroundImage = My.Resources.Resource1.copy32_drk
        Me.BttExclCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclCopy.Location = New System.Drawing.Point(46, 608)
        Me.BttExclCopy.Name = "BttExclCopy"
        Me.BttExclCopy.Size = New System.Drawing.Size(32, 32)
        Me.BttExclCopy.TabIndex = 29
        Me.BttExclCopy.UseVisualStyleBackColor = True
        '
        'BttExclCut
        '
        Me.BttExclCut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclCut.BackgroundImage = My.Resources.Resource1.cut32_drk
        Me.BttExclCut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclCut.Location = New System.Drawing.Point(10, 608)
        Me.BttExclCut.Name = "BttExclCut"
        Me.BttExclCut.Size = New System.Drawing.Size(32, 32)
        Me.BttExclCut.TabIndex = 30
        Me.BttExclCut.UseVisualStyleBackColor = True
        '
        'BttClearBookExcel
        '
        Me.BttClearBookExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearBookExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearBookExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearBookExcel.Location = New System.Drawing.Point(865, 610)
        Me.BttClearBookExcel.Name = "BttClearBookExcel"
        Me.BttClearBookExcel.Size = New System.Drawing.Size(200, 30)
        Me.BttClearBookExcel.TabIndex = 25
        Me.BttClearBookExcel.Text = "Очистить все"
        Me.BttClearBookExcel.UseVisualStyleBackColor = True
        '
        'BttClearSheetExcel
        '
        Me.BttClearSheetExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearSheetExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearSheetExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearSheetExcel.Location = New System.Drawing.Point(654, 610)
        Me.BttClearSheetExcel.Name = "BttClearSheetExcel"
        Me.BttClearSheetExcel.Size = New System.Drawing.Size(200, 30)
        Me.BttClearSheetExcel.TabIndex = 26
        Me.BttClearSheetExcel.Text = "Очистить лист"
        Me.BttClearSheetExcel.UseVisualStyleBackColor = True
        '
        'BttOtchetSaveAs
        '
        Me.BttOtchetSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttOtchetSaveAs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttOtchetSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOtchetSaveAs.Location = New System.Drawing.Point(443, 610)
        Me.BttOtchetSaveAs.Name = "BttOtchetSaveAs"
        Me.BttOtchetSaveAs.Size = New System.Drawing.Size(200, 30)
        Me.BttOtchetSaveAs.TabIndex = 27
        Me.BttOtchetSaveAs.Text = "Сохранить как..."
        Me.BttOtchetSaveAs.UseVisualStyleBackColor = True
        '
        'RGrd
        '
        Me.RGrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RGrd.BackColor = System.Drawing.Color.White
        Me.RGrd.ColumnHeaderContextMenuStrip = Nothing
        Me.RGrd.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RGrd.LeadHeaderContextMenuStrip = Nothing
        Me.RGrd.Location = New System.Drawing.Point(10, 50)
        Me.RGrd.Name = "RGrd"
        Me.RGrd.RowHeaderContextMenuStrip = Nothing
        Me.RGrd.Script = Nothing
        Me.RGrd.SheetTabContextMenuStrip = Nothing
        Me.RGrd.SheetTabNewButtonVisible = True
        Me.RGrd.SheetTabVisible = True
        Me.RGrd.SheetTabWidth = 300
        Me.RGrd.ShowScrollEndSpacing = True
        Me.RGrd.Size = New System.Drawing.Size(1060, 550)
        Me.RGrd.TabIndex = 24
        '
        'PicBoxWite
        '
        Me.PicBoxWite.BackColor = System.Drawing.Color.White
        Me.PicBoxWite.Image = My.Resources.Resource1.waiting_transparnt
        Me.PicBoxWite.Location = New System.Drawing.Point(385, 310)
        Me.PicBoxWite.Name = "PicBoxWite"
        Me.PicBoxWite.Size = New System.Drawing.Size(64, 64)
        Me.PicBoxWite.TabIndex = 109
        Me.PicBoxWite.TabStop = False
        Me.PicBoxWite.Visible = False
        '
        'PanKlassesSelect
        '
        Me.PanKlassesSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)

    End Sub

End Class
