Partial Class FormOtchtSpisanie
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtSpisanie))
        Me.LblHdrNameOU = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DGV_Spisany = New System.Windows.Forms.DataGridView()
        Me.GrpBoxMoreInfoSpisany = New System.Windows.Forms.GroupBox()
        Me.LabelPostInfo3 = New System.Windows.Forms.Label()
        Me.NmUDSpisStartYear = New System.Windows.Forms.NumericUpDown()
        Me.LabelPostStartYear = New System.Windows.Forms.Label()
        Me.LabelPostInfo2 = New System.Windows.Forms.Label()
        Me.LabelPostInfo1 = New System.Windows.Forms.Label()
        Me.LblSpisDopInfo = New System.Windows.Forms.Label()
        Me.GrBoxSortPostYear = New System.Windows.Forms.GroupBox()
        Me.RBttSpis2023 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2022 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2021 = New System.Windows.Forms.RadioButton()
        Me.RBttSpisAll = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2018 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2015 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2012 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2020 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2017 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2014 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2011 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2019 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2016 = New System.Windows.Forms.RadioButton()
        Me.RBttSpis2013 = New System.Windows.Forms.RadioButton()
        Me.RBttSpisDo2011 = New System.Windows.Forms.RadioButton()
        Me.BttSpisanyAutoCreate = New System.Windows.Forms.Button()
        Me.BttSpisanyGoToExcel = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DGV_Starye = New System.Windows.Forms.DataGridView()
        Me.GrpBoxMoreInfoStarye = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RBttDataIzdaniya = New System.Windows.Forms.RadioButton()
        Me.RBttDataPokupki = New System.Windows.Forms.RadioButton()
        Me.BttStaryeGoToExcel = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BttExclSheetPaste = New System.Windows.Forms.Button()
        Me.BttExclSheetCopy = New System.Windows.Forms.Button()
        Me.BttExclSheetCut = New System.Windows.Forms.Button()
        Me.BttClearBookExcel = New System.Windows.Forms.Button()
        Me.BttClearSheetExcel = New System.Windows.Forms.Button()
        Me.BttOtchetSaveAs = New System.Windows.Forms.Button()
        Me.RGrid = New unvell.ReoGrid.ReoGridControl()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.ContextMenuStripSpisanie = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtMenuCopyRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuCopyRowsAndHdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DGV_Spisany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxMoreInfoSpisany.SuspendLayout()
        CType(Me.NmUDSpisStartYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxSortPostYear.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DGV_Starye, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxMoreInfoStarye.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.ContextMenuStripSpisanie.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblHdrNameOU
        '
        Me.LblHdrNameOU.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHdrNameOU.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHdrNameOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrNameOU.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblHdrNameOU.Location = New System.Drawing.Point(440, 38)
        Me.LblHdrNameOU.Name = "LblHdrNameOU"
        Me.LblHdrNameOU.Size = New System.Drawing.Size(405, 20)
        Me.LblHdrNameOU.TabIndex = 11
        Me.LblHdrNameOU.Text = "НАИМЕНОВАНИЕ ОУ"
        Me.LblHdrNameOU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.TabControl1.ItemSize = New System.Drawing.Size(68, 21)
        Me.TabControl1.Location = New System.Drawing.Point(5, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(940, 555)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DGV_Spisany)
        Me.TabPage1.Controls.Add(Me.GrpBoxMoreInfoSpisany)
        Me.TabPage1.Controls.Add(Me.GrBoxSortPostYear)
        Me.TabPage1.Controls.Add(Me.BttSpisanyAutoCreate)
        Me.TabPage1.Controls.Add(Me.BttSpisanyGoToExcel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(932, 526)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "-=СПИСАННЫЕ РАНЕЕ=-"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DGV_Spisany
        '
        Me.DGV_Spisany.AllowUserToAddRows = False
        Me.DGV_Spisany.AllowUserToDeleteRows = False
        Me.DGV_Spisany.AllowUserToResizeRows = False
        Me.DGV_Spisany.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Spisany.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Spisany.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_Spisany.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Spisany.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_Spisany.Location = New System.Drawing.Point(2, 2)
        Me.DGV_Spisany.Name = "DGV_Spisany"
        Me.DGV_Spisany.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Spisany.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_Spisany.RowHeadersVisible = False
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Spisany.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_Spisany.RowTemplate.Height = 26
        Me.DGV_Spisany.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Spisany.Size = New System.Drawing.Size(753, 522)
        Me.DGV_Spisany.TabIndex = 23
        '
        'GrpBoxMoreInfoSpisany
        '
        Me.GrpBoxMoreInfoSpisany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBoxMoreInfoSpisany.Controls.Add(Me.LabelPostInfo3)
        Me.GrpBoxMoreInfoSpisany.Controls.Add(Me.NmUDSpisStartYear)
        Me.GrpBoxMoreInfoSpisany.Controls.Add(Me.LabelPostStartYear)
        Me.GrpBoxMoreInfoSpisany.Controls.Add(Me.LabelPostInfo2)
        Me.GrpBoxMoreInfoSpisany.Controls.Add(Me.LabelPostInfo1)
        Me.GrpBoxMoreInfoSpisany.Controls.Add(Me.LblSpisDopInfo)
        Me.GrpBoxMoreInfoSpisany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrpBoxMoreInfoSpisany.ForeColor = System.Drawing.Color.Maroon
        Me.GrpBoxMoreInfoSpisany.Location = New System.Drawing.Point(761, 255)
        Me.GrpBoxMoreInfoSpisany.Name = "GrpBoxMoreInfoSpisany"
        Me.GrpBoxMoreInfoSpisany.Size = New System.Drawing.Size(165, 268)
        Me.GrpBoxMoreInfoSpisany.TabIndex = 14
        Me.GrpBoxMoreInfoSpisany.TabStop = False
        Me.GrpBoxMoreInfoSpisany.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'LabelPostInfo3
        '
        Me.LabelPostInfo3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPostInfo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostInfo3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostInfo3.Location = New System.Drawing.Point(80, 230)
        Me.LabelPostInfo3.Name = "LabelPostInfo3"
        Me.LabelPostInfo3.Size = New System.Drawing.Size(80, 16)
        Me.LabelPostInfo3.TabIndex = 43
        Me.LabelPostInfo3.Text = "00000"
        Me.LabelPostInfo3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'NmUDSpisStartYear
        '
        Me.NmUDSpisStartYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NmUDSpisStartYear.Location = New System.Drawing.Point(5, 130)
        Me.NmUDSpisStartYear.Maximum = New Decimal(New Integer() {2025, 0, 0, 0})
        Me.NmUDSpisStartYear.Minimum = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.NmUDSpisStartYear.Name = "NmUDSpisStartYear"
        Me.NmUDSpisStartYear.Size = New System.Drawing.Size(154, 31)
        Me.NmUDSpisStartYear.TabIndex = 39
        Me.NmUDSpisStartYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NmUDSpisStartYear.Value = New Decimal(New Integer() {2010, 0, 0, 0})
        '
        'LabelPostStartYear
        '
        Me.LabelPostStartYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostStartYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostStartYear.Location = New System.Drawing.Point(2, 95)
        Me.LabelPostStartYear.Name = "LabelPostStartYear"
        Me.LabelPostStartYear.Size = New System.Drawing.Size(161, 30)
        Me.LabelPostStartYear.TabIndex = 42
        Me.LabelPostStartYear.Text = "Укажите начальный год автоформирования:"
        '
        'LabelPostInfo2
        '
        Me.LabelPostInfo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPostInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostInfo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostInfo2.Location = New System.Drawing.Point(80, 214)
        Me.LabelPostInfo2.Name = "LabelPostInfo2"
        Me.LabelPostInfo2.Size = New System.Drawing.Size(80, 16)
        Me.LabelPostInfo2.TabIndex = 41
        Me.LabelPostInfo2.Text = "00000"
        Me.LabelPostInfo2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPostInfo1
        '
        Me.LabelPostInfo1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPostInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPostInfo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelPostInfo1.Location = New System.Drawing.Point(2, 182)
        Me.LabelPostInfo1.Name = "LabelPostInfo1"
        Me.LabelPostInfo1.Size = New System.Drawing.Size(161, 80)
        Me.LabelPostInfo1.TabIndex = 40
        Me.LabelPostInfo1.Text = "В выбранном периоде с учета библиотеки списано" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "учебников:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на сумму:"
        '
        'LblSpisDopInfo
        '
        Me.LblSpisDopInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSpisDopInfo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LblSpisDopInfo.Location = New System.Drawing.Point(2, 20)
        Me.LblSpisDopInfo.Name = "LblSpisDopInfo"
        Me.LblSpisDopInfo.Size = New System.Drawing.Size(160, 50)
        Me.LblSpisDopInfo.TabIndex = 0
        Me.LblSpisDopInfo.Text = "На текущей вкладке Вам представлены списанные ранее книги"
        '
        'GrBoxSortPostYear
        '
        Me.GrBoxSortPostYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2023)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2022)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2021)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpisAll)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2018)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2015)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2012)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2020)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2017)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2014)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2011)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2019)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2016)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpis2013)
        Me.GrBoxSortPostYear.Controls.Add(Me.RBttSpisDo2011)
        Me.GrBoxSortPostYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxSortPostYear.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSortPostYear.Location = New System.Drawing.Point(761, 2)
        Me.GrBoxSortPostYear.Name = "GrBoxSortPostYear"
        Me.GrBoxSortPostYear.Size = New System.Drawing.Size(165, 205)
        Me.GrBoxSortPostYear.TabIndex = 12
        Me.GrBoxSortPostYear.TabStop = False
        Me.GrBoxSortPostYear.Text = "СОРТИРОВКА"
        '
        'RBttSpis2023
        '
        Me.RBttSpis2023.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2023.Enabled = False
        Me.RBttSpis2023.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2023.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2023.Location = New System.Drawing.Point(59, 169)
        Me.RBttSpis2023.Name = "RBttSpis2023"
        Me.RBttSpis2023.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2023.TabIndex = 35
        Me.RBttSpis2023.TabStop = True
        Me.RBttSpis2023.Text = "2023"
        Me.RBttSpis2023.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2023.UseVisualStyleBackColor = True
        '
        'RBttSpis2022
        '
        Me.RBttSpis2022.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2022.Enabled = False
        Me.RBttSpis2022.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2022.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2022.Location = New System.Drawing.Point(6, 169)
        Me.RBttSpis2022.Name = "RBttSpis2022"
        Me.RBttSpis2022.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2022.TabIndex = 34
        Me.RBttSpis2022.TabStop = True
        Me.RBttSpis2022.Text = "2022"
        Me.RBttSpis2022.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2022.UseVisualStyleBackColor = True
        '
        'RBttSpis2021
        '
        Me.RBttSpis2021.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2021.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2021.Location = New System.Drawing.Point(112, 133)
        Me.RBttSpis2021.Name = "RBttSpis2021"
        Me.RBttSpis2021.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2021.TabIndex = 32
        Me.RBttSpis2021.TabStop = True
        Me.RBttSpis2021.Text = "2021"
        Me.RBttSpis2021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2021.UseVisualStyleBackColor = True
        '
        'RBttSpisAll
        '
        Me.RBttSpisAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpisAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpisAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpisAll.Location = New System.Drawing.Point(111, 169)
        Me.RBttSpisAll.Name = "RBttSpisAll"
        Me.RBttSpisAll.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpisAll.TabIndex = 33
        Me.RBttSpisAll.TabStop = True
        Me.RBttSpisAll.Text = "ВСЕ"
        Me.RBttSpisAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpisAll.UseVisualStyleBackColor = True
        '
        'RBttSpis2018
        '
        Me.RBttSpis2018.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2018.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2018.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2018.Location = New System.Drawing.Point(111, 97)
        Me.RBttSpis2018.Name = "RBttSpis2018"
        Me.RBttSpis2018.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2018.TabIndex = 29
        Me.RBttSpis2018.TabStop = True
        Me.RBttSpis2018.Text = "2018"
        Me.RBttSpis2018.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2018.UseVisualStyleBackColor = True
        '
        'RBttSpis2015
        '
        Me.RBttSpis2015.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2015.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2015.Location = New System.Drawing.Point(111, 61)
        Me.RBttSpis2015.Name = "RBttSpis2015"
        Me.RBttSpis2015.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2015.TabIndex = 26
        Me.RBttSpis2015.TabStop = True
        Me.RBttSpis2015.Text = "2015"
        Me.RBttSpis2015.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2015.UseVisualStyleBackColor = True
        '
        'RBttSpis2012
        '
        Me.RBttSpis2012.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2012.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2012.Location = New System.Drawing.Point(111, 25)
        Me.RBttSpis2012.Name = "RBttSpis2012"
        Me.RBttSpis2012.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2012.TabIndex = 23
        Me.RBttSpis2012.TabStop = True
        Me.RBttSpis2012.Text = "2012"
        Me.RBttSpis2012.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2012.UseVisualStyleBackColor = True
        '
        'RBttSpis2020
        '
        Me.RBttSpis2020.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2020.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2020.Location = New System.Drawing.Point(58, 133)
        Me.RBttSpis2020.Name = "RBttSpis2020"
        Me.RBttSpis2020.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2020.TabIndex = 31
        Me.RBttSpis2020.TabStop = True
        Me.RBttSpis2020.Text = "2020"
        Me.RBttSpis2020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2020.UseVisualStyleBackColor = True
        '
        'RBttSpis2017
        '
        Me.RBttSpis2017.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2017.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2017.Location = New System.Drawing.Point(58, 97)
        Me.RBttSpis2017.Name = "RBttSpis2017"
        Me.RBttSpis2017.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2017.TabIndex = 28
        Me.RBttSpis2017.TabStop = True
        Me.RBttSpis2017.Text = "2017"
        Me.RBttSpis2017.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2017.UseVisualStyleBackColor = True
        '
        'RBttSpis2014
        '
        Me.RBttSpis2014.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2014.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2014.Location = New System.Drawing.Point(58, 61)
        Me.RBttSpis2014.Name = "RBttSpis2014"
        Me.RBttSpis2014.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2014.TabIndex = 25
        Me.RBttSpis2014.TabStop = True
        Me.RBttSpis2014.Text = "2014"
        Me.RBttSpis2014.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2014.UseVisualStyleBackColor = True
        '
        'RBttSpis2011
        '
        Me.RBttSpis2011.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2011.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2011.Location = New System.Drawing.Point(58, 25)
        Me.RBttSpis2011.Name = "RBttSpis2011"
        Me.RBttSpis2011.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2011.TabIndex = 22
        Me.RBttSpis2011.TabStop = True
        Me.RBttSpis2011.Text = "2011"
        Me.RBttSpis2011.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2011.UseVisualStyleBackColor = True
        '
        'RBttSpis2019
        '
        Me.RBttSpis2019.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2019.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2019.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2019.Location = New System.Drawing.Point(5, 133)
        Me.RBttSpis2019.Name = "RBttSpis2019"
        Me.RBttSpis2019.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2019.TabIndex = 30
        Me.RBttSpis2019.TabStop = True
        Me.RBttSpis2019.Text = "2019"
        Me.RBttSpis2019.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2019.UseVisualStyleBackColor = True
        '
        'RBttSpis2016
        '
        Me.RBttSpis2016.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2016.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2016.Location = New System.Drawing.Point(5, 97)
        Me.RBttSpis2016.Name = "RBttSpis2016"
        Me.RBttSpis2016.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2016.TabIndex = 27
        Me.RBttSpis2016.TabStop = True
        Me.RBttSpis2016.Text = "2016"
        Me.RBttSpis2016.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2016.UseVisualStyleBackColor = True
        '
        'RBttSpis2013
        '
        Me.RBttSpis2013.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpis2013.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpis2013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpis2013.Location = New System.Drawing.Point(5, 61)
        Me.RBttSpis2013.Name = "RBttSpis2013"
        Me.RBttSpis2013.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpis2013.TabIndex = 24
        Me.RBttSpis2013.TabStop = True
        Me.RBttSpis2013.Text = "2013"
        Me.RBttSpis2013.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpis2013.UseVisualStyleBackColor = True
        '
        'RBttSpisDo2011
        '
        Me.RBttSpisDo2011.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttSpisDo2011.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSpisDo2011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSpisDo2011.Location = New System.Drawing.Point(5, 25)
        Me.RBttSpisDo2011.Name = "RBttSpisDo2011"
        Me.RBttSpisDo2011.Size = New System.Drawing.Size(48, 30)
        Me.RBttSpisDo2011.TabIndex = 21
        Me.RBttSpisDo2011.TabStop = True
        Me.RBttSpisDo2011.Text = "<<<"
        Me.RBttSpisDo2011.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttSpisDo2011.UseVisualStyleBackColor = True
        '
        'BttSpisanyAutoCreate
        '
        Me.BttSpisanyAutoCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSpisanyAutoCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.BttSpisanyAutoCreate.Location = New System.Drawing.Point(761, 218)
        Me.BttSpisanyAutoCreate.Name = "BttSpisanyAutoCreate"
        Me.BttSpisanyAutoCreate.Size = New System.Drawing.Size(165, 26)
        Me.BttSpisanyAutoCreate.TabIndex = 24
        Me.BttSpisanyAutoCreate.Text = "АВТОФОРМИРОВАНИЕ"
        Me.BttSpisanyAutoCreate.UseVisualStyleBackColor = True
        '
        'BttSpisanyGoToExcel
        '
        Me.BttSpisanyGoToExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSpisanyGoToExcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttSpisanyGoToExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSpisanyGoToExcel.Location = New System.Drawing.Point(761, 218)
        Me.BttSpisanyGoToExcel.Name = "BttSpisanyGoToExcel"
        Me.BttSpisanyGoToExcel.Size = New System.Drawing.Size(165, 26)
        Me.BttSpisanyGoToExcel.TabIndex = 13
        Me.BttSpisanyGoToExcel.Text = "ПЕРЕДАТЬ в EXCEL"
        Me.BttSpisanyGoToExcel.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DGV_Starye)
        Me.TabPage2.Controls.Add(Me.GrpBoxMoreInfoStarye)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.BttStaryeGoToExcel)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(932, 526)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "-=УСТАРЕВШИЕ=-"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DGV_Starye
        '
        Me.DGV_Starye.AllowUserToAddRows = False
        Me.DGV_Starye.AllowUserToDeleteRows = False
        Me.DGV_Starye.AllowUserToResizeRows = False
        Me.DGV_Starye.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Starye.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Starye.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_Starye.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Starye.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_Starye.Location = New System.Drawing.Point(2, 2)
        Me.DGV_Starye.Name = "DGV_Starye"
        Me.DGV_Starye.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Starye.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_Starye.RowHeadersVisible = False
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Starye.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGV_Starye.RowTemplate.Height = 26
        Me.DGV_Starye.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Starye.Size = New System.Drawing.Size(753, 522)
        Me.DGV_Starye.TabIndex = 24
        '
        'GrpBoxMoreInfoStarye
        '
        Me.GrpBoxMoreInfoStarye.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBoxMoreInfoStarye.Controls.Add(Me.Label2)
        Me.GrpBoxMoreInfoStarye.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrpBoxMoreInfoStarye.ForeColor = System.Drawing.Color.Maroon
        Me.GrpBoxMoreInfoStarye.Location = New System.Drawing.Point(761, 255)
        Me.GrpBoxMoreInfoStarye.Name = "GrpBoxMoreInfoStarye"
        Me.GrpBoxMoreInfoStarye.Size = New System.Drawing.Size(165, 268)
        Me.GrpBoxMoreInfoStarye.TabIndex = 17
        Me.GrpBoxMoreInfoStarye.TabStop = False
        Me.GrpBoxMoreInfoStarye.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(2, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 60)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "На текущей вкладке отражены устаревшие, но пока что не списанные учебники"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.RBttDataIzdaniya)
        Me.GroupBox2.Controls.Add(Me.RBttDataPokupki)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(761, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(165, 205)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ВЫБОРКА"
        '
        'RBttDataIzdaniya
        '
        Me.RBttDataIzdaniya.AutoSize = True
        Me.RBttDataIzdaniya.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttDataIzdaniya.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttDataIzdaniya.Location = New System.Drawing.Point(3, 50)
        Me.RBttDataIzdaniya.Name = "RBttDataIzdaniya"
        Me.RBttDataIzdaniya.Size = New System.Drawing.Size(128, 20)
        Me.RBttDataIzdaniya.TabIndex = 8
        Me.RBttDataIzdaniya.Text = "С даты издания"
        Me.RBttDataIzdaniya.UseVisualStyleBackColor = True
        '
        'RBttDataPokupki
        '
        Me.RBttDataPokupki.AutoSize = True
        Me.RBttDataPokupki.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttDataPokupki.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttDataPokupki.Location = New System.Drawing.Point(3, 25)
        Me.RBttDataPokupki.Name = "RBttDataPokupki"
        Me.RBttDataPokupki.Size = New System.Drawing.Size(167, 20)
        Me.RBttDataPokupki.TabIndex = 7
        Me.RBttDataPokupki.Text = "С даты приобретения"
        Me.RBttDataPokupki.UseVisualStyleBackColor = True
        '
        'BttStaryeGoToExcel
        '
        Me.BttStaryeGoToExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttStaryeGoToExcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttStaryeGoToExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttStaryeGoToExcel.Location = New System.Drawing.Point(761, 218)
        Me.BttStaryeGoToExcel.Name = "BttStaryeGoToExcel"
        Me.BttStaryeGoToExcel.Size = New System.Drawing.Size(165, 30)
        Me.BttStaryeGoToExcel.TabIndex = 16
        Me.BttStaryeGoToExcel.Text = "ПЕРЕДАТЬ в EXCEL"
        Me.BttStaryeGoToExcel.UseVisualStyleBackColor = True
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
        Me.TabPage3.Text = "-=ПРОСМОТР  ОТЧЕТА=-"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BttExclSheetPaste
        '
        Me.BttExclSheetPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetPaste.BackgroundImage = My.Resources.Resource1.paste32_drk
        Me.BttExclSheetPaste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetPaste.Location = New System.Drawing.Point(74, 487)
        Me.BttExclSheetPaste.Name = "BttExclSheetPaste"
        Me.BttExclSheetPaste.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetPaste.TabIndex = 12
        Me.BttExclSheetPaste.UseVisualStyleBackColor = True
        '
        'BttExclSheetCopy
        '
        Me.BttExclSheetCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCopy.BackgroundImage = My.Resources.Resource1.copy32_drk
        Me.BttExclSheetCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCopy.Location = New System.Drawing.Point(38, 487)
        Me.BttExclSheetCopy.Name = "BttExclSheetCopy"
        Me.BttExclSheetCopy.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetCopy.TabIndex = 13
        Me.BttExclSheetCopy.UseVisualStyleBackColor = True
        '
        'BttExclSheetCut
        '
        Me.BttExclSheetCut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCut.BackgroundImage = My.Resources.Resource1.cut32_drk
        Me.BttExclSheetCut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCut.Location = New System.Drawing.Point(2, 487)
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
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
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
        Me.PanBackGround.TabIndex = 17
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
        Me.BttClose.TabIndex = 1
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
        Me.BttWinState.TabIndex = 1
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
        Me.LblNameForm.Size = New System.Drawing.Size(964, 21)
        Me.LblNameForm.TabIndex = 102
        Me.LblNameForm.Text = "СПИСАННЫЕ РАНЕЕ УЧЕБНИКИ"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(850, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 104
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
        'ContextMenuStripSpisanie
        '
        Me.ContextMenuStripSpisanie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMenuCopyRows, Me.CntxtMenuCopyRowsAndHdr, Me.ToolStripMenuItem2, Me.CntxtMenuExit})
        Me.ContextMenuStripSpisanie.Name = "ContextMenuStrip"
        Me.ContextMenuStripSpisanie.Size = New System.Drawing.Size(223, 92)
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
        'FormOtchtSpisanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(998, 648)
        Me.ContextMenuStrip = Me.ContextMenuStripSpisanie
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
        Me.MinimumSize = New System.Drawing.Size(1000, 650)
        Me.Name = "FormOtchtSpisanie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DGV_Spisany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxMoreInfoSpisany.ResumeLayout(False)
        CType(Me.NmUDSpisStartYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxSortPostYear.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DGV_Starye, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxMoreInfoStarye.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ContextMenuStripSpisanie.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
