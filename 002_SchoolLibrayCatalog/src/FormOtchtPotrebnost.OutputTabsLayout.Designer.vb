Partial Class FormOtchtPotrebnost 'ОТЧЁТЫ: по потребности (скопировано из классов)
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LVw11Col03.Width = 70
        '
        'LVw11Col04
        '
        Me.LVw11Col04.Text = "Кол-во"
        Me.LVw11Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw11Col04.Width = 129
        '
        'Lbl11HdrDGV
        '
        Me.Lbl11HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl11HdrDGV.AutoSize = True
        Me.Lbl11HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl11HdrDGV.Name = "Lbl11HdrDGV"
        Me.Lbl11HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl11HdrDGV.TabIndex = 6
        Me.Lbl11HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass11
        '
        Me.DGV_Klass11.AllowUserToAddRows = False
        Me.DGV_Klass11.AllowUserToDeleteRows = False
        Me.DGV_Klass11.AllowUserToResizeRows = False
        Me.DGV_Klass11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass11.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass11.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass11.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass11.MultiSelect = False
        Me.DGV_Klass11.Name = "DGV_Klass11"
        Me.DGV_Klass11.ReadOnly = True
        Me.DGV_Klass11.RowHeadersVisible = False
        Me.DGV_Klass11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass11.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass11.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass11.TabIndex = 3
        '
        'GrBoxKlss12
        '
        Me.GrBoxKlss12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlss12.Controls.Add(Me.Lbl12HdrDGV)
        Me.GrBoxKlss12.Controls.Add(Me.DGV_Klass12)
        Me.GrBoxKlss12.Controls.Add(Me.LVwParallel12)
        Me.GrBoxKlss12.Enabled = False
        Me.GrBoxKlss12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlss12.Location = New System.Drawing.Point(0, 0)
        Me.GrBoxKlss12.Name = "GrBoxKlss12"
        Me.GrBoxKlss12.Size = New System.Drawing.Size(835, 575)
        Me.GrBoxKlss12.TabIndex = 54
        Me.GrBoxKlss12.TabStop = False
        Me.GrBoxKlss12.Text = "12-е КЛАССЫ"
        Me.GrBoxKlss12.Visible = False
        '
        'Lbl12HdrDGV
        '
        Me.Lbl12HdrDGV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl12HdrDGV.AutoSize = True
        Me.Lbl12HdrDGV.Location = New System.Drawing.Point(5, 353)
        Me.Lbl12HdrDGV.Name = "Lbl12HdrDGV"
        Me.Lbl12HdrDGV.Size = New System.Drawing.Size(392, 16)
        Me.Lbl12HdrDGV.TabIndex = 6
        Me.Lbl12HdrDGV.Text = "Выберите учебники для отчета (двойной клик для выбора)"
        '
        'DGV_Klass12
        '
        Me.DGV_Klass12.AllowUserToAddRows = False
        Me.DGV_Klass12.AllowUserToDeleteRows = False
        Me.DGV_Klass12.AllowUserToResizeRows = False
        Me.DGV_Klass12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Klass12.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_Klass12.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Klass12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klass12.Location = New System.Drawing.Point(3, 371)
        Me.DGV_Klass12.MultiSelect = False
        Me.DGV_Klass12.Name = "DGV_Klass12"
        Me.DGV_Klass12.ReadOnly = True
        Me.DGV_Klass12.RowHeadersVisible = False
        Me.DGV_Klass12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klass12.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klass12.Size = New System.Drawing.Size(829, 200)
        Me.DGV_Klass12.TabIndex = 3
        '
        'LVwParallel12
        '
        Me.LVwParallel12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LVwParallel12.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVw12Col01, Me.LVw12Col02, Me.LVw12Col03, Me.LVw12Col04})
        Me.LVwParallel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParallel12.FullRowSelect = True
        Me.LVwParallel12.GridLines = True
        Me.LVwParallel12.Location = New System.Drawing.Point(3, 25)
        Me.LVwParallel12.MultiSelect = False
        Me.LVwParallel12.Name = "LVwParallel12"
        Me.LVwParallel12.Size = New System.Drawing.Size(829, 321)
        Me.LVwParallel12.TabIndex = 7
        Me.LVwParallel12.UseCompatibleStateImageBehavior = False
        Me.LVwParallel12.View = System.Windows.Forms.View.Details
        '
        'LVw12Col01
        '
        Me.LVw12Col01.Text = "Предмет"
        Me.LVw12Col01.Width = 275
        '
        'LVw12Col02
        '
        Me.LVw12Col02.Text = "Автор / Авторская группа"
        Me.LVw12Col02.Width = 275
        '
        'LVw12Col03
        '
        Me.LVw12Col03.Text = "Класс"
        Me.LVw12Col03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LVw12Col03.Width = 70
        '
        'LVw12Col04
        '
        Me.LVw12Col04.Text = "Кол-во"
        Me.LVw12Col04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVw12Col04.Width = 129
        '
        'PanInfoHelp
        '
        Me.PanInfoHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanInfoHelp.BackColor = System.Drawing.Color.White
        Me.PanInfoHelp.Controls.Add(Me.LblInfoHelp03)
        Me.PanInfoHelp.Controls.Add(Me.LblInfoHelp02)
        Me.PanInfoHelp.Controls.Add(Me.LblInfoHelp01)
        Me.PanInfoHelp.Controls.Add(Me.ProgressBar1)
        Me.PanInfoHelp.Controls.Add(Me.LblInfoHelp11)
        Me.PanInfoHelp.Controls.Add(Me.LblInfoHelp22)
        Me.PanInfoHelp.Controls.Add(Me.LblInfoHelp33)
        Me.PanInfoHelp.Location = New System.Drawing.Point(0, 0)
        Me.PanInfoHelp.Name = "PanInfoHelp"
        Me.PanInfoHelp.Size = New System.Drawing.Size(840, 575)
        Me.PanInfoHelp.TabIndex = 59
        '
        'LblInfoHelp03
        '
        Me.LblInfoHelp03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoHelp03.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LblInfoHelp03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoHelp03.Location = New System.Drawing.Point(25, 360)
        Me.LblInfoHelp03.Name = "LblInfoHelp03"
        Me.LblInfoHelp03.Size = New System.Drawing.Size(747, 155)
        Me.LblInfoHelp03.TabIndex = 8
        Me.LblInfoHelp03.Text = "Используйте эти элементы для управления построением отчета" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Кнопка 'Дополнительно'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "позволяет выбрать режим учета учебников, приобретаемых на кабинет"
        Me.LblInfoHelp03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblInfoHelp02
        '
        Me.LblInfoHelp02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoHelp02.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LblInfoHelp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoHelp02.Location = New System.Drawing.Point(25, 240)
        Me.LblInfoHelp02.Name = "LblInfoHelp02"
        Me.LblInfoHelp02.Size = New System.Drawing.Size(747, 30)
        Me.LblInfoHelp02.TabIndex = 6
        Me.LblInfoHelp02.Text = "Выберите «Автоформирование» для автоматического формирования отчета"
        Me.LblInfoHelp02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblInfoHelp01
        '
        Me.LblInfoHelp01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoHelp01.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LblInfoHelp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoHelp01.Location = New System.Drawing.Point(25, 15)
        Me.LblInfoHelp01.Name = "LblInfoHelp01"
        Me.LblInfoHelp01.Size = New System.Drawing.Size(747, 155)
        Me.LblInfoHelp01.TabIndex = 4
        Me.LblInfoHelp01.Text = "Выберите один из классов - для ручного, или" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "«ВСЕ» - для автоматического формирования отчёта"
        Me.LblInfoHelp01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 567)
        Me.ProgressBar1.Maximum = 14
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(834, 5)
        Me.ProgressBar1.TabIndex = 2
        '
        'LblInfoHelp11
        '
        Me.LblInfoHelp11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoHelp11.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LblInfoHelp11.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoHelp11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblInfoHelp11.Location = New System.Drawing.Point(767, 15)
        Me.LblInfoHelp11.Name = "LblInfoHelp11"
        Me.LblInfoHelp11.Size = New System.Drawing.Size(66, 155)
        Me.LblInfoHelp11.TabIndex = 3
        Me.LblInfoHelp11.Text = ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">>"
        Me.LblInfoHelp11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblInfoHelp22
        '
        Me.LblInfoHelp22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoHelp22.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LblInfoHelp22.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoHelp22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblInfoHelp22.Location = New System.Drawing.Point(767, 240)
        Me.LblInfoHelp22.Name = "LblInfoHelp22"
        Me.LblInfoHelp22.Size = New System.Drawing.Size(66, 30)
        Me.LblInfoHelp22.TabIndex = 5
        Me.LblInfoHelp22.Text = ">>"
        Me.LblInfoHelp22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblInfoHelp33
        '
        Me.LblInfoHelp33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoHelp33.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LblInfoHelp33.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoHelp33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblInfoHelp33.Location = New System.Drawing.Point(767, 360)
        Me.LblInfoHelp33.Name = "LblInfoHelp33"
        Me.LblInfoHelp33.Size = New System.Drawing.Size(66, 155)
        Me.LblInfoHelp33.TabIndex = 7
        Me.LblInfoHelp33.Text = ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ">>"
        Me.LblInfoHelp33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BttSelectedClear02)
        Me.TabPage2.Controls.Add(Me.LVwParllAll)
        Me.TabPage2.Controls.Add(Me.BttMoveToExlParll)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1032, 576)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "-=ВЫВОД ПО ПАРАЛЛЕЛЯМ=-"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'BttSelectedClear02
        '
        Me.BttSelectedClear02.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSelectedClear02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSelectedClear02.Location = New System.Drawing.Point(665, 540)
        Me.BttSelectedClear02.Name = "BttSelectedClear02"
        Me.BttSelectedClear02.Size = New System.Drawing.Size(175, 30)
        Me.BttSelectedClear02.TabIndex = 55
        Me.BttSelectedClear02.Text = "ОЧИСТИТЬ ТАБЛИЦУ"
        Me.BttSelectedClear02.UseVisualStyleBackColor = True
        '
        'LVwParllAll
        '
        Me.LVwParllAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LVwParllAll.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.LVwAllCol01, Me.LVwAllCol02, Me.LVwAllCol03, Me.LVwAllCol04, Me.LVwAllCol05, Me.LVwAllCol06, Me.LVwAllCol07, Me.LVwAllCol08, Me.LVwAllCol09, Me.LVwAllCol10})
        Me.LVwParllAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwParllAll.FullRowSelect = True
        Me.LVwParllAll.GridLines = True
        Me.LVwParllAll.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVwParllAll.Location = New System.Drawing.Point(0, 0)
        Me.LVwParllAll.Name = "LVwParllAll"
        Me.LVwParllAll.ShowGroups = False
        Me.LVwParllAll.ShowItemToolTips = True
        Me.LVwParllAll.Size = New System.Drawing.Size(1032, 530)
        Me.LVwParllAll.TabIndex = 7
        Me.LVwParllAll.UseCompatibleStateImageBehavior = False
        Me.LVwParllAll.View = System.Windows.Forms.View.Details
        '
        'LVwAllCol01
        '
        Me.LVwAllCol01.Text = "Параллель"
        Me.LVwAllCol01.Width = 130
        '
        'LVwAllCol02
        '
        Me.LVwAllCol02.Text = "УЧН"
        Me.LVwAllCol02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol02.Width = 50
        '
        'LVwAllCol03
        '
        Me.LVwAllCol03.Text = "Предмет"
        Me.LVwAllCol03.Width = 150
        '
        'LVwAllCol04
        '
        Me.LVwAllCol04.Text = "Автор / Группа авторов"
        Me.LVwAllCol04.Width = 200
        '
        'LVwAllCol05
        '
        Me.LVwAllCol05.Text = "Клво.предм."
        Me.LVwAllCol05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol05.Width = 80
        '
        'LVwAllCol06
        '
        Me.LVwAllCol06.Text = "УЧБ налич."
        Me.LVwAllCol06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol06.Width = 80
        '
        'LVwAllCol07
        '
        Me.LVwAllCol07.Text = "УЧБ необх."
        Me.LVwAllCol07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol07.Width = 80
        '
        'LVwAllCol08
        '
        Me.LVwAllCol08.Text = "УЧБ недост."
        Me.LVwAllCol08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol08.Width = 80
        '
        'LVwAllCol09
        '
        Me.LVwAllCol09.Text = "УЧБ обновл."
        Me.LVwAllCol09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol09.Width = 80
        '
        'LVwAllCol10
        '
        Me.LVwAllCol10.Text = "УЧБ потреб."
        Me.LVwAllCol10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LVwAllCol10.Width = 80
        '
        'BttMoveToExlParll
        '
        Me.BttMoveToExlParll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttMoveToExlParll.Enabled = False
        Me.BttMoveToExlParll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttMoveToExlParll.Location = New System.Drawing.Point(850, 540)
        Me.BttMoveToExlParll.Name = "BttMoveToExlParll"
        Me.BttMoveToExlParll.Size = New System.Drawing.Size(175, 30)
        Me.BttMoveToExlParll.TabIndex = 54
        Me.BttMoveToExlParll.Text = "ПЕРЕДАТЬ в EXCEL"
        Me.BttMoveToExlParll.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LblPrdmtSeeInfo)
        Me.TabPage3.Controls.Add(Me.BttSelectedClear03)
        Me.TabPage3.Controls.Add(Me.BttMoveToExlPrdmt)
        Me.TabPage3.Controls.Add(Me.DgvPrdmtAll17)
        Me.TabPage3.Controls.Add(Me.DgvPrdmtAll13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1032, 576)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "-=ВЫВОД ПО ПРЕДМЕТАМ=-"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BttSelectedClear03
        '
        Me.BttSelectedClear03.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSelectedClear03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSelectedClear03.Location = New System.Drawing.Point(665, 540)
        Me.BttSelectedClear03.Name = "BttSelectedClear03"
        Me.BttSelectedClear03.Size = New System.Drawing.Size(175, 30)
        Me.BttSelectedClear03.TabIndex = 56
        Me.BttSelectedClear03.Text = "ОЧИСТИТЬ ТАБЛИЦУ"
        Me.BttSelectedClear03.UseVisualStyleBackColor = True
        '
        'BttMoveToExlPrdmt
        '
        Me.BttMoveToExlPrdmt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttMoveToExlPrdmt.Enabled = False
        Me.BttMoveToExlPrdmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttMoveToExlPrdmt.Location = New System.Drawing.Point(850, 540)
        Me.BttMoveToExlPrdmt.Name = "BttMoveToExlPrdmt"
        Me.BttMoveToExlPrdmt.Size = New System.Drawing.Size(175, 30)
        Me.BttMoveToExlPrdmt.TabIndex = 55
        Me.BttMoveToExlPrdmt.Text = "ПЕРЕДАТЬ в EXCEL"
        Me.BttMoveToExlPrdmt.UseVisualStyleBackColor = True
        '
        'DgvPrdmtAll17
        '
        Me.DgvPrdmtAll17.AllowUserToAddRows = False
        Me.DgvPrdmtAll17.AllowUserToDeleteRows = False
        Me.DgvPrdmtAll17.AllowUserToResizeRows = False
        Me.DgvPrdmtAll17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPrdmtAll17.BackgroundColor = System.Drawing.Color.White
        Me.DgvPrdmtAll17.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvPrdmtAll17.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvPrdmtAll17.ColumnHeadersHeight = 25
        Me.DgvPrdmtAll17.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvPrdmtAll17.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV17Coll00, Me.DGV17Coll01, Me.DGV17Coll02, Me.DGV17Coll03, Me.DGV17Coll04, Me.DGV17Coll05, Me.DGV17Coll06, Me.DGV17Coll07, Me.DGV17Coll08, Me.DGV17Coll09, Me.DGV17Coll10, Me.DGV17Coll11, Me.DGV17Coll12, Me.DGV17Coll13, Me.DGV17Coll14, Me.DGV17Coll15, Me.DGV17Coll16, Me.DGV17Coll17})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvPrdmtAll17.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvPrdmtAll17.Location = New System.Drawing.Point(0, 0)
        Me.DgvPrdmtAll17.MultiSelect = False
        Me.DgvPrdmtAll17.Name = "DgvPrdmtAll17"
        Me.DgvPrdmtAll17.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvPrdmtAll17.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgvPrdmtAll17.RowHeadersVisible = False
        Me.DgvPrdmtAll17.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvPrdmtAll17.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPrdmtAll17.Size = New System.Drawing.Size(1032, 530)
        Me.DgvPrdmtAll17.TabIndex = 59
        Me.DgvPrdmtAll17.Visible = False
        '
        'DGV17Coll00
        '
        Me.DGV17Coll00.HeaderText = "Предмет"
        Me.DGV17Coll00.MaxInputLength = 250
        Me.DGV17Coll00.Name = "DGV17Coll00"
        Me.DGV17Coll00.ReadOnly = True
        Me.DGV17Coll00.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll00.Width = 250
        '
        'DGV17Coll01
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll01.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV17Coll01.HeaderText = "0 кл."
        Me.DGV17Coll01.MaxInputLength = 3
        Me.DGV17Coll01.Name = "DGV17Coll01"
        Me.DGV17Coll01.ReadOnly = True
        Me.DGV17Coll01.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll01.Width = 50
        '
        'DGV17Coll02
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll02.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGV17Coll02.HeaderText = "1 кл."
        Me.DGV17Coll02.MaxInputLength = 3
        Me.DGV17Coll02.Name = "DGV17Coll02"
        Me.DGV17Coll02.ReadOnly = True
        Me.DGV17Coll02.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll02.Width = 50
        '
        'DGV17Coll03
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll03.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV17Coll03.HeaderText = "2 кл."
        Me.DGV17Coll03.MaxInputLength = 3
        Me.DGV17Coll03.Name = "DGV17Coll03"
        Me.DGV17Coll03.ReadOnly = True
        Me.DGV17Coll03.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll03.Width = 50
        '
        'DGV17Coll04
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll04.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGV17Coll04.HeaderText = "3 кл."
        Me.DGV17Coll04.MaxInputLength = 3
        Me.DGV17Coll04.Name = "DGV17Coll04"
        Me.DGV17Coll04.ReadOnly = True
        Me.DGV17Coll04.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll04.Width = 50
        '
        'DGV17Coll05
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll05.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGV17Coll05.HeaderText = "4 кл."
        Me.DGV17Coll05.MaxInputLength = 3
        Me.DGV17Coll05.Name = "DGV17Coll05"
        Me.DGV17Coll05.ReadOnly = True
        Me.DGV17Coll05.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll05.Width = 50
        '
        'DGV17Coll06
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DGV17Coll06.DefaultCellStyle = DataGridViewCellStyle9
        Me.DGV17Coll06.HeaderText = "Ит. 0-4"
        Me.DGV17Coll06.MaxInputLength = 4
        Me.DGV17Coll06.Name = "DGV17Coll06"
        Me.DGV17Coll06.ReadOnly = True
        Me.DGV17Coll06.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll06.Width = 70
        '
        'DGV17Coll07
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll07.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGV17Coll07.HeaderText = "5 кл."
        Me.DGV17Coll07.MaxInputLength = 3
        Me.DGV17Coll07.Name = "DGV17Coll07"
        Me.DGV17Coll07.ReadOnly = True
        Me.DGV17Coll07.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll07.Width = 50
        '
        'DGV17Coll08
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll08.DefaultCellStyle = DataGridViewCellStyle11
        Me.DGV17Coll08.HeaderText = "6 кл."
        Me.DGV17Coll08.MaxInputLength = 3
        Me.DGV17Coll08.Name = "DGV17Coll08"
        Me.DGV17Coll08.ReadOnly = True
        Me.DGV17Coll08.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll08.Width = 50
        '
        'DGV17Coll09
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll09.DefaultCellStyle = DataGridViewCellStyle12
        Me.DGV17Coll09.HeaderText = "7 кл."
        Me.DGV17Coll09.MaxInputLength = 3
        Me.DGV17Coll09.Name = "DGV17Coll09"
        Me.DGV17Coll09.ReadOnly = True
        Me.DGV17Coll09.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll09.Width = 50
        '
        'DGV17Coll10
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll10.DefaultCellStyle = DataGridViewCellStyle13
        Me.DGV17Coll10.HeaderText = "8 кл."
        Me.DGV17Coll10.MaxInputLength = 3
        Me.DGV17Coll10.Name = "DGV17Coll10"
        Me.DGV17Coll10.ReadOnly = True
        Me.DGV17Coll10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll10.Width = 50
        '
        'DGV17Coll11
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll11.DefaultCellStyle = DataGridViewCellStyle14
        Me.DGV17Coll11.HeaderText = "9 кл."
        Me.DGV17Coll11.MaxInputLength = 3
        Me.DGV17Coll11.Name = "DGV17Coll11"
        Me.DGV17Coll11.ReadOnly = True
        Me.DGV17Coll11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll11.Width = 50
        '
        'DGV17Coll12
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DGV17Coll12.DefaultCellStyle = DataGridViewCellStyle15
        Me.DGV17Coll12.HeaderText = "Ит. 5-9"
        Me.DGV17Coll12.MaxInputLength = 4
        Me.DGV17Coll12.Name = "DGV17Coll12"
        Me.DGV17Coll12.ReadOnly = True
        Me.DGV17Coll12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll12.Width = 70
        '
        'DGV17Coll13
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll13.DefaultCellStyle = DataGridViewCellStyle16
        Me.DGV17Coll13.HeaderText = "10 кл."
        Me.DGV17Coll13.MaxInputLength = 3
        Me.DGV17Coll13.Name = "DGV17Coll13"
        Me.DGV17Coll13.ReadOnly = True
        Me.DGV17Coll13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll13.Width = 50
        '
        'DGV17Coll14
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll14.DefaultCellStyle = DataGridViewCellStyle17
        Me.DGV17Coll14.HeaderText = "11 кл."
        Me.DGV17Coll14.MaxInputLength = 3
        Me.DGV17Coll14.Name = "DGV17Coll14"
        Me.DGV17Coll14.ReadOnly = True
        Me.DGV17Coll14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll14.Width = 50
        '
        'DGV17Coll15
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll15.DefaultCellStyle = DataGridViewCellStyle18
        Me.DGV17Coll15.HeaderText = "12 кл."
        Me.DGV17Coll15.MaxInputLength = 3
        Me.DGV17Coll15.Name = "DGV17Coll15"
        Me.DGV17Coll15.ReadOnly = True
        Me.DGV17Coll15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll15.Width = 50
        '
        'DGV17Coll16
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DGV17Coll16.DefaultCellStyle = DataGridViewCellStyle19
        Me.DGV17Coll16.HeaderText = "Ит. 10-12"
        Me.DGV17Coll16.MaxInputLength = 4
        Me.DGV17Coll16.Name = "DGV17Coll16"
        Me.DGV17Coll16.ReadOnly = True
        Me.DGV17Coll16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll16.Width = 70
        '
        'DGV17Coll17
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV17Coll17.DefaultCellStyle = DataGridViewCellStyle20
        Me.DGV17Coll17.HeaderText = "ИТОГО"
        Me.DGV17Coll17.MaxInputLength = 4
        Me.DGV17Coll17.Name = "DGV17Coll17"
        Me.DGV17Coll17.ReadOnly = True
        Me.DGV17Coll17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV17Coll17.Width = 70
        '
        'DgvPrdmtAll13
        '
        Me.DgvPrdmtAll13.AllowUserToAddRows = False
        Me.DgvPrdmtAll13.AllowUserToDeleteRows = False
        Me.DgvPrdmtAll13.AllowUserToResizeRows = False
        Me.DgvPrdmtAll13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPrdmtAll13.BackgroundColor = System.Drawing.Color.White
        Me.DgvPrdmtAll13.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvPrdmtAll13.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DgvPrdmtAll13.ColumnHeadersHeight = 25
        Me.DgvPrdmtAll13.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvPrdmtAll13.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV13Coll00, Me.DGV13Coll01, Me.DGV13Coll02, Me.DGV13Coll03, Me.DGV13Coll04, Me.DGV13Coll05, Me.DGV13Coll06, Me.DGV13Coll07, Me.DGV13Coll08, Me.DGV13Coll09, Me.DGV13Coll10, Me.DGV13Coll11, Me.DGV13Coll12, Me.DGV13Coll13})
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvPrdmtAll13.DefaultCellStyle = DataGridViewCellStyle22
        Me.DgvPrdmtAll13.Location = New System.Drawing.Point(0, 0)
        Me.DgvPrdmtAll13.MultiSelect = False
        Me.DgvPrdmtAll13.Name = "DgvPrdmtAll13"
        Me.DgvPrdmtAll13.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvPrdmtAll13.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.DgvPrdmtAll13.RowHeadersVisible = False
        Me.DgvPrdmtAll13.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DgvPrdmtAll13.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPrdmtAll13.Size = New System.Drawing.Size(1033, 530)
        Me.DgvPrdmtAll13.TabIndex = 60
        Me.DgvPrdmtAll13.Visible = False
        '
        'DGV13Coll00
        '
        Me.DGV13Coll00.HeaderText = "Предмет"
        Me.DGV13Coll00.MaxInputLength = 250
        Me.DGV13Coll00.Name = "DGV13Coll00"
        Me.DGV13Coll00.ReadOnly = True
        Me.DGV13Coll00.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll00.Width = 230
        '
        'DGV13Coll01
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll01.DefaultCellStyle = DataGridViewCellStyle24
        Me.DGV13Coll01.HeaderText = "0 кл."
        Me.DGV13Coll01.MaxInputLength = 3
        Me.DGV13Coll01.Name = "DGV13Coll01"
        Me.DGV13Coll01.ReadOnly = True
        Me.DGV13Coll01.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll01.Width = 60
        '
        'DGV13Coll02
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll02.DefaultCellStyle = DataGridViewCellStyle25
        Me.DGV13Coll02.HeaderText = "1 кл."
        Me.DGV13Coll02.MaxInputLength = 3
        Me.DGV13Coll02.Name = "DGV13Coll02"
        Me.DGV13Coll02.ReadOnly = True
        Me.DGV13Coll02.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll02.Width = 60
        '
        'DGV13Coll03
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll03.DefaultCellStyle = DataGridViewCellStyle26
        Me.DGV13Coll03.HeaderText = "2 кл."
        Me.DGV13Coll03.MaxInputLength = 3
        Me.DGV13Coll03.Name = "DGV13Coll03"
        Me.DGV13Coll03.ReadOnly = True
        Me.DGV13Coll03.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll03.Width = 60
        '
        'DGV13Coll04
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll04.DefaultCellStyle = DataGridViewCellStyle27
        Me.DGV13Coll04.HeaderText = "3 кл."
        Me.DGV13Coll04.MaxInputLength = 3
        Me.DGV13Coll04.Name = "DGV13Coll04"
        Me.DGV13Coll04.ReadOnly = True
        Me.DGV13Coll04.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll04.Width = 60
        '
        'DGV13Coll05
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll05.DefaultCellStyle = DataGridViewCellStyle28
        Me.DGV13Coll05.HeaderText = "4 кл."
        Me.DGV13Coll05.MaxInputLength = 3
        Me.DGV13Coll05.Name = "DGV13Coll05"
        Me.DGV13Coll05.ReadOnly = True
        Me.DGV13Coll05.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll05.Width = 60
        '
        'DGV13Coll06
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll06.DefaultCellStyle = DataGridViewCellStyle29
        Me.DGV13Coll06.HeaderText = "5 кл."
        Me.DGV13Coll06.MaxInputLength = 3
        Me.DGV13Coll06.Name = "DGV13Coll06"
        Me.DGV13Coll06.ReadOnly = True
        Me.DGV13Coll06.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll06.Width = 60
        '
        'DGV13Coll07
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll07.DefaultCellStyle = DataGridViewCellStyle30
        Me.DGV13Coll07.HeaderText = "6 кл."
        Me.DGV13Coll07.MaxInputLength = 3
        Me.DGV13Coll07.Name = "DGV13Coll07"
        Me.DGV13Coll07.ReadOnly = True
        Me.DGV13Coll07.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll07.Width = 60
        '
        'DGV13Coll08
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll08.DefaultCellStyle = DataGridViewCellStyle31
        Me.DGV13Coll08.HeaderText = "7 кл."
        Me.DGV13Coll08.MaxInputLength = 3
        Me.DGV13Coll08.Name = "DGV13Coll08"
        Me.DGV13Coll08.ReadOnly = True
        Me.DGV13Coll08.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll08.Width = 60
        '
        'DGV13Coll09
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll09.DefaultCellStyle = DataGridViewCellStyle32
        Me.DGV13Coll09.HeaderText = "8 кл."
        Me.DGV13Coll09.MaxInputLength = 3
        Me.DGV13Coll09.Name = "DGV13Coll09"
        Me.DGV13Coll09.ReadOnly = True
        Me.DGV13Coll09.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll09.Width = 60
        '
        'DGV13Coll10
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll10.DefaultCellStyle = DataGridViewCellStyle33
        Me.DGV13Coll10.HeaderText = "9 кл."
        Me.DGV13Coll10.MaxInputLength = 3
        Me.DGV13Coll10.Name = "DGV13Coll10"
        Me.DGV13Coll10.ReadOnly = True
        Me.DGV13Coll10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll10.Width = 60
        '
        'DGV13Coll11
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll11.DefaultCellStyle = DataGridViewCellStyle34
        Me.DGV13Coll11.HeaderText = "10 кл."
        Me.DGV13Coll11.MaxInputLength = 3
        Me.DGV13Coll11.Name = "DGV13Coll11"
        Me.DGV13Coll11.ReadOnly = True
        Me.DGV13Coll11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll11.Width = 60
        '
        'DGV13Coll12
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll12.DefaultCellStyle = DataGridViewCellStyle35
        Me.DGV13Coll12.HeaderText = "11 кл."
        Me.DGV13Coll12.MaxInputLength = 3
        Me.DGV13Coll12.Name = "DGV13Coll12"
        Me.DGV13Coll12.ReadOnly = True
        Me.DGV13Coll12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll12.Width = 60
        '
        'DGV13Coll13
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGV13Coll13.DefaultCellStyle = DataGridViewCellStyle36
        Me.DGV13Coll13.HeaderText = "12 кл."
        Me.DGV13Coll13.MaxInputLength = 3
        Me.DGV13Coll13.Name = "DGV13Coll13"
        Me.DGV13Coll13.ReadOnly = True
        Me.DGV13Coll13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV13Coll13.Width = 60
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.BttMsgSrvData)
        Me.TabPage4.Controls.Add(Me.BttExclSheetPaste)
        Me.TabPage4.Controls.Add(Me.BttExclSheetCopy)
        Me.TabPage4.Controls.Add(Me.BttExclSheetCut)
        Me.TabPage4.Controls.Add(Me.BttClearBookExcel)
        Me.TabPage4.Controls.Add(Me.BttClearSheetExcel)
        Me.TabPage4.Controls.Add(Me.BttOtchetSaveAs)
        Me.TabPage4.Controls.Add(Me.RGrd)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1032, 576)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "-=ПРЕДПРОСМОТР EXCEL=-"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'BttMsgSrvData
        '
        Me.BttMsgSrvData.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMsgSrvData.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttMsgSrvData.Enabled = False
        Me.BttMsgSrvData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttMsgSrvData.Location = New System.Drawing.Point(117, 540)
        Me.BttMsgSrvData.Name = "BttMsgSrvData"
        Me.BttMsgSrvData.Size = New System.Drawing.Size(220, 30)
        Me.BttMsgSrvData.TabIndex = 24
        Me.BttMsgSrvData.Text = "ОТПРАВИТЬ  НА  СЕРВЕР"
        Me.BttMsgSrvData.UseVisualStyleBackColor = True
        '
        'BttExclSheetPaste
        '
        Me.BttExclSheetPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetPaste.BackgroundImage = My.Resources.Resource1.paste32_drk
        Me.BttExclSheetPaste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetPaste.Location = New System.Drawing.Point(72, 540)
        Me.BttExclSheetPaste.Name = "BttExclSheetPaste"
        Me.BttExclSheetPaste.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetPaste.TabIndex = 21
        Me.BttExclSheetPaste.UseVisualStyleBackColor = True
        '
        'BttExclSheetCopy
        '
        Me.BttExclSheetCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCopy.BackgroundImage = My.Resources.Resource1.copy32_drk
        Me.BttExclSheetCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCopy.Location = New System.Drawing.Point(37, 540)
        Me.BttExclSheetCopy.Name = "BttExclSheetCopy"
        Me.BttExclSheetCopy.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetCopy.TabIndex = 22
        Me.BttExclSheetCopy.UseVisualStyleBackColor = True
        '
        'BttExclSheetCut
        '
        Me.BttExclSheetCut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCut.BackgroundImage = My.Resources.Resource1.cut32_drk
        Me.BttExclSheetCut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCut.Location = New System.Drawing.Point(2, 540)
        Me.BttExclSheetCut.Name = "BttExclSheetCut"
        Me.BttExclSheetCut.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetCut.TabIndex = 23
        Me.BttExclSheetCut.UseVisualStyleBackColor = True
        '
        'BttClearBookExcel
        '
        Me.BttClearBookExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearBookExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearBookExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearBookExcel.Location = New System.Drawing.Point(850, 540)
        Me.BttClearBookExcel.Name = "BttClearBookExcel"
        Me.BttClearBookExcel.Size = New System.Drawing.Size(175, 30)
        Me.BttClearBookExcel.TabIndex = 17
        Me.BttClearBookExcel.Text = "Очистить все"
        Me.BttClearBookExcel.UseVisualStyleBackColor = True
        '
        'BttClearSheetExcel
        '
        Me.BttClearSheetExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearSheetExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearSheetExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearSheetExcel.Location = New System.Drawing.Point(665, 540)
        Me.BttClearSheetExcel.Name = "BttClearSheetExcel"
        Me.BttClearSheetExcel.Size = New System.Drawing.Size(175, 30)
        Me.BttClearSheetExcel.TabIndex = 18
        Me.BttClearSheetExcel.Text = "Очистить лист"
        Me.BttClearSheetExcel.UseVisualStyleBackColor = True
        '
        'BttOtchetSaveAs
        '
        Me.BttOtchetSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttOtchetSaveAs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttOtchetSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOtchetSaveAs.Location = New System.Drawing.Point(480, 540)
        Me.BttOtchetSaveAs.Name = "BttOtchetSaveAs"
        Me.BttOtchetSaveAs.Size = New System.Drawing.Size(175, 30)
        Me.BttOtchetSaveAs.TabIndex = 19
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
        Me.RGrd.Location = New System.Drawing.Point(0, 0)
        Me.RGrd.Name = "RGrd"
        Me.RGrd.RowHeaderContextMenuStrip = Nothing
        Me.RGrd.Script = Nothing
        Me.RGrd.SheetTabContextMenuStrip = Nothing
        Me.RGrd.SheetTabNewButtonVisible = True
        Me.RGrd.SheetTabVisible = True
        Me.RGrd.SheetTabWidth = 300
        Me.RGrd.ShowScrollEndSpacing = True
        Me.RGrd.Size = New System.Drawing.Size(1033, 536)
        Me.RGrd.TabIndex = 15
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.LblNoSrvOtchet)
        Me.TabPage5.Controls.Add(Me.DtTimeSeeSrv)
        Me.TabPage5.Controls.Add(Me.PicBoxLogoSeeSrv)
        Me.TabPage5.Controls.Add(Me.RBttSeeSrvPrdmt)
        Me.TabPage5.Controls.Add(Me.RBttSeeSrvPrll)
        Me.TabPage5.Controls.Add(Me.BttSeeSrv)
        Me.TabPage5.Controls.Add(Me.DGVSeeSrv)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1032, 576)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "-=ОПУБЛИКОВАННЫЕ ОТЧЕТЫ=-"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'LblNoSrvOtchet
        '
        Me.LblNoSrvOtchet.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoSrvOtchet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNoSrvOtchet.Location = New System.Drawing.Point(520, 50)
        Me.LblNoSrvOtchet.Name = "LblNoSrvOtchet"
        Me.LblNoSrvOtchet.Size = New System.Drawing.Size(480, 70)
        Me.LblNoSrvOtchet.TabIndex = 69
        Me.LblNoSrvOtchet.Text = "Ранее выгруженных отчетов за указанный период" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "НЕ ОБНАРУЖЕНО"
        Me.LblNoSrvOtchet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblNoSrvOtchet.Visible = False
        '
        'DtTimeSeeSrv
        '
        Me.DtTimeSeeSrv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DtTimeSeeSrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    End Sub

End Class
