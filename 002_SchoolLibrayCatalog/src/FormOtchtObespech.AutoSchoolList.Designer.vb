Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle98 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle99 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'LblFizraHdr02
        '
        Me.LblFizraHdr02.Name = "LblFizraHdr02"
        Me.LblFizraHdr02.Size = New System.Drawing.Size(1010, 60)
        Me.LblFizraHdr02.TabIndex = 14
        Me.LblFizraHdr02.Text = "Укажите для каждой параллели количество учебников, определенное внутренним локальн" & _
            "ым актом образовательной организации"
        '
        'BttNextUchbFizra
        '
        Me.BttNextUchbFizra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttNextUchbFizra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttNextUchbFizra.Location = New System.Drawing.Point(855, 560)
        Me.BttNextUchbFizra.Name = "BttNextUchbFizra"
        Me.BttNextUchbFizra.Size = New System.Drawing.Size(200, 30)
        Me.BttNextUchbFizra.TabIndex = 13
        Me.BttNextUchbFizra.Text = "ПРОДОЛЖИТЬ"
        Me.BttNextUchbFizra.UseVisualStyleBackColor = True
        '
        'LblFizraHdr01
        '
        Me.LblFizraHdr01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFizraHdr01.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFizraHdr01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblFizraHdr01.Location = New System.Drawing.Point(30, 15)
        Me.LblFizraHdr01.Name = "LblFizraHdr01"
        Me.LblFizraHdr01.Size = New System.Drawing.Size(1010, 46)
        Me.LblFizraHdr01.TabIndex = 7
        Me.LblFizraHdr01.Text = "Физическая культура"
        '
        'PanAuto
        '
        Me.PanAuto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAuto.BackColor = System.Drawing.Color.White
        Me.PanAuto.Controls.Add(Me.PanAutoUchbSchool)
        Me.PanAuto.Controls.Add(Me.PanAutoUchbFPU)
        Me.PanAuto.Controls.Add(Me.PanAutoFirst)
        Me.PanAuto.Controls.Add(Me.PanAutoKlassy)
        Me.PanAuto.Enabled = False
        Me.PanAuto.Location = New System.Drawing.Point(25, 25)
        Me.PanAuto.Name = "PanAuto"
        Me.PanAuto.Size = New System.Drawing.Size(1080, 650)
        Me.PanAuto.TabIndex = 118
        Me.PanAuto.Visible = False
        '
        'PanAutoUchbSchool
        '
        Me.PanAutoUchbSchool.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAutoUchbSchool.Controls.Add(Me.PicBoxGrBllSch07)
        Me.PanAutoUchbSchool.Controls.Add(Me.PicBoxGrBllSch06)
        Me.PanAutoUchbSchool.Controls.Add(Me.PicBoxGrBllSch05)
        Me.PanAutoUchbSchool.Controls.Add(Me.PicBoxGrBllSch04)
        Me.PanAutoUchbSchool.Controls.Add(Me.PicBoxGrBllSch03)
        Me.PanAutoUchbSchool.Controls.Add(Me.PicBoxGrBllSch02)
        Me.PanAutoUchbSchool.Controls.Add(Me.PicBoxGrBllSch01)
        Me.PanAutoUchbSchool.Controls.Add(Me.TabPanUchbSchool)
        Me.PanAutoUchbSchool.Controls.Add(Me.BttUchbSchoolNext)
        Me.PanAutoUchbSchool.Controls.Add(Me.LblUchbSchoolHdr)
        Me.PanAutoUchbSchool.Controls.Add(Me.BttUchbSchoolSelectAll)
        Me.PanAutoUchbSchool.Controls.Add(Me.BttUchbSchoolListAdd)
        Me.PanAutoUchbSchool.Controls.Add(Me.BttUchbSchoolSelected)
        Me.PanAutoUchbSchool.Controls.Add(Me.BttUchbSchoolSelect)
        Me.PanAutoUchbSchool.Controls.Add(Me.BttUchbSchoolListDel)
        Me.PanAutoUchbSchool.Controls.Add(Me.DGVUchbSchool)
        Me.PanAutoUchbSchool.Controls.Add(Me.DGVUchbSchoolProm)
        Me.PanAutoUchbSchool.Enabled = False
        Me.PanAutoUchbSchool.Location = New System.Drawing.Point(10, 45)
        Me.PanAutoUchbSchool.Name = "PanAutoUchbSchool"
        Me.PanAutoUchbSchool.Size = New System.Drawing.Size(1060, 598)
        Me.PanAutoUchbSchool.TabIndex = 14
        Me.PanAutoUchbSchool.Visible = False
        '
        'PicBoxGrBllSch07
        '
        Me.PicBoxGrBllSch07.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllSch07.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllSch07.Location = New System.Drawing.Point(130, 10)
        Me.PicBoxGrBllSch07.Name = "PicBoxGrBllSch07"
        Me.PicBoxGrBllSch07.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllSch07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllSch07.TabIndex = 14
        Me.PicBoxGrBllSch07.TabStop = False
        Me.PicBoxGrBllSch07.Visible = False
        '
        'PicBoxGrBllSch06
        '
        Me.PicBoxGrBllSch06.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllSch06.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllSch06.Location = New System.Drawing.Point(110, 10)
        Me.PicBoxGrBllSch06.Name = "PicBoxGrBllSch06"
        Me.PicBoxGrBllSch06.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllSch06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllSch06.TabIndex = 13
        Me.PicBoxGrBllSch06.TabStop = False
        Me.PicBoxGrBllSch06.Visible = False
        '
        'PicBoxGrBllSch05
        '
        Me.PicBoxGrBllSch05.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllSch05.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllSch05.Location = New System.Drawing.Point(90, 10)
        Me.PicBoxGrBllSch05.Name = "PicBoxGrBllSch05"
        Me.PicBoxGrBllSch05.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllSch05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllSch05.TabIndex = 12
        Me.PicBoxGrBllSch05.TabStop = False
        Me.PicBoxGrBllSch05.Visible = False
        '
        'PicBoxGrBllSch04
        '
        Me.PicBoxGrBllSch04.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllSch04.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllSch04.Location = New System.Drawing.Point(70, 10)
        Me.PicBoxGrBllSch04.Name = "PicBoxGrBllSch04"
        Me.PicBoxGrBllSch04.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllSch04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllSch04.TabIndex = 11
        Me.PicBoxGrBllSch04.TabStop = False
        Me.PicBoxGrBllSch04.Visible = False
        '
        'PicBoxGrBllSch03
        '
        Me.PicBoxGrBllSch03.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllSch03.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllSch03.Location = New System.Drawing.Point(50, 10)
        Me.PicBoxGrBllSch03.Name = "PicBoxGrBllSch03"
        Me.PicBoxGrBllSch03.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllSch03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllSch03.TabIndex = 10
        Me.PicBoxGrBllSch03.TabStop = False
        Me.PicBoxGrBllSch03.Visible = False
        '
        'PicBoxGrBllSch02
        '
        Me.PicBoxGrBllSch02.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllSch02.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllSch02.Location = New System.Drawing.Point(30, 10)
        Me.PicBoxGrBllSch02.Name = "PicBoxGrBllSch02"
        Me.PicBoxGrBllSch02.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllSch02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllSch02.TabIndex = 9
        Me.PicBoxGrBllSch02.TabStop = False
        Me.PicBoxGrBllSch02.Visible = False
        '
        'PicBoxGrBllSch01
        '
        Me.PicBoxGrBllSch01.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllSch01.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllSch01.Location = New System.Drawing.Point(10, 10)
        Me.PicBoxGrBllSch01.Name = "PicBoxGrBllSch01"
        Me.PicBoxGrBllSch01.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllSch01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllSch01.TabIndex = 8
        Me.PicBoxGrBllSch01.TabStop = False
        Me.PicBoxGrBllSch01.Visible = False
        '
        'TabPanUchbSchool
        '
        Me.TabPanUchbSchool.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabPanUchbSchool.ColumnCount = 12
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelctAll, 11, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct06, 5, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct11, 10, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct01, 0, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct02, 1, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct03, 2, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct07, 6, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct05, 4, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct04, 3, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct10, 9, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct09, 8, 0)
        Me.TabPanUchbSchool.Controls.Add(Me.RBttSchlSelct08, 7, 0)
        Me.TabPanUchbSchool.Location = New System.Drawing.Point(5, 75)
        Me.TabPanUchbSchool.Name = "TabPanUchbSchool"
        Me.TabPanUchbSchool.RowCount = 1
        Me.TabPanUchbSchool.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TabPanUchbSchool.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TabPanUchbSchool.Size = New System.Drawing.Size(1050, 40)
        Me.TabPanUchbSchool.TabIndex = 0
        Me.TabPanUchbSchool.TabStop = True
        '
        'RBttSchlSelctAll
        '
        Me.RBttSchlSelctAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelctAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelctAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelctAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelctAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelctAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelctAll.Location = New System.Drawing.Point(960, 3)
        Me.RBttSchlSelctAll.Name = "RBttSchlSelctAll"
        Me.RBttSchlSelctAll.Size = New System.Drawing.Size(87, 34)
        Me.RBttSchlSelctAll.TabIndex = 17
        Me.RBttSchlSelctAll.Text = "ВСЕ"
        Me.RBttSchlSelctAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelctAll.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct06
        '
        Me.RBttSchlSelct06.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct06.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct06.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct06.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct06.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct06.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct06.Location = New System.Drawing.Point(438, 3)
        Me.RBttSchlSelct06.Name = "RBttSchlSelct06"
        Me.RBttSchlSelct06.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct06.TabIndex = 11
        Me.RBttSchlSelct06.Text = "6 кл."
        Me.RBttSchlSelct06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct06.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct11
        '
        Me.RBttSchlSelct11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct11.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct11.Location = New System.Drawing.Point(873, 3)
        Me.RBttSchlSelct11.Name = "RBttSchlSelct11"
        Me.RBttSchlSelct11.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct11.TabIndex = 16
        Me.RBttSchlSelct11.Text = "11 кл."
        Me.RBttSchlSelct11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct11.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct01
        '
        Me.RBttSchlSelct01.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct01.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct01.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct01.Location = New System.Drawing.Point(3, 3)
        Me.RBttSchlSelct01.Name = "RBttSchlSelct01"
        Me.RBttSchlSelct01.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct01.TabIndex = 6
        Me.RBttSchlSelct01.Text = "1 кл."
        Me.RBttSchlSelct01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct01.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct02
        '
        Me.RBttSchlSelct02.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct02.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct02.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct02.Location = New System.Drawing.Point(90, 3)
        Me.RBttSchlSelct02.Name = "RBttSchlSelct02"
        Me.RBttSchlSelct02.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct02.TabIndex = 7
        Me.RBttSchlSelct02.Text = "2 кл."
        Me.RBttSchlSelct02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct02.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct03
        '
        Me.RBttSchlSelct03.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct03.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct03.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct03.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct03.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct03.Location = New System.Drawing.Point(177, 3)
        Me.RBttSchlSelct03.Name = "RBttSchlSelct03"
        Me.RBttSchlSelct03.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct03.TabIndex = 8
        Me.RBttSchlSelct03.Text = "3 кл."
        Me.RBttSchlSelct03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct03.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct07
        '
        Me.RBttSchlSelct07.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct07.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct07.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct07.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct07.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct07.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct07.Location = New System.Drawing.Point(525, 3)
        Me.RBttSchlSelct07.Name = "RBttSchlSelct07"
        Me.RBttSchlSelct07.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct07.TabIndex = 12
        Me.RBttSchlSelct07.Text = "7 кл."
        Me.RBttSchlSelct07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct07.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct05
        '
        Me.RBttSchlSelct05.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct05.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct05.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct05.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct05.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct05.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct05.Location = New System.Drawing.Point(351, 3)
        Me.RBttSchlSelct05.Name = "RBttSchlSelct05"
        Me.RBttSchlSelct05.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct05.TabIndex = 10
        Me.RBttSchlSelct05.Text = "5 кл."
        Me.RBttSchlSelct05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct05.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct04
        '
        Me.RBttSchlSelct04.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct04.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct04.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct04.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct04.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct04.Location = New System.Drawing.Point(264, 3)
        Me.RBttSchlSelct04.Name = "RBttSchlSelct04"
        Me.RBttSchlSelct04.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct04.TabIndex = 9
        Me.RBttSchlSelct04.Text = "4 кл."
        Me.RBttSchlSelct04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct04.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct10
        '
        Me.RBttSchlSelct10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct10.Location = New System.Drawing.Point(786, 3)
        Me.RBttSchlSelct10.Name = "RBttSchlSelct10"
        Me.RBttSchlSelct10.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct10.TabIndex = 15
        Me.RBttSchlSelct10.Text = "10 кл."
        Me.RBttSchlSelct10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct10.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct09
        '
        Me.RBttSchlSelct09.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct09.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct09.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct09.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct09.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct09.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct09.Location = New System.Drawing.Point(699, 3)
        Me.RBttSchlSelct09.Name = "RBttSchlSelct09"
        Me.RBttSchlSelct09.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct09.TabIndex = 14
        Me.RBttSchlSelct09.Text = "9 кл."
        Me.RBttSchlSelct09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct09.UseVisualStyleBackColor = True
        '
        'RBttSchlSelct08
        '
        Me.RBttSchlSelct08.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttSchlSelct08.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSchlSelct08.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct08.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct08.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttSchlSelct08.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSchlSelct08.Location = New System.Drawing.Point(612, 3)
        Me.RBttSchlSelct08.Name = "RBttSchlSelct08"
        Me.RBttSchlSelct08.Size = New System.Drawing.Size(81, 34)
        Me.RBttSchlSelct08.TabIndex = 13
        Me.RBttSchlSelct08.Text = "8 кл."
        Me.RBttSchlSelct08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSchlSelct08.UseVisualStyleBackColor = True
        '
        'BttUchbSchoolNext
        '
        Me.BttUchbSchoolNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbSchoolNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbSchoolNext.Location = New System.Drawing.Point(855, 560)
        Me.BttUchbSchoolNext.Name = "BttUchbSchoolNext"
        Me.BttUchbSchoolNext.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbSchoolNext.TabIndex = 5
        Me.BttUchbSchoolNext.Text = "ПРОДОЛЖИТЬ"
        Me.BttUchbSchoolNext.UseVisualStyleBackColor = True
        '
        'LblUchbSchoolHdr
        '
        Me.LblUchbSchoolHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUchbSchoolHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbSchoolHdr.Location = New System.Drawing.Point(15, 10)
        Me.LblUchbSchoolHdr.Name = "LblUchbSchoolHdr"
        Me.LblUchbSchoolHdr.Size = New System.Drawing.Size(1030, 50)
        Me.LblUchbSchoolHdr.TabIndex = 7
        Me.LblUchbSchoolHdr.Text = "Выберите учебники, по которым необходимо произвести расчет," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и нажмите кнопку ""ПРОД" & _
            "ОЛЖИТЬ"""
        Me.LblUchbSchoolHdr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BttUchbSchoolSelectAll
        '
        Me.BttUchbSchoolSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbSchoolSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbSchoolSelectAll.Location = New System.Drawing.Point(220, 560)
        Me.BttUchbSchoolSelectAll.Name = "BttUchbSchoolSelectAll"
        Me.BttUchbSchoolSelectAll.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbSchoolSelectAll.TabIndex = 3
        Me.BttUchbSchoolSelectAll.Text = "ВЫДЕЛИТЬ ВСЕ"
        Me.BttUchbSchoolSelectAll.UseVisualStyleBackColor = True
        '
        'BttUchbSchoolListAdd
        '
        Me.BttUchbSchoolListAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbSchoolListAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbSchoolListAdd.Location = New System.Drawing.Point(5, 560)
        Me.BttUchbSchoolListAdd.Name = "BttUchbSchoolListAdd"
        Me.BttUchbSchoolListAdd.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbSchoolListAdd.TabIndex = 2
        Me.BttUchbSchoolListAdd.Text = "ДОБАВИТЬ К СПИСКУ"
        Me.BttUchbSchoolListAdd.UseVisualStyleBackColor = True
        '
        'BttUchbSchoolSelected
        '
        Me.BttUchbSchoolSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbSchoolSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbSchoolSelected.Location = New System.Drawing.Point(435, 560)
        Me.BttUchbSchoolSelected.Name = "BttUchbSchoolSelected"
        Me.BttUchbSchoolSelected.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbSchoolSelected.TabIndex = 4
        Me.BttUchbSchoolSelected.Text = "СПИСОК  ВЫБРАННЫХ"
        Me.BttUchbSchoolSelected.UseVisualStyleBackColor = True
        '
        'BttUchbSchoolSelect
        '
        Me.BttUchbSchoolSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbSchoolSelect.Enabled = False
        Me.BttUchbSchoolSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbSchoolSelect.Location = New System.Drawing.Point(435, 560)
        Me.BttUchbSchoolSelect.Name = "BttUchbSchoolSelect"
        Me.BttUchbSchoolSelect.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbSchoolSelect.TabIndex = 3
        Me.BttUchbSchoolSelect.Text = "ПРОДОЛЖИТЬ ВЫБОР"
        Me.BttUchbSchoolSelect.UseVisualStyleBackColor = True
        Me.BttUchbSchoolSelect.Visible = False
        '
        'BttUchbSchoolListDel
        '
        Me.BttUchbSchoolListDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchbSchoolListDel.Enabled = False
        Me.BttUchbSchoolListDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchbSchoolListDel.Location = New System.Drawing.Point(5, 560)
        Me.BttUchbSchoolListDel.Name = "BttUchbSchoolListDel"
        Me.BttUchbSchoolListDel.Size = New System.Drawing.Size(200, 30)
        Me.BttUchbSchoolListDel.TabIndex = 2
        Me.BttUchbSchoolListDel.Text = "УДАЛИТЬ ИЗ СПИСКА"
        Me.BttUchbSchoolListDel.UseVisualStyleBackColor = True
        Me.BttUchbSchoolListDel.Visible = False
        '
        'DGVUchbSchool
        '
        Me.DGVUchbSchool.AllowUserToAddRows = False
        Me.DGVUchbSchool.AllowUserToDeleteRows = False
        Me.DGVUchbSchool.AllowUserToResizeRows = False
        Me.DGVUchbSchool.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchbSchool.BackgroundColor = System.Drawing.Color.White
        Me.DGVUchbSchool.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle98.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle98.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle98.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle98.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle98.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchbSchool.DefaultCellStyle = DataGridViewCellStyle98
        Me.DGVUchbSchool.Location = New System.Drawing.Point(5, 120)
        Me.DGVUchbSchool.Name = "DGVUchbSchool"
        Me.DGVUchbSchool.ReadOnly = True
        Me.DGVUchbSchool.RowHeadersVisible = False
        DataGridViewCellStyle99.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle99.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchbSchool.RowsDefaultCellStyle = DataGridViewCellStyle99
        Me.DGVUchbSchool.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchbSchool.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchbSchool.Size = New System.Drawing.Size(1050, 430)
        Me.DGVUchbSchool.TabIndex = 1
        '
        'DGVUchbSchoolProm
        '
        Me.DGVUchbSchoolProm.AllowUserToAddRows = False
        Me.DGVUchbSchoolProm.AllowUserToDeleteRows = False
        Me.DGVUchbSchoolProm.AllowUserToResizeRows = False
        Me.DGVUchbSchoolProm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchbSchoolProm.BackgroundColor = System.Drawing.Color.LightYellow
        Me.DGVUchbSchoolProm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVUchbSchoolProm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SchPromClmn00, Me.SchPromClmn01, Me.SchPromClmn02, Me.SchPromClmn03, Me.SchPromClmn04, Me.SchPromClmn05, Me.SchPromClmn06})
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle100.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle100.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle100.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle100.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle100.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchbSchoolProm.DefaultCellStyle = DataGridViewCellStyle100
        Me.DGVUchbSchoolProm.Location = New System.Drawing.Point(5, 120)
        Me.DGVUchbSchoolProm.Name = "DGVUchbSchoolProm"
        Me.DGVUchbSchoolProm.ReadOnly = True
        Me.DGVUchbSchoolProm.RowHeadersVisible = False
        DataGridViewCellStyle101.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle101.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchbSchoolProm.RowsDefaultCellStyle = DataGridViewCellStyle101
        Me.DGVUchbSchoolProm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchbSchoolProm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchbSchoolProm.Size = New System.Drawing.Size(1050, 430)
        Me.DGVUchbSchoolProm.TabIndex = 1
        Me.DGVUchbSchoolProm.Visible = False
        '
        'SchPromClmn00
        '
        Me.SchPromClmn00.HeaderText = "schbook.id"
        Me.SchPromClmn00.MaxInputLength = 11
        Me.SchPromClmn00.Name = "SchPromClmn00"
        Me.SchPromClmn00.ReadOnly = True
        Me.SchPromClmn00.Visible = False
        '
        'SchPromClmn01
        '
        Me.SchPromClmn01.HeaderText = "fpuid"
        Me.SchPromClmn01.MaxInputLength = 11
        Me.SchPromClmn01.Name = "SchPromClmn01"
        Me.SchPromClmn01.ReadOnly = True
        Me.SchPromClmn01.Visible = False
        '
        'SchPromClmn02
        '
        Me.SchPromClmn02.HeaderText = "title"
        Me.SchPromClmn02.MaxInputLength = 250
        Me.SchPromClmn02.Name = "SchPromClmn02"
        Me.SchPromClmn02.ReadOnly = True
        '
        'SchPromClmn03
        '
        Me.SchPromClmn03.HeaderText = "autor"
        Me.SchPromClmn03.MaxInputLength = 250
        Me.SchPromClmn03.Name = "SchPromClmn03"
        Me.SchPromClmn03.ReadOnly = True
        '
        'SchPromClmn04
        '
        Me.SchPromClmn04.HeaderText = "klass"
        Me.SchPromClmn04.MaxInputLength = 10
        Me.SchPromClmn04.Name = "SchPromClmn04"
        Me.SchPromClmn04.ReadOnly = True
        '
        'SchPromClmn05
        '
        Me.SchPromClmn05.HeaderText = "kolvo"
        Me.SchPromClmn05.MaxInputLength = 5
        Me.SchPromClmn05.Name = "SchPromClmn05"
        Me.SchPromClmn05.ReadOnly = True
        '
        'SchPromClmn06
        '
        Me.SchPromClmn06.HeaderText = "oblast"
        Me.SchPromClmn06.MaxInputLength = 3
        Me.SchPromClmn06.Name = "SchPromClmn06"
        Me.SchPromClmn06.ReadOnly = True
        Me.SchPromClmn06.Visible = False
        '
        'PanAutoUchbFPU
        '
        Me.PanAutoUchbFPU.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAutoUchbFPU.Controls.Add(Me.PicBoxGrBllFpu07)
        Me.PanAutoUchbFPU.Controls.Add(Me.PicBoxGrBllFpu06)
        Me.PanAutoUchbFPU.Controls.Add(Me.PicBoxGrBllFpu05)
        Me.PanAutoUchbFPU.Controls.Add(Me.PicBoxGrBllFpu04)
        Me.PanAutoUchbFPU.Controls.Add(Me.PicBoxGrBllFpu03)
        Me.PanAutoUchbFPU.Controls.Add(Me.PicBoxGrBllFpu02)
        Me.PanAutoUchbFPU.Controls.Add(Me.PicBoxGrBllFpu01)
        Me.PanAutoUchbFPU.Controls.Add(Me.TableLayoutPanel1)
        Me.PanAutoUchbFPU.Controls.Add(Me.BttUchbFPUNext)
        Me.PanAutoUchbFPU.Controls.Add(Me.LblUchbFPUHdr)
        Me.PanAutoUchbFPU.Controls.Add(Me.BttUchbFPUSelectAll)
        Me.PanAutoUchbFPU.Controls.Add(Me.BttUchbFPUListAdd)
        Me.PanAutoUchbFPU.Controls.Add(Me.BttUchbFPUSelected)
        Me.PanAutoUchbFPU.Controls.Add(Me.BttUchbFPUSelect)
        Me.PanAutoUchbFPU.Controls.Add(Me.BttUchbFPUListDel)
        Me.PanAutoUchbFPU.Controls.Add(Me.DGVUchbFPU)
        Me.PanAutoUchbFPU.Controls.Add(Me.DGVUchbFPUProm)
        Me.PanAutoUchbFPU.Enabled = False
        Me.PanAutoUchbFPU.Location = New System.Drawing.Point(10, 45)
        Me.PanAutoUchbFPU.Name = "PanAutoUchbFPU"
        Me.PanAutoUchbFPU.Size = New System.Drawing.Size(1060, 598)
        Me.PanAutoUchbFPU.TabIndex = 16
        Me.PanAutoUchbFPU.Visible = False
        '
        'PicBoxGrBllFpu07
        '
        Me.PicBoxGrBllFpu07.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllFpu07.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllFpu07.Location = New System.Drawing.Point(130, 10)
        Me.PicBoxGrBllFpu07.Name = "PicBoxGrBllFpu07"
        Me.PicBoxGrBllFpu07.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllFpu07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllFpu07.TabIndex = 25
        Me.PicBoxGrBllFpu07.TabStop = False
        Me.PicBoxGrBllFpu07.Visible = False
        '
        'PicBoxGrBllFpu06
        '
        Me.PicBoxGrBllFpu06.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllFpu06.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllFpu06.Location = New System.Drawing.Point(110, 10)
        Me.PicBoxGrBllFpu06.Name = "PicBoxGrBllFpu06"
        Me.PicBoxGrBllFpu06.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllFpu06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllFpu06.TabIndex = 24
        Me.PicBoxGrBllFpu06.TabStop = False
        Me.PicBoxGrBllFpu06.Visible = False
        '
        'PicBoxGrBllFpu05
        '
        Me.PicBoxGrBllFpu05.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllFpu05.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllFpu05.Location = New System.Drawing.Point(90, 10)
        Me.PicBoxGrBllFpu05.Name = "PicBoxGrBllFpu05"
        Me.PicBoxGrBllFpu05.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllFpu05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllFpu05.TabIndex = 23
        Me.PicBoxGrBllFpu05.TabStop = False
        Me.PicBoxGrBllFpu05.Visible = False
        '
        'PicBoxGrBllFpu04
        '
        Me.PicBoxGrBllFpu04.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllFpu04.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllFpu04.Location = New System.Drawing.Point(70, 10)
        Me.PicBoxGrBllFpu04.Name = "PicBoxGrBllFpu04"
        Me.PicBoxGrBllFpu04.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllFpu04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllFpu04.TabIndex = 22
        Me.PicBoxGrBllFpu04.TabStop = False
        Me.PicBoxGrBllFpu04.Visible = False
        '
        'PicBoxGrBllFpu03
        '
        Me.PicBoxGrBllFpu03.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllFpu03.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllFpu03.Location = New System.Drawing.Point(50, 10)
        Me.PicBoxGrBllFpu03.Name = "PicBoxGrBllFpu03"
        Me.PicBoxGrBllFpu03.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllFpu03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllFpu03.TabIndex = 21
        Me.PicBoxGrBllFpu03.TabStop = False
        Me.PicBoxGrBllFpu03.Visible = False
        '
        'PicBoxGrBllFpu02
        '
        Me.PicBoxGrBllFpu02.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllFpu02.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllFpu02.Location = New System.Drawing.Point(30, 10)
        Me.PicBoxGrBllFpu02.Name = "PicBoxGrBllFpu02"
        Me.PicBoxGrBllFpu02.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllFpu02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllFpu02.TabIndex = 20
        Me.PicBoxGrBllFpu02.TabStop = False
        Me.PicBoxGrBllFpu02.Visible = False
        '
        'PicBoxGrBllFpu01
        '
        Me.PicBoxGrBllFpu01.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxGrBllFpu01.Image = My.Resources.Resource1.ball_green__2_1
        Me.PicBoxGrBllFpu01.Location = New System.Drawing.Point(10, 10)
        Me.PicBoxGrBllFpu01.Name = "PicBoxGrBllFpu01"
        Me.PicBoxGrBllFpu01.Size = New System.Drawing.Size(15, 25)
        Me.PicBoxGrBllFpu01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxGrBllFpu01.TabIndex = 19
        Me.PicBoxGrBllFpu01.TabStop = False
        Me.PicBoxGrBllFpu01.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 12
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelctAll, 11, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct06, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct11, 10, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct01, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct02, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct03, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct07, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct05, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct04, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct10, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct09, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RBttFpuSelct08, 7, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 75)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1050, 40)
        Me.TableLayoutPanel1.TabIndex = 16
        '
        'RBttFpuSelctAll
        '
        Me.RBttFpuSelctAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelctAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelctAll.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelctAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelctAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelctAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelctAll.Location = New System.Drawing.Point(960, 3)
        Me.RBttFpuSelctAll.Name = "RBttFpuSelctAll"
        Me.RBttFpuSelctAll.Size = New System.Drawing.Size(87, 34)
        Me.RBttFpuSelctAll.TabIndex = 11
        Me.RBttFpuSelctAll.TabStop = True
        Me.RBttFpuSelctAll.Text = "ВСЕ"
        Me.RBttFpuSelctAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelctAll.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct06
        '
        Me.RBttFpuSelct06.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct06.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct06.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct06.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct06.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct06.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct06.Location = New System.Drawing.Point(438, 3)
        Me.RBttFpuSelct06.Name = "RBttFpuSelct06"
        Me.RBttFpuSelct06.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct06.TabIndex = 5
        Me.RBttFpuSelct06.TabStop = True
        Me.RBttFpuSelct06.Text = "6 кл."
        Me.RBttFpuSelct06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct06.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct11
        '
        Me.RBttFpuSelct11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct11.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct11.Location = New System.Drawing.Point(873, 3)
        Me.RBttFpuSelct11.Name = "RBttFpuSelct11"
        Me.RBttFpuSelct11.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct11.TabIndex = 10
        Me.RBttFpuSelct11.TabStop = True
        Me.RBttFpuSelct11.Text = "11 кл."
        Me.RBttFpuSelct11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct11.UseVisualStyleBackColor = True
        '
        'RBttFpuSelct01
        '
        Me.RBttFpuSelct01.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBttFpuSelct01.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttFpuSelct01.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttFpuSelct01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFpuSelct01.Location = New System.Drawing.Point(3, 3)
        Me.RBttFpuSelct01.Name = "RBttFpuSelct01"
        Me.RBttFpuSelct01.Size = New System.Drawing.Size(81, 34)
        Me.RBttFpuSelct01.TabIndex = 0
        Me.RBttFpuSelct01.TabStop = True
        Me.RBttFpuSelct01.Text = "1 кл."
        Me.RBttFpuSelct01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttFpuSelct01.UseVisualStyleBackColor = True
    End Sub

End Class
