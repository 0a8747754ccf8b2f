Partial Class FormOtchtObespechOtherOU
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtObespechOtherOU))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanBiblioCard = New System.Windows.Forms.Panel()
        Me.LblOuKolvo = New System.Windows.Forms.Label()
        Me.LblPeriodSelected = New System.Windows.Forms.Label()
        Me.LblBiblioCardHdr = New System.Windows.Forms.Label()
        Me.DGV_BiblioCard = New System.Windows.Forms.DataGridView()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.BttOtchetOneOU = New System.Windows.Forms.Button()
        Me.BttOtchetAllOu = New System.Windows.Forms.Button()
        Me.BttExit = New System.Windows.Forms.Button()
        Me.PanOtchetOneOu = New System.Windows.Forms.Panel()
        Me.TabCntrlOneOU = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DGV_OneOuLine = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DGV_OneOuPredmet = New System.Windows.Forms.DataGridView()
        Me.LblOtchetOneHdr = New System.Windows.Forms.Label()
        Me.PanOtchetAllOU = New System.Windows.Forms.Panel()
        Me.LblOtchetAllHdr = New System.Windows.Forms.Label()
        Me.TabCntrlAllOU = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DGV_AllOuLine = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DGV_AllOuPredmet = New System.Windows.Forms.DataGridView()
        Me.PanHlpIhfo = New System.Windows.Forms.Panel()
        Me.LblHlpInfoHdr = New System.Windows.Forms.Label()
        Me.ContextMenuStripObespechnAlOU = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtMenuCopyRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuCopyRowsAndHdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanDateSelect = New System.Windows.Forms.Panel()
        Me.PanDateSelectClose = New System.Windows.Forms.Panel()
        Me.BttDateSelectClose = New System.Windows.Forms.Button()
        Me.LblPanDateSelectName = New System.Windows.Forms.Label()
        Me.PanDateSelectBackGround = New System.Windows.Forms.Panel()
        Me.DgvDateSelect = New System.Windows.Forms.DataGridView()
        Me.BttDateSelectOk = New System.Windows.Forms.Button()
        Me.BttDateSelectESC = New System.Windows.Forms.Button()
        Me.PanDateSet = New System.Windows.Forms.Panel()
        Me.PanDateSetClose = New System.Windows.Forms.Panel()
        Me.BttDateSetClose = New System.Windows.Forms.Button()
        Me.LblPanDateSetName = New System.Windows.Forms.Label()
        Me.PanDateSetBackGround = New System.Windows.Forms.Panel()
        Me.LblMonthSelect = New System.Windows.Forms.Label()
        Me.LblYearSelect = New System.Windows.Forms.Label()
        Me.CmbBoxMonthSelect = New System.Windows.Forms.ComboBox()
        Me.CmbBoxYearSelect = New System.Windows.Forms.ComboBox()
        Me.BttDateSetOk = New System.Windows.Forms.Button()
        Me.BttDateSetESC = New System.Windows.Forms.Button()
        Me.BttGoToExcl = New System.Windows.Forms.Button()
        Me.BttDateIntervalSelect = New System.Windows.Forms.Button()
        Me.PanExcel = New System.Windows.Forms.Panel()
        Me.BttExclSheetPaste = New System.Windows.Forms.Button()
        Me.BttExclSheetCopy = New System.Windows.Forms.Button()
        Me.BttExclSheetCut = New System.Windows.Forms.Button()
        Me.BttClearBookExcel = New System.Windows.Forms.Button()
        Me.BttClearSheetExcel = New System.Windows.Forms.Button()
        Me.BttOtchetSaveAs = New System.Windows.Forms.Button()
        Me.RGrid = New unvell.ReoGrid.ReoGridControl()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PanBttPrint.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBiblioCard.SuspendLayout()
        CType(Me.DGV_BiblioCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttHlp.SuspendLayout()
        Me.PanOtchetOneOu.SuspendLayout()
        Me.TabCntrlOneOU.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DGV_OneOuLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.DGV_OneOuPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanOtchetAllOU.SuspendLayout()
        Me.TabCntrlAllOU.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DGV_AllOuLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DGV_AllOuPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanHlpIhfo.SuspendLayout()
        Me.ContextMenuStripObespechnAlOU.SuspendLayout()
        Me.PanDateSelect.SuspendLayout()
        Me.PanDateSelectClose.SuspendLayout()
        Me.PanDateSelectBackGround.SuspendLayout()
        CType(Me.DgvDateSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanDateSet.SuspendLayout()
        Me.PanDateSetClose.SuspendLayout()
        Me.PanDateSetBackGround.SuspendLayout()
        Me.PanExcel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(950, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 124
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
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(1030, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 122
        '
        'BttWinState
        '
        Me.BttWinState.BackColor = System.Drawing.Color.Gainsboro
        Me.BttWinState.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttWinState.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttWinState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttWinState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttWinState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttWinState.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWinState.ForeColor = System.Drawing.Color.White
        Me.BttWinState.Location = New System.Drawing.Point(5, 5)
        Me.BttWinState.Name = "BttWinState"
        Me.BttWinState.Size = New System.Drawing.Size(40, 40)
        Me.BttWinState.TabIndex = 3
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(1063, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 120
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
        Me.BttClose.TabIndex = 4
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        '
        'LblNameForm
        '
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.Bisque
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(1084, 21)
        Me.LblNameForm.TabIndex = 121
        Me.LblNameForm.Text = "Отчеты по книгообеспеченности - "
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(1080, 650)
        Me.PanBackGround.TabIndex = 123
        '
        'PanBiblioCard
        '
        Me.PanBiblioCard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBiblioCard.BackColor = System.Drawing.Color.White
        Me.PanBiblioCard.Controls.Add(Me.LblOuKolvo)
        Me.PanBiblioCard.Controls.Add(Me.LblPeriodSelected)
        Me.PanBiblioCard.Controls.Add(Me.LblBiblioCardHdr)
        Me.PanBiblioCard.Controls.Add(Me.DGV_BiblioCard)
        Me.PanBiblioCard.Enabled = False
        Me.PanBiblioCard.Location = New System.Drawing.Point(25, 25)
        Me.PanBiblioCard.Name = "PanBiblioCard"
        Me.PanBiblioCard.Size = New System.Drawing.Size(1080, 650)
        Me.PanBiblioCard.TabIndex = 125
        Me.PanBiblioCard.Visible = False
        '
        'LblOuKolvo
        '
        Me.LblOuKolvo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOuKolvo.BackColor = System.Drawing.Color.Gainsboro
        Me.LblOuKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOuKolvo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblOuKolvo.Location = New System.Drawing.Point(755, 575)
        Me.LblOuKolvo.Name = "LblOuKolvo"
        Me.LblOuKolvo.Size = New System.Drawing.Size(310, 25)
        Me.LblOuKolvo.TabIndex = 152
        Me.LblOuKolvo.Text = "Участников системы:   "
        Me.LblOuKolvo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPeriodSelected
        '
        Me.LblPeriodSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPeriodSelected.BackColor = System.Drawing.Color.Gainsboro
        Me.LblPeriodSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPeriodSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPeriodSelected.Location = New System.Drawing.Point(15, 575)
        Me.LblPeriodSelected.Name = "LblPeriodSelected"
        Me.LblPeriodSelected.Size = New System.Drawing.Size(1051, 25)
        Me.LblPeriodSelected.TabIndex = 151
        Me.LblPeriodSelected.Text = "Период выборки отчетов:"
        Me.LblPeriodSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBiblioCardHdr
        '
        Me.LblBiblioCardHdr.AutoSize = True
        Me.LblBiblioCardHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBiblioCardHdr.ForeColor = System.Drawing.Color.Black
        Me.LblBiblioCardHdr.Location = New System.Drawing.Point(10, 40)
        Me.LblBiblioCardHdr.Name = "LblBiblioCardHdr"
        Me.LblBiblioCardHdr.Size = New System.Drawing.Size(500, 25)
        Me.LblBiblioCardHdr.TabIndex = 10
        Me.LblBiblioCardHdr.Text = "Сведения об учреждениях - участниках системы"
        '
        'DGV_BiblioCard
        '
        Me.DGV_BiblioCard.AllowUserToAddRows = False
        Me.DGV_BiblioCard.AllowUserToDeleteRows = False
        Me.DGV_BiblioCard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_BiblioCard.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_BiblioCard.BackgroundColor = System.Drawing.Color.White
        Me.DGV_BiblioCard.ContextMenuStrip = Me.ContextMenuStripObespechnAlOU
        Me.DGV_BiblioCard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_BiblioCard.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_BiblioCard.Location = New System.Drawing.Point(15, 70)
        Me.DGV_BiblioCard.Name = "DGV_BiblioCard"
        Me.DGV_BiblioCard.ReadOnly = True
        Me.DGV_BiblioCard.RowHeadersVisible = False
        Me.DGV_BiblioCard.RowTemplate.Height = 28
        Me.DGV_BiblioCard.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_BiblioCard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_BiblioCard.Size = New System.Drawing.Size(1050, 500)
        Me.DGV_BiblioCard.TabIndex = 10
        '
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(998, 15)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 126
        '
        'BttHelp
        '
        Me.BttHelp.BackColor = System.Drawing.Color.Gainsboro
        Me.BttHelp.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttHelp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttHelp.Font = New System.Drawing.Font("Century", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHelp.ForeColor = System.Drawing.Color.White
        Me.BttHelp.Location = New System.Drawing.Point(5, 5)
        Me.BttHelp.Name = "BttHelp"
        Me.BttHelp.Size = New System.Drawing.Size(40, 40)
        Me.BttHelp.TabIndex = 2
        Me.BttHelp.Text = "?"
        Me.BttHelp.UseVisualStyleBackColor = False
        '
        'BttOtchetOneOU
        '
        Me.BttOtchetOneOU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttOtchetOneOU.Location = New System.Drawing.Point(40, 635)
        Me.BttOtchetOneOU.Name = "BttOtchetOneOU"
        Me.BttOtchetOneOU.Size = New System.Drawing.Size(150, 30)
        Me.BttOtchetOneOU.TabIndex = 140
        Me.BttOtchetOneOU.Text = "ОТЧЕТ   УЧРЕЖДЕНИЯ"
        Me.BttOtchetOneOU.UseVisualStyleBackColor = True
        '
        'BttOtchetAllOu
        '
        Me.BttOtchetAllOu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttOtchetAllOu.Location = New System.Drawing.Point(200, 635)
        Me.BttOtchetAllOu.Name = "BttOtchetAllOu"
        Me.BttOtchetAllOu.Size = New System.Drawing.Size(150, 30)
        Me.BttOtchetAllOu.TabIndex = 141
        Me.BttOtchetAllOu.Text = "СВОДНЫЙ   ОТЧЕТ   МО"
        Me.BttOtchetAllOu.UseVisualStyleBackColor = True
        '
        'BttExit
        '
        Me.BttExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttExit.Location = New System.Drawing.Point(920, 635)
        Me.BttExit.Name = "BttExit"
        Me.BttExit.Size = New System.Drawing.Size(170, 30)
        Me.BttExit.TabIndex = 0
        Me.BttExit.Text = "ВЫХОД"
        Me.BttExit.UseVisualStyleBackColor = True
        '
        'PanOtchetOneOu
        '
        Me.PanOtchetOneOu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanOtchetOneOu.BackColor = System.Drawing.Color.White
        Me.PanOtchetOneOu.Controls.Add(Me.TabCntrlOneOU)
        Me.PanOtchetOneOu.Controls.Add(Me.LblOtchetOneHdr)
        Me.PanOtchetOneOu.Enabled = False
        Me.PanOtchetOneOu.Location = New System.Drawing.Point(25, 25)
        Me.PanOtchetOneOu.Name = "PanOtchetOneOu"
        Me.PanOtchetOneOu.Size = New System.Drawing.Size(1080, 650)
        Me.PanOtchetOneOu.TabIndex = 130
        Me.PanOtchetOneOu.Visible = False
        '
        'TabCntrlOneOU
        '
        Me.TabCntrlOneOU.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabCntrlOneOU.Controls.Add(Me.TabPage3)
        Me.TabCntrlOneOU.Controls.Add(Me.TabPage4)
        Me.TabCntrlOneOU.ItemSize = New System.Drawing.Size(200, 20)
        Me.TabCntrlOneOU.Location = New System.Drawing.Point(15, 70)
        Me.TabCntrlOneOU.Name = "TabCntrlOneOU"
        Me.TabCntrlOneOU.SelectedIndex = 0
        Me.TabCntrlOneOU.Size = New System.Drawing.Size(1050, 530)
        Me.TabCntrlOneOU.TabIndex = 15
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DGV_OneOuLine)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1042, 502)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "      ОТЧЕТ  ЛИНЕЙНЫЙ      "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DGV_OneOuLine
        '
        Me.DGV_OneOuLine.AllowUserToAddRows = False
        Me.DGV_OneOuLine.AllowUserToDeleteRows = False
        Me.DGV_OneOuLine.AllowUserToResizeRows = False
        Me.DGV_OneOuLine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_OneOuLine.BackgroundColor = System.Drawing.Color.White
        Me.DGV_OneOuLine.ContextMenuStrip = Me.ContextMenuStripObespechnAlOU
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_OneOuLine.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_OneOuLine.Location = New System.Drawing.Point(0, 0)
        Me.DGV_OneOuLine.Name = "DGV_OneOuLine"
        Me.DGV_OneOuLine.ReadOnly = True
        Me.DGV_OneOuLine.RowHeadersVisible = False
        Me.DGV_OneOuLine.RowTemplate.Height = 28
        Me.DGV_OneOuLine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_OneOuLine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_OneOuLine.Size = New System.Drawing.Size(1042, 502)
        Me.DGV_OneOuLine.TabIndex = 20
        Me.DGV_OneOuLine.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.DGV_OneOuPredmet)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1042, 502)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "      ОТЧЕТ   ПО   ПРЕДМЕТАМ      "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DGV_OneOuPredmet
        '
        Me.DGV_OneOuPredmet.AllowUserToAddRows = False
        Me.DGV_OneOuPredmet.AllowUserToDeleteRows = False
        Me.DGV_OneOuPredmet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_OneOuPredmet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_OneOuPredmet.BackgroundColor = System.Drawing.Color.White
        Me.DGV_OneOuPredmet.ContextMenuStrip = Me.ContextMenuStripObespechnAlOU
        Me.DGV_OneOuPredmet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_OneOuPredmet.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_OneOuPredmet.Location = New System.Drawing.Point(0, 0)
        Me.DGV_OneOuPredmet.Name = "DGV_OneOuPredmet"
        Me.DGV_OneOuPredmet.ReadOnly = True
        Me.DGV_OneOuPredmet.RowHeadersVisible = False
        Me.DGV_OneOuPredmet.RowTemplate.Height = 28
        Me.DGV_OneOuPredmet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_OneOuPredmet.Size = New System.Drawing.Size(1042, 502)
        Me.DGV_OneOuPredmet.TabIndex = 21
        '
        'LblOtchetOneHdr
        '
        Me.LblOtchetOneHdr.AutoSize = True
        Me.LblOtchetOneHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOtchetOneHdr.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblOtchetOneHdr.Location = New System.Drawing.Point(10, 40)
        Me.LblOtchetOneHdr.Name = "LblOtchetOneHdr"
        Me.LblOtchetOneHdr.Size = New System.Drawing.Size(572, 25)
        Me.LblOtchetOneHdr.TabIndex = 1
        Me.LblOtchetOneHdr.Text = "Отчеты по выбранному образовательному учреждению"
        '
        'PanOtchetAllOU
        '
        Me.PanOtchetAllOU.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanOtchetAllOU.BackColor = System.Drawing.Color.White
        Me.PanOtchetAllOU.Controls.Add(Me.LblOtchetAllHdr)
        Me.PanOtchetAllOU.Controls.Add(Me.TabCntrlAllOU)
        Me.PanOtchetAllOU.Enabled = False
        Me.PanOtchetAllOU.Location = New System.Drawing.Point(25, 25)
        Me.PanOtchetAllOU.Name = "PanOtchetAllOU"
        Me.PanOtchetAllOU.Size = New System.Drawing.Size(1080, 650)
        Me.PanOtchetAllOU.TabIndex = 131
        Me.PanOtchetAllOU.Visible = False
        '
        'LblOtchetAllHdr
        '
        Me.LblOtchetAllHdr.AutoSize = True
        Me.LblOtchetAllHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOtchetAllHdr.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblOtchetAllHdr.Location = New System.Drawing.Point(10, 40)
        Me.LblOtchetAllHdr.Name = "LblOtchetAllHdr"
        Me.LblOtchetAllHdr.Size = New System.Drawing.Size(575, 25)
        Me.LblOtchetAllHdr.TabIndex = 0
        Me.LblOtchetAllHdr.Text = "Сводный отчет по всем образовательным учреждениям"
        '
        'TabCntrlAllOU
        '
        Me.TabCntrlAllOU.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabCntrlAllOU.Controls.Add(Me.TabPage1)
        Me.TabCntrlAllOU.Controls.Add(Me.TabPage2)
        Me.TabCntrlAllOU.ItemSize = New System.Drawing.Size(200, 20)
        Me.TabCntrlAllOU.Location = New System.Drawing.Point(15, 70)
        Me.TabCntrlAllOU.Name = "TabCntrlAllOU"
        Me.TabCntrlAllOU.SelectedIndex = 0
        Me.TabCntrlAllOU.Size = New System.Drawing.Size(1050, 530)
        Me.TabCntrlAllOU.TabIndex = 30
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DGV_AllOuLine)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1042, 502)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "      ОТЧЕТ  ЛИНЕЙНЫЙ      "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DGV_AllOuLine
        '
        Me.DGV_AllOuLine.AllowUserToAddRows = False
        Me.DGV_AllOuLine.AllowUserToDeleteRows = False
        Me.DGV_AllOuLine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_AllOuLine.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_AllOuLine.BackgroundColor = System.Drawing.Color.White
        Me.DGV_AllOuLine.ContextMenuStrip = Me.ContextMenuStripObespechnAlOU
        Me.DGV_AllOuLine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_AllOuLine.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_AllOuLine.Location = New System.Drawing.Point(0, 0)
        Me.DGV_AllOuLine.Name = "DGV_AllOuLine"
        Me.DGV_AllOuLine.ReadOnly = True
        Me.DGV_AllOuLine.RowHeadersVisible = False
        Me.DGV_AllOuLine.RowTemplate.Height = 28
        Me.DGV_AllOuLine.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_AllOuLine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_AllOuLine.Size = New System.Drawing.Size(1042, 502)
        Me.DGV_AllOuLine.TabIndex = 35
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DGV_AllOuPredmet)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1042, 502)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "      ОТЧЕТ   ПО   ПРЕДМЕТАМ      "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DGV_AllOuPredmet
        '
        Me.DGV_AllOuPredmet.AllowUserToAddRows = False
        Me.DGV_AllOuPredmet.AllowUserToDeleteRows = False
        Me.DGV_AllOuPredmet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_AllOuPredmet.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV_AllOuPredmet.BackgroundColor = System.Drawing.Color.White
        Me.DGV_AllOuPredmet.ContextMenuStrip = Me.ContextMenuStripObespechnAlOU
        Me.DGV_AllOuPredmet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_AllOuPredmet.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_AllOuPredmet.Location = New System.Drawing.Point(0, 0)
        Me.DGV_AllOuPredmet.Name = "DGV_AllOuPredmet"
        Me.DGV_AllOuPredmet.ReadOnly = True
        Me.DGV_AllOuPredmet.RowHeadersVisible = False
        Me.DGV_AllOuPredmet.RowTemplate.Height = 28
        Me.DGV_AllOuPredmet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_AllOuPredmet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_AllOuPredmet.Size = New System.Drawing.Size(1042, 502)
        Me.DGV_AllOuPredmet.TabIndex = 36
        '
        'PanHlpIhfo
        '
        Me.PanHlpIhfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanHlpIhfo.BackColor = System.Drawing.Color.White
        Me.PanHlpIhfo.Controls.Add(Me.LblHlpInfoHdr)
        Me.PanHlpIhfo.Location = New System.Drawing.Point(25, 25)
        Me.PanHlpIhfo.Name = "PanHlpIhfo"
        Me.PanHlpIhfo.Size = New System.Drawing.Size(1080, 650)
        Me.PanHlpIhfo.TabIndex = 132
        '
        'LblHlpInfoHdr
        '
        Me.LblHlpInfoHdr.AutoSize = True
        Me.LblHlpInfoHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpInfoHdr.Location = New System.Drawing.Point(10, 40)
        Me.LblHlpInfoHdr.Name = "LblHlpInfoHdr"
        Me.LblHlpInfoHdr.Size = New System.Drawing.Size(184, 25)
        Me.LblHlpInfoHdr.TabIndex = 0
        Me.LblHlpInfoHdr.Text = "Быстрая справка"
        '
        'ContextMenuStripObespechnAlOU
        '
        Me.ContextMenuStripObespechnAlOU.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMenuCopyRows, Me.CntxtMenuCopyRowsAndHdr, Me.ToolStripMenuItem2, Me.CntxtMenuExit})
        Me.ContextMenuStripObespechnAlOU.Name = "ContextMenuStrip"
        Me.ContextMenuStripObespechnAlOU.Size = New System.Drawing.Size(223, 92)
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
        'PanDateSelect
        '
        Me.PanDateSelect.Controls.Add(Me.PanDateSelectClose)
        Me.PanDateSelect.Controls.Add(Me.LblPanDateSelectName)
        Me.PanDateSelect.Controls.Add(Me.PanDateSelectBackGround)
        Me.PanDateSelect.Enabled = False
        Me.PanDateSelect.Location = New System.Drawing.Point(700, 100)
        Me.PanDateSelect.Name = "PanDateSelect"
        Me.PanDateSelect.Size = New System.Drawing.Size(350, 250)
        Me.PanDateSelect.TabIndex = 134
        Me.PanDateSelect.Visible = False
        '
        'PanDateSelectClose
        '
        Me.PanDateSelectClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDateSelectClose.BackColor = System.Drawing.Color.Snow
        Me.PanDateSelectClose.Controls.Add(Me.BttDateSelectClose)
        Me.PanDateSelectClose.Location = New System.Drawing.Point(295, 5)
        Me.PanDateSelectClose.Name = "PanDateSelectClose"
        Me.PanDateSelectClose.Size = New System.Drawing.Size(50, 50)
        Me.PanDateSelectClose.TabIndex = 134
        '
        'BttDateSelectClose
        '
        Me.BttDateSelectClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttDateSelectClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttDateSelectClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttDateSelectClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttDateSelectClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttDateSelectClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDateSelectClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDateSelectClose.ForeColor = System.Drawing.Color.White
        Me.BttDateSelectClose.Location = New System.Drawing.Point(5, 5)
        Me.BttDateSelectClose.Name = "BttDateSelectClose"
        Me.BttDateSelectClose.Size = New System.Drawing.Size(40, 40)
        Me.BttDateSelectClose.TabIndex = 61
        Me.BttDateSelectClose.Text = "X"
        Me.BttDateSelectClose.UseVisualStyleBackColor = False
        '
        'LblPanDateSelectName
        '
        Me.LblPanDateSelectName.BackColor = System.Drawing.Color.SkyBlue
        Me.LblPanDateSelectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanDateSelectName.Location = New System.Drawing.Point(5, 25)
        Me.LblPanDateSelectName.Name = "LblPanDateSelectName"
        Me.LblPanDateSelectName.Size = New System.Drawing.Size(330, 25)
        Me.LblPanDateSelectName.TabIndex = 0
        Me.LblPanDateSelectName.Text = "Выберите необходимую дату:"
        Me.LblPanDateSelectName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanDateSelectBackGround
        '
        Me.PanDateSelectBackGround.BackColor = System.Drawing.Color.GhostWhite
        Me.PanDateSelectBackGround.Controls.Add(Me.DgvDateSelect)
        Me.PanDateSelectBackGround.Controls.Add(Me.BttDateSelectOk)
        Me.PanDateSelectBackGround.Controls.Add(Me.BttDateSelectESC)
        Me.PanDateSelectBackGround.Location = New System.Drawing.Point(15, 15)
        Me.PanDateSelectBackGround.Name = "PanDateSelectBackGround"
        Me.PanDateSelectBackGround.Size = New System.Drawing.Size(320, 220)
        Me.PanDateSelectBackGround.TabIndex = 0
        '
        'DgvDateSelect
        '
        Me.DgvDateSelect.AllowUserToAddRows = False
        Me.DgvDateSelect.AllowUserToDeleteRows = False
        Me.DgvDateSelect.BackgroundColor = System.Drawing.Color.LightGray
        Me.DgvDateSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DgvDateSelect.ColumnHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvDateSelect.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgvDateSelect.Location = New System.Drawing.Point(10, 50)
        Me.DgvDateSelect.MultiSelect = False
        Me.DgvDateSelect.Name = "DgvDateSelect"
        Me.DgvDateSelect.ReadOnly = True
        Me.DgvDateSelect.RowHeadersVisible = False
        Me.DgvDateSelect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvDateSelect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDateSelect.Size = New System.Drawing.Size(300, 125)
        Me.DgvDateSelect.TabIndex = 62
        '
        'BttDateSelectOk
        '
        Me.BttDateSelectOk.Location = New System.Drawing.Point(210, 185)
        Me.BttDateSelectOk.Name = "BttDateSelectOk"
        Me.BttDateSelectOk.Size = New System.Drawing.Size(100, 25)
        Me.BttDateSelectOk.TabIndex = 64
        Me.BttDateSelectOk.Text = "ВЫБРАТЬ"
        Me.BttDateSelectOk.UseVisualStyleBackColor = True
        '
        'BttDateSelectESC
        '
        Me.BttDateSelectESC.Location = New System.Drawing.Point(105, 185)
        Me.BttDateSelectESC.Name = "BttDateSelectESC"
        Me.BttDateSelectESC.Size = New System.Drawing.Size(100, 25)
        Me.BttDateSelectESC.TabIndex = 63
        Me.BttDateSelectESC.Text = "ОТМЕНА"
        Me.BttDateSelectESC.UseVisualStyleBackColor = True
        '
        'PanDateSet
        '
        Me.PanDateSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanDateSet.Controls.Add(Me.PanDateSetClose)
        Me.PanDateSet.Controls.Add(Me.LblPanDateSetName)
        Me.PanDateSet.Controls.Add(Me.PanDateSetBackGround)
        Me.PanDateSet.Enabled = False
        Me.PanDateSet.Location = New System.Drawing.Point(500, 400)
        Me.PanDateSet.Name = "PanDateSet"
        Me.PanDateSet.Size = New System.Drawing.Size(350, 190)
        Me.PanDateSet.TabIndex = 147
        Me.PanDateSet.Visible = False
        '
        'PanDateSetClose
        '
        Me.PanDateSetClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDateSetClose.BackColor = System.Drawing.Color.Snow
        Me.PanDateSetClose.Controls.Add(Me.BttDateSetClose)
        Me.PanDateSetClose.Location = New System.Drawing.Point(295, 5)
        Me.PanDateSetClose.Name = "PanDateSetClose"
        Me.PanDateSetClose.Size = New System.Drawing.Size(50, 50)
        Me.PanDateSetClose.TabIndex = 134
        '
        'BttDateSetClose
        '
        Me.BttDateSetClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttDateSetClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttDateSetClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttDateSetClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttDateSetClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttDateSetClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDateSetClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDateSetClose.ForeColor = System.Drawing.Color.White
        Me.BttDateSetClose.Location = New System.Drawing.Point(5, 5)
        Me.BttDateSetClose.Name = "BttDateSetClose"
        Me.BttDateSetClose.Size = New System.Drawing.Size(40, 40)
        Me.BttDateSetClose.TabIndex = 71
        Me.BttDateSetClose.Text = "X"
        Me.BttDateSetClose.UseVisualStyleBackColor = False
        '
        'LblPanDateSetName
        '
        Me.LblPanDateSetName.BackColor = System.Drawing.Color.SkyBlue
        Me.LblPanDateSetName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanDateSetName.Location = New System.Drawing.Point(5, 25)
        Me.LblPanDateSetName.Name = "LblPanDateSetName"
        Me.LblPanDateSetName.Size = New System.Drawing.Size(330, 25)
        Me.LblPanDateSetName.TabIndex = 0
        Me.LblPanDateSetName.Text = "Установите период выборки:"
        Me.LblPanDateSetName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanDateSetBackGround
        '
        Me.PanDateSetBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDateSetBackGround.BackColor = System.Drawing.Color.GhostWhite
        Me.PanDateSetBackGround.Controls.Add(Me.LblMonthSelect)
        Me.PanDateSetBackGround.Controls.Add(Me.LblYearSelect)
        Me.PanDateSetBackGround.Controls.Add(Me.CmbBoxMonthSelect)
        Me.PanDateSetBackGround.Controls.Add(Me.CmbBoxYearSelect)
        Me.PanDateSetBackGround.Controls.Add(Me.BttDateSetOk)
        Me.PanDateSetBackGround.Controls.Add(Me.BttDateSetESC)
        Me.PanDateSetBackGround.Location = New System.Drawing.Point(15, 15)
        Me.PanDateSetBackGround.Name = "PanDateSetBackGround"
        Me.PanDateSetBackGround.Size = New System.Drawing.Size(320, 160)
        Me.PanDateSetBackGround.TabIndex = 0
        '
        'LblMonthSelect
        '
        Me.LblMonthSelect.AutoSize = True
        Me.LblMonthSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMonthSelect.Location = New System.Drawing.Point(166, 52)
        Me.LblMonthSelect.Name = "LblMonthSelect"
        Me.LblMonthSelect.Size = New System.Drawing.Size(61, 20)
        Me.LblMonthSelect.TabIndex = 5
        Me.LblMonthSelect.Text = "Месяц:"
        '
        'LblYearSelect
        '
        Me.LblYearSelect.AutoSize = True
        Me.LblYearSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblYearSelect.Location = New System.Drawing.Point(6, 52)
        Me.LblYearSelect.Name = "LblYearSelect"
        Me.LblYearSelect.Size = New System.Drawing.Size(42, 20)
        Me.LblYearSelect.TabIndex = 4
        Me.LblYearSelect.Text = "Год:"
        '
        'CmbBoxMonthSelect
        '
        Me.CmbBoxMonthSelect.DropDownWidth = 150
        Me.CmbBoxMonthSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxMonthSelect.FormattingEnabled = True
        Me.CmbBoxMonthSelect.Items.AddRange(New Object() {"Январь", "Февраль", "Март", "Апрель", "Май", "Июнь", "Июль", "Август", "Сентябрь", "Октябрь", "Ноябрь", "Декабрь"})
        Me.CmbBoxMonthSelect.Location = New System.Drawing.Point(170, 75)
        Me.CmbBoxMonthSelect.Name = "CmbBoxMonthSelect"
        Me.CmbBoxMonthSelect.Size = New System.Drawing.Size(140, 28)
        Me.CmbBoxMonthSelect.TabIndex = 73
        '
        'CmbBoxYearSelect
        '
        Me.CmbBoxYearSelect.DropDownWidth = 150
        Me.CmbBoxYearSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxYearSelect.FormattingEnabled = True
        Me.CmbBoxYearSelect.Location = New System.Drawing.Point(10, 75)
        Me.CmbBoxYearSelect.Name = "CmbBoxYearSelect"
        Me.CmbBoxYearSelect.Size = New System.Drawing.Size(140, 28)
        Me.CmbBoxYearSelect.TabIndex = 72
        '
        'BttDateSetOk
        '
        Me.BttDateSetOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDateSetOk.Location = New System.Drawing.Point(210, 125)
        Me.BttDateSetOk.Name = "BttDateSetOk"
        Me.BttDateSetOk.Size = New System.Drawing.Size(100, 25)
        Me.BttDateSetOk.TabIndex = 75
        Me.BttDateSetOk.Text = "ВЫБРАТЬ"
        Me.BttDateSetOk.UseVisualStyleBackColor = True
        '
        'BttDateSetESC
        '
        Me.BttDateSetESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDateSetESC.Location = New System.Drawing.Point(105, 125)
        Me.BttDateSetESC.Name = "BttDateSetESC"
        Me.BttDateSetESC.Size = New System.Drawing.Size(100, 25)
        Me.BttDateSetESC.TabIndex = 74
        Me.BttDateSetESC.Text = "ОТМЕНА"
        Me.BttDateSetESC.UseVisualStyleBackColor = True
        '
        'BttGoToExcl
        '
        Me.BttGoToExcl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttGoToExcl.Enabled = False
        Me.BttGoToExcl.Location = New System.Drawing.Point(520, 635)
        Me.BttGoToExcl.Name = "BttGoToExcl"
        Me.BttGoToExcl.Size = New System.Drawing.Size(150, 30)
        Me.BttGoToExcl.TabIndex = 143
        Me.BttGoToExcl.Text = "ПЕРЕДАТЬ В EXCEL"
        Me.BttGoToExcl.UseVisualStyleBackColor = True
        Me.BttGoToExcl.Visible = False
        '
        'BttDateIntervalSelect
        '
        Me.BttDateIntervalSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDateIntervalSelect.Location = New System.Drawing.Point(360, 635)
        Me.BttDateIntervalSelect.Name = "BttDateIntervalSelect"
        Me.BttDateIntervalSelect.Size = New System.Drawing.Size(150, 30)
        Me.BttDateIntervalSelect.TabIndex = 142
        Me.BttDateIntervalSelect.Text = "ПЕРИОД   ВЫБОРКИ"
        Me.BttDateIntervalSelect.UseVisualStyleBackColor = True
        '
        'PanExcel
        '
        Me.PanExcel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanExcel.BackColor = System.Drawing.Color.White
        Me.PanExcel.Controls.Add(Me.BttExclSheetPaste)
        Me.PanExcel.Controls.Add(Me.BttExclSheetCopy)
        Me.PanExcel.Controls.Add(Me.BttExclSheetCut)
        Me.PanExcel.Controls.Add(Me.BttClearBookExcel)
        Me.PanExcel.Controls.Add(Me.BttClearSheetExcel)
        Me.PanExcel.Controls.Add(Me.BttOtchetSaveAs)
        Me.PanExcel.Controls.Add(Me.RGrid)
        Me.PanExcel.Location = New System.Drawing.Point(25, 25)
        Me.PanExcel.Name = "PanExcel"
        Me.PanExcel.Size = New System.Drawing.Size(1080, 650)
        Me.PanExcel.TabIndex = 150
        '
        'BttExclSheetPaste
        '
        Me.BttExclSheetPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetPaste.BackgroundImage = My.Resources.Resource1.paste32_drk
        Me.BttExclSheetPaste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetPaste.Location = New System.Drawing.Point(82, 609)
        Me.BttExclSheetPaste.Name = "BttExclSheetPaste"
        Me.BttExclSheetPaste.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetPaste.TabIndex = 42
        Me.BttExclSheetPaste.UseVisualStyleBackColor = True
        '
        'BttExclSheetCopy
        '
        Me.BttExclSheetCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCopy.BackgroundImage = My.Resources.Resource1.copy32_drk
        Me.BttExclSheetCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCopy.Location = New System.Drawing.Point(46, 609)
        Me.BttExclSheetCopy.Name = "BttExclSheetCopy"
        Me.BttExclSheetCopy.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetCopy.TabIndex = 41
        Me.BttExclSheetCopy.UseVisualStyleBackColor = True
        '
        'BttExclSheetCut
        '
        Me.BttExclSheetCut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetCut.BackgroundImage = My.Resources.Resource1.cut32_drk
        Me.BttExclSheetCut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetCut.Location = New System.Drawing.Point(10, 609)
        Me.BttExclSheetCut.Name = "BttExclSheetCut"
        Me.BttExclSheetCut.Size = New System.Drawing.Size(32, 32)
        Me.BttExclSheetCut.TabIndex = 40
        Me.BttExclSheetCut.UseVisualStyleBackColor = True
        '
        'BttClearBookExcel
        '
        Me.BttClearBookExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearBookExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearBookExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearBookExcel.Location = New System.Drawing.Point(440, 610)
        Me.BttClearBookExcel.Name = "BttClearBookExcel"
        Me.BttClearBookExcel.Size = New System.Drawing.Size(150, 30)
        Me.BttClearBookExcel.TabIndex = 47
        Me.BttClearBookExcel.Text = "Очистить все"
        Me.BttClearBookExcel.UseVisualStyleBackColor = True
        '
        'BttClearSheetExcel
        '
        Me.BttClearSheetExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearSheetExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearSheetExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearSheetExcel.Location = New System.Drawing.Point(285, 610)
        Me.BttClearSheetExcel.Name = "BttClearSheetExcel"
        Me.BttClearSheetExcel.Size = New System.Drawing.Size(150, 30)
        Me.BttClearSheetExcel.TabIndex = 46
        Me.BttClearSheetExcel.Text = "Очистить лист"
        Me.BttClearSheetExcel.UseVisualStyleBackColor = True
        '
        'BttOtchetSaveAs
        '
        Me.BttOtchetSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttOtchetSaveAs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttOtchetSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOtchetSaveAs.Location = New System.Drawing.Point(130, 610)
        Me.BttOtchetSaveAs.Name = "BttOtchetSaveAs"
        Me.BttOtchetSaveAs.Size = New System.Drawing.Size(150, 30)
        Me.BttOtchetSaveAs.TabIndex = 45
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
        Me.RGrid.Location = New System.Drawing.Point(2, 50)
        Me.RGrid.Name = "RGrid"
        Me.RGrid.RowHeaderContextMenuStrip = Nothing
        Me.RGrid.Script = Nothing
        Me.RGrid.SheetTabContextMenuStrip = Nothing
        Me.RGrid.SheetTabNewButtonVisible = True
        Me.RGrid.SheetTabVisible = True
        Me.RGrid.SheetTabWidth = 300
        Me.RGrid.ShowScrollEndSpacing = True
        Me.RGrid.Size = New System.Drawing.Size(1075, 550)
        Me.RGrid.TabIndex = 7
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        '
        'FormOtchtObespechOtherOU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(1128, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.BttGoToExcl)
        Me.Controls.Add(Me.BttDateIntervalSelect)
        Me.Controls.Add(Me.PanDateSet)
        Me.Controls.Add(Me.PanDateSelect)
        Me.Controls.Add(Me.BttExit)
        Me.Controls.Add(Me.BttOtchetAllOu)
        Me.Controls.Add(Me.BttOtchetOneOU)
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanHlpIhfo)
        Me.Controls.Add(Me.PanBiblioCard)
        Me.Controls.Add(Me.PanOtchetOneOu)
        Me.Controls.Add(Me.PanOtchetAllOU)
        Me.Controls.Add(Me.PanExcel)
        Me.Controls.Add(Me.PanBackGround)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1130, 700)
        Me.Name = "FormOtchtObespechOtherOU"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttPrint.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBiblioCard.ResumeLayout(False)
        Me.PanBiblioCard.PerformLayout()
        CType(Me.DGV_BiblioCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttHlp.ResumeLayout(False)
        Me.PanOtchetOneOu.ResumeLayout(False)
        Me.PanOtchetOneOu.PerformLayout()
        Me.TabCntrlOneOU.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DGV_OneOuLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DGV_OneOuPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanOtchetAllOU.ResumeLayout(False)
        Me.PanOtchetAllOU.PerformLayout()
        Me.TabCntrlAllOU.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DGV_AllOuLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DGV_AllOuPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanHlpIhfo.ResumeLayout(False)
        Me.PanHlpIhfo.PerformLayout()
        Me.ContextMenuStripObespechnAlOU.ResumeLayout(False)
        Me.PanDateSelect.ResumeLayout(False)
        Me.PanDateSelectClose.ResumeLayout(False)
        Me.PanDateSelectBackGround.ResumeLayout(False)
        CType(Me.DgvDateSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanDateSet.ResumeLayout(False)
        Me.PanDateSetClose.ResumeLayout(False)
        Me.PanDateSetBackGround.ResumeLayout(False)
        Me.PanDateSetBackGround.PerformLayout()
        Me.PanExcel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
