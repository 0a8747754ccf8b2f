Partial Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'RBttKlassSelect1
        '
        Me.RBttKlassSelect1.TabStop = True
        Me.RBttKlassSelect1.Text = "1"
        Me.RBttKlassSelect1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect1.UseVisualStyleBackColor = False
        '
        'GrBoxBtt
        '
        Me.GrBoxBtt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxBtt.Controls.Add(Me.BttSelectedClear01)
        Me.GrBoxBtt.Controls.Add(Me.BttAutoCreate)
        Me.GrBoxBtt.Controls.Add(Me.BttAddBookSelected)
        Me.GrBoxBtt.Location = New System.Drawing.Point(843, 172)
        Me.GrBoxBtt.Name = "GrBoxBtt"
        Me.GrBoxBtt.Size = New System.Drawing.Size(185, 101)
        Me.GrBoxBtt.TabIndex = 58
        Me.GrBoxBtt.TabStop = False
        '
        'BttSelectedClear01
        '
        Me.BttSelectedClear01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSelectedClear01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSelectedClear01.Location = New System.Drawing.Point(5, 40)
        Me.BttSelectedClear01.Name = "BttSelectedClear01"
        Me.BttSelectedClear01.Size = New System.Drawing.Size(176, 26)
        Me.BttSelectedClear01.TabIndex = 51
        Me.BttSelectedClear01.Text = "ОЧИСТИТЬ ВЫБОР"
        Me.BttSelectedClear01.UseVisualStyleBackColor = True
        '
        'BttAutoCreate
        '
        Me.BttAutoCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAutoCreate.Enabled = False
        Me.BttAutoCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAutoCreate.Location = New System.Drawing.Point(5, 70)
        Me.BttAutoCreate.Name = "BttAutoCreate"
        Me.BttAutoCreate.Size = New System.Drawing.Size(176, 26)
        Me.BttAutoCreate.TabIndex = 52
        Me.BttAutoCreate.Text = "АВТОФОРМИРОВАНИЕ"
        Me.BttAutoCreate.UseVisualStyleBackColor = True
        '
        'BttAddBookSelected
        '
        Me.BttAddBookSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAddBookSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAddBookSelected.Location = New System.Drawing.Point(5, 10)
        Me.BttAddBookSelected.Name = "BttAddBookSelected"
        Me.BttAddBookSelected.Size = New System.Drawing.Size(176, 26)
        Me.BttAddBookSelected.TabIndex = 50
        Me.BttAddBookSelected.Text = "ДОБАВИТЬ К ОТЧЕТУ"
        Me.BttAddBookSelected.UseVisualStyleBackColor = True
        '
        'GrBoxKlss00
        '
        Me.GrBoxKlss00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss00.Controls.Add(Me.LVwParallel0)
        Me.GrBoxKlss00.Controls.Add(Me.Lbl00HdrDGV)
        Me.GrBoxKlss00.Controls.Add(Me.DGV_Klass00)
        Me.GrBoxKlss00.Enabled = False
        Me.GrBoxKlss00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss00.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss00.Name = "GrBoxKlss00"
        Me.GrBoxKlss00.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss00.TabIndex = 55
        Me.GrBoxKlss00.TabStop = False
        Me.GrBoxKlss00.Text = "ПОДГОТОВИТЕЛЬНЫЕ  КЛАССЫ"
        Me.GrBoxKlss00.Visible = False
        '
        'LVwParallel0
        '
        Me.LVwParallel0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel0.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw00Col01, Me.LVw00Col02, Me.LVw00Col03, Me.LVw00Col04})
        Me.LVwParallel0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel0.FullRowSelect = True
        Me.LVwParallel0.GridLines = True
        Me.LVwParallel0.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel0.MultiSelect = False
        Me.LVwParallel0.Name = "LVwParallel0"
        Me.LVwParallel0.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel0.TabIndex = 20
        Me.LVwParallel0.UseCompatibleStateImageBehavior = False
        Me.LVwParallel0.View = System.Windows.Forms.View.Details
        '
        'LVw00Col01
        '
        Me.LVw00Col01.Text = "Предмет"
        Me.LVw00Col01.Width = 275
        '
        'LVw00Col02
        '
        Me.LVw00Col02.Text = "Автор / Авторская группа"
        Me.LVw00Col02.Width = 275
        '
        'LVw00Col03
        '
        Me.LVw00Col03.Text = "Класс"
        Me.LVw00Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw00Col03.Width = 70
        '
        'LVw00Col04
        '
        Me.LVw00Col04.Text = "Кол-во"
        Me.LVw00Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw00Col04.Width = 129
        '
        'Lbl00HdrDGV
        '
        Me.Lbl00HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl00HdrDGV.AutoSize = True
        Me.Lbl00HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl00HdrDGV.Name = "Lbl00HdrDGV"
        Me.Lbl00HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl00HdrDGV.TabIndex = 2
        Me.Lbl00HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass00
        '
        Me.DGV_Klass00.AllowUserToAddRows = False
        Me.DGV_Klass00.AllowUserToDeleteRows = False
        Me.DGV_Klass00.AllowUserToResizeRows = False
        Me.DGV_Klass00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass00.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass00.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass00.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass00.MultiSelect = False
        Me.DGV_Klass00.Name = "DGV_Klass00"
        Me.DGV_Klass00.ReadOnly = True
        Me.DGV_Klass00.RowHeadersVisible = False
        Me.DGV_Klass00.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass00.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass00.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass00.TabIndex = 0
        '
        'GrBoxKlss01
        '
        Me.GrBoxKlss01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss01.Controls.Add(Me.LVwParallel1)
        Me.GrBoxKlss01.Controls.Add(Me.Lbl01HdrDGV)
        Me.GrBoxKlss01.Controls.Add(Me.DGV_Klass01)
        Me.GrBoxKlss01.Enabled = False
        Me.GrBoxKlss01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss01.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss01.Name = "GrBoxKlss01"
        Me.GrBoxKlss01.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss01.TabIndex = 47
        Me.GrBoxKlss01.TabStop = False
        Me.GrBoxKlss01.Text = "1-е КЛАССЫ"
        Me.GrBoxKlss01.Visible = False
        '
        'LVwParallel1
        '
        Me.LVwParallel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw01Col01, Me.LVw01Col02, Me.LVw01Col03, Me.LVw01Col04})
        Me.LVwParallel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel1.FullRowSelect = True
        Me.LVwParallel1.GridLines = True
        Me.LVwParallel1.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel1.MultiSelect = False
        Me.LVwParallel1.Name = "LVwParallel1"
        Me.LVwParallel1.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel1.TabIndex = 20
        Me.LVwParallel1.UseCompatibleStateImageBehavior = False
        Me.LVwParallel1.View = System.Windows.Forms.View.Details
        '
        'LVw01Col01
        '
        Me.LVw01Col01.Text = "Предмет"
        Me.LVw01Col01.Width = 275
        '
        'LVw01Col02
        '
        Me.LVw01Col02.Text = "Автор / Авторская группа"
        Me.LVw01Col02.Width = 275
        '
        'LVw01Col03
        '
        Me.LVw01Col03.Text = "Класс"
        Me.LVw01Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw01Col03.Width = 70
        '
        'LVw01Col04
        '
        Me.LVw01Col04.Text = "Кол-во"
        Me.LVw01Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw01Col04.Width = 129
        '
        'Lbl01HdrDGV
        '
        Me.Lbl01HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl01HdrDGV.AutoSize = True
        Me.Lbl01HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl01HdrDGV.Name = "Lbl01HdrDGV"
        Me.Lbl01HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl01HdrDGV.TabIndex = 2
        Me.Lbl01HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass01
        '
        Me.DGV_Klass01.AllowUserToAddRows = False
        Me.DGV_Klass01.AllowUserToDeleteRows = False
        Me.DGV_Klass01.AllowUserToResizeRows = False
        Me.DGV_Klass01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass01.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass01.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass01.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass01.MultiSelect = False
        Me.DGV_Klass01.Name = "DGV_Klass01"
        Me.DGV_Klass01.ReadOnly = True
        Me.DGV_Klass01.RowHeadersVisible = False
        Me.DGV_Klass01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass01.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass01.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass01.TabIndex = 0
        '
        'GrBoxKlss02
        '
        Me.GrBoxKlss02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss02.Controls.Add(Me.LVwParallel2)
        Me.GrBoxKlss02.Controls.Add(Me.Lbl02HdrDGV)
        Me.GrBoxKlss02.Controls.Add(Me.DGV_Klass02)
        Me.GrBoxKlss02.Enabled = False
        Me.GrBoxKlss02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss02.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss02.Name = "GrBoxKlss02"
        Me.GrBoxKlss02.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss02.TabIndex = 46
        Me.GrBoxKlss02.TabStop = False
        Me.GrBoxKlss02.Text = "2-е КЛАССЫ"
        Me.GrBoxKlss02.Visible = False
        '
        'LVwParallel2
        '
        Me.LVwParallel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw02Col01, Me.LVw02Col02, Me.LVw02Col03, Me.LVw02Col04})
        Me.LVwParallel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel2.FullRowSelect = True
        Me.LVwParallel2.GridLines = True
        Me.LVwParallel2.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel2.MultiSelect = False
        Me.LVwParallel2.Name = "LVwParallel2"
        Me.LVwParallel2.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel2.TabIndex = 7
        Me.LVwParallel2.UseCompatibleStateImageBehavior = False
        Me.LVwParallel2.View = System.Windows.Forms.View.Details
        '
        'LVw02Col01
        '
        Me.LVw02Col01.Text = "Предмет"
        Me.LVw02Col01.Width = 275
        '
        'LVw02Col02
        '
        Me.LVw02Col02.Text = "Автор / Авторская группа"
        Me.LVw02Col02.Width = 275
        '
        'LVw02Col03
        '
        Me.LVw02Col03.Text = "Класс"
        Me.LVw02Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw02Col03.Width = 70
        '
        'LVw02Col04
        '
        Me.LVw02Col04.Text = "Кол-во"
        Me.LVw02Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw02Col04.Width = 129
        '
        'Lbl02HdrDGV
        '
        Me.Lbl02HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl02HdrDGV.AutoSize = True
        Me.Lbl02HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl02HdrDGV.Name = "Lbl02HdrDGV"
        Me.Lbl02HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl02HdrDGV.TabIndex = 6
        Me.Lbl02HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass02
        '
        Me.DGV_Klass02.AllowUserToAddRows = False
        Me.DGV_Klass02.AllowUserToDeleteRows = False
        Me.DGV_Klass02.AllowUserToResizeRows = False
        Me.DGV_Klass02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass02.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass02.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass02.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass02.MultiSelect = False
        Me.DGV_Klass02.Name = "DGV_Klass02"
        Me.DGV_Klass02.ReadOnly = True
        Me.DGV_Klass02.RowHeadersVisible = False
        Me.DGV_Klass02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass02.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass02.TabIndex = 3
        '
        'GrBoxKlss03
        '
        Me.GrBoxKlss03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss03.Controls.Add(Me.LVwParallel3)
        Me.GrBoxKlss03.Controls.Add(Me.Lbl03HdrDGV)
        Me.GrBoxKlss03.Controls.Add(Me.DGV_Klass03)
        Me.GrBoxKlss03.Enabled = False
        Me.GrBoxKlss03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss03.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss03.Name = "GrBoxKlss03"
        Me.GrBoxKlss03.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss03.TabIndex = 45
        Me.GrBoxKlss03.TabStop = False
        Me.GrBoxKlss03.Text = "3-е КЛАССЫ"
        Me.GrBoxKlss03.Visible = False
        '
        'LVwParallel3
        '
        Me.LVwParallel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw03Col01, Me.LVw03Col02, Me.LVw03Col03, Me.LVw03Col04})
        Me.LVwParallel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel3.FullRowSelect = True
        Me.LVwParallel3.GridLines = True
        Me.LVwParallel3.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel3.MultiSelect = False
        Me.LVwParallel3.Name = "LVwParallel3"
        Me.LVwParallel3.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel3.TabIndex = 7
        Me.LVwParallel3.UseCompatibleStateImageBehavior = False
        Me.LVwParallel3.View = System.Windows.Forms.View.Details
        '
        'LVw03Col01
        '
        Me.LVw03Col01.Text = "Предмет"
        Me.LVw03Col01.Width = 275
        '
        'LVw03Col02
        '
        Me.LVw03Col02.Text = "Автор / Авторская группа"
        Me.LVw03Col02.Width = 275
        '
        'LVw03Col03
        '
        Me.LVw03Col03.Text = "Класс"
        Me.LVw03Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw03Col03.Width = 70
        '
        'LVw03Col04
        '
        Me.LVw03Col04.Text = "Кол-во"
        Me.LVw03Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw03Col04.Width = 129
        '
        'Lbl03HdrDGV
        '
        Me.Lbl03HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl03HdrDGV.AutoSize = True
        Me.Lbl03HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl03HdrDGV.Name = "Lbl03HdrDGV"
        Me.Lbl03HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl03HdrDGV.TabIndex = 6
        Me.Lbl03HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass03
        '
        Me.DGV_Klass03.AllowUserToAddRows = False
        Me.DGV_Klass03.AllowUserToDeleteRows = False
        Me.DGV_Klass03.AllowUserToResizeRows = False
        Me.DGV_Klass03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass03.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass03.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass03.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass03.MultiSelect = False
        Me.DGV_Klass03.Name = "DGV_Klass03"
        Me.DGV_Klass03.ReadOnly = True
        Me.DGV_Klass03.RowHeadersVisible = False
        Me.DGV_Klass03.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass03.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass03.TabIndex = 3
        '
        'GrBoxKlss04
        '
        Me.GrBoxKlss04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss04.Controls.Add(Me.LVwParallel4)
        Me.GrBoxKlss04.Controls.Add(Me.Lbl04HdrDGV)
        Me.GrBoxKlss04.Controls.Add(Me.DGV_Klass04)
        Me.GrBoxKlss04.Enabled = False
        Me.GrBoxKlss04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss04.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss04.Name = "GrBoxKlss04"
        Me.GrBoxKlss04.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss04.TabIndex = 44
        Me.GrBoxKlss04.TabStop = False
        Me.GrBoxKlss04.Text = "4-е КЛАССЫ"
        Me.GrBoxKlss04.Visible = False
        '
        'LVwParallel4
        '
        Me.LVwParallel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw04Col01, Me.LVw04Col02, Me.LVw04Col03, Me.LVw04Col04})
        Me.LVwParallel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel4.FullRowSelect = True
        Me.LVwParallel4.GridLines = True
        Me.LVwParallel4.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel4.MultiSelect = False
        Me.LVwParallel4.Name = "LVwParallel4"
        Me.LVwParallel4.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel4.TabIndex = 7
        Me.LVwParallel4.UseCompatibleStateImageBehavior = False
        Me.LVwParallel4.View = System.Windows.Forms.View.Details
        '
        'LVw04Col01
        '
        Me.LVw04Col01.Text = "Предмет"
        Me.LVw04Col01.Width = 275
        '
        'LVw04Col02
        '
        Me.LVw04Col02.Text = "Автор / Авторская группа"
        Me.LVw04Col02.Width = 275
        '
        'LVw04Col03
        '
        Me.LVw04Col03.Text = "Класс"
        Me.LVw04Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw04Col03.Width = 70
        '
        'LVw04Col04
        '
        Me.LVw04Col04.Text = "Кол-во"
        Me.LVw04Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw04Col04.Width = 129
        '
        'Lbl04HdrDGV
        '
        Me.Lbl04HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl04HdrDGV.AutoSize = True
        Me.Lbl04HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl04HdrDGV.Name = "Lbl04HdrDGV"
        Me.Lbl04HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl04HdrDGV.TabIndex = 6
        Me.Lbl04HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass04
        '
        Me.DGV_Klass04.AllowUserToAddRows = False
        Me.DGV_Klass04.AllowUserToDeleteRows = False
        Me.DGV_Klass04.AllowUserToResizeRows = False
        Me.DGV_Klass04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass04.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass04.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass04.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass04.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass04.MultiSelect = False
        Me.DGV_Klass04.Name = "DGV_Klass04"
        Me.DGV_Klass04.ReadOnly = True
        Me.DGV_Klass04.RowHeadersVisible = False
        Me.DGV_Klass04.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass04.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass04.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass04.TabIndex = 3
        '
        'GrBoxKlss05
        '
        Me.GrBoxKlss05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss05.Controls.Add(Me.LVwParallel5)
        Me.GrBoxKlss05.Controls.Add(Me.Lbl05HdrDGV)
        Me.GrBoxKlss05.Controls.Add(Me.DGV_Klass05)
        Me.GrBoxKlss05.Enabled = False
        Me.GrBoxKlss05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss05.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss05.Name = "GrBoxKlss05"
        Me.GrBoxKlss05.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss05.TabIndex = 48
        Me.GrBoxKlss05.TabStop = False
        Me.GrBoxKlss05.Text = "5-е КЛАССЫ"
        Me.GrBoxKlss05.Visible = False
        '
        'LVwParallel5
        '
        Me.LVwParallel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw05Col01, Me.LVw05Col02, Me.LVw05Col03, Me.LVw05Col04})
        Me.LVwParallel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel5.FullRowSelect = True
        Me.LVwParallel5.GridLines = True
        Me.LVwParallel5.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel5.MultiSelect = False
        Me.LVwParallel5.Name = "LVwParallel5"
        Me.LVwParallel5.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel5.TabIndex = 7
        Me.LVwParallel5.UseCompatibleStateImageBehavior = False
        Me.LVwParallel5.View = System.Windows.Forms.View.Details
        '
        'LVw05Col01
        '
        Me.LVw05Col01.Text = "Предмет"
        Me.LVw05Col01.Width = 275
        '
        'LVw05Col02
        '
        Me.LVw05Col02.Text = "Автор / Авторская группа"
        Me.LVw05Col02.Width = 275
        '
        'LVw05Col03
        '
        Me.LVw05Col03.Text = "Класс"
        Me.LVw05Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw05Col03.Width = 70
        '
        'LVw05Col04
        '
        Me.LVw05Col04.Text = "Кол-во"
        Me.LVw05Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw05Col04.Width = 129
        '
        'Lbl05HdrDGV
        '
        Me.Lbl05HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl05HdrDGV.AutoSize = True
        Me.Lbl05HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl05HdrDGV.Name = "Lbl05HdrDGV"
        Me.Lbl05HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl05HdrDGV.TabIndex = 6
        Me.Lbl05HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass05
        '
        Me.DGV_Klass05.AllowUserToAddRows = False
        Me.DGV_Klass05.AllowUserToDeleteRows = False
        Me.DGV_Klass05.AllowUserToResizeRows = False
        Me.DGV_Klass05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass05.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass05.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass05.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass05.MultiSelect = False
        Me.DGV_Klass05.Name = "DGV_Klass05"
        Me.DGV_Klass05.ReadOnly = True
        Me.DGV_Klass05.RowHeadersVisible = False
        Me.DGV_Klass05.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass05.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass05.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass05.TabIndex = 3
        '
        'GrBoxKlss06
        '
        Me.GrBoxKlss06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss06.Controls.Add(Me.LVwParallel6)
        Me.GrBoxKlss06.Controls.Add(Me.Lbl06HdrDGV)
        Me.GrBoxKlss06.Controls.Add(Me.DGV_Klass06)
        Me.GrBoxKlss06.Enabled = False
        Me.GrBoxKlss06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss06.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss06.Name = "GrBoxKlss06"
        Me.GrBoxKlss06.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss06.TabIndex = 43
        Me.GrBoxKlss06.TabStop = False
        Me.GrBoxKlss06.Text = "6-е КЛАССЫ"
        Me.GrBoxKlss06.Visible = False
        '
        'LVwParallel6
        '
        Me.LVwParallel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw06Col01, Me.LVw06Col02, Me.LVw06Col03, Me.LVw06Col04})
        Me.LVwParallel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel6.FullRowSelect = True
        Me.LVwParallel6.GridLines = True
        Me.LVwParallel6.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel6.MultiSelect = False
        Me.LVwParallel6.Name = "LVwParallel6"
        Me.LVwParallel6.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel6.TabIndex = 7
        Me.LVwParallel6.UseCompatibleStateImageBehavior = False
        Me.LVwParallel6.View = System.Windows.Forms.View.Details
        '
        'LVw06Col01
        '
        Me.LVw06Col01.Text = "Предмет"
        Me.LVw06Col01.Width = 275
        '
        'LVw06Col02
        '
        Me.LVw06Col02.Text = "Автор / Авторская группа"
        Me.LVw06Col02.Width = 275
        '
        'LVw06Col03
        '
        Me.LVw06Col03.Text = "Класс"
        Me.LVw06Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw06Col03.Width = 70
        '
        'LVw06Col04
        '
        Me.LVw06Col04.Text = "Кол-во"
        Me.LVw06Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw06Col04.Width = 129
        '
        'Lbl06HdrDGV
        '
        Me.Lbl06HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl06HdrDGV.AutoSize = True
        Me.Lbl06HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl06HdrDGV.Name = "Lbl06HdrDGV"
        Me.Lbl06HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl06HdrDGV.TabIndex = 6
        Me.Lbl06HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass06
        '
        Me.DGV_Klass06.AllowUserToAddRows = False
        Me.DGV_Klass06.AllowUserToDeleteRows = False
        Me.DGV_Klass06.AllowUserToResizeRows = False
        Me.DGV_Klass06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass06.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass06.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass06.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass06.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass06.MultiSelect = False
        Me.DGV_Klass06.Name = "DGV_Klass06"
        Me.DGV_Klass06.ReadOnly = True
        Me.DGV_Klass06.RowHeadersVisible = False
        Me.DGV_Klass06.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass06.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass06.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass06.TabIndex = 3
        '
        'GrBoxKlss07
        '
        Me.GrBoxKlss07.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss07.Controls.Add(Me.LVwParallel7)
        Me.GrBoxKlss07.Controls.Add(Me.Lbl07HdrDGV)
        Me.GrBoxKlss07.Controls.Add(Me.DGV_Klass07)
        Me.GrBoxKlss07.Enabled = False
        Me.GrBoxKlss07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss07.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss07.Name = "GrBoxKlss07"
        Me.GrBoxKlss07.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss07.TabIndex = 42
        Me.GrBoxKlss07.TabStop = False
        Me.GrBoxKlss07.Text = "7-е КЛАССЫ"
        Me.GrBoxKlss07.Visible = False
        '
        'LVwParallel7
        '
        Me.LVwParallel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw07Col01, Me.LVw07Col02, Me.LVw07Col03, Me.LVw07Col04})
        Me.LVwParallel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel7.FullRowSelect = True
        Me.LVwParallel7.GridLines = True
        Me.LVwParallel7.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel7.MultiSelect = False
        Me.LVwParallel7.Name = "LVwParallel7"
        Me.LVwParallel7.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel7.TabIndex = 7
        Me.LVwParallel7.UseCompatibleStateImageBehavior = False
        Me.LVwParallel7.View = System.Windows.Forms.View.Details
        '
        'LVw07Col01
        '
        Me.LVw07Col01.Text = "Предмет"
        Me.LVw07Col01.Width = 275
        '
        'LVw07Col02
        '
        Me.LVw07Col02.Text = "Автор / Авторская группа"
        Me.LVw07Col02.Width = 275
        '
        'LVw07Col03
        '
        Me.LVw07Col03.Text = "Класс"
        Me.LVw07Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw07Col03.Width = 70
        '
        'LVw07Col04
        '
        Me.LVw07Col04.Text = "Кол-во"
        Me.LVw07Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw07Col04.Width = 129
        '
        'Lbl07HdrDGV
        '
        Me.Lbl07HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl07HdrDGV.AutoSize = True
        Me.Lbl07HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl07HdrDGV.Name = "Lbl07HdrDGV"
        Me.Lbl07HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl07HdrDGV.TabIndex = 6
        Me.Lbl07HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass07
        '
        Me.DGV_Klass07.AllowUserToAddRows = False
        Me.DGV_Klass07.AllowUserToDeleteRows = False
        Me.DGV_Klass07.AllowUserToResizeRows = False
        Me.DGV_Klass07.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass07.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass07.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass07.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass07.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass07.MultiSelect = False
        Me.DGV_Klass07.Name = "DGV_Klass07"
        Me.DGV_Klass07.ReadOnly = True
        Me.DGV_Klass07.RowHeadersVisible = False
        Me.DGV_Klass07.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass07.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass07.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass07.TabIndex = 3
        '
        'GrBoxKlss08
        '
        Me.GrBoxKlss08.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss08.Controls.Add(Me.LVwParallel8)
        Me.GrBoxKlss08.Controls.Add(Me.Lbl08HdrDGV)
        Me.GrBoxKlss08.Controls.Add(Me.DGV_Klass08)
        Me.GrBoxKlss08.Enabled = False
        Me.GrBoxKlss08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss08.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss08.Name = "GrBoxKlss08"
        Me.GrBoxKlss08.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss08.TabIndex = 41
        Me.GrBoxKlss08.TabStop = False
        Me.GrBoxKlss08.Text = "8-е КЛАССЫ"
        Me.GrBoxKlss08.Visible = False
        '
        'LVwParallel8
        '
        Me.LVwParallel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw08Col01, Me.LVw08Col02, Me.LVw08Col03, Me.LVw08Col04})
        Me.LVwParallel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel8.FullRowSelect = True
        Me.LVwParallel8.GridLines = True
        Me.LVwParallel8.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel8.MultiSelect = False
        Me.LVwParallel8.Name = "LVwParallel8"
        Me.LVwParallel8.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel8.TabIndex = 7
        Me.LVwParallel8.UseCompatibleStateImageBehavior = False
        Me.LVwParallel8.View = System.Windows.Forms.View.Details
        '
        'LVw08Col01
        '
        Me.LVw08Col01.Text = "Предмет"
        Me.LVw08Col01.Width = 275
        '
        'LVw08Col02
        '
        Me.LVw08Col02.Text = "Автор / Авторская группа"
        Me.LVw08Col02.Width = 275
        '
        'LVw08Col03
        '
        Me.LVw08Col03.Text = "Класс"
        Me.LVw08Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw08Col03.Width = 70
        '
        'LVw08Col04
        '
        Me.LVw08Col04.Text = "Кол-во"
        Me.LVw08Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw08Col04.Width = 129
        '
        'Lbl08HdrDGV
        '
        Me.Lbl08HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl08HdrDGV.AutoSize = True
        Me.Lbl08HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl08HdrDGV.Name = "Lbl08HdrDGV"
        Me.Lbl08HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl08HdrDGV.TabIndex = 6
        Me.Lbl08HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass08
        '
        Me.DGV_Klass08.AllowUserToAddRows = False
        Me.DGV_Klass08.AllowUserToDeleteRows = False
        Me.DGV_Klass08.AllowUserToResizeRows = False
        Me.DGV_Klass08.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass08.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass08.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass08.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass08.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass08.MultiSelect = False
        Me.DGV_Klass08.Name = "DGV_Klass08"
        Me.DGV_Klass08.ReadOnly = True
        Me.DGV_Klass08.RowHeadersVisible = False
        Me.DGV_Klass08.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass08.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass08.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass08.TabIndex = 3
        '
        'GrBoxKlss09
        '
        Me.GrBoxKlss09.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss09.Controls.Add(Me.LVwParallel9)
        Me.GrBoxKlss09.Controls.Add(Me.Lbl09HdrDGV)
        Me.GrBoxKlss09.Controls.Add(Me.DGV_Klass09)
        Me.GrBoxKlss09.Enabled = False
        Me.GrBoxKlss09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss09.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss09.Name = "GrBoxKlss09"
        Me.GrBoxKlss09.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss09.TabIndex = 40
        Me.GrBoxKlss09.TabStop = False
        Me.GrBoxKlss09.Text = "9-е КЛАССЫ"
        Me.GrBoxKlss09.Visible = False
        '
        'LVwParallel9
        '
        Me.LVwParallel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel9.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw09Col01, Me.LVw09Col02, Me.LVw09Col03, Me.LVw09Col04})
        Me.LVwParallel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel9.FullRowSelect = True
        Me.LVwParallel9.GridLines = True
        Me.LVwParallel9.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel9.MultiSelect = False
        Me.LVwParallel9.Name = "LVwParallel9"
        Me.LVwParallel9.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel9.TabIndex = 7
        Me.LVwParallel9.UseCompatibleStateImageBehavior = False
        Me.LVwParallel9.View = System.Windows.Forms.View.Details
        '
        'LVw09Col01
        '
        Me.LVw09Col01.Text = "Предмет"
        Me.LVw09Col01.Width = 275
        '
        'LVw09Col02
        '
        Me.LVw09Col02.Text = "Автор / Авторская группа"
        Me.LVw09Col02.Width = 275
        '
        'LVw09Col03
        '
        Me.LVw09Col03.Text = "Класс"
        Me.LVw09Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw09Col03.Width = 70
        '
        'LVw09Col04
        '
        Me.LVw09Col04.Text = "Кол-во"
        Me.LVw09Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw09Col04.Width = 129
        '
        'Lbl09HdrDGV
        '
        Me.Lbl09HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl09HdrDGV.AutoSize = True
        Me.Lbl09HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl09HdrDGV.Name = "Lbl09HdrDGV"
        Me.Lbl09HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl09HdrDGV.TabIndex = 6
        Me.Lbl09HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass09
        '
        Me.DGV_Klass09.AllowUserToAddRows = False
        Me.DGV_Klass09.AllowUserToDeleteRows = False
        Me.DGV_Klass09.AllowUserToResizeRows = False
        Me.DGV_Klass09.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass09.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass09.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass09.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass09.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass09.MultiSelect = False
        Me.DGV_Klass09.Name = "DGV_Klass09"
        Me.DGV_Klass09.ReadOnly = True
        Me.DGV_Klass09.RowHeadersVisible = False
        Me.DGV_Klass09.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass09.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass09.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass09.TabIndex = 3
        '
        'GrBoxKlss10
        '
        Me.GrBoxKlss10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss10.Controls.Add(Me.LVwParallel10)
        Me.GrBoxKlss10.Controls.Add(Me.Lbl10HdrDGV)
        Me.GrBoxKlss10.Controls.Add(Me.DGV_Klass10)
        Me.GrBoxKlss10.Enabled = False
        Me.GrBoxKlss10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss10.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss10.Name = "GrBoxKlss10"
        Me.GrBoxKlss10.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss10.TabIndex = 39
        Me.GrBoxKlss10.TabStop = False
        Me.GrBoxKlss10.Text = "10-е КЛАССЫ"
        Me.GrBoxKlss10.Visible = False
        '
        'LVwParallel10
        '
        Me.LVwParallel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel10.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw10Col01, Me.LVw10Col02, Me.LVw10Col03, Me.LVw10Col04})
        Me.LVwParallel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel10.FullRowSelect = True
        Me.LVwParallel10.GridLines = True
        Me.LVwParallel10.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel10.MultiSelect = False
        Me.LVwParallel10.Name = "LVwParallel10"
        Me.LVwParallel10.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel10.TabIndex = 7
        Me.LVwParallel10.UseCompatibleStateImageBehavior = False
        Me.LVwParallel10.View = System.Windows.Forms.View.Details
        '
        'LVw10Col01
        '
        Me.LVw10Col01.Text = "Предмет"
        Me.LVw10Col01.Width = 275
        '
        'LVw10Col02
        '
        Me.LVw10Col02.Text = "Автор / Авторская группа"
        Me.LVw10Col02.Width = 275
        '
        'LVw10Col03
        '
        Me.LVw10Col03.Text = "Класс"
        Me.LVw10Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw10Col03.Width = 70
        '
        'LVw10Col04
        '
        Me.LVw10Col04.Text = "Кол-во"
        Me.LVw10Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw10Col04.Width = 129
        '
        'Lbl10HdrDGV
        '
        Me.Lbl10HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl10HdrDGV.AutoSize = True
        Me.Lbl10HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl10HdrDGV.Name = "Lbl10HdrDGV"
        Me.Lbl10HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl10HdrDGV.TabIndex = 6
        Me.Lbl10HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass10
        '
        Me.DGV_Klass10.AllowUserToAddRows = False
        Me.DGV_Klass10.AllowUserToDeleteRows = False
        Me.DGV_Klass10.AllowUserToResizeRows = False
        Me.DGV_Klass10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass10.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass10.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass10.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass10.MultiSelect = False
        Me.DGV_Klass10.Name = "DGV_Klass10"
        Me.DGV_Klass10.ReadOnly = True
        Me.DGV_Klass10.RowHeadersVisible = False
        Me.DGV_Klass10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass10.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass10.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass10.TabIndex = 3
        '
        'GrBoxKlss11
        '
        Me.GrBoxKlss11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss11.Controls.Add(Me.LVwParallel11)
        Me.GrBoxKlss11.Controls.Add(Me.Lbl11HdrDGV)
        Me.GrBoxKlss11.Controls.Add(Me.DGV_Klass11)
        Me.GrBoxKlss11.Enabled = False
        Me.GrBoxKlss11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss11.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss11.Name = "GrBoxKlss11"
        Me.GrBoxKlss11.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss11.TabIndex = 38
        Me.GrBoxKlss11.TabStop = False
        Me.GrBoxKlss11.Text = "11-е КЛАССЫ"
        Me.GrBoxKlss11.Visible = False
        '
        'LVwParallel11
        '
        Me.LVwParallel11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVwParallel11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw11Col01, Me.LVw11Col02, Me.LVw11Col03, Me.LVw11Col04})
        Me.LVwParallel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel11.FullRowSelect = True
        Me.LVwParallel11.GridLines = True
        Me.LVwParallel11.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel11.MultiSelect = False
        Me.LVwParallel11.Name = "LVwParallel11"
        Me.LVwParallel11.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel11.TabIndex = 7
        Me.LVwParallel11.UseCompatibleStateImageBehavior = False
        Me.LVwParallel11.View = System.Windows.Forms.View.Details
        '
        'LVw11Col01
        '
        Me.LVw11Col01.Text = "Предмет"
        Me.LVw11Col01.Width = 275
        '
        'LVw11Col02
        '
        Me.LVw11Col02.Text = "Автор / Авторская группа"
        Me.LVw11Col02.Width = 275
        '
        'LVw11Col03
        '
        Me.LVw11Col03.Text = "Класс"
        Me.LVw11Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right

    End Sub
End Class
