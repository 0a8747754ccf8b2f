Partial Class FormOtchtPostuplenie
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtPostuplenie))
        Me.LblHdrNameOU = New System.Windows.Forms.Label()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DGV_Postulenie = New System.Windows.Forms.DataGridView()
        Me.GrBoxSortPostYear = New System.Windows.Forms.GroupBox()
        Me.RBttPost2023 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2022 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2021 = New System.Windows.Forms.RadioButton()
        Me.RBttPostAll = New System.Windows.Forms.RadioButton()
        Me.RBttPost2018 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2015 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2012 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2020 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2017 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2014 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2011 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2019 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2016 = New System.Windows.Forms.RadioButton()
        Me.RBttPost2013 = New System.Windows.Forms.RadioButton()
        Me.RBttPostDo2011 = New System.Windows.Forms.RadioButton()
        Me.GrBoxSetPostYear = New System.Windows.Forms.GroupBox()
        Me.LabelPostInfo4 = New System.Windows.Forms.Label()
        Me.LabelPostInfo3 = New System.Windows.Forms.Label()
        Me.NmUDPostStartYear = New System.Windows.Forms.NumericUpDown()
        Me.LabelPostStartYear = New System.Windows.Forms.Label()
        Me.LabelPostInfo2 = New System.Windows.Forms.Label()
        Me.LabelPostInfo1 = New System.Windows.Forms.Label()
        Me.BttAutoCreate = New System.Windows.Forms.Button()
        Me.BttMoveToExcel = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitPostUchb = New System.Windows.Forms.SplitContainer()
        Me.GrBoxPostUchbResult = New System.Windows.Forms.GroupBox()
        Me.DGV_PostUchbnk = New System.Windows.Forms.DataGridView()
        Me.GrBoxSetPostUchb = New System.Windows.Forms.GroupBox()
        Me.RbttPostAllSelect = New System.Windows.Forms.RadioButton()
        Me.RbttPostSelectOblast = New System.Windows.Forms.RadioButton()
        Me.RbttPostSelectPredmet = New System.Windows.Forms.RadioButton()
        Me.DGVSelectPredmt = New System.Windows.Forms.DataGridView()
        Me.GrBoxSelectPostUchb = New System.Windows.Forms.GroupBox()
        Me.ListBoxPostSelectOblast = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BttExclSheetPaste = New System.Windows.Forms.Button()
        Me.BttExclSheetCopy = New System.Windows.Forms.Button()
        Me.BttExclSheetCut = New System.Windows.Forms.Button()
        Me.BttClearBookExcel = New System.Windows.Forms.Button()
        Me.BttClearSheetExcel = New System.Windows.Forms.Button()
        Me.BttOtchetSaveAs = New System.Windows.Forms.Button()
        Me.RGrid = New unvell.ReoGrid.ReoGridControl()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.ContextMenuStripPostUcbnk = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtMenuCopyRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuCopyRowsAndHdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DGV_Postulenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxSortPostYear.SuspendLayout()
        Me.GrBoxSetPostYear.SuspendLayout()
        CType(Me.NmUDPostStartYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitPostUchb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPostUchb.Panel1.SuspendLayout()
        Me.SplitPostUchb.Panel2.SuspendLayout()
        Me.SplitPostUchb.SuspendLayout()
        Me.GrBoxPostUchbResult.SuspendLayout()
        CType(Me.DGV_PostUchbnk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxSetPostUchb.SuspendLayout()
        CType(Me.DGVSelectPredmt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxSelectPostUchb.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.ContextMenuStripPostUcbnk.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblHdrNameOU
        '
        Me.LblHdrNameOU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHdrNameOU.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHdrNameOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrNameOU.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblHdrNameOU.Location = New System.Drawing.Point(570, 37)
        Me.LblHdrNameOU.Name = "LblHdrNameOU"
        Me.LblHdrNameOU.Size = New System.Drawing.Size(275, 21)
        Me.LblHdrNameOU.TabIndex = 54
        Me.LblHdrNameOU.Text = "НАИМЕНОВАНИЕ ОУ"
        Me.LblHdrNameOU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 101
        '
        'BttClose
        '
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
        Me.BttClose.TabIndex = 3
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(900, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 103
        '
        'BttWinState
        '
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
        Me.BttWinState.TabIndex = 2
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        '
        'LblNameForm
        '
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(960, 21)
        Me.LblNameForm.TabIndex = 102
        Me.LblNameForm.Text = "Поступление учебников: Выборка по годам"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.TabControl1)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(950, 600)
        Me.PanBackGround.TabIndex = 104
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(153, 21)
        Me.TabControl1.Location = New System.Drawing.Point(5, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(940, 555)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DGV_Postulenie)
        Me.TabPage1.Controls.Add(Me.GrBoxSortPostYear)
        Me.TabPage1.Controls.Add(Me.GrBoxSetPostYear)
        Me.TabPage1.Controls.Add(Me.BttAutoCreate)
        Me.TabPage1.Controls.Add(Me.BttMoveToExcel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(932, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ПОСТУПЛЕНИЕ по ГОДАМ"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DGV_Postulenie
        '
        Me.DGV_Postulenie.AllowUserToAddRows = False
        Me.DGV_Postulenie.AllowUserToDeleteRows = False
        Me.DGV_Postulenie.AllowUserToResizeRows = False
        Me.DGV_Postulenie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Postulenie.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Postulenie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.DGV_Postulenie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Postulenie.DefaultCellStyle = DataGridViewCellStyle26
        Me.DGV_Postulenie.Location = New System.Drawing.Point(2, 2)
        Me.DGV_Postulenie.Name = "DGV_Postulenie"
        Me.DGV_Postulenie.ReadOnly = True
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Postulenie.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DGV_Postulenie.RowHeadersVisible = False
        DataGridViewCellStyle30.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Postulenie.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.DGV_Postulenie.RowTemplate.Height = 26
        Me.DGV_Postulenie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Postulenie.Size = New System.Drawing.Size(753, 522)
        Me.DGV_Postulenie.TabIndex = 22
        '
        'GrBoxSortPostYear
        '
        Me.GrBoxSortPostYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2023)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2022)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2021)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPostAll)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2018)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2015)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2012)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2020)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2017)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2014)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2011)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2019)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2016)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPost2013)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttPostDo2011)
        Me.GrBoxSortPostYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxSortPostYear.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSortPostYear.Location = New System.Drawing.Point(761, 2)
        Me.GrBoxSortPostYear.Name = "GrBoxSortPostYear"
        Me.GrBoxSortPostYear.Size = New System.Drawing.Size(165, 205)
        Me.GrBoxSortPostYear.TabIndex = 53
        Me.GrBoxSortPostYear.TabStop = False
        Me.GrBoxSortPostYear.Text = "СОРТИРОВКА"
        '
        'RBttPost2023
        '
        Me.RBttPost2023.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2023.Enabled = False
        Me.RBttPost2023.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2023.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2023.Location = New System.Drawing.Point(59, 169)
        Me.RBttPost2023.Name = "RBttPost2023"
        Me.RBttPost2023.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2023.TabIndex = 20
        Me.RBttPost2023.TabStop = True
        Me.RBttPost2023.Text = "2023"
        Me.RBttPost2023.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2023.UseVisualStyleBackColor = True
        '
        'RBttPost2022
        '
        Me.RBttPost2022.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2022.Enabled = False
        Me.RBttPost2022.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2022.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2022.Location = New System.Drawing.Point(6, 169)
        Me.RBttPost2022.Name = "RBttPost2022"
        Me.RBttPost2022.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2022.TabIndex = 19
        Me.RBttPost2022.TabStop = True
        Me.RBttPost2022.Text = "2022"
        Me.RBttPost2022.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2022.UseVisualStyleBackColor = True
        '
        'RBttPost2021
        '
        Me.RBttPost2021.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2021.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2021.Location = New System.Drawing.Point(112, 133)
        Me.RBttPost2021.Name = "RBttPost2021"
        Me.RBttPost2021.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2021.TabIndex = 15
        Me.RBttPost2021.TabStop = True
        Me.RBttPost2021.Text = "2021"
        Me.RBttPost2021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2021.UseVisualStyleBackColor = True
        '
        'RBttPostAll
        '
        Me.RBttPostAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPostAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPostAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPostAll.Location = New System.Drawing.Point(111, 169)
        Me.RBttPostAll.Name = "RBttPostAll"
        Me.RBttPostAll.Size = New System.Drawing.Size(48, 30)
        Me.RBttPostAll.TabIndex = 18
        Me.RBttPostAll.TabStop = True
        Me.RBttPostAll.Text = "ВСЕ"
        Me.RBttPostAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPostAll.UseVisualStyleBackColor = True
        '
        'RBttPost2018
        '
        Me.RBttPost2018.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2018.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2018.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2018.Location = New System.Drawing.Point(111, 97)
        Me.RBttPost2018.Name = "RBttPost2018"
        Me.RBttPost2018.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2018.TabIndex = 12
        Me.RBttPost2018.TabStop = True
        Me.RBttPost2018.Text = "2018"
        Me.RBttPost2018.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2018.UseVisualStyleBackColor = True
        '
        'RBttPost2015
        '
        Me.RBttPost2015.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2015.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2015.Location = New System.Drawing.Point(111, 61)
        Me.RBttPost2015.Name = "RBttPost2015"
        Me.RBttPost2015.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2015.TabIndex = 9
        Me.RBttPost2015.TabStop = True
        Me.RBttPost2015.Text = "2015"
        Me.RBttPost2015.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2015.UseVisualStyleBackColor = True
        '
        'RBttPost2012
        '
        Me.RBttPost2012.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2012.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2012.Location = New System.Drawing.Point(111, 25)
        Me.RBttPost2012.Name = "RBttPost2012"
        Me.RBttPost2012.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2012.TabIndex = 6
        Me.RBttPost2012.TabStop = True
        Me.RBttPost2012.Text = "2012"
        Me.RBttPost2012.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2012.UseVisualStyleBackColor = True
        '
        'RBttPost2020
        '
        Me.RBttPost2020.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2020.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2020.Location = New System.Drawing.Point(58, 133)
        Me.RBttPost2020.Name = "RBttPost2020"
        Me.RBttPost2020.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2020.TabIndex = 14
        Me.RBttPost2020.TabStop = True
        Me.RBttPost2020.Text = "2020"
        Me.RBttPost2020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2020.UseVisualStyleBackColor = True
        '
        'RBttPost2017
        '
        Me.RBttPost2017.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2017.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2017.Location = New System.Drawing.Point(58, 97)
        Me.RBttPost2017.Name = "RBttPost2017"
        Me.RBttPost2017.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2017.TabIndex = 11
        Me.RBttPost2017.TabStop = True
        Me.RBttPost2017.Text = "2017"
        Me.RBttPost2017.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2017.UseVisualStyleBackColor = True
        '
        'RBttPost2014
        '
        Me.RBttPost2014.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2014.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2014.Location = New System.Drawing.Point(58, 61)
        Me.RBttPost2014.Name = "RBttPost2014"
        Me.RBttPost2014.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2014.TabIndex = 8
        Me.RBttPost2014.TabStop = True
        Me.RBttPost2014.Text = "2014"
        Me.RBttPost2014.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2014.UseVisualStyleBackColor = True
        '
        'RBttPost2011
        '
        Me.RBttPost2011.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2011.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2011.Location = New System.Drawing.Point(58, 25)
        Me.RBttPost2011.Name = "RBttPost2011"
        Me.RBttPost2011.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2011.TabIndex = 5
        Me.RBttPost2011.TabStop = True
        Me.RBttPost2011.Text = "2011"
        Me.RBttPost2011.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2011.UseVisualStyleBackColor = True
        '
        'RBttPost2019
        '
        Me.RBttPost2019.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2019.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2019.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2019.Location = New System.Drawing.Point(5, 133)
        Me.RBttPost2019.Name = "RBttPost2019"
        Me.RBttPost2019.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2019.TabIndex = 13
        Me.RBttPost2019.TabStop = True
        Me.RBttPost2019.Text = "2019"
        Me.RBttPost2019.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2019.UseVisualStyleBackColor = True
        '
        'RBttPost2016
        '
        Me.RBttPost2016.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2016.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2016.Location = New System.Drawing.Point(5, 97)
        Me.RBttPost2016.Name = "RBttPost2016"
        Me.RBttPost2016.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2016.TabIndex = 10
        Me.RBttPost2016.TabStop = True
        Me.RBttPost2016.Text = "2016"
        Me.RBttPost2016.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2016.UseVisualStyleBackColor = True
        '
        'RBttPost2013
        '
        Me.RBttPost2013.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPost2013.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPost2013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPost2013.Location = New System.Drawing.Point(5, 61)
        Me.RBttPost2013.Name = "RBttPost2013"
        Me.RBttPost2013.Size = New System.Drawing.Size(48, 30)
        Me.RBttPost2013.TabIndex = 7
        Me.RBttPost2013.TabStop = True
        Me.RBttPost2013.Text = "2013"
        Me.RBttPost2013.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPost2013.UseVisualStyleBackColor = True
        '
        'RBttPostDo2011
        '
        Me.RBttPostDo2011.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPostDo2011.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPostDo2011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttPostDo2011.Location = New System.Drawing.Point(5, 25)
        Me.RBttPostDo2011.Name = "RBttPostDo2011"
        Me.RBttPostDo2011.Size = New System.Drawing.Size(48, 30)
        Me.RBttPostDo2011.TabIndex = 4
        Me.RBttPostDo2011.TabStop = True
        Me.RBttPostDo2011.Text = "<<<"
        Me.RBttPostDo2011.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPostDo2011.UseVisualStyleBackColor = True
        '
        'GrBoxSetPostYear
        '
        Me.GrBoxSetPostYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSetPostYear.Controls.Add(Me.LabelPostInfo4)
        Me.GrBoxSetPostYear.Controls.Add(Me.LabelPostInfo3)
        Me.GrBoxSetPostYear.Controls.Add(Me.NmUDPostStartYear)
        Me.GrBoxSetPostYear.Controls.Add(Me.LabelPostStartYear)
        Me.GrBoxSetPostYear.Controls.Add(Me.LabelPostInfo2)
        Me.GrBoxSetPostYear.Controls.Add(Me.LabelPostInfo1)
        Me.GrBoxSetPostYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxSetPostYear.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSetPostYear.Location = New System.Drawing.Point(761, 255)
        Me.GrBoxSetPostYear.Name = "GrBoxSetPostYear"
        Me.GrBoxSetPostYear.Size = New System.Drawing.Size(165, 268)
        Me.GrBoxSetPostYear.TabIndex = 66
        Me.GrBoxSetPostYear.TabStop = False
        Me.GrBoxSetPostYear.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'LabelPostInfo4
        '
        Me.LabelPostInfo4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPostInfo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostInfo4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostInfo4.Location = New System.Drawing.Point(60, 184)
        Me.LabelPostInfo4.Name = "LabelPostInfo4"
        Me.LabelPostInfo4.Size = New System.Drawing.Size(100, 16)
        Me.LabelPostInfo4.TabIndex = 38
        Me.LabelPostInfo4.Text = "00000"
        Me.LabelPostInfo4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPostInfo3
        '
        Me.LabelPostInfo3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPostInfo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostInfo3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostInfo3.Location = New System.Drawing.Point(80, 168)
        Me.LabelPostInfo3.Name = "LabelPostInfo3"
        Me.LabelPostInfo3.Size = New System.Drawing.Size(80, 16)
        Me.LabelPostInfo3.TabIndex = 37
        Me.LabelPostInfo3.Text = "00000"
        Me.LabelPostInfo3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'NmUDPostStartYear
        '
        Me.NmUDPostStartYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NmUDPostStartYear.Location = New System.Drawing.Point(5, 53)
        Me.NmUDPostStartYear.Maximum = New Decimal(New Integer() {2025, 0, 0, 0})
        Me.NmUDPostStartYear.Minimum = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.NmUDPostStartYear.Name = "NmUDPostStartYear"
        Me.NmUDPostStartYear.Size = New System.Drawing.Size(154, 31)
        Me.NmUDPostStartYear.TabIndex = 21
        Me.NmUDPostStartYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NmUDPostStartYear.Value = New Decimal(New Integer() {2010, 0, 0, 0})
        '
        'LabelPostStartYear
        '
        Me.LabelPostStartYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostStartYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostStartYear.Location = New System.Drawing.Point(2, 18)
        Me.LabelPostStartYear.Name = "LabelPostStartYear"
        Me.LabelPostStartYear.Size = New System.Drawing.Size(161, 30)
        Me.LabelPostStartYear.TabIndex = 36
        Me.LabelPostStartYear.Text = "Укажите начальный год автоформирования:"
        '
        'LabelPostInfo2
        '
        Me.LabelPostInfo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPostInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostInfo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostInfo2.Location = New System.Drawing.Point(80, 152)
        Me.LabelPostInfo2.Name = "LabelPostInfo2"
        Me.LabelPostInfo2.Size = New System.Drawing.Size(80, 16)
        Me.LabelPostInfo2.TabIndex = 32
        Me.LabelPostInfo2.Text = "00000"
        Me.LabelPostInfo2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPostInfo1
        '
        Me.LabelPostInfo1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPostInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostInfo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostInfo1.Location = New System.Drawing.Point(2, 120)
        Me.LabelPostInfo1.Name = "LabelPostInfo1"
        Me.LabelPostInfo1.Size = New System.Drawing.Size(161, 80)
        Me.LabelPostInfo1.TabIndex = 31
        Me.LabelPostInfo1.Text = "В выбранном периоде на учет библиотеки принято" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "партий:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "учебников:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на сумму:"
        '
        'BttAutoCreate
        '
        Me.BttAutoCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAutoCreate.Enabled = False
        Me.BttAutoCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.BttAutoCreate.Location = New System.Drawing.Point(761, 218)
        Me.BttAutoCreate.Name = "BttAutoCreate"
        Me.BttAutoCreate.Size = New System.Drawing.Size(165, 26)
        Me.BttAutoCreate.TabIndex = 20
        Me.BttAutoCreate.Text = "АВТОФОРМИРОВАНИЕ"
        Me.BttAutoCreate.UseVisualStyleBackColor = True
        '
        'BttMoveToExcel
        '
        Me.BttMoveToExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttMoveToExcel.Enabled = False
        Me.BttMoveToExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.BttMoveToExcel.Location = New System.Drawing.Point(761, 218)
        Me.BttMoveToExcel.Name = "BttMoveToExcel"
        Me.BttMoveToExcel.Size = New System.Drawing.Size(165, 26)
        Me.BttMoveToExcel.TabIndex = 19
        Me.BttMoveToExcel.Text = "ПЕРЕДАТЬ в EXCEL"
        Me.BttMoveToExcel.UseVisualStyleBackColor = True
        Me.BttMoveToExcel.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitPostUchb)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(932, 526)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "ПОСТУПЛЕНИЕ по УЧЕБНИКАМ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitPostUchb
        '
        Me.SplitPostUchb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitPostUchb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitPostUchb.Location = New System.Drawing.Point(0, 0)
        Me.SplitPostUchb.Name = "SplitPostUchb"
        '
        'SplitPostUchb.Panel1
        '
        Me.SplitPostUchb.Panel1.Controls.Add(Me.GrBoxPostUchbResult)
        Me.SplitPostUchb.Panel1MinSize = 500
        '
        'SplitPostUchb.Panel2
        '
        Me.SplitPostUchb.Panel2.Controls.Add(Me.GrBoxSetPostUchb)
        Me.SplitPostUchb.Panel2.Controls.Add(Me.DGVSelectPredmt)
        Me.SplitPostUchb.Panel2.Controls.Add(Me.GrBoxSelectPostUchb)
        Me.SplitPostUchb.Panel2MinSize = 210
        Me.SplitPostUchb.Size = New System.Drawing.Size(935, 527)
        Me.SplitPostUchb.SplitterDistance = 708
        Me.SplitPostUchb.TabIndex = 0
        Me.SplitPostUchb.Visible = False
        '
        'GrBoxPostUchbResult
        '
        Me.GrBoxPostUchbResult.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxPostUchbResult.Controls.Add(Me.DGV_PostUchbnk)
        Me.GrBoxPostUchbResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxPostUchbResult.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxPostUchbResult.Location = New System.Drawing.Point(4, 3)
        Me.GrBoxPostUchbResult.Name = "GrBoxPostUchbResult"
        Me.GrBoxPostUchbResult.Size = New System.Drawing.Size(698, 519)
        Me.GrBoxPostUchbResult.TabIndex = 67
        Me.GrBoxPostUchbResult.TabStop = False
        Me.GrBoxPostUchbResult.Text = "ВЫВОД  РЕЗУЛЬТАТА"
        Me.GrBoxPostUchbResult.Visible = False
        '
        'DGV_PostUchbnk
        '
        Me.DGV_PostUchbnk.AllowUserToAddRows = False
        Me.DGV_PostUchbnk.AllowUserToDeleteRows = False
        Me.DGV_PostUchbnk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_PostUchbnk.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DGV_PostUchbnk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV_PostUchbnk.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_PostUchbnk.Location = New System.Drawing.Point(4, 20)
        Me.DGV_PostUchbnk.Name = "DGV_PostUchbnk"
        Me.DGV_PostUchbnk.ReadOnly = True
        Me.DGV_PostUchbnk.Size = New System.Drawing.Size(690, 494)
        Me.DGV_PostUchbnk.TabIndex = 0
        '
        'GrBoxSetPostUchb
        '
        Me.GrBoxSetPostUchb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSetPostUchb.Controls.Add(Me.RbttPostAllSelect)
        Me.GrBoxSetPostUchb.Controls.Add(Me.RbttPostSelectOblast)
        Me.GrBoxSetPostUchb.Controls.Add(Me.RbttPostSelectPredmet)
        Me.GrBoxSetPostUchb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxSetPostUchb.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSetPostUchb.Location = New System.Drawing.Point(4, 363)
        Me.GrBoxSetPostUchb.Name = "GrBoxSetPostUchb"
        Me.GrBoxSetPostUchb.Size = New System.Drawing.Size(213, 159)
        Me.GrBoxSetPostUchb.TabIndex = 73
        Me.GrBoxSetPostUchb.TabStop = False
        Me.GrBoxSetPostUchb.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'RbttPostAllSelect
        '
        Me.RbttPostAllSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbttPostAllSelect.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttPostAllSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttPostAllSelect.ForeColor = System.Drawing.Color.Black
        Me.RbttPostAllSelect.Location = New System.Drawing.Point(3, 85)
        Me.RbttPostAllSelect.Name = "RbttPostAllSelect"
        Me.RbttPostAllSelect.Size = New System.Drawing.Size(211, 26)
        Me.RbttPostAllSelect.TabIndex = 2
        Me.RbttPostAllSelect.Text = "ОТОБРАЗИТЬ  ВСЕ  УЧЕБНИКИ"
        Me.RbttPostAllSelect.UseVisualStyleBackColor = True
        '
        'RbttPostSelectOblast
        '
        Me.RbttPostSelectOblast.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbttPostSelectOblast.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttPostSelectOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttPostSelectOblast.ForeColor = System.Drawing.Color.Black
        Me.RbttPostSelectOblast.Location = New System.Drawing.Point(3, 55)
        Me.RbttPostSelectOblast.Name = "RbttPostSelectOblast"
        Me.RbttPostSelectOblast.Size = New System.Drawing.Size(211, 26)
        Me.RbttPostSelectOblast.TabIndex = 1
        Me.RbttPostSelectOblast.Text = "ПО  ПРЕДМЕТНОЙ  ОБЛАСТИ"
        Me.RbttPostSelectOblast.UseVisualStyleBackColor = True
        '
        'RbttPostSelectPredmet
        '
        Me.RbttPostSelectPredmet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbttPostSelectPredmet.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttPostSelectPredmet.Checked = True
        Me.RbttPostSelectPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttPostSelectPredmet.ForeColor = System.Drawing.Color.Black
        Me.RbttPostSelectPredmet.Location = New System.Drawing.Point(3, 25)
        Me.RbttPostSelectPredmet.Name = "RbttPostSelectPredmet"
        Me.RbttPostSelectPredmet.Size = New System.Drawing.Size(211, 26)
        Me.RbttPostSelectPredmet.TabIndex = 0
        Me.RbttPostSelectPredmet.TabStop = True
        Me.RbttPostSelectPredmet.Text = "ПО  ПРЕДМЕТУ"
        Me.RbttPostSelectPredmet.UseVisualStyleBackColor = True
        '
        'DGVSelectPredmt
        '
        Me.DGVSelectPredmt.AllowUserToAddRows = False
        Me.DGVSelectPredmt.AllowUserToDeleteRows = False
        Me.DGVSelectPredmt.AllowUserToResizeColumns = False
        Me.DGVSelectPredmt.AllowUserToResizeRows = False
        Me.DGVSelectPredmt.BackgroundColor = System.Drawing.Color.White
        Me.DGVSelectPredmt.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSelectPredmt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DGVSelectPredmt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVSelectPredmt.ColumnHeadersVisible = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSelectPredmt.DefaultCellStyle = DataGridViewCellStyle11
        Me.DGVSelectPredmt.GridColor = System.Drawing.Color.Gainsboro
        Me.DGVSelectPredmt.Location = New System.Drawing.Point(8, 20)
        Me.DGVSelectPredmt.MultiSelect = False
        Me.DGVSelectPredmt.Name = "DGVSelectPredmt"
        Me.DGVSelectPredmt.ReadOnly = True
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSelectPredmt.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.DGVSelectPredmt.RowHeadersVisible = False
        Me.DGVSelectPredmt.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGVSelectPredmt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSelectPredmt.Size = New System.Drawing.Size(192, 289)
        Me.DGVSelectPredmt.TabIndex = 75
        '
        'GrBoxSelectPostUchb
        '
        Me.GrBoxSelectPostUchb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSelectPostUchb.Controls.Add(Me.ListBoxPostSelectOblast)
        Me.GrBoxSelectPostUchb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxSelectPostUchb.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSelectPostUchb.Location = New System.Drawing.Point(4, 3)
        Me.GrBoxSelectPostUchb.Name = "GrBoxSelectPostUchb"
        Me.GrBoxSelectPostUchb.Size = New System.Drawing.Size(213, 340)
        Me.GrBoxSelectPostUchb.TabIndex = 74
        Me.GrBoxSelectPostUchb.TabStop = False
        Me.GrBoxSelectPostUchb.Text = "СОРТИРОВКА"
        '
        'ListBoxPostSelectOblast
        '
        Me.ListBoxPostSelectOblast.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxPostSelectOblast.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBoxPostSelectOblast.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxPostSelectOblast.Enabled = False
        Me.ListBoxPostSelectOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBoxPostSelectOblast.FormattingEnabled = True
        Me.ListBoxPostSelectOblast.ItemHeight = 16
        Me.ListBoxPostSelectOblast.Location = New System.Drawing.Point(4, 20)
        Me.ListBoxPostSelectOblast.Name = "ListBoxPostSelectOblast"
        Me.ListBoxPostSelectOblast.Size = New System.Drawing.Size(209, 400)
        Me.ListBoxPostSelectOblast.TabIndex = 1
        Me.ListBoxPostSelectOblast.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BttExclSheetPaste)
        Me.TabPage3.Controls.Add(Me.BttExclSheetCopy)
        Me.TabPage3.Controls.Add(Me.BttExclSheetCut)
        Me.TabPage3.Controls.Add(Me.BttClearBookExcel)
        Me.TabPage3.Controls.Add(Me.BttClearSheetExcel)
        Me.TabPage3.Controls.Add(Me.BttOtchetSaveAs)
        Me.TabPage3.Controls.Add(Me.RGrid)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(932, 526)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "ПРОСМОТР  ОТЧЕТА"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BttExclSheetPaste
        '
        Me.BttExclSheetPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetPaste.BackgroundImage = Global.SchoolLibrayCatalog.My.Resources.Resource1.paste32_drk
        Me.BttExclSheetPaste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetPaste.Location = New System.Drawing.Point(74, 486)
        Me.BttExclSheetPaste.Name = "BttExclSheetPaste"
        Me.BttExclSheetPaste.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetPaste.TabIndex = 12
        Me.BttExclSheetPaste.UseVisualStyleBackColor = True
        '
        'BttExclSheetCopy
        '
        Me.BttExclSheetCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCopy.BackgroundImage = Global.SchoolLibrayCatalog.My.Resources.Resource1.copy32_drk
        Me.BttExclSheetCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCopy.Location = New System.Drawing.Point(38, 486)
        Me.BttExclSheetCopy.Name = "BttExclSheetCopy"
        Me.BttExclSheetCopy.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetCopy.TabIndex = 13
        Me.BttExclSheetCopy.UseVisualStyleBackColor = True
        '
        'BttExclSheetCut
        '
        Me.BttExclSheetCut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCut.BackgroundImage = Global.SchoolLibrayCatalog.My.Resources.Resource1.cut32_drk
        Me.BttExclSheetCut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCut.Location = New System.Drawing.Point(2, 486)
        Me.BttExclSheetCut.Name = "BttExclSheetCut"
        Me.BttExclSheetCut.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetCut.TabIndex = 14
        Me.BttExclSheetCut.UseVisualStyleBackColor = True
        '
        'BttClearBookExcel
        '
        Me.BttClearBookExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearBookExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearBookExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearBookExcel.Location = New System.Drawing.Point(750, 487)
        Me.BttClearBookExcel.Name = "BttClearBookExcel"
        Me.BttClearBookExcel.Size = New System.Drawing.Size(175, 30)
        Me.BttClearBookExcel.TabIndex = 8
        Me.BttClearBookExcel.Text = "Очистить все"
        Me.BttClearBookExcel.UseVisualStyleBackColor = True
        '
        'BttClearSheetExcel
        '
        Me.BttClearSheetExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearSheetExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearSheetExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearSheetExcel.Location = New System.Drawing.Point(570, 487)
        Me.BttClearSheetExcel.Name = "BttClearSheetExcel"
        Me.BttClearSheetExcel.Size = New System.Drawing.Size(175, 30)
        Me.BttClearSheetExcel.TabIndex = 9
        Me.BttClearSheetExcel.Text = "Очистить лист"
        Me.BttClearSheetExcel.UseVisualStyleBackColor = True
        '
        'BttOtchetSaveAs
        '
        Me.BttOtchetSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttOtchetSaveAs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttOtchetSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOtchetSaveAs.Location = New System.Drawing.Point(390, 487)
        Me.BttOtchetSaveAs.Name = "BttOtchetSaveAs"
        Me.BttOtchetSaveAs.Size = New System.Drawing.Size(175, 30)
        Me.BttOtchetSaveAs.TabIndex = 10
        Me.BttOtchetSaveAs.Text = "Сохранить как..."
        Me.BttOtchetSaveAs.UseVisualStyleBackColor = True
        '
        'RGrid
        '
        Me.RGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RGrid.BackColor = System.Drawing.Color.White
        Me.RGrid.ColumnHeaderContextMenuStrip = Nothing
        Me.RGrid.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RGrid.LeadHeaderContextMenuStrip = Nothing
        Me.RGrid.Location = New System.Drawing.Point(0, 0)
        Me.RGrid.Name = "RGrid"
        Me.RGrid.RowHeaderContextMenuStrip = Nothing
        Me.RGrid.Script = Nothing
        Me.RGrid.SheetTabContextMenuStrip = Nothing
        Me.RGrid.SheetTabNewButtonVisible = True
        Me.RGrid.SheetTabVisible = True
        Me.RGrid.SheetTabWidth = 300
        Me.RGrid.ShowScrollEndSpacing = True
        Me.RGrid.Size = New System.Drawing.Size(933, 475)
        Me.RGrid.TabIndex = 6
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(850, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 105
        '
        'BttPrint
        '
        Me.BttPrint.BackColor = System.Drawing.Color.Gainsboro
        Me.BttPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        '
        'ContextMenuStripPostUcbnk
        '
        Me.ContextMenuStripPostUcbnk.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMenuCopyRows, Me.CntxtMenuCopyRowsAndHdr, Me.ToolStripMenuItem2, Me.CntxtMenuExit})
        Me.ContextMenuStripPostUcbnk.Name = "ContextMenuStrip"
        Me.ContextMenuStripPostUcbnk.Size = New System.Drawing.Size(223, 92)
        '
        'CntxtMenuCopyRows
        '
        Me.CntxtMenuCopyRows.Name = "CntxtMenuCopyRows"
        Me.CntxtMenuCopyRows.Size = New System.Drawing.Size(222, 22)
        Me.CntxtMenuCopyRows.Text = "Копировать строки"
        '
        'CntxtMenuCopyRowsAndHdr
        '
        Me.CntxtMenuCopyRowsAndHdr.Name = "CntxtMenuCopyRowsAndHdr"
        Me.CntxtMenuCopyRowsAndHdr.Size = New System.Drawing.Size(222, 22)
        Me.CntxtMenuCopyRowsAndHdr.Text = "Копировать с заголовками"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem2.Text = "-----------------------"
        '
        'CntxtMenuExit
        '
        Me.CntxtMenuExit.Name = "CntxtMenuExit"
        Me.CntxtMenuExit.Size = New System.Drawing.Size(222, 22)
        Me.CntxtMenuExit.Text = "Выход"
        '
        'FormOtchtPostuplenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(998, 648)
        Me.ContextMenuStrip = Me.ContextMenuStripPostUcbnk
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.LblHdrNameOU)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 650)
        Me.Name = "FormOtchtPostuplenie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DGV_Postulenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxSortPostYear.ResumeLayout(False)
        Me.GrBoxSetPostYear.ResumeLayout(False)
        CType(Me.NmUDPostStartYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitPostUchb.Panel1.ResumeLayout(False)
        Me.SplitPostUchb.Panel2.ResumeLayout(False)
        CType(Me.SplitPostUchb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPostUchb.ResumeLayout(False)
        Me.GrBoxPostUchbResult.ResumeLayout(False)
        CType(Me.DGV_PostUchbnk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxSetPostUchb.ResumeLayout(False)
        CType(Me.DGVSelectPredmt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxSelectPostUchb.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ContextMenuStripPostUcbnk.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
