Partial Class FormDolghniki
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDolghniki))
        Me.DGVKlass = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripDolg = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtMenuCopyRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuCopyRowsAndHdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblStatInfo = New System.Windows.Forms.Label()
        Me.PanelBooksReturn = New System.Windows.Forms.Panel()
        Me.RBttKlssRetrnSelect = New System.Windows.Forms.RadioButton()
        Me.RBttKlssRetrnAll = New System.Windows.Forms.RadioButton()
        Me.BttKlssRetrnEsc = New System.Windows.Forms.Button()
        Me.BttKlssRetrnAccpt = New System.Windows.Forms.Button()
        Me.NmUpDnKlssRetrn = New System.Windows.Forms.NumericUpDown()
        Me.LblKlssRetrnHdr = New System.Windows.Forms.Label()
        Me.PanelBooksReturnShadow = New System.Windows.Forms.Panel()
        Me.BttModeEdit = New System.Windows.Forms.Button()
        Me.BttGoToExcel = New System.Windows.Forms.Button()
        Me.BttDolgClear = New System.Windows.Forms.Button()
        Me.GrBoxKlssKl = New System.Windows.Forms.GroupBox()
        Me.RbttP12kl = New System.Windows.Forms.RadioButton()
        Me.RbttP0kl = New System.Windows.Forms.RadioButton()
        Me.RbttP11kl = New System.Windows.Forms.RadioButton()
        Me.RbttP10kl = New System.Windows.Forms.RadioButton()
        Me.RbttP9kl = New System.Windows.Forms.RadioButton()
        Me.RbttP8kl = New System.Windows.Forms.RadioButton()
        Me.RbttP7kl = New System.Windows.Forms.RadioButton()
        Me.RbttP6kl = New System.Windows.Forms.RadioButton()
        Me.RbttP5kl = New System.Windows.Forms.RadioButton()
        Me.RbttP4kl = New System.Windows.Forms.RadioButton()
        Me.RbttP3kl = New System.Windows.Forms.RadioButton()
        Me.RbttP2kl = New System.Windows.Forms.RadioButton()
        Me.RbttP1kl = New System.Windows.Forms.RadioButton()
        Me.RBttKlssFullInfo = New System.Windows.Forms.RadioButton()
        Me.PanKlass = New System.Windows.Forms.Panel()
        Me.PanAllReturnShadow = New System.Windows.Forms.Panel()
        Me.ProgBarReturn = New System.Windows.Forms.ProgressBar()
        Me.PanAllReturn = New System.Windows.Forms.Panel()
        Me.LblTitle03 = New System.Windows.Forms.Label()
        Me.LblHdrReturn = New System.Windows.Forms.Label()
        Me.LblHdrUchb = New System.Windows.Forms.Label()
        Me.LblTitle01 = New System.Windows.Forms.Label()
        Me.LblUchbPrpd = New System.Windows.Forms.Label()
        Me.LblUchbAutor = New System.Windows.Forms.Label()
        Me.LblUchbKlss = New System.Windows.Forms.Label()
        Me.LblUchbName = New System.Windows.Forms.Label()
        Me.LblKolvo = New System.Windows.Forms.Label()
        Me.LblTitle02 = New System.Windows.Forms.Label()
        Me.BttDolgClearAll = New System.Windows.Forms.Button()
        Me.LblNoDolgKlss = New System.Windows.Forms.Label()
        Me.BttSeeUchn_klss = New System.Windows.Forms.Button()
        Me.BttSeePrpd_klss = New System.Windows.Forms.Button()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.PanAbnmPrpd = New System.Windows.Forms.Panel()
        Me.LblNoDolgPrpd = New System.Windows.Forms.Label()
        Me.GrBoxPrpdKl = New System.Windows.Forms.GroupBox()
        Me.RbttP12Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP0Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP11Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP10Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP9Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP8Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP7Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP6Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP5Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP4Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP3Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP2Prpd = New System.Windows.Forms.RadioButton()
        Me.RbttP1Prpd = New System.Windows.Forms.RadioButton()
        Me.RBttPrpdFullInfo = New System.Windows.Forms.RadioButton()
        Me.BttSeeUchn_prpd = New System.Windows.Forms.Button()
        Me.BttSeeKlss_prpd = New System.Windows.Forms.Button()
        Me.DGVAbnmPrpd = New System.Windows.Forms.DataGridView()
        Me.PanAbnmUchn = New System.Windows.Forms.Panel()
        Me.LblNoDolgUchn = New System.Windows.Forms.Label()
        Me.GrBoxUchnKl = New System.Windows.Forms.GroupBox()
        Me.RbttP12Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP0Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP11Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP10Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP9Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP8Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP7Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP6Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP5Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP4Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP3Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP2Uchn = New System.Windows.Forms.RadioButton()
        Me.RbttP1Uchn = New System.Windows.Forms.RadioButton()
        Me.RBttUchnFullInfo = New System.Windows.Forms.RadioButton()
        Me.BttSeeKlss_uchn = New System.Windows.Forms.Button()
        Me.BttSeePrpd_uchn = New System.Windows.Forms.Button()
        Me.DGVAbnmUchn = New System.Windows.Forms.DataGridView()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        CType(Me.DGVKlass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripDolg.SuspendLayout()
        Me.PanelBooksReturn.SuspendLayout()
        CType(Me.NmUpDnKlssRetrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlssKl.SuspendLayout()
        Me.PanKlass.SuspendLayout()
        Me.PanAllReturnShadow.SuspendLayout()
        Me.PanAllReturn.SuspendLayout()
        Me.PanAbnmPrpd.SuspendLayout()
        Me.GrBoxPrpdKl.SuspendLayout()
        CType(Me.DGVAbnmPrpd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAbnmUchn.SuspendLayout()
        Me.GrBoxUchnKl.SuspendLayout()
        CType(Me.DGVAbnmUchn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVKlass
        '
        Me.DGVKlass.AllowUserToAddRows = False
        Me.DGVKlass.AllowUserToDeleteRows = False
        Me.DGVKlass.AllowUserToResizeRows = False
        Me.DGVKlass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVKlass.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DGVKlass.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVKlass.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVKlass.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVKlass.ContextMenuStrip = Me.ContextMenuStripDolg
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVKlass.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVKlass.Location = New System.Drawing.Point(20, 50)
        Me.DGVKlass.MultiSelect = False
        Me.DGVKlass.Name = "DGVKlass"
        Me.DGVKlass.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVKlass.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVKlass.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVKlass.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVKlass.RowTemplate.Height = 26
        Me.DGVKlass.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVKlass.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVKlass.Size = New System.Drawing.Size(640, 480)
        Me.DGVKlass.TabIndex = 1
        '
        'ContextMenuStripDolg
        '
        Me.ContextMenuStripDolg.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMenuCopyRows, Me.CntxtMenuCopyRowsAndHdr, Me.ToolStripMenuItem2, Me.CntxtMenuExit})
        Me.ContextMenuStripDolg.Name = "ContextMenuStrip"
        Me.ContextMenuStripDolg.Size = New System.Drawing.Size(223, 114)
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
        'LblStatInfo
        '
        Me.LblStatInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblStatInfo.AutoSize = True
        Me.LblStatInfo.BackColor = System.Drawing.Color.White
        Me.LblStatInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblStatInfo.Location = New System.Drawing.Point(43, 556)
        Me.LblStatInfo.Name = "LblStatInfo"
        Me.LblStatInfo.Size = New System.Drawing.Size(126, 15)
        Me.LblStatInfo.TabIndex = 0
        Me.LblStatInfo.Text = "Краткая статистика"
        '
        'PanelBooksReturn
        '
        Me.PanelBooksReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBooksReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBooksReturn.Controls.Add(Me.RBttKlssRetrnSelect)
        Me.PanelBooksReturn.Controls.Add(Me.RBttKlssRetrnAll)
        Me.PanelBooksReturn.Controls.Add(Me.BttKlssRetrnEsc)
        Me.PanelBooksReturn.Controls.Add(Me.BttKlssRetrnAccpt)
        Me.PanelBooksReturn.Controls.Add(Me.NmUpDnKlssRetrn)
        Me.PanelBooksReturn.Controls.Add(Me.LblKlssRetrnHdr)
        Me.PanelBooksReturn.Enabled = False
        Me.PanelBooksReturn.Location = New System.Drawing.Point(293, 165)
        Me.PanelBooksReturn.Name = "PanelBooksReturn"
        Me.PanelBooksReturn.Size = New System.Drawing.Size(330, 200)
        Me.PanelBooksReturn.TabIndex = 3
        Me.PanelBooksReturn.Visible = False
        '
        'RBttKlssRetrnSelect
        '
        Me.RBttKlssRetrnSelect.AutoSize = True
        Me.RBttKlssRetrnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlssRetrnSelect.Location = New System.Drawing.Point(220, 73)
        Me.RBttKlssRetrnSelect.Name = "RBttKlssRetrnSelect"
        Me.RBttKlssRetrnSelect.Size = New System.Drawing.Size(94, 24)
        Me.RBttKlssRetrnSelect.TabIndex = 1
        Me.RBttKlssRetrnSelect.Text = "Выбрать"
        Me.RBttKlssRetrnSelect.UseVisualStyleBackColor = True
        '
        'RBttKlssRetrnAll
        '
        Me.RBttKlssRetrnAll.AutoSize = True
        Me.RBttKlssRetrnAll.Checked = True
        Me.RBttKlssRetrnAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlssRetrnAll.Location = New System.Drawing.Point(20, 73)
        Me.RBttKlssRetrnAll.Name = "RBttKlssRetrnAll"
        Me.RBttKlssRetrnAll.Size = New System.Drawing.Size(153, 24)
        Me.RBttKlssRetrnAll.TabIndex = 0
        Me.RBttKlssRetrnAll.TabStop = True
        Me.RBttKlssRetrnAll.Text = "Полный возврат"
        Me.RBttKlssRetrnAll.UseVisualStyleBackColor = True
        '
        'BttKlssRetrnEsc
        '
        Me.BttKlssRetrnEsc.Enabled = False
        Me.BttKlssRetrnEsc.Location = New System.Drawing.Point(186, 163)
        Me.BttKlssRetrnEsc.Name = "BttKlssRetrnEsc"
        Me.BttKlssRetrnEsc.Size = New System.Drawing.Size(125, 29)
        Me.BttKlssRetrnEsc.TabIndex = 4
        Me.BttKlssRetrnEsc.TabStop = False
        Me.BttKlssRetrnEsc.Text = "ОТМЕНА"
        Me.BttKlssRetrnEsc.UseVisualStyleBackColor = True
        '
        'BttKlssRetrnAccpt
        '
        Me.BttKlssRetrnAccpt.Enabled = False
        Me.BttKlssRetrnAccpt.Location = New System.Drawing.Point(58, 163)
        Me.BttKlssRetrnAccpt.Name = "BttKlssRetrnAccpt"
        Me.BttKlssRetrnAccpt.Size = New System.Drawing.Size(122, 29)
        Me.BttKlssRetrnAccpt.TabIndex = 3
        Me.BttKlssRetrnAccpt.TabStop = False
        Me.BttKlssRetrnAccpt.Text = "ПОГАСИТЬ"
        Me.BttKlssRetrnAccpt.UseVisualStyleBackColor = True
        '
        'NmUpDnKlssRetrn
        '
        Me.NmUpDnKlssRetrn.Enabled = False
        Me.NmUpDnKlssRetrn.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NmUpDnKlssRetrn.Location = New System.Drawing.Point(20, 109)
        Me.NmUpDnKlssRetrn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NmUpDnKlssRetrn.Name = "NmUpDnKlssRetrn"
        Me.NmUpDnKlssRetrn.ReadOnly = True
        Me.NmUpDnKlssRetrn.Size = New System.Drawing.Size(290, 38)
        Me.NmUpDnKlssRetrn.TabIndex = 2
        Me.NmUpDnKlssRetrn.TabStop = False
        Me.NmUpDnKlssRetrn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NmUpDnKlssRetrn.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblKlssRetrnHdr
        '
        Me.LblKlssRetrnHdr.AutoSize = True
        Me.LblKlssRetrnHdr.Enabled = False
        Me.LblKlssRetrnHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlssRetrnHdr.Location = New System.Drawing.Point(17, 14)
        Me.LblKlssRetrnHdr.Name = "LblKlssRetrnHdr"
        Me.LblKlssRetrnHdr.Size = New System.Drawing.Size(288, 36)
        Me.LblKlssRetrnHdr.TabIndex = 0
        Me.LblKlssRetrnHdr.Text = "Укажите количество учебников," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "возвращаемое на подотчет библиотеки"
        '
        'PanelBooksReturnShadow
        '
        Me.PanelBooksReturnShadow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBooksReturnShadow.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelBooksReturnShadow.Enabled = False
        Me.PanelBooksReturnShadow.Location = New System.Drawing.Point(296, 168)
        Me.PanelBooksReturnShadow.Name = "PanelBooksReturnShadow"
        Me.PanelBooksReturnShadow.Size = New System.Drawing.Size(330, 200)
        Me.PanelBooksReturnShadow.TabIndex = 4
        Me.PanelBooksReturnShadow.Visible = False
        '
        'BttModeEdit
        '
        Me.BttModeEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttModeEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttModeEdit.Location = New System.Drawing.Point(695, 355)
        Me.BttModeEdit.Name = "BttModeEdit"
        Me.BttModeEdit.Size = New System.Drawing.Size(165, 30)
        Me.BttModeEdit.TabIndex = 8
        Me.BttModeEdit.Text = "НАПОМИНАНИЯ"
        Me.BttModeEdit.UseVisualStyleBackColor = True
        '
        'BttGoToExcel
        '
        Me.BttGoToExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttGoToExcel.Enabled = False
        Me.BttGoToExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttGoToExcel.Location = New System.Drawing.Point(695, 250)
        Me.BttGoToExcel.Name = "BttGoToExcel"
        Me.BttGoToExcel.Size = New System.Drawing.Size(165, 30)
        Me.BttGoToExcel.TabIndex = 10
        Me.BttGoToExcel.Text = "ОТПРАВИТЬ  в  EXCEL"
        Me.BttGoToExcel.UseVisualStyleBackColor = True
        '
        'BttDolgClear
        '
        Me.BttDolgClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDolgClear.Enabled = False
        Me.BttDolgClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDolgClear.Location = New System.Drawing.Point(695, 285)
        Me.BttDolgClear.Name = "BttDolgClear"
        Me.BttDolgClear.Size = New System.Drawing.Size(165, 30)
        Me.BttDolgClear.TabIndex = 9
        Me.BttDolgClear.Text = "ВОЗВРАТ УЧЕБНИКА"
        Me.BttDolgClear.UseVisualStyleBackColor = True
        '
        'GrBoxKlssKl
        '
        Me.GrBoxKlssKl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP12kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP0kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP11kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP10kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP9kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP8kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP7kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP6kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP5kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP4kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP3kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP2kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RbttP1kl)
        Me.GrBoxKlssKl.Controls.Add(Me.RBttKlssFullInfo)
        Me.GrBoxKlssKl.Location = New System.Drawing.Point(669, 43)
        Me.GrBoxKlssKl.Name = "GrBoxKlssKl"
        Me.GrBoxKlssKl.Size = New System.Drawing.Size(165, 176)
        Me.GrBoxKlssKl.TabIndex = 11
        Me.GrBoxKlssKl.TabStop = False
        Me.GrBoxKlssKl.Text = "ПАРАЛЛЕЛЬ"
        '
        'RbttP12kl
        '
        Me.RbttP12kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP12kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP12kl.Enabled = False
        Me.RbttP12kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP12kl.Location = New System.Drawing.Point(125, 112)
        Me.RbttP12kl.Name = "RbttP12kl"
        Me.RbttP12kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP12kl.TabIndex = 60
        Me.RbttP12kl.Text = "12"
        Me.RbttP12kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP12kl.UseVisualStyleBackColor = True
        '
        'RbttP0kl
        '
        Me.RbttP0kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP0kl.Enabled = False
        Me.RbttP0kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP0kl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbttP0kl.Location = New System.Drawing.Point(5, 18)
        Me.RbttP0kl.Name = "RbttP0kl"
        Me.RbttP0kl.Size = New System.Drawing.Size(156, 26)
        Me.RbttP0kl.TabIndex = 59
        Me.RbttP0kl.TabStop = True
        Me.RbttP0kl.Text = "Подготовительные"
        Me.RbttP0kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP0kl.UseVisualStyleBackColor = True
        '
        'RbttP11kl
        '
        Me.RbttP11kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP11kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP11kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP11kl.Location = New System.Drawing.Point(85, 112)
        Me.RbttP11kl.Name = "RbttP11kl"
        Me.RbttP11kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP11kl.TabIndex = 0
        Me.RbttP11kl.Text = "11"
        Me.RbttP11kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP11kl.UseVisualStyleBackColor = True
        '
        'RbttP10kl
        '
        Me.RbttP10kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP10kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP10kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP10kl.Location = New System.Drawing.Point(45, 112)
        Me.RbttP10kl.Name = "RbttP10kl"
        Me.RbttP10kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP10kl.TabIndex = 0
        Me.RbttP10kl.Text = "10"
        Me.RbttP10kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP10kl.UseVisualStyleBackColor = True
        '
        'RbttP9kl
        '
        Me.RbttP9kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP9kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP9kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP9kl.Location = New System.Drawing.Point(5, 112)
        Me.RbttP9kl.Name = "RbttP9kl"
        Me.RbttP9kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP9kl.TabIndex = 0
        Me.RbttP9kl.Text = "9"
        Me.RbttP9kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP9kl.UseVisualStyleBackColor = True
        '
        'RbttP8kl
        '
        Me.RbttP8kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP8kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP8kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP8kl.Location = New System.Drawing.Point(125, 80)
        Me.RbttP8kl.Name = "RbttP8kl"
        Me.RbttP8kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP8kl.TabIndex = 0
        Me.RbttP8kl.Text = "8"
        Me.RbttP8kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP8kl.UseVisualStyleBackColor = True
        '
        'RbttP7kl
        '
        Me.RbttP7kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP7kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP7kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP7kl.Location = New System.Drawing.Point(85, 80)
        Me.RbttP7kl.Name = "RbttP7kl"
        Me.RbttP7kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP7kl.TabIndex = 0
        Me.RbttP7kl.Text = "7"
        Me.RbttP7kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP7kl.UseVisualStyleBackColor = True
        '
        'RbttP6kl
        '
        Me.RbttP6kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP6kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP6kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP6kl.Location = New System.Drawing.Point(45, 80)
        Me.RbttP6kl.Name = "RbttP6kl"
        Me.RbttP6kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP6kl.TabIndex = 0
        Me.RbttP6kl.Text = "6"
        Me.RbttP6kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP6kl.UseVisualStyleBackColor = True
        '
        'RbttP5kl
        '
        Me.RbttP5kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP5kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP5kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP5kl.Location = New System.Drawing.Point(5, 80)
        Me.RbttP5kl.Name = "RbttP5kl"
        Me.RbttP5kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP5kl.TabIndex = 0
        Me.RbttP5kl.Text = "5"
        Me.RbttP5kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP5kl.UseVisualStyleBackColor = True
        '
        'RbttP4kl
        '
        Me.RbttP4kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP4kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP4kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP4kl.Location = New System.Drawing.Point(125, 48)
        Me.RbttP4kl.Name = "RbttP4kl"
        Me.RbttP4kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP4kl.TabIndex = 0
        Me.RbttP4kl.Text = "4"
        Me.RbttP4kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP4kl.UseVisualStyleBackColor = True
        '
        'RbttP3kl
        '
        Me.RbttP3kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP3kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP3kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP3kl.Location = New System.Drawing.Point(85, 48)
        Me.RbttP3kl.Name = "RbttP3kl"
        Me.RbttP3kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP3kl.TabIndex = 0
        Me.RbttP3kl.Text = "3"
        Me.RbttP3kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP3kl.UseVisualStyleBackColor = True
        '
        'RbttP2kl
        '
        Me.RbttP2kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP2kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP2kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP2kl.Location = New System.Drawing.Point(45, 48)
        Me.RbttP2kl.Name = "RbttP2kl"
        Me.RbttP2kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP2kl.TabIndex = 0
        Me.RbttP2kl.Text = "2"
        Me.RbttP2kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP2kl.UseVisualStyleBackColor = True
        '
        'RbttP1kl
        '
        Me.RbttP1kl.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP1kl.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP1kl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP1kl.Location = New System.Drawing.Point(5, 48)
        Me.RbttP1kl.Name = "RbttP1kl"
        Me.RbttP1kl.Size = New System.Drawing.Size(36, 28)
        Me.RbttP1kl.TabIndex = 0
        Me.RbttP1kl.Text = "1"
        Me.RbttP1kl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP1kl.UseVisualStyleBackColor = True
        '
        'RBttKlssFullInfo
        '
        Me.RBttKlssFullInfo.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlssFullInfo.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlssFullInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlssFullInfo.Location = New System.Drawing.Point(5, 144)
        Me.RBttKlssFullInfo.Name = "RBttKlssFullInfo"
        Me.RBttKlssFullInfo.Size = New System.Drawing.Size(156, 26)
        Me.RBttKlssFullInfo.TabIndex = 0
        Me.RBttKlssFullInfo.Text = "ВСЕ"
        Me.RBttKlssFullInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlssFullInfo.UseVisualStyleBackColor = True
        '
        'PanKlass
        '
        Me.PanKlass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanKlass.BackColor = System.Drawing.Color.White
        Me.PanKlass.Controls.Add(Me.PanAllReturnShadow)
        Me.PanKlass.Controls.Add(Me.BttDolgClearAll)
        Me.PanKlass.Controls.Add(Me.PanelBooksReturn)
        Me.PanKlass.Controls.Add(Me.PanelBooksReturnShadow)
        Me.PanKlass.Controls.Add(Me.LblNoDolgKlss)
        Me.PanKlass.Controls.Add(Me.BttSeeUchn_klss)
        Me.PanKlass.Controls.Add(Me.GrBoxKlssKl)
        Me.PanKlass.Controls.Add(Me.DGVKlass)
        Me.PanKlass.Controls.Add(Me.BttSeePrpd_klss)
        Me.PanKlass.Location = New System.Drawing.Point(25, 25)
        Me.PanKlass.Name = "PanKlass"
        Me.PanKlass.Size = New System.Drawing.Size(850, 550)
        Me.PanKlass.TabIndex = 12
        Me.PanKlass.Visible = False
        '
        'PanAllReturnShadow
        '
        Me.PanAllReturnShadow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAllReturnShadow.BackColor = System.Drawing.Color.Gainsboro
        Me.PanAllReturnShadow.Controls.Add(Me.ProgBarReturn)
        Me.PanAllReturnShadow.Controls.Add(Me.PanAllReturn)
        Me.PanAllReturnShadow.Location = New System.Drawing.Point(95, 300)
        Me.PanAllReturnShadow.Name = "PanAllReturnShadow"
        Me.PanAllReturnShadow.Size = New System.Drawing.Size(550, 215)
        Me.PanAllReturnShadow.TabIndex = 23
        Me.PanAllReturnShadow.Visible = False
        '
        'ProgBarReturn
        '
        Me.ProgBarReturn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgBarReturn.Location = New System.Drawing.Point(20, 189)
        Me.ProgBarReturn.Name = "ProgBarReturn"
        Me.ProgBarReturn.Size = New System.Drawing.Size(510, 5)
        Me.ProgBarReturn.TabIndex = 25
        '
        'PanAllReturn
        '
        Me.PanAllReturn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAllReturn.BackColor = System.Drawing.Color.White
        Me.PanAllReturn.Controls.Add(Me.LblTitle03)
        Me.PanAllReturn.Controls.Add(Me.LblHdrReturn)
        Me.PanAllReturn.Controls.Add(Me.LblHdrUchb)
        Me.PanAllReturn.Controls.Add(Me.LblTitle01)
        Me.PanAllReturn.Controls.Add(Me.LblUchbPrpd)
        Me.PanAllReturn.Controls.Add(Me.LblUchbAutor)
        Me.PanAllReturn.Controls.Add(Me.LblUchbKlss)
        Me.PanAllReturn.Controls.Add(Me.LblUchbName)
        Me.PanAllReturn.Controls.Add(Me.LblKolvo)
        Me.PanAllReturn.Controls.Add(Me.LblTitle02)
        Me.PanAllReturn.Location = New System.Drawing.Point(20, 20)
        Me.PanAllReturn.Name = "PanAllReturn"
        Me.PanAllReturn.Size = New System.Drawing.Size(510, 175)
        Me.PanAllReturn.TabIndex = 24
        '
        'LblTitle03
        '
        Me.LblTitle03.AutoSize = True
        Me.LblTitle03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTitle03.Location = New System.Drawing.Point(465, 135)
        Me.LblTitle03.Name = "LblTitle03"
        Me.LblTitle03.Size = New System.Drawing.Size(36, 18)
        Me.LblTitle03.TabIndex = 9
        Me.LblTitle03.Text = "экз."
        Me.LblTitle03.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblHdrReturn
        '
        Me.LblHdrReturn.AutoSize = True
        Me.LblHdrReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrReturn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblHdrReturn.Location = New System.Drawing.Point(15, 115)
        Me.LblHdrReturn.Name = "LblHdrReturn"
        Me.LblHdrReturn.Size = New System.Drawing.Size(221, 20)
        Me.LblHdrReturn.TabIndex = 8
        Me.LblHdrReturn.Text = "Классный руководитель:"
        '
        'LblHdrUchb
        '
        Me.LblHdrUchb.AutoSize = True
        Me.LblHdrUchb.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrUchb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblHdrUchb.Location = New System.Drawing.Point(15, 15)
        Me.LblHdrUchb.Name = "LblHdrUchb"
        Me.LblHdrUchb.Size = New System.Drawing.Size(84, 20)
        Me.LblHdrUchb.TabIndex = 7
        Me.LblHdrUchb.Text = "Учебник:"
        '
        'LblTitle01
        '
        Me.LblTitle01.AutoSize = True
        Me.LblTitle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTitle01.Location = New System.Drawing.Point(20, 75)
        Me.LblTitle01.Name = "LblTitle01"
        Me.LblTitle01.Size = New System.Drawing.Size(37, 18)
        Me.LblTitle01.TabIndex = 4
        Me.LblTitle01.Text = "Для"
        '
        'LblUchbPrpd
        '
        Me.LblUchbPrpd.AutoSize = True
        Me.LblUchbPrpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbPrpd.Location = New System.Drawing.Point(20, 135)
        Me.LblUchbPrpd.Name = "LblUchbPrpd"
        Me.LblUchbPrpd.Size = New System.Drawing.Size(117, 18)
        Me.LblUchbPrpd.TabIndex = 3
        Me.LblUchbPrpd.Text = "Преподаватель"
        '
        'LblUchbAutor
        '
        Me.LblUchbAutor.AutoSize = True
        Me.LblUchbAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbAutor.Location = New System.Drawing.Point(20, 55)
        Me.LblUchbAutor.Name = "LblUchbAutor"
        Me.LblUchbAutor.Size = New System.Drawing.Size(60, 18)
        Me.LblUchbAutor.TabIndex = 2
        Me.LblUchbAutor.Text = "Авторы"
        '
        'LblUchbKlss
        '
        Me.LblUchbKlss.AutoSize = True
        Me.LblUchbKlss.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbKlss.Location = New System.Drawing.Point(70, 75)
        Me.LblUchbKlss.Name = "LblUchbKlss"
        Me.LblUchbKlss.Size = New System.Drawing.Size(24, 18)
        Me.LblUchbKlss.TabIndex = 1
        Me.LblUchbKlss.Text = "11"
        '
        'LblUchbName
        '
        Me.LblUchbName.AutoSize = True
        Me.LblUchbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbName.Location = New System.Drawing.Point(20, 35)
        Me.LblUchbName.Name = "LblUchbName"
        Me.LblUchbName.Size = New System.Drawing.Size(111, 18)
        Me.LblUchbName.TabIndex = 0
        Me.LblUchbName.Text = "Наименование"
        '
        'LblKolvo
        '
        Me.LblKolvo.AutoSize = True
        Me.LblKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKolvo.Location = New System.Drawing.Point(438, 135)
        Me.LblKolvo.Name = "LblKolvo"
        Me.LblKolvo.Size = New System.Drawing.Size(32, 18)
        Me.LblKolvo.TabIndex = 10
        Me.LblKolvo.Text = "100"
        Me.LblKolvo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblTitle02
        '
        Me.LblTitle02.AutoSize = True
        Me.LblTitle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTitle02.Location = New System.Drawing.Point(110, 75)
        Me.LblTitle02.Name = "LblTitle02"
        Me.LblTitle02.Size = New System.Drawing.Size(57, 18)
        Me.LblTitle02.TabIndex = 5
        Me.LblTitle02.Text = "класса"
        '
        'BttDolgClearAll
        '
        Me.BttDolgClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDolgClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDolgClearAll.Location = New System.Drawing.Point(670, 295)
        Me.BttDolgClearAll.Name = "BttDolgClearAll"
        Me.BttDolgClearAll.Size = New System.Drawing.Size(165, 30)
        Me.BttDolgClearAll.TabIndex = 21
        Me.BttDolgClearAll.Text = "ПОЛНЫЙ ВОЗВРАТ"
        Me.BttDolgClearAll.UseVisualStyleBackColor = True
        '
        'LblNoDolgKlss
        '
        Me.LblNoDolgKlss.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoDolgKlss.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoDolgKlss.Location = New System.Drawing.Point(21, 51)
        Me.LblNoDolgKlss.Name = "LblNoDolgKlss"
        Me.LblNoDolgKlss.Size = New System.Drawing.Size(638, 478)
        Me.LblNoDolgKlss.TabIndex = 20
        Me.LblNoDolgKlss.Text = "В категории 'Учебный год - Классы'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "задолженностей не обнаружено"
        Me.LblNoDolgKlss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BttSeeUchn_klss
        '
        Me.BttSeeUchn_klss.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeUchn_klss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeeUchn_klss.Location = New System.Drawing.Point(755, 460)
        Me.BttSeeUchn_klss.Name = "BttSeeUchn_klss"
        Me.BttSeeUchn_klss.Size = New System.Drawing.Size(80, 30)
        Me.BttSeeUchn_klss.TabIndex = 13
        Me.BttSeeUchn_klss.Text = "Ученики"
        Me.BttSeeUchn_klss.UseVisualStyleBackColor = True
        '
        'BttSeePrpd_klss
        '
        Me.BttSeePrpd_klss.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeePrpd_klss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeePrpd_klss.Location = New System.Drawing.Point(670, 460)
        Me.BttSeePrpd_klss.Name = "BttSeePrpd_klss"
        Me.BttSeePrpd_klss.Size = New System.Drawing.Size(80, 30)
        Me.BttSeePrpd_klss.TabIndex = 12
        Me.BttSeePrpd_klss.Text = "Учителя"
        Me.BttSeePrpd_klss.UseVisualStyleBackColor = True
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.Location = New System.Drawing.Point(695, 525)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(165, 30)
        Me.BttESC.TabIndex = 8
        Me.BttESC.Text = "ВЫХОД"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'PanAbnmPrpd
        '
        Me.PanAbnmPrpd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAbnmPrpd.BackColor = System.Drawing.Color.White
        Me.PanAbnmPrpd.Controls.Add(Me.LblNoDolgPrpd)
        Me.PanAbnmPrpd.Controls.Add(Me.GrBoxPrpdKl)
        Me.PanAbnmPrpd.Controls.Add(Me.BttSeeUchn_prpd)
        Me.PanAbnmPrpd.Controls.Add(Me.BttSeeKlss_prpd)
        Me.PanAbnmPrpd.Controls.Add(Me.DGVAbnmPrpd)
        Me.PanAbnmPrpd.Location = New System.Drawing.Point(25, 25)
        Me.PanAbnmPrpd.Name = "PanAbnmPrpd"
        Me.PanAbnmPrpd.Size = New System.Drawing.Size(850, 550)
        Me.PanAbnmPrpd.TabIndex = 13
        Me.PanAbnmPrpd.Visible = False
        '
        'LblNoDolgPrpd
        '
        Me.LblNoDolgPrpd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoDolgPrpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoDolgPrpd.Location = New System.Drawing.Point(21, 51)
        Me.LblNoDolgPrpd.Name = "LblNoDolgPrpd"
        Me.LblNoDolgPrpd.Size = New System.Drawing.Size(638, 478)
        Me.LblNoDolgPrpd.TabIndex = 19
        Me.LblNoDolgPrpd.Text = "В категории 'Абонемент-Преподаватели'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "задолженностей не обнаружено"
        Me.LblNoDolgPrpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrBoxPrpdKl
        '
        Me.GrBoxPrpdKl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP12Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP0Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP11Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP10Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP9Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP8Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP7Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP6Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP5Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP4Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP3Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP2Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RbttP1Prpd)
        Me.GrBoxPrpdKl.Controls.Add(Me.RBttPrpdFullInfo)
        Me.GrBoxPrpdKl.Location = New System.Drawing.Point(669, 43)
        Me.GrBoxPrpdKl.Name = "GrBoxPrpdKl"
        Me.GrBoxPrpdKl.Size = New System.Drawing.Size(165, 176)
        Me.GrBoxPrpdKl.TabIndex = 18
        Me.GrBoxPrpdKl.TabStop = False
        Me.GrBoxPrpdKl.Text = "ПАРАЛЛЕЛЬ"
        '
        'RbttP12Prpd
        '
        Me.RbttP12Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP12Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP12Prpd.Enabled = False
        Me.RbttP12Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP12Prpd.Location = New System.Drawing.Point(125, 112)
        Me.RbttP12Prpd.Name = "RbttP12Prpd"
        Me.RbttP12Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP12Prpd.TabIndex = 60
        Me.RbttP12Prpd.Text = "12"
        Me.RbttP12Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP12Prpd.UseVisualStyleBackColor = True
        '
        'RbttP0Prpd
        '
        Me.RbttP0Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP0Prpd.Enabled = False
        Me.RbttP0Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP0Prpd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbttP0Prpd.Location = New System.Drawing.Point(5, 18)
        Me.RbttP0Prpd.Name = "RbttP0Prpd"
        Me.RbttP0Prpd.Size = New System.Drawing.Size(156, 26)
        Me.RbttP0Prpd.TabIndex = 59
        Me.RbttP0Prpd.TabStop = True
        Me.RbttP0Prpd.Text = "Подготовительные"
        Me.RbttP0Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP0Prpd.UseVisualStyleBackColor = True
        '
        'RbttP11Prpd
        '
        Me.RbttP11Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP11Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP11Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP11Prpd.Location = New System.Drawing.Point(85, 112)
        Me.RbttP11Prpd.Name = "RbttP11Prpd"
        Me.RbttP11Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP11Prpd.TabIndex = 0
        Me.RbttP11Prpd.Text = "11"
        Me.RbttP11Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP11Prpd.UseVisualStyleBackColor = True
        '
        'RbttP10Prpd
        '
        Me.RbttP10Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP10Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP10Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP10Prpd.Location = New System.Drawing.Point(45, 112)
        Me.RbttP10Prpd.Name = "RbttP10Prpd"
        Me.RbttP10Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP10Prpd.TabIndex = 0
        Me.RbttP10Prpd.Text = "10"
        Me.RbttP10Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP10Prpd.UseVisualStyleBackColor = True
        '
        'RbttP9Prpd
        '
        Me.RbttP9Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP9Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP9Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP9Prpd.Location = New System.Drawing.Point(5, 112)
        Me.RbttP9Prpd.Name = "RbttP9Prpd"
        Me.RbttP9Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP9Prpd.TabIndex = 0
        Me.RbttP9Prpd.Text = "9"
        Me.RbttP9Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP9Prpd.UseVisualStyleBackColor = True
        '
        'RbttP8Prpd
        '
        Me.RbttP8Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP8Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP8Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP8Prpd.Location = New System.Drawing.Point(125, 80)
        Me.RbttP8Prpd.Name = "RbttP8Prpd"
        Me.RbttP8Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP8Prpd.TabIndex = 0
        Me.RbttP8Prpd.Text = "8"
        Me.RbttP8Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP8Prpd.UseVisualStyleBackColor = True
        '
        'RbttP7Prpd
        '
        Me.RbttP7Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP7Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP7Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP7Prpd.Location = New System.Drawing.Point(85, 80)
        Me.RbttP7Prpd.Name = "RbttP7Prpd"
        Me.RbttP7Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP7Prpd.TabIndex = 0
        Me.RbttP7Prpd.Text = "7"
        Me.RbttP7Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP7Prpd.UseVisualStyleBackColor = True
        '
        'RbttP6Prpd
        '
        Me.RbttP6Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP6Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP6Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP6Prpd.Location = New System.Drawing.Point(45, 80)
        Me.RbttP6Prpd.Name = "RbttP6Prpd"
        Me.RbttP6Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP6Prpd.TabIndex = 0
        Me.RbttP6Prpd.Text = "6"
        Me.RbttP6Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP6Prpd.UseVisualStyleBackColor = True
        '
        'RbttP5Prpd
        '
        Me.RbttP5Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP5Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP5Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP5Prpd.Location = New System.Drawing.Point(5, 80)
        Me.RbttP5Prpd.Name = "RbttP5Prpd"
        Me.RbttP5Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP5Prpd.TabIndex = 0
        Me.RbttP5Prpd.Text = "5"
        Me.RbttP5Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP5Prpd.UseVisualStyleBackColor = True
        '
        'RbttP4Prpd
        '
        Me.RbttP4Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP4Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP4Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP4Prpd.Location = New System.Drawing.Point(125, 48)
        Me.RbttP4Prpd.Name = "RbttP4Prpd"
        Me.RbttP4Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP4Prpd.TabIndex = 0
        Me.RbttP4Prpd.Text = "4"
        Me.RbttP4Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP4Prpd.UseVisualStyleBackColor = True
        '
        'RbttP3Prpd
        '
        Me.RbttP3Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP3Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP3Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP3Prpd.Location = New System.Drawing.Point(85, 48)
        Me.RbttP3Prpd.Name = "RbttP3Prpd"
        Me.RbttP3Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP3Prpd.TabIndex = 0
        Me.RbttP3Prpd.Text = "3"
        Me.RbttP3Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP3Prpd.UseVisualStyleBackColor = True
        '
        'RbttP2Prpd
        '
        Me.RbttP2Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP2Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP2Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP2Prpd.Location = New System.Drawing.Point(45, 48)
        Me.RbttP2Prpd.Name = "RbttP2Prpd"
        Me.RbttP2Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP2Prpd.TabIndex = 0
        Me.RbttP2Prpd.Text = "2"
        Me.RbttP2Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP2Prpd.UseVisualStyleBackColor = True
        '
        'RbttP1Prpd
        '
        Me.RbttP1Prpd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP1Prpd.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP1Prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP1Prpd.Location = New System.Drawing.Point(5, 48)
        Me.RbttP1Prpd.Name = "RbttP1Prpd"
        Me.RbttP1Prpd.Size = New System.Drawing.Size(36, 28)
        Me.RbttP1Prpd.TabIndex = 0
        Me.RbttP1Prpd.Text = "1"
        Me.RbttP1Prpd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP1Prpd.UseVisualStyleBackColor = True
        '
        'RBttPrpdFullInfo
        '
        Me.RBttPrpdFullInfo.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttPrpdFullInfo.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPrpdFullInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttPrpdFullInfo.Location = New System.Drawing.Point(5, 144)
        Me.RBttPrpdFullInfo.Name = "RBttPrpdFullInfo"
        Me.RBttPrpdFullInfo.Size = New System.Drawing.Size(156, 26)
        Me.RBttPrpdFullInfo.TabIndex = 0
        Me.RBttPrpdFullInfo.Text = "ВСЕ"
        Me.RBttPrpdFullInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttPrpdFullInfo.UseVisualStyleBackColor = True
        '
        'BttSeeUchn_prpd
        '
        Me.BttSeeUchn_prpd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeUchn_prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeeUchn_prpd.Location = New System.Drawing.Point(755, 460)
        Me.BttSeeUchn_prpd.Name = "BttSeeUchn_prpd"
        Me.BttSeeUchn_prpd.Size = New System.Drawing.Size(80, 30)
        Me.BttSeeUchn_prpd.TabIndex = 17
        Me.BttSeeUchn_prpd.Text = "Ученики"
        Me.BttSeeUchn_prpd.UseVisualStyleBackColor = True
        '
        'BttSeeKlss_prpd
        '
        Me.BttSeeKlss_prpd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeKlss_prpd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeeKlss_prpd.Location = New System.Drawing.Point(670, 460)
        Me.BttSeeKlss_prpd.Name = "BttSeeKlss_prpd"
        Me.BttSeeKlss_prpd.Size = New System.Drawing.Size(80, 30)
        Me.BttSeeKlss_prpd.TabIndex = 16
        Me.BttSeeKlss_prpd.Text = "Классы"
        Me.BttSeeKlss_prpd.UseVisualStyleBackColor = True
        '
        'DGVAbnmPrpd
        '
        Me.DGVAbnmPrpd.AllowUserToAddRows = False
        Me.DGVAbnmPrpd.AllowUserToDeleteRows = False
        Me.DGVAbnmPrpd.AllowUserToResizeRows = False
        Me.DGVAbnmPrpd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVAbnmPrpd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DGVAbnmPrpd.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVAbnmPrpd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVAbnmPrpd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVAbnmPrpd.ContextMenuStrip = Me.ContextMenuStripDolg
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVAbnmPrpd.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGVAbnmPrpd.Location = New System.Drawing.Point(20, 50)
        Me.DGVAbnmPrpd.MultiSelect = False
        Me.DGVAbnmPrpd.Name = "DGVAbnmPrpd"
        Me.DGVAbnmPrpd.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVAbnmPrpd.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DGVAbnmPrpd.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVAbnmPrpd.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVAbnmPrpd.RowTemplate.Height = 26
        Me.DGVAbnmPrpd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVAbnmPrpd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVAbnmPrpd.Size = New System.Drawing.Size(640, 480)
        Me.DGVAbnmPrpd.TabIndex = 3
        '
        'PanAbnmUchn
        '
        Me.PanAbnmUchn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAbnmUchn.BackColor = System.Drawing.Color.White
        Me.PanAbnmUchn.Controls.Add(Me.LblNoDolgUchn)
        Me.PanAbnmUchn.Controls.Add(Me.GrBoxUchnKl)
        Me.PanAbnmUchn.Controls.Add(Me.BttSeeKlss_uchn)
        Me.PanAbnmUchn.Controls.Add(Me.BttSeePrpd_uchn)
        Me.PanAbnmUchn.Controls.Add(Me.DGVAbnmUchn)
        Me.PanAbnmUchn.Location = New System.Drawing.Point(25, 25)
        Me.PanAbnmUchn.Name = "PanAbnmUchn"
        Me.PanAbnmUchn.Size = New System.Drawing.Size(850, 550)
        Me.PanAbnmUchn.TabIndex = 14
        Me.PanAbnmUchn.Visible = False
        '
        'LblNoDolgUchn
        '
        Me.LblNoDolgUchn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoDolgUchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoDolgUchn.Location = New System.Drawing.Point(21, 51)
        Me.LblNoDolgUchn.Name = "LblNoDolgUchn"
        Me.LblNoDolgUchn.Size = New System.Drawing.Size(638, 478)
        Me.LblNoDolgUchn.TabIndex = 21
        Me.LblNoDolgUchn.Text = "В категории 'Абонемент-Обучающиеся'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "задолженностей не обнаружен" & _
            "о"
        Me.LblNoDolgUchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrBoxUchnKl
        '
        Me.GrBoxUchnKl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP12Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP0Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP11Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP10Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP9Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP8Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP7Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP6Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP5Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP4Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP3Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP2Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RbttP1Uchn)
        Me.GrBoxUchnKl.Controls.Add(Me.RBttUchnFullInfo)
        Me.GrBoxUchnKl.Location = New System.Drawing.Point(669, 43)
        Me.GrBoxUchnKl.Name = "GrBoxUchnKl"
        Me.GrBoxUchnKl.Size = New System.Drawing.Size(165, 176)
        Me.GrBoxUchnKl.TabIndex = 16
        Me.GrBoxUchnKl.TabStop = False
        Me.GrBoxUchnKl.Text = "ПАРАЛЛЕЛЬ"
        '
        'RbttP12Uchn
        '
        Me.RbttP12Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP12Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP12Uchn.Enabled = False
        Me.RbttP12Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP12Uchn.Location = New System.Drawing.Point(125, 112)
        Me.RbttP12Uchn.Name = "RbttP12Uchn"
        Me.RbttP12Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP12Uchn.TabIndex = 60
        Me.RbttP12Uchn.Text = "12"
        Me.RbttP12Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP12Uchn.UseVisualStyleBackColor = True
        '
        'RbttP0Uchn
        '
        Me.RbttP0Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP0Uchn.Enabled = False
        Me.RbttP0Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP0Uchn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbttP0Uchn.Location = New System.Drawing.Point(5, 18)
        Me.RbttP0Uchn.Name = "RbttP0Uchn"
        Me.RbttP0Uchn.Size = New System.Drawing.Size(156, 26)
        Me.RbttP0Uchn.TabIndex = 59
        Me.RbttP0Uchn.TabStop = True
        Me.RbttP0Uchn.Text = "Подготовительные"
        Me.RbttP0Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP0Uchn.UseVisualStyleBackColor = True
        '
        'RbttP11Uchn
        '
        Me.RbttP11Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP11Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP11Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP11Uchn.Location = New System.Drawing.Point(85, 112)
        Me.RbttP11Uchn.Name = "RbttP11Uchn"
        Me.RbttP11Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP11Uchn.TabIndex = 0
        Me.RbttP11Uchn.Text = "11"
        Me.RbttP11Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP11Uchn.UseVisualStyleBackColor = True
        '
        'RbttP10Uchn
        '
        Me.RbttP10Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP10Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP10Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP10Uchn.Location = New System.Drawing.Point(45, 112)
        Me.RbttP10Uchn.Name = "RbttP10Uchn"
        Me.RbttP10Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP10Uchn.TabIndex = 0
        Me.RbttP10Uchn.Text = "10"
        Me.RbttP10Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP10Uchn.UseVisualStyleBackColor = True
        '
        'RbttP9Uchn
        '
        Me.RbttP9Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP9Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP9Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP9Uchn.Location = New System.Drawing.Point(5, 112)
        Me.RbttP9Uchn.Name = "RbttP9Uchn"
        Me.RbttP9Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP9Uchn.TabIndex = 0
        Me.RbttP9Uchn.Text = "9"
        Me.RbttP9Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP9Uchn.UseVisualStyleBackColor = True
        '
        'RbttP8Uchn
        '
        Me.RbttP8Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP8Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP8Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP8Uchn.Location = New System.Drawing.Point(125, 80)
        Me.RbttP8Uchn.Name = "RbttP8Uchn"
        Me.RbttP8Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP8Uchn.TabIndex = 0
        Me.RbttP8Uchn.Text = "8"
        Me.RbttP8Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP8Uchn.UseVisualStyleBackColor = True
        '
        'RbttP7Uchn
        '
        Me.RbttP7Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP7Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP7Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP7Uchn.Location = New System.Drawing.Point(85, 80)
        Me.RbttP7Uchn.Name = "RbttP7Uchn"
        Me.RbttP7Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP7Uchn.TabIndex = 0
        Me.RbttP7Uchn.Text = "7"
        Me.RbttP7Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP7Uchn.UseVisualStyleBackColor = True
        '
        'RbttP6Uchn
        '
        Me.RbttP6Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP6Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP6Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP6Uchn.Location = New System.Drawing.Point(45, 80)
        Me.RbttP6Uchn.Name = "RbttP6Uchn"
        Me.RbttP6Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP6Uchn.TabIndex = 0
        Me.RbttP6Uchn.Text = "6"
        Me.RbttP6Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP6Uchn.UseVisualStyleBackColor = True
        '
        'RbttP5Uchn
        '
        Me.RbttP5Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP5Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP5Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP5Uchn.Location = New System.Drawing.Point(5, 80)
        Me.RbttP5Uchn.Name = "RbttP5Uchn"
        Me.RbttP5Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP5Uchn.TabIndex = 0
        Me.RbttP5Uchn.Text = "5"
        Me.RbttP5Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP5Uchn.UseVisualStyleBackColor = True
        '
        'RbttP4Uchn
        '
        Me.RbttP4Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP4Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP4Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP4Uchn.Location = New System.Drawing.Point(125, 48)
        Me.RbttP4Uchn.Name = "RbttP4Uchn"
        Me.RbttP4Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP4Uchn.TabIndex = 0
        Me.RbttP4Uchn.Text = "4"
        Me.RbttP4Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP4Uchn.UseVisualStyleBackColor = True
        '
        'RbttP3Uchn
        '
        Me.RbttP3Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP3Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP3Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP3Uchn.Location = New System.Drawing.Point(85, 48)
        Me.RbttP3Uchn.Name = "RbttP3Uchn"
        Me.RbttP3Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP3Uchn.TabIndex = 0
        Me.RbttP3Uchn.Text = "3"
        Me.RbttP3Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP3Uchn.UseVisualStyleBackColor = True
        '
        'RbttP2Uchn
        '
        Me.RbttP2Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP2Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP2Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP2Uchn.Location = New System.Drawing.Point(45, 48)
        Me.RbttP2Uchn.Name = "RbttP2Uchn"
        Me.RbttP2Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP2Uchn.TabIndex = 0
        Me.RbttP2Uchn.Text = "2"
        Me.RbttP2Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP2Uchn.UseVisualStyleBackColor = True
        '
        'RbttP1Uchn
        '
        Me.RbttP1Uchn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbttP1Uchn.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP1Uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttP1Uchn.Location = New System.Drawing.Point(5, 48)
        Me.RbttP1Uchn.Name = "RbttP1Uchn"
        Me.RbttP1Uchn.Size = New System.Drawing.Size(36, 28)
        Me.RbttP1Uchn.TabIndex = 0
        Me.RbttP1Uchn.Text = "1"
        Me.RbttP1Uchn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbttP1Uchn.UseVisualStyleBackColor = True
        '
        'RBttUchnFullInfo
        '
        Me.RBttUchnFullInfo.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttUchnFullInfo.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttUchnFullInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttUchnFullInfo.Location = New System.Drawing.Point(5, 144)
        Me.RBttUchnFullInfo.Name = "RBttUchnFullInfo"
        Me.RBttUchnFullInfo.Size = New System.Drawing.Size(156, 26)
        Me.RBttUchnFullInfo.TabIndex = 0
        Me.RBttUchnFullInfo.Text = "ВСЕ"
        Me.RBttUchnFullInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttUchnFullInfo.UseVisualStyleBackColor = True
        '
        'BttSeeKlss_uchn
        '
        Me.BttSeeKlss_uchn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeKlss_uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeeKlss_uchn.Location = New System.Drawing.Point(755, 460)
        Me.BttSeeKlss_uchn.Name = "BttSeeKlss_uchn"
        Me.BttSeeKlss_uchn.Size = New System.Drawing.Size(80, 30)
        Me.BttSeeKlss_uchn.TabIndex = 15
        Me.BttSeeKlss_uchn.Text = "Классы"
        Me.BttSeeKlss_uchn.UseVisualStyleBackColor = True
        '
        'BttSeePrpd_uchn
        '
        Me.BttSeePrpd_uchn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeePrpd_uchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeePrpd_uchn.Location = New System.Drawing.Point(670, 460)
        Me.BttSeePrpd_uchn.Name = "BttSeePrpd_uchn"
        Me.BttSeePrpd_uchn.Size = New System.Drawing.Size(80, 30)
        Me.BttSeePrpd_uchn.TabIndex = 14
        Me.BttSeePrpd_uchn.Text = "Учителя"
        Me.BttSeePrpd_uchn.UseVisualStyleBackColor = True
        '
        'DGVAbnmUchn
        '
        Me.DGVAbnmUchn.AllowUserToAddRows = False
        Me.DGVAbnmUchn.AllowUserToDeleteRows = False
        Me.DGVAbnmUchn.AllowUserToResizeRows = False
        Me.DGVAbnmUchn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVAbnmUchn.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DGVAbnmUchn.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVAbnmUchn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVAbnmUchn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVAbnmUchn.ContextMenuStrip = Me.ContextMenuStripDolg
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVAbnmUchn.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGVAbnmUchn.Location = New System.Drawing.Point(20, 50)
        Me.DGVAbnmUchn.MultiSelect = False
        Me.DGVAbnmUchn.Name = "DGVAbnmUchn"
        Me.DGVAbnmUchn.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVAbnmUchn.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DGVAbnmUchn.RowHeadersVisible = False
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVAbnmUchn.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DGVAbnmUchn.RowTemplate.Height = 26
        Me.DGVAbnmUchn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVAbnmUchn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVAbnmUchn.Size = New System.Drawing.Size(640, 480)
        Me.DGVAbnmUchn.TabIndex = 2
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(800, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 97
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
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(833, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 95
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
        'LblNameForm
        '
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(867, 21)
        Me.LblNameForm.TabIndex = 96
        Me.LblNameForm.Text = "Просмотр не погашенных задолженностей"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(750, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 98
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
        'FormDolghniki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(898, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.BttGoToExcel)
        Me.Controls.Add(Me.BttModeEdit)
        Me.Controls.Add(Me.BttDolgClear)
        Me.Controls.Add(Me.BttESC)
        Me.Controls.Add(Me.LblStatInfo)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanKlass)
        Me.Controls.Add(Me.PanAbnmUchn)
        Me.Controls.Add(Me.PanAbnmPrpd)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 600)
        Me.Name = "FormDolghniki"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DGVKlass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripDolg.ResumeLayout(False)
        Me.PanelBooksReturn.ResumeLayout(False)
        Me.PanelBooksReturn.PerformLayout()
        CType(Me.NmUpDnKlssRetrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlssKl.ResumeLayout(False)
        Me.PanKlass.ResumeLayout(False)
        Me.PanAllReturnShadow.ResumeLayout(False)
        Me.PanAllReturn.ResumeLayout(False)
        Me.PanAllReturn.PerformLayout()
        Me.PanAbnmPrpd.ResumeLayout(False)
        Me.GrBoxPrpdKl.ResumeLayout(False)
        CType(Me.DGVAbnmPrpd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAbnmUchn.ResumeLayout(False)
        Me.GrBoxUchnKl.ResumeLayout(False)
        CType(Me.DGVAbnmUchn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
