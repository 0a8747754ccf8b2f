Partial Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtObmen))
        Me.DGVsql20 = New System.Windows.Forms.DataGridView()
        Me.LblShrtNameOU = New System.Windows.Forms.Label()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PanObmenAuto = New System.Windows.Forms.Panel()
        Me.PicBoxLogo = New System.Windows.Forms.PictureBox()
        Me.PrBarObmenAuto = New System.Windows.Forms.ProgressBar()
        Me.LblAvtoRaschet = New System.Windows.Forms.Label()
        Me.GrBoxOFAll = New System.Windows.Forms.GroupBox()
        Me.LVwObFondAll = New System.Windows.Forms.ListView()
        Me.ClmnHdr51 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr52 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr53 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr54 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr155 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GrBoxOF00 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond00 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlsSelectObFond = New System.Windows.Forms.GroupBox()
        Me.RBttKlassSelectOF0 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF12 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOFAll = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF8 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF4 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF11 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF10 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF7 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF6 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF9 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF3 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF5 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF2 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectOF1 = New System.Windows.Forms.RadioButton()
        Me.GrBoxSetObFond = New System.Windows.Forms.GroupBox()
        Me.PicBoxServerConnect1 = New System.Windows.Forms.PictureBox()
        Me.NumUpDownRezervKolvo = New System.Windows.Forms.NumericUpDown()
        Me.LblParallelUchKlvVal = New System.Windows.Forms.Label()
        Me.LblParallelUchKolvoHeader = New System.Windows.Forms.Label()
        Me.LblRezervKolvo = New System.Windows.Forms.Label()
        Me.LblSchool12KlassHeader = New System.Windows.Forms.Label()
        Me.Rbtt12onlyYes = New System.Windows.Forms.RadioButton()
        Me.Rbtt12onlyNo = New System.Windows.Forms.RadioButton()
        Me.GrBoxOF01 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond01 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF02 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond02 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF03 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond03 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF04 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond04 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF05 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond05 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF06 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond06 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF07 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond07 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF08 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond08 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF09 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond09 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF10 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond10 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF11 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond11 = New System.Windows.Forms.DataGridView()
        Me.GrBoxOF12 = New System.Windows.Forms.GroupBox()
        Me.DGVObFond12 = New System.Windows.Forms.DataGridView()
        Me.BttAutoCreateObFond = New System.Windows.Forms.Button()
        Me.BttClearSelectedObFond = New System.Windows.Forms.Button()
        Me.BttReportObFond = New System.Windows.Forms.Button()
        Me.BttObmenMoveToExcel = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.BttExclSheetPaste = New System.Windows.Forms.Button()
        Me.BttExclSheetCopy = New System.Windows.Forms.Button()
        Me.BttExclSheetCut = New System.Windows.Forms.Button()
        Me.BttClearBookExcel = New System.Windows.Forms.Button()
        Me.BttClearSheetExcel = New System.Windows.Forms.Button()
        Me.BttOtchetSaveAs = New System.Windows.Forms.Button()
        Me.RGrid = New unvell.ReoGrid.ReoGridControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GrBoxSetMoveToObFond = New System.Windows.Forms.GroupBox()
        Me.BttExportHandMode = New System.Windows.Forms.Button()
        Me.BttDELItemSelection = New System.Windows.Forms.Button()
        Me.BttChekedNull = New System.Windows.Forms.Button()
        Me.BttChekedAll = New System.Windows.Forms.Button()
        Me.LblInfoPersonalNote = New System.Windows.Forms.Label()
        Me.LblSrvYesConnect1 = New System.Windows.Forms.Label()
        Me.BttSrvMove = New System.Windows.Forms.Button()
        Me.PicBoxServerConnect2 = New System.Windows.Forms.PictureBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LblPublicationDateOff = New System.Windows.Forms.Label()
        Me.LblSrvNoConnect1 = New System.Windows.Forms.Label()
        Me.LblInfoGo01 = New System.Windows.Forms.Label()
        Me.GrBoxOFMoveSrv = New System.Windows.Forms.GroupBox()
        Me.PanPrBar = New System.Windows.Forms.Panel()
        Me.PrBarRecord = New System.Windows.Forms.ProgressBar()
        Me.LblActionsInfo = New System.Windows.Forms.Label()
        Me.PanPrBarShadow = New System.Windows.Forms.Panel()
        Me.LVwMoveObFond = New System.Windows.Forms.ListView()
        Me.ClmnHdr01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr05 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PanOrdrKlvoSelect = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BttOrdrClose = New System.Windows.Forms.Button()
        Me.LblPanOrdrKlvName = New System.Windows.Forms.Label()
        Me.PanOrdrBackGround = New System.Windows.Forms.Panel()
        Me.BttKolvoESC = New System.Windows.Forms.Button()
        Me.BttKolvoAccept = New System.Windows.Forms.Button()
        Me.NumUpDownOrdrKolvo = New System.Windows.Forms.NumericUpDown()
        Me.LblOrdrKlvoHdr = New System.Windows.Forms.Label()
        Me.GrBoxOFSrvSee = New System.Windows.Forms.GroupBox()
        Me.PanProgressBar2 = New System.Windows.Forms.Panel()
        Me.ProgBarRead = New System.Windows.Forms.ProgressBar()
        Me.LblActionsInfo2 = New System.Windows.Forms.Label()
        Me.PanProgressBar2Shadow = New System.Windows.Forms.Panel()
        Me.ListViewObFondSrvSee = New System.Windows.Forms.ListView()
        Me.ClmnHdr06 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr07 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr08 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr09 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClmnHdr10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GrBoxSetObFondSrvSee = New System.Windows.Forms.GroupBox()
        Me.BttClosePublic = New System.Windows.Forms.Button()
        Me.BttImportLocalMode = New System.Windows.Forms.Button()
        Me.PanOwner = New System.Windows.Forms.Panel()
        Me.RBttOwnerMeHide = New System.Windows.Forms.RadioButton()
        Me.RBttUchOwnerAll = New System.Windows.Forms.RadioButton()
        Me.LblOwnerHeader = New System.Windows.Forms.Label()
        Me.LblNoteHeader = New System.Windows.Forms.Label()
        Me.BttSrvReading = New System.Windows.Forms.Button()
        Me.PicBoxServerConnect3 = New System.Windows.Forms.PictureBox()
        Me.BttUchOrdering = New System.Windows.Forms.Button()
        Me.BttCloseOrdrSrv = New System.Windows.Forms.Button()
        Me.LblSrvYesConnect2 = New System.Windows.Forms.Label()
        Me.LblSrvNoConnect2 = New System.Windows.Forms.Label()
        Me.LblNoteText = New System.Windows.Forms.Label()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.LblKavychka = New System.Windows.Forms.Label()
        Me.PanTransitData = New System.Windows.Forms.Panel()
        Me.LblTransitNote = New System.Windows.Forms.Label()
        Me.LblTransitKitKolvo = New System.Windows.Forms.Label()
        Me.LblTransitNumberFPU = New System.Windows.Forms.Label()
        Me.LblTransitKlass = New System.Windows.Forms.Label()
        Me.LblTransitAutor = New System.Windows.Forms.Label()
        Me.LblTransitUchName = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        CType(Me.DGVsql20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PanObmenAuto.SuspendLayout()
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOFAll.SuspendLayout()
        Me.GrBoxOF00.SuspendLayout()
        CType(Me.DGVObFond00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlsSelectObFond.SuspendLayout()
        Me.GrBoxSetObFond.SuspendLayout()
        CType(Me.PicBoxServerConnect1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDownRezervKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF01.SuspendLayout()
        CType(Me.DGVObFond01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF02.SuspendLayout()
        CType(Me.DGVObFond02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF03.SuspendLayout()
        CType(Me.DGVObFond03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF04.SuspendLayout()
        CType(Me.DGVObFond04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF05.SuspendLayout()
        CType(Me.DGVObFond05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF06.SuspendLayout()
        CType(Me.DGVObFond06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF07.SuspendLayout()
        CType(Me.DGVObFond07, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF08.SuspendLayout()
        CType(Me.DGVObFond08, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF09.SuspendLayout()
        CType(Me.DGVObFond09, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF10.SuspendLayout()
        CType(Me.DGVObFond10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF11.SuspendLayout()
        CType(Me.DGVObFond11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOF12.SuspendLayout()
        CType(Me.DGVObFond12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GrBoxSetMoveToObFond.SuspendLayout()
        CType(Me.PicBoxServerConnect2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOFMoveSrv.SuspendLayout()
        Me.PanPrBar.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.PanOrdrKlvoSelect.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanOrdrBackGround.SuspendLayout()
        CType(Me.NumUpDownOrdrKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxOFSrvSee.SuspendLayout()
        Me.PanProgressBar2.SuspendLayout()
        Me.GrBoxSetObFondSrvSee.SuspendLayout()
        Me.PanOwner.SuspendLayout()
        CType(Me.PicBoxServerConnect3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanTransitData.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVsql20
        '
        Me.DGVsql20.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.DGVsql20.AllowUserToAddRows = False
        Me.DGVsql20.AllowUserToDeleteRows = False
        Me.DGVsql20.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.DGVsql20.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVsql20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVsql20.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVsql20.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVsql20.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVsql20.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVsql20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DGVsql20.Location = New System.Drawing.Point(3, 25)
        Me.DGVsql20.Margin = New System.Windows.Forms.Padding(1)
        Me.DGVsql20.MultiSelect = False
        Me.DGVsql20.Name = "DGVsql20"
        Me.DGVsql20.ReadOnly = True
        Me.DGVsql20.RowHeadersVisible = False
        Me.DGVsql20.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.DGVsql20.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVsql20.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVsql20.ShowCellErrors = False
        Me.DGVsql20.ShowEditingIcon = False
        Me.DGVsql20.ShowRowErrors = False
        Me.DGVsql20.Size = New System.Drawing.Size(724, 525)
        Me.DGVsql20.TabIndex = 4
        '
        'LblShrtNameOU
        '
        Me.LblShrtNameOU.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShrtNameOU.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblShrtNameOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblShrtNameOU.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblShrtNameOU.Location = New System.Drawing.Point(534, 38)
        Me.LblShrtNameOU.Name = "LblShrtNameOU"
        Me.LblShrtNameOU.Size = New System.Drawing.Size(310, 19)
        Me.LblShrtNameOU.TabIndex = 56
        Me.LblShrtNameOU.Text = "НАИМЕНОВАНИЕ ОУ"
        Me.LblShrtNameOU.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.LblNameForm.Size = New System.Drawing.Size(970, 21)
        Me.LblNameForm.TabIndex = 55
        Me.LblNameForm.Text = "Обменный фонд: АНАЛИЗ"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(10, 50)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(930, 590)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.PanObmenAuto)
        Me.TabPage1.Controls.Add(Me.GrBoxOFAll)
        Me.TabPage1.Controls.Add(Me.GrBoxOF00)
        Me.TabPage1.Controls.Add(Me.GrBoxKlsSelectObFond)
        Me.TabPage1.Controls.Add(Me.GrBoxSetObFond)
        Me.TabPage1.Controls.Add(Me.GrBoxOF01)
        Me.TabPage1.Controls.Add(Me.GrBoxOF02)
        Me.TabPage1.Controls.Add(Me.GrBoxOF03)
        Me.TabPage1.Controls.Add(Me.GrBoxOF04)
        Me.TabPage1.Controls.Add(Me.GrBoxOF05)
        Me.TabPage1.Controls.Add(Me.GrBoxOF06)
        Me.TabPage1.Controls.Add(Me.GrBoxOF07)
        Me.TabPage1.Controls.Add(Me.GrBoxOF08)
        Me.TabPage1.Controls.Add(Me.GrBoxOF09)
        Me.TabPage1.Controls.Add(Me.GrBoxOF10)
        Me.TabPage1.Controls.Add(Me.GrBoxOF11)
        Me.TabPage1.Controls.Add(Me.GrBoxOF12)
        Me.TabPage1.Controls.Add(Me.BttAutoCreateObFond)
        Me.TabPage1.Controls.Add(Me.BttClearSelectedObFond)
        Me.TabPage1.Controls.Add(Me.BttReportObFond)
        Me.TabPage1.Controls.Add(Me.BttObmenMoveToExcel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(922, 561)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Анализ"
        '
        'PanObmenAuto
        '
        Me.PanObmenAuto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanObmenAuto.BackColor = System.Drawing.Color.White
        Me.PanObmenAuto.Controls.Add(Me.PicBoxLogo)
        Me.PanObmenAuto.Controls.Add(Me.PrBarObmenAuto)
        Me.PanObmenAuto.Controls.Add(Me.LblAvtoRaschet)
        Me.PanObmenAuto.Enabled = False
        Me.PanObmenAuto.Location = New System.Drawing.Point(3, 5)
        Me.PanObmenAuto.Name = "PanObmenAuto"
        Me.PanObmenAuto.Size = New System.Drawing.Size(732, 555)
        Me.PanObmenAuto.TabIndex = 76
        Me.PanObmenAuto.Visible = False
        '
        'PicBoxLogo
        '
        Me.PicBoxLogo.Image = My.Resources.Resource1.Logo
        Me.PicBoxLogo.Location = New System.Drawing.Point(18, 24)
        Me.PicBoxLogo.Name = "PicBoxLogo"
        Me.PicBoxLogo.Size = New System.Drawing.Size(600, 341)
        Me.PicBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxLogo.TabIndex = 4
        Me.PicBoxLogo.TabStop = False
        '
        'PrBarObmenAuto
        '
        Me.PrBarObmenAuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrBarObmenAuto.Location = New System.Drawing.Point(3, 547)
        Me.PrBarObmenAuto.Maximum = 13
        Me.PrBarObmenAuto.Name = "PrBarObmenAuto"
        Me.PrBarObmenAuto.Size = New System.Drawing.Size(726, 5)
        Me.PrBarObmenAuto.TabIndex = 3
        '
        'LblAvtoRaschet
        '
        Me.LblAvtoRaschet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAvtoRaschet.AutoSize = True
        Me.LblAvtoRaschet.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAvtoRaschet.ForeColor = System.Drawing.Color.DimGray
        Me.LblAvtoRaschet.Location = New System.Drawing.Point(46, 467)
        Me.LblAvtoRaschet.Name = "LblAvtoRaschet"
        Me.LblAvtoRaschet.Size = New System.Drawing.Size(683, 62)
        Me.LblAvtoRaschet.TabIndex = 2
        Me.LblAvtoRaschet.Text = "Осуществляется автоматический расчет" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "наличия свободных учебников для обменного фонда"
        Me.LblAvtoRaschet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrBoxOFAll
        '
        Me.GrBoxOFAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOFAll.Controls.Add(Me.LVwObFondAll)
        Me.GrBoxOFAll.Enabled = False
        Me.GrBoxOFAll.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxOFAll.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOFAll.Name = "GrBoxOFAll"
        Me.GrBoxOFAll.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOFAll.TabIndex = 71
        Me.GrBoxOFAll.TabStop = False
        Me.GrBoxOFAll.Text = "ОБЩАЯ  СВОДКА"
        Me.GrBoxOFAll.Visible = False
        '
        'LVwObFondAll
        '
        Me.LVwObFondAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LVwObFondAll.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClmnHdr51, Me.ClmnHdr52, Me.ClmnHdr53, Me.ClmnHdr54, Me.ClmnHdr155, Me.ClmnHdr11})
        Me.LVwObFondAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwObFondAll.FullRowSelect = True
        Me.LVwObFondAll.GridLines = True
        Me.LVwObFondAll.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVwObFondAll.Location = New System.Drawing.Point(3, 25)
        Me.LVwObFondAll.Name = "LVwObFondAll"
        Me.LVwObFondAll.ShowItemToolTips = True
        Me.LVwObFondAll.Size = New System.Drawing.Size(724, 525)
        Me.LVwObFondAll.TabIndex = 0
        Me.LVwObFondAll.UseCompatibleStateImageBehavior = False
        Me.LVwObFondAll.View = System.Windows.Forms.View.Details
        '
        'ClmnHdr51
        '
        Me.ClmnHdr51.Text = "Наименование учебника"
        Me.ClmnHdr51.Width = 250
        '
        'ClmnHdr52
        '
        Me.ClmnHdr52.Text = "Автор / Группа авторов"
        Me.ClmnHdr52.Width = 250
        '
        'ClmnHdr53
        '
        Me.ClmnHdr53.Text = "Класс"
        Me.ClmnHdr53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ClmnHdr54
        '
        Me.ClmnHdr54.Text = "Избыток"
        Me.ClmnHdr54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClmnHdr54.Width = 100
        '
        'ClmnHdr155
        '
        Me.ClmnHdr155.Text = "Издан"
        '
        'ClmnHdr11
        '
        Me.ClmnHdr11.Text = "№ в ФПУ"
        Me.ClmnHdr11.Width = 100
        '
        'GrBoxOF00
        '
        Me.GrBoxOF00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF00.Controls.Add(Me.DGVObFond00)
        Me.GrBoxOF00.Enabled = False
        Me.GrBoxOF00.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF00.Name = "GrBoxOF00"
        Me.GrBoxOF00.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF00.TabIndex = 77
        Me.GrBoxOF00.TabStop = False
        Me.GrBoxOF00.Text = "ПОДГОТОВИТЕЛЬНЫЕ  КЛАССЫ"
        Me.GrBoxOF00.Visible = False
        '
        'DGVObFond00
        '
        Me.DGVObFond00.AllowUserToAddRows = False
        Me.DGVObFond00.AllowUserToDeleteRows = False
        Me.DGVObFond00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond00.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond00.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond00.Name = "DGVObFond00"
        Me.DGVObFond00.ReadOnly = True
        Me.DGVObFond00.RowHeadersVisible = False
        Me.DGVObFond00.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond00.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond00.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond00.TabIndex = 0
        '
        'GrBoxKlsSelectObFond
        '
        Me.GrBoxKlsSelectObFond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF0)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF12)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOFAll)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF8)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF4)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF11)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF10)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF7)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF6)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF9)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF3)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF5)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF2)
        Me.GrBoxKlsSelectObFond.Controls.Add(Me.RBttKlassSelectOF1)
        Me.GrBoxKlsSelectObFond.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxKlsSelectObFond.Location = New System.Drawing.Point(740, 2)
        Me.GrBoxKlsSelectObFond.Name = "GrBoxKlsSelectObFond"
        Me.GrBoxKlsSelectObFond.Size = New System.Drawing.Size(175, 175)
        Me.GrBoxKlsSelectObFond.TabIndex = 57
        Me.GrBoxKlsSelectObFond.TabStop = False
        Me.GrBoxKlsSelectObFond.Text = "ПАРАЛЛЕЛЬ"
        '
        'RBttKlassSelectOF0
        '
        Me.RBttKlassSelectOF0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF0.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF0.Location = New System.Drawing.Point(5, 18)
        Me.RBttKlassSelectOF0.Name = "RBttKlassSelectOF0"
        Me.RBttKlassSelectOF0.Size = New System.Drawing.Size(165, 26)
        Me.RBttKlassSelectOF0.TabIndex = 1
        Me.RBttKlassSelectOF0.TabStop = True
        Me.RBttKlassSelectOF0.Text = "Подготовительные"
        Me.RBttKlassSelectOF0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF0.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF12
        '
        Me.RBttKlassSelectOF12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF12.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF12.Location = New System.Drawing.Point(134, 112)
        Me.RBttKlassSelectOF12.Name = "RBttKlassSelectOF12"
        Me.RBttKlassSelectOF12.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF12.TabIndex = 13
        Me.RBttKlassSelectOF12.TabStop = True
        Me.RBttKlassSelectOF12.Text = "12"
        Me.RBttKlassSelectOF12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF12.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOFAll
        '
        Me.RBttKlassSelectOFAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOFAll.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOFAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOFAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOFAll.Location = New System.Drawing.Point(5, 144)
        Me.RBttKlassSelectOFAll.Name = "RBttKlassSelectOFAll"
        Me.RBttKlassSelectOFAll.Size = New System.Drawing.Size(165, 26)
        Me.RBttKlassSelectOFAll.TabIndex = 14
        Me.RBttKlassSelectOFAll.TabStop = True
        Me.RBttKlassSelectOFAll.Text = "ВСЕ"
        Me.RBttKlassSelectOFAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOFAll.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF8
        '
        Me.RBttKlassSelectOF8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF8.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF8.Location = New System.Drawing.Point(134, 80)
        Me.RBttKlassSelectOF8.Name = "RBttKlassSelectOF8"
        Me.RBttKlassSelectOF8.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF8.TabIndex = 9
        Me.RBttKlassSelectOF8.TabStop = True
        Me.RBttKlassSelectOF8.Text = "8"
        Me.RBttKlassSelectOF8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF8.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF4
        '
        Me.RBttKlassSelectOF4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF4.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF4.Location = New System.Drawing.Point(134, 48)
        Me.RBttKlassSelectOF4.Name = "RBttKlassSelectOF4"
        Me.RBttKlassSelectOF4.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF4.TabIndex = 5
        Me.RBttKlassSelectOF4.TabStop = True
        Me.RBttKlassSelectOF4.Text = "4"
        Me.RBttKlassSelectOF4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF4.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF11
        '
        Me.RBttKlassSelectOF11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF11.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF11.Location = New System.Drawing.Point(91, 112)
        Me.RBttKlassSelectOF11.Name = "RBttKlassSelectOF11"
        Me.RBttKlassSelectOF11.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF11.TabIndex = 12
        Me.RBttKlassSelectOF11.TabStop = True
        Me.RBttKlassSelectOF11.Text = "11"
        Me.RBttKlassSelectOF11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF11.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF10
        '
        Me.RBttKlassSelectOF10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF10.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF10.Location = New System.Drawing.Point(48, 112)
        Me.RBttKlassSelectOF10.Name = "RBttKlassSelectOF10"
        Me.RBttKlassSelectOF10.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF10.TabIndex = 11
        Me.RBttKlassSelectOF10.TabStop = True
        Me.RBttKlassSelectOF10.Text = "10"
        Me.RBttKlassSelectOF10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF10.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF7
        '
        Me.RBttKlassSelectOF7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF7.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF7.Location = New System.Drawing.Point(91, 80)
        Me.RBttKlassSelectOF7.Name = "RBttKlassSelectOF7"
        Me.RBttKlassSelectOF7.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF7.TabIndex = 8
        Me.RBttKlassSelectOF7.TabStop = True
        Me.RBttKlassSelectOF7.Text = "7"
        Me.RBttKlassSelectOF7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF7.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF6
        '
        Me.RBttKlassSelectOF6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF6.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF6.Location = New System.Drawing.Point(48, 80)
        Me.RBttKlassSelectOF6.Name = "RBttKlassSelectOF6"
        Me.RBttKlassSelectOF6.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF6.TabIndex = 7
        Me.RBttKlassSelectOF6.TabStop = True
        Me.RBttKlassSelectOF6.Text = "6"
        Me.RBttKlassSelectOF6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF6.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF9
        '
        Me.RBttKlassSelectOF9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF9.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF9.Location = New System.Drawing.Point(5, 112)
        Me.RBttKlassSelectOF9.Name = "RBttKlassSelectOF9"
        Me.RBttKlassSelectOF9.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF9.TabIndex = 10
        Me.RBttKlassSelectOF9.TabStop = True
        Me.RBttKlassSelectOF9.Text = "9"
        Me.RBttKlassSelectOF9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF9.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF3
        '
        Me.RBttKlassSelectOF3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF3.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF3.Location = New System.Drawing.Point(91, 48)
        Me.RBttKlassSelectOF3.Name = "RBttKlassSelectOF3"
        Me.RBttKlassSelectOF3.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF3.TabIndex = 4
        Me.RBttKlassSelectOF3.TabStop = True
        Me.RBttKlassSelectOF3.Text = "3"
        Me.RBttKlassSelectOF3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF3.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF5
        '
        Me.RBttKlassSelectOF5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF5.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF5.Location = New System.Drawing.Point(5, 80)
        Me.RBttKlassSelectOF5.Name = "RBttKlassSelectOF5"
        Me.RBttKlassSelectOF5.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF5.TabIndex = 6
        Me.RBttKlassSelectOF5.TabStop = True
        Me.RBttKlassSelectOF5.Text = "5"
        Me.RBttKlassSelectOF5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF5.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF2
        '
        Me.RBttKlassSelectOF2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF2.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF2.Location = New System.Drawing.Point(48, 48)
        Me.RBttKlassSelectOF2.Name = "RBttKlassSelectOF2"
        Me.RBttKlassSelectOF2.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF2.TabIndex = 3
        Me.RBttKlassSelectOF2.TabStop = True
        Me.RBttKlassSelectOF2.Text = "2"
        Me.RBttKlassSelectOF2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF2.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectOF1
        '
        Me.RBttKlassSelectOF1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectOF1.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectOF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectOF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectOF1.Location = New System.Drawing.Point(5, 48)
        Me.RBttKlassSelectOF1.Name = "RBttKlassSelectOF1"
        Me.RBttKlassSelectOF1.Size = New System.Drawing.Size(36, 28)
        Me.RBttKlassSelectOF1.TabIndex = 2
        Me.RBttKlassSelectOF1.TabStop = True
        Me.RBttKlassSelectOF1.Text = "1"
        Me.RBttKlassSelectOF1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectOF1.UseVisualStyleBackColor = False
        '
        'GrBoxSetObFond
        '
        Me.GrBoxSetObFond.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSetObFond.Controls.Add(Me.PicBoxServerConnect1)
        Me.GrBoxSetObFond.Controls.Add(Me.NumUpDownRezervKolvo)
        Me.GrBoxSetObFond.Controls.Add(Me.LblParallelUchKlvVal)
        Me.GrBoxSetObFond.Controls.Add(Me.LblParallelUchKolvoHeader)
        Me.GrBoxSetObFond.Controls.Add(Me.LblRezervKolvo)
        Me.GrBoxSetObFond.Controls.Add(Me.LblSchool12KlassHeader)
        Me.GrBoxSetObFond.Controls.Add(Me.Rbtt12onlyYes)
        Me.GrBoxSetObFond.Controls.Add(Me.Rbtt12onlyNo)
        Me.GrBoxSetObFond.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSetObFond.Location = New System.Drawing.Point(740, 275)
        Me.GrBoxSetObFond.Name = "GrBoxSetObFond"
        Me.GrBoxSetObFond.Size = New System.Drawing.Size(175, 282)
        Me.GrBoxSetObFond.TabIndex = 56
        Me.GrBoxSetObFond.TabStop = False
        Me.GrBoxSetObFond.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'PicBoxServerConnect1
        '
        Me.PicBoxServerConnect1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxServerConnect1.BackColor = System.Drawing.Color.Red
        Me.PicBoxServerConnect1.Location = New System.Drawing.Point(5, 270)
        Me.PicBoxServerConnect1.Name = "PicBoxServerConnect1"
        Me.PicBoxServerConnect1.Size = New System.Drawing.Size(165, 7)
        Me.PicBoxServerConnect1.TabIndex = 26
        Me.PicBoxServerConnect1.TabStop = False
        '
        'NumUpDownRezervKolvo
        '
        Me.NumUpDownRezervKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDownRezervKolvo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumUpDownRezervKolvo.Location = New System.Drawing.Point(5, 76)
        Me.NumUpDownRezervKolvo.Name = "NumUpDownRezervKolvo"
        Me.NumUpDownRezervKolvo.Size = New System.Drawing.Size(165, 29)
        Me.NumUpDownRezervKolvo.TabIndex = 18
        Me.NumUpDownRezervKolvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblParallelUchKlvVal
        '
        Me.LblParallelUchKlvVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelUchKlvVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblParallelUchKlvVal.Location = New System.Drawing.Point(91, 17)
        Me.LblParallelUchKlvVal.Name = "LblParallelUchKlvVal"
        Me.LblParallelUchKlvVal.Size = New System.Drawing.Size(80, 32)
        Me.LblParallelUchKlvVal.TabIndex = 23
        Me.LblParallelUchKlvVal.Text = "0000"
        Me.LblParallelUchKlvVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblParallelUchKolvoHeader
        '
        Me.LblParallelUchKolvoHeader.AutoSize = True
        Me.LblParallelUchKolvoHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelUchKolvoHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblParallelUchKolvoHeader.Location = New System.Drawing.Point(2, 27)
        Me.LblParallelUchKolvoHeader.Name = "LblParallelUchKolvoHeader"
        Me.LblParallelUchKolvoHeader.Size = New System.Drawing.Size(80, 18)
        Me.LblParallelUchKolvoHeader.TabIndex = 22
        Me.LblParallelUchKolvoHeader.Text = "Учащихся:"
        '
        'LblRezervKolvo
        '
        Me.LblRezervKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRezervKolvo.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblRezervKolvo.Location = New System.Drawing.Point(2, 57)
        Me.LblRezervKolvo.Name = "LblRezervKolvo"
        Me.LblRezervKolvo.Size = New System.Drawing.Size(155, 23)
        Me.LblRezervKolvo.TabIndex = 24
        Me.LblRezervKolvo.Text = "Оставить в резерве:"
        '
        'LblSchool12KlassHeader
        '
        Me.LblSchool12KlassHeader.AutoSize = True
        Me.LblSchool12KlassHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSchool12KlassHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSchool12KlassHeader.Location = New System.Drawing.Point(7, 117)
        Me.LblSchool12KlassHeader.Name = "LblSchool12KlassHeader"
        Me.LblSchool12KlassHeader.Size = New System.Drawing.Size(130, 18)
        Me.LblSchool12KlassHeader.TabIndex = 0
        Me.LblSchool12KlassHeader.Text = "12-летняя школа:"
        '
        'Rbtt12onlyYes
        '
        Me.Rbtt12onlyYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Rbtt12onlyYes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rbtt12onlyYes.Location = New System.Drawing.Point(10, 137)
        Me.Rbtt12onlyYes.Name = "Rbtt12onlyYes"
        Me.Rbtt12onlyYes.Size = New System.Drawing.Size(142, 17)
        Me.Rbtt12onlyYes.TabIndex = 19
        Me.Rbtt12onlyYes.TabStop = True
        Me.Rbtt12onlyYes.Text = "Учебники 12-х классов"
        Me.Rbtt12onlyYes.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Rbtt12onlyYes.UseVisualStyleBackColor = True
        '
        'Rbtt12onlyNo
        '
        Me.Rbtt12onlyNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Rbtt12onlyNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rbtt12onlyNo.Location = New System.Drawing.Point(10, 144)
        Me.Rbtt12onlyNo.Name = "Rbtt12onlyNo"
        Me.Rbtt12onlyNo.Size = New System.Drawing.Size(140, 45)
        Me.Rbtt12onlyNo.TabIndex = 20
        Me.Rbtt12onlyNo.TabStop = True
        Me.Rbtt12onlyNo.Text = "Учебники 12-х, 11-х и 10-х - 11-х классов"
        Me.Rbtt12onlyNo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Rbtt12onlyNo.UseVisualStyleBackColor = True
        '
        'GrBoxOF01
        '
        Me.GrBoxOF01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF01.Controls.Add(Me.DGVObFond01)
        Me.GrBoxOF01.Enabled = False
        Me.GrBoxOF01.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF01.Name = "GrBoxOF01"
        Me.GrBoxOF01.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF01.TabIndex = 55
        Me.GrBoxOF01.TabStop = False
        Me.GrBoxOF01.Text = "1-е КЛАССЫ"
        Me.GrBoxOF01.Visible = False
        '
        'DGVObFond01
        '
        Me.DGVObFond01.AllowUserToAddRows = False
        Me.DGVObFond01.AllowUserToDeleteRows = False
        Me.DGVObFond01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond01.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond01.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond01.Name = "DGVObFond01"
        Me.DGVObFond01.ReadOnly = True
        Me.DGVObFond01.RowHeadersVisible = False
        Me.DGVObFond01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond01.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond01.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond01.TabIndex = 0
        '
        'GrBoxOF02
        '
        Me.GrBoxOF02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF02.Controls.Add(Me.DGVObFond02)
        Me.GrBoxOF02.Enabled = False
        Me.GrBoxOF02.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF02.Name = "GrBoxOF02"
        Me.GrBoxOF02.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF02.TabIndex = 70
        Me.GrBoxOF02.TabStop = False
        Me.GrBoxOF02.Text = "2-е КЛАССЫ"
        Me.GrBoxOF02.Visible = False
        '
        'DGVObFond02
        '
        Me.DGVObFond02.AllowUserToAddRows = False
        Me.DGVObFond02.AllowUserToDeleteRows = False
        Me.DGVObFond02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond02.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond02.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond02.Name = "DGVObFond02"
        Me.DGVObFond02.ReadOnly = True
        Me.DGVObFond02.RowHeadersVisible = False
        Me.DGVObFond02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond02.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond02.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond02.TabIndex = 0
        '
        'GrBoxOF03
        '
        Me.GrBoxOF03.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF03.Controls.Add(Me.DGVObFond03)
        Me.GrBoxOF03.Enabled = False
        Me.GrBoxOF03.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF03.Name = "GrBoxOF03"
        Me.GrBoxOF03.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF03.TabIndex = 69
        Me.GrBoxOF03.TabStop = False
        Me.GrBoxOF03.Text = "3-е КЛАССЫ"
        Me.GrBoxOF03.Visible = False
        '
        'DGVObFond03
        '
        Me.DGVObFond03.AllowUserToAddRows = False
        Me.DGVObFond03.AllowUserToDeleteRows = False
        Me.DGVObFond03.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond03.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond03.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond03.Name = "DGVObFond03"
        Me.DGVObFond03.ReadOnly = True
        Me.DGVObFond03.RowHeadersVisible = False
        Me.DGVObFond03.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond03.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond03.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond03.TabIndex = 0
        '
        'GrBoxOF04
        '
        Me.GrBoxOF04.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF04.Controls.Add(Me.DGVObFond04)
        Me.GrBoxOF04.Enabled = False
        Me.GrBoxOF04.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF04.Name = "GrBoxOF04"
        Me.GrBoxOF04.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF04.TabIndex = 66
        Me.GrBoxOF04.TabStop = False
        Me.GrBoxOF04.Text = "4-е КЛАССЫ"
        Me.GrBoxOF04.Visible = False
        '
        'DGVObFond04
        '
        Me.DGVObFond04.AllowUserToAddRows = False
        Me.DGVObFond04.AllowUserToDeleteRows = False
        Me.DGVObFond04.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond04.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond04.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond04.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond04.Name = "DGVObFond04"
        Me.DGVObFond04.ReadOnly = True
        Me.DGVObFond04.RowHeadersVisible = False
        Me.DGVObFond04.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond04.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond04.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond04.TabIndex = 0
        '
        'GrBoxOF05
        '
        Me.GrBoxOF05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF05.Controls.Add(Me.DGVObFond05)
        Me.GrBoxOF05.Enabled = False
        Me.GrBoxOF05.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF05.Name = "GrBoxOF05"
        Me.GrBoxOF05.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF05.TabIndex = 65
        Me.GrBoxOF05.TabStop = False
        Me.GrBoxOF05.Text = "5-е КЛАССЫ"
        Me.GrBoxOF05.Visible = False
        '
        'DGVObFond05
        '
        Me.DGVObFond05.AllowUserToAddRows = False
        Me.DGVObFond05.AllowUserToDeleteRows = False
        Me.DGVObFond05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond05.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond05.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond05.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond05.Name = "DGVObFond05"
        Me.DGVObFond05.ReadOnly = True
        Me.DGVObFond05.RowHeadersVisible = False
        Me.DGVObFond05.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond05.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond05.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond05.TabIndex = 0
        '
        'GrBoxOF06
        '
        Me.GrBoxOF06.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF06.Controls.Add(Me.DGVObFond06)
        Me.GrBoxOF06.Enabled = False
        Me.GrBoxOF06.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF06.Name = "GrBoxOF06"
        Me.GrBoxOF06.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF06.TabIndex = 63
        Me.GrBoxOF06.TabStop = False
        Me.GrBoxOF06.Text = "6-е КЛАССЫ"
        Me.GrBoxOF06.Visible = False
        '
        'DGVObFond06
        '
        Me.DGVObFond06.AllowUserToAddRows = False
        Me.DGVObFond06.AllowUserToDeleteRows = False
        Me.DGVObFond06.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond06.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond06.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond06.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond06.Name = "DGVObFond06"
        Me.DGVObFond06.ReadOnly = True
        Me.DGVObFond06.RowHeadersVisible = False
        Me.DGVObFond06.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond06.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond06.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond06.TabIndex = 0
        '
        'GrBoxOF07
        '
        Me.GrBoxOF07.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF07.Controls.Add(Me.DGVObFond07)
        Me.GrBoxOF07.Enabled = False
        Me.GrBoxOF07.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF07.Name = "GrBoxOF07"
        Me.GrBoxOF07.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF07.TabIndex = 62
        Me.GrBoxOF07.TabStop = False
        Me.GrBoxOF07.Text = "7-е КЛАССЫ"
        Me.GrBoxOF07.Visible = False
        '
        'DGVObFond07
        '
        Me.DGVObFond07.AllowUserToAddRows = False
        Me.DGVObFond07.AllowUserToDeleteRows = False
        Me.DGVObFond07.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond07.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond07.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond07.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond07.Name = "DGVObFond07"
        Me.DGVObFond07.ReadOnly = True
        Me.DGVObFond07.RowHeadersVisible = False
        Me.DGVObFond07.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond07.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond07.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond07.TabIndex = 0
        '
        'GrBoxOF08
        '
        Me.GrBoxOF08.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF08.Controls.Add(Me.DGVObFond08)
        Me.GrBoxOF08.Enabled = False
        Me.GrBoxOF08.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF08.Name = "GrBoxOF08"
        Me.GrBoxOF08.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF08.TabIndex = 61
        Me.GrBoxOF08.TabStop = False
        Me.GrBoxOF08.Text = "8-е КЛАССЫ"
        Me.GrBoxOF08.Visible = False
        '
        'DGVObFond08
        '
        Me.DGVObFond08.AllowUserToAddRows = False
        Me.DGVObFond08.AllowUserToDeleteRows = False
        Me.DGVObFond08.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond08.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond08.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond08.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond08.Name = "DGVObFond08"
        Me.DGVObFond08.ReadOnly = True
        Me.DGVObFond08.RowHeadersVisible = False
        Me.DGVObFond08.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond08.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond08.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond08.TabIndex = 0
        '
        'GrBoxOF09
        '
        Me.GrBoxOF09.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF09.Controls.Add(Me.DGVObFond09)
        Me.GrBoxOF09.Enabled = False
        Me.GrBoxOF09.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF09.Name = "GrBoxOF09"
        Me.GrBoxOF09.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF09.TabIndex = 60
        Me.GrBoxOF09.TabStop = False
        Me.GrBoxOF09.Text = "9-е КЛАССЫ"
        Me.GrBoxOF09.Visible = False
        '
        'DGVObFond09
        '
        Me.DGVObFond09.AllowUserToAddRows = False
        Me.DGVObFond09.AllowUserToDeleteRows = False
        Me.DGVObFond09.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond09.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond09.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond09.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond09.Name = "DGVObFond09"
        Me.DGVObFond09.ReadOnly = True
        Me.DGVObFond09.RowHeadersVisible = False
        Me.DGVObFond09.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond09.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond09.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond09.TabIndex = 0
        '
        'GrBoxOF10
        '
        Me.GrBoxOF10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF10.Controls.Add(Me.DGVObFond10)
        Me.GrBoxOF10.Enabled = False
        Me.GrBoxOF10.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF10.Name = "GrBoxOF10"
        Me.GrBoxOF10.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF10.TabIndex = 59
        Me.GrBoxOF10.TabStop = False
        Me.GrBoxOF10.Text = "10-е КЛАССЫ"
        Me.GrBoxOF10.Visible = False
        '
        'DGVObFond10
        '
        Me.DGVObFond10.AllowUserToAddRows = False
        Me.DGVObFond10.AllowUserToDeleteRows = False
        Me.DGVObFond10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond10.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond10.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond10.Name = "DGVObFond10"
        Me.DGVObFond10.ReadOnly = True
        Me.DGVObFond10.RowHeadersVisible = False
        Me.DGVObFond10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond10.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond10.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond10.TabIndex = 0
        '
        'GrBoxOF11
        '
        Me.GrBoxOF11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF11.Controls.Add(Me.DGVObFond11)
        Me.GrBoxOF11.Enabled = False
        Me.GrBoxOF11.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF11.Name = "GrBoxOF11"
        Me.GrBoxOF11.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF11.TabIndex = 58
        Me.GrBoxOF11.TabStop = False
        Me.GrBoxOF11.Text = "11-е КЛАССЫ"
        Me.GrBoxOF11.Visible = False
        '
        'DGVObFond11
        '
        Me.DGVObFond11.AllowUserToAddRows = False
        Me.DGVObFond11.AllowUserToDeleteRows = False
        Me.DGVObFond11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond11.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond11.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond11.Name = "DGVObFond11"
        Me.DGVObFond11.ReadOnly = True
        Me.DGVObFond11.RowHeadersVisible = False
        Me.DGVObFond11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond11.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond11.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond11.TabIndex = 0
        '
        'GrBoxOF12
        '
        Me.GrBoxOF12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOF12.Controls.Add(Me.DGVObFond12)
        Me.GrBoxOF12.Enabled = False
        Me.GrBoxOF12.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOF12.Name = "GrBoxOF12"
        Me.GrBoxOF12.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOF12.TabIndex = 73
        Me.GrBoxOF12.TabStop = False
        Me.GrBoxOF12.Text = "12-е КЛАССЫ"
        Me.GrBoxOF12.Visible = False
        '
        'DGVObFond12
        '
        Me.DGVObFond12.AllowUserToAddRows = False
        Me.DGVObFond12.AllowUserToDeleteRows = False
        Me.DGVObFond12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObFond12.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVObFond12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVObFond12.Location = New System.Drawing.Point(3, 25)
        Me.DGVObFond12.Name = "DGVObFond12"
        Me.DGVObFond12.ReadOnly = True
        Me.DGVObFond12.RowHeadersVisible = False
        Me.DGVObFond12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObFond12.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObFond12.Size = New System.Drawing.Size(723, 525)
        Me.DGVObFond12.TabIndex = 0
        '
        'BttAutoCreateObFond
        '
        Me.BttAutoCreateObFond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAutoCreateObFond.Enabled = False
        Me.BttAutoCreateObFond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAutoCreateObFond.Location = New System.Drawing.Point(740, 240)
        Me.BttAutoCreateObFond.Name = "BttAutoCreateObFond"
        Me.BttAutoCreateObFond.Size = New System.Drawing.Size(175, 26)
        Me.BttAutoCreateObFond.TabIndex = 17
        Me.BttAutoCreateObFond.Text = "АВТОФОРМИРОВАНИЕ"
        Me.BttAutoCreateObFond.UseVisualStyleBackColor = True
        '
        'BttClearSelectedObFond
        '
        Me.BttClearSelectedObFond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearSelectedObFond.Enabled = False
        Me.BttClearSelectedObFond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearSelectedObFond.Location = New System.Drawing.Point(740, 210)
        Me.BttClearSelectedObFond.Name = "BttClearSelectedObFond"
        Me.BttClearSelectedObFond.Size = New System.Drawing.Size(175, 26)
        Me.BttClearSelectedObFond.TabIndex = 16
        Me.BttClearSelectedObFond.Text = "ОЧИСТИТЬ ВЫБОР"
        Me.BttClearSelectedObFond.UseVisualStyleBackColor = True
        '
        'BttReportObFond
        '
        Me.BttReportObFond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttReportObFond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttReportObFond.Location = New System.Drawing.Point(740, 180)
        Me.BttReportObFond.Name = "BttReportObFond"
        Me.BttReportObFond.Size = New System.Drawing.Size(175, 26)
        Me.BttReportObFond.TabIndex = 15
        Me.BttReportObFond.Text = "ДОБАВИТЬ К ОТЧЕТУ"
        Me.BttReportObFond.UseVisualStyleBackColor = True
        '
        'BttObmenMoveToExcel
        '
        Me.BttObmenMoveToExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttObmenMoveToExcel.Enabled = False
        Me.BttObmenMoveToExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.BttObmenMoveToExcel.Location = New System.Drawing.Point(740, 180)
        Me.BttObmenMoveToExcel.Name = "BttObmenMoveToExcel"
        Me.BttObmenMoveToExcel.Size = New System.Drawing.Size(175, 26)
        Me.BttObmenMoveToExcel.TabIndex = 72
        Me.BttObmenMoveToExcel.Text = "ПЕРЕДАТЬ в EXCEL"
        Me.BttObmenMoveToExcel.UseVisualStyleBackColor = True
        Me.BttObmenMoveToExcel.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BttExclSheetPaste)
        Me.TabPage2.Controls.Add(Me.BttExclSheetCopy)
        Me.TabPage2.Controls.Add(Me.BttExclSheetCut)
        Me.TabPage2.Controls.Add(Me.BttClearBookExcel)
        Me.TabPage2.Controls.Add(Me.BttClearSheetExcel)
        Me.TabPage2.Controls.Add(Me.BttOtchetSaveAs)
        Me.TabPage2.Controls.Add(Me.RGrid)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(922, 561)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Отчет"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'BttExclSheetPaste
        '
        Me.BttExclSheetPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttExclSheetPaste.BackgroundImage = My.Resources.Resource1.paste32_drk
        Me.BttExclSheetPaste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttExclSheetPaste.Location = New System.Drawing.Point(79, 525)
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
        Me.BttExclSheetCopy.Location = New System.Drawing.Point(43, 525)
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
        Me.BttExclSheetCut.Location = New System.Drawing.Point(7, 525)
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
        Me.BttClearBookExcel.Location = New System.Drawing.Point(765, 525)
        Me.BttClearBookExcel.Name = "BttClearBookExcel"
        Me.BttClearBookExcel.Size = New System.Drawing.Size(154, 30)
        Me.BttClearBookExcel.TabIndex = 8
        Me.BttClearBookExcel.Text = "Очистить все"
        Me.BttClearBookExcel.UseVisualStyleBackColor = True
        '
        'BttClearSheetExcel
        '
        Me.BttClearSheetExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClearSheetExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttClearSheetExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClearSheetExcel.Location = New System.Drawing.Point(605, 525)
        Me.BttClearSheetExcel.Name = "BttClearSheetExcel"
        Me.BttClearSheetExcel.Size = New System.Drawing.Size(154, 30)
        Me.BttClearSheetExcel.TabIndex = 9
        Me.BttClearSheetExcel.Text = "Очистить лист"
        Me.BttClearSheetExcel.UseVisualStyleBackColor = True
        '
        'BttOtchetSaveAs
        '
        Me.BttOtchetSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttOtchetSaveAs.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttOtchetSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOtchetSaveAs.Location = New System.Drawing.Point(445, 525)
        Me.BttOtchetSaveAs.Name = "BttOtchetSaveAs"
        Me.BttOtchetSaveAs.Size = New System.Drawing.Size(154, 30)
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
        Me.RGrid.Location = New System.Drawing.Point(1, 3)
        Me.RGrid.Name = "RGrid"
        Me.RGrid.RowHeaderContextMenuStrip = Nothing
        Me.RGrid.Script = Nothing
        Me.RGrid.SheetTabContextMenuStrip = Nothing
        Me.RGrid.SheetTabNewButtonVisible = True
        Me.RGrid.SheetTabVisible = True
        Me.RGrid.SheetTabWidth = 300
        Me.RGrid.ShowScrollEndSpacing = True
        Me.RGrid.Size = New System.Drawing.Size(920, 510)
        Me.RGrid.TabIndex = 6
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.GrBoxSetMoveToObFond)
        Me.TabPage3.Controls.Add(Me.GrBoxOFMoveSrv)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(922, 561)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Передать в фонд"
        '
        'GrBoxSetMoveToObFond
        '
        Me.GrBoxSetMoveToObFond.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.BttExportHandMode)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.BttDELItemSelection)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.BttChekedNull)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.BttChekedAll)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.LblInfoPersonalNote)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.LblSrvYesConnect1)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.BttSrvMove)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.PicBoxServerConnect2)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.ShapeContainer1)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.LblPublicationDateOff)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.LblSrvNoConnect1)
        Me.GrBoxSetMoveToObFond.Controls.Add(Me.LblInfoGo01)
        Me.GrBoxSetMoveToObFond.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSetMoveToObFond.Location = New System.Drawing.Point(740, 2)
        Me.GrBoxSetMoveToObFond.Name = "GrBoxSetMoveToObFond"
        Me.GrBoxSetMoveToObFond.Size = New System.Drawing.Size(175, 555)
        Me.GrBoxSetMoveToObFond.TabIndex = 58
        Me.GrBoxSetMoveToObFond.TabStop = False
        Me.GrBoxSetMoveToObFond.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'BttExportHandMode
        '
        Me.BttExportHandMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttExportHandMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttExportHandMode.ForeColor = System.Drawing.Color.Black
        Me.BttExportHandMode.Location = New System.Drawing.Point(4, 480)
        Me.BttExportHandMode.Name = "BttExportHandMode"
        Me.BttExportHandMode.Size = New System.Drawing.Size(167, 26)
        Me.BttExportHandMode.TabIndex = 100
        Me.BttExportHandMode.Text = "ЛОКАЛЬНЫЙ РЕЖИМ"
        Me.BttExportHandMode.UseVisualStyleBackColor = True
        '
        'BttDELItemSelection
        '
        Me.BttDELItemSelection.Enabled = False
        Me.BttDELItemSelection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDELItemSelection.ForeColor = System.Drawing.Color.Black
        Me.BttDELItemSelection.Location = New System.Drawing.Point(4, 430)
        Me.BttDELItemSelection.Name = "BttDELItemSelection"
        Me.BttDELItemSelection.Size = New System.Drawing.Size(167, 26)
        Me.BttDELItemSelection.TabIndex = 97
        Me.BttDELItemSelection.Text = "Удалить  выбранные"
        Me.BttDELItemSelection.UseVisualStyleBackColor = True
        '
        'BttChekedNull
        '
        Me.BttChekedNull.Enabled = False
        Me.BttChekedNull.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttChekedNull.ForeColor = System.Drawing.Color.Black
        Me.BttChekedNull.Location = New System.Drawing.Point(4, 400)
        Me.BttChekedNull.Name = "BttChekedNull"
        Me.BttChekedNull.Size = New System.Drawing.Size(167, 26)
        Me.BttChekedNull.TabIndex = 82
        Me.BttChekedNull.Text = "Отменить выделение"
        Me.BttChekedNull.UseVisualStyleBackColor = True
        '
        'BttChekedAll
        '
        Me.BttChekedAll.Enabled = False
        Me.BttChekedAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttChekedAll.ForeColor = System.Drawing.Color.Black
        Me.BttChekedAll.Location = New System.Drawing.Point(4, 370)
        Me.BttChekedAll.Name = "BttChekedAll"
        Me.BttChekedAll.Size = New System.Drawing.Size(167, 26)
        Me.BttChekedAll.TabIndex = 83
        Me.BttChekedAll.Text = "Выделить все пункты"
        Me.BttChekedAll.UseVisualStyleBackColor = True
        '
        'LblInfoPersonalNote
        '
        Me.LblInfoPersonalNote.ForeColor = System.Drawing.Color.Black
        Me.LblInfoPersonalNote.Location = New System.Drawing.Point(3, 280)
        Me.LblInfoPersonalNote.Name = "LblInfoPersonalNote"
        Me.LblInfoPersonalNote.Size = New System.Drawing.Size(169, 82)
        Me.LblInfoPersonalNote.TabIndex = 86
        Me.LblInfoPersonalNote.Text = "Отметьте все элементы списка, к которым сле- дует добавить индиви- дуальные комментарии и прочие коррективы."
        '
        'LblSrvYesConnect1
        '
        Me.LblSrvYesConnect1.BackColor = System.Drawing.Color.Transparent
        Me.LblSrvYesConnect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSrvYesConnect1.ForeColor = System.Drawing.Color.Green
        Me.LblSrvYesConnect1.Location = New System.Drawing.Point(4, 20)
        Me.LblSrvYesConnect1.Name = "LblSrvYesConnect1"
        Me.LblSrvYesConnect1.Size = New System.Drawing.Size(165, 60)
        Me.LblSrvYesConnect1.TabIndex = 81
        Me.LblSrvYesConnect1.Text = "Связь с сервером установлена"
        '
        'BttSrvMove
        '
        Me.BttSrvMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSrvMove.Enabled = False
        Me.BttSrvMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSrvMove.ForeColor = System.Drawing.Color.Black
        Me.BttSrvMove.Location = New System.Drawing.Point(4, 510)
        Me.BttSrvMove.Name = "BttSrvMove"
        Me.BttSrvMove.Size = New System.Drawing.Size(167, 26)
        Me.BttSrvMove.TabIndex = 79
        Me.BttSrvMove.Text = "ОПУБЛИКОВАТЬ"
        Me.BttSrvMove.UseVisualStyleBackColor = True
        '
        'PicBoxServerConnect2
        '
        Me.PicBoxServerConnect2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxServerConnect2.BackColor = System.Drawing.Color.Red
        Me.PicBoxServerConnect2.Location = New System.Drawing.Point(5, 543)
        Me.PicBoxServerConnect2.Name = "PicBoxServerConnect2"
        Me.PicBoxServerConnect2.Size = New System.Drawing.Size(165, 7)
        Me.PicBoxServerConnect2.TabIndex = 27
        Me.PicBoxServerConnect2.TabStop = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(169, 534)
        Me.ShapeContainer1.TabIndex = 85
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.LineShape2.BorderWidth = 2
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 5
        Me.LineShape2.X2 = 153
        Me.LineShape2.Y1 = 167
        Me.LineShape2.Y2 = 167
        '
        'LineShape1
        '
        Me.LineShape1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 5
        Me.LineShape1.X2 = 153
        Me.LineShape1.Y1 = 95
        Me.LineShape1.Y2 = 95
        '
        'LblPublicationDateOff
        '
        Me.LblPublicationDateOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPublicationDateOff.Location = New System.Drawing.Point(1, 155)
        Me.LblPublicationDateOff.Name = "LblPublicationDateOff"
        Me.LblPublicationDateOff.Size = New System.Drawing.Size(163, 28)
        Me.LblPublicationDateOff.TabIndex = 98
        Me.LblPublicationDateOff.Text = "DateOffPublication"
        Me.LblPublicationDateOff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSrvNoConnect1
        '
        Me.LblSrvNoConnect1.ForeColor = System.Drawing.Color.Red
        Me.LblSrvNoConnect1.Location = New System.Drawing.Point(1, 23)
        Me.LblSrvNoConnect1.Name = "LblSrvNoConnect1"
        Me.LblSrvNoConnect1.Size = New System.Drawing.Size(163, 85)
        Me.LblSrvNoConnect1.TabIndex = 80
        Me.LblSrvNoConnect1.Text = "Для передачи учебни- ков в обменный фонд необходимо устано- вить соединение с кол- лективным сервером"
        '
        'LblInfoGo01
        '
        Me.LblInfoGo01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoGo01.Location = New System.Drawing.Point(4, 117)
        Me.LblInfoGo01.Name = "LblInfoGo01"
        Me.LblInfoGo01.Size = New System.Drawing.Size(167, 41)
        Me.LblInfoGo01.TabIndex = 99
        Me.LblInfoGo01.Text = "Автоудаление данных с сервера:"
        '
        'GrBoxOFMoveSrv
        '
        Me.GrBoxOFMoveSrv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOFMoveSrv.Controls.Add(Me.PanPrBar)
        Me.GrBoxOFMoveSrv.Controls.Add(Me.PanPrBarShadow)
        Me.GrBoxOFMoveSrv.Controls.Add(Me.LVwMoveObFond)
        Me.GrBoxOFMoveSrv.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxOFMoveSrv.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOFMoveSrv.Name = "GrBoxOFMoveSrv"
        Me.GrBoxOFMoveSrv.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOFMoveSrv.TabIndex = 59
        Me.GrBoxOFMoveSrv.TabStop = False
        Me.GrBoxOFMoveSrv.Text = "ПЕРЕДАЧА  ДАННЫХ  на  СЕРВЕР"
        '
        'PanPrBar
        '
        Me.PanPrBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPrBar.BackColor = System.Drawing.Color.White
        Me.PanPrBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPrBar.Controls.Add(Me.PrBarRecord)
        Me.PanPrBar.Controls.Add(Me.LblActionsInfo)
        Me.PanPrBar.Location = New System.Drawing.Point(12, 509)
        Me.PanPrBar.Name = "PanPrBar"
        Me.PanPrBar.Size = New System.Drawing.Size(706, 33)
        Me.PanPrBar.TabIndex = 4
        Me.PanPrBar.Visible = False
        '
        'PrBarRecord
        '
        Me.PrBarRecord.Location = New System.Drawing.Point(5, 24)
        Me.PrBarRecord.Name = "PrBarRecord"
        Me.PrBarRecord.Size = New System.Drawing.Size(695, 5)
        Me.PrBarRecord.TabIndex = 0
        '
        'LblActionsInfo
        '
        Me.LblActionsInfo.AutoSize = True
        Me.LblActionsInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblActionsInfo.Location = New System.Drawing.Point(1, 3)
        Me.LblActionsInfo.Name = "LblActionsInfo"
        Me.LblActionsInfo.Size = New System.Drawing.Size(161, 20)
        Me.LblActionsInfo.TabIndex = 1
        Me.LblActionsInfo.Text = "Подготовка данных"
        '
        'PanPrBarShadow
        '
        Me.PanPrBarShadow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPrBarShadow.BackColor = System.Drawing.Color.Gainsboro
        Me.PanPrBarShadow.Location = New System.Drawing.Point(15, 512)
        Me.PanPrBarShadow.Name = "PanPrBarShadow"
        Me.PanPrBarShadow.Size = New System.Drawing.Size(706, 33)
        Me.PanPrBarShadow.TabIndex = 5
        Me.PanPrBarShadow.Visible = False
        '
        'LVwMoveObFond
        '
        Me.LVwMoveObFond.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LVwMoveObFond.CheckBoxes = True
        Me.LVwMoveObFond.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClmnHdr01, Me.ClmnHdr02, Me.ClmnHdr03, Me.ClmnHdr04, Me.ClmnHdr05, Me.ClmnHdr12})
        Me.LVwMoveObFond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LVwMoveObFond.FullRowSelect = True
        Me.LVwMoveObFond.GridLines = True
        Me.LVwMoveObFond.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LVwMoveObFond.Location = New System.Drawing.Point(3, 25)
        Me.LVwMoveObFond.MultiSelect = False
        Me.LVwMoveObFond.Name = "LVwMoveObFond"
        Me.LVwMoveObFond.ShowItemToolTips = True
        Me.LVwMoveObFond.Size = New System.Drawing.Size(724, 525)
        Me.LVwMoveObFond.TabIndex = 3
        Me.LVwMoveObFond.UseCompatibleStateImageBehavior = False
        Me.LVwMoveObFond.View = System.Windows.Forms.View.Details
        '
        'ClmnHdr01
        '
        Me.ClmnHdr01.Text = "Наименование учебника"
        Me.ClmnHdr01.Width = 250
        '
        'ClmnHdr02
        '
        Me.ClmnHdr02.Text = "Автор / Группа авторов"
        Me.ClmnHdr02.Width = 250
        '
        'ClmnHdr03
        '
        Me.ClmnHdr03.Text = "Класс"
        Me.ClmnHdr03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ClmnHdr04
        '
        Me.ClmnHdr04.Text = "Избыток"
        Me.ClmnHdr04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClmnHdr04.Width = 100
        '
        'ClmnHdr05
        '
        Me.ClmnHdr05.Text = "Издан"
        '
        'ClmnHdr12
        '
        Me.ClmnHdr12.Text = "№ в ФПУ"
        Me.ClmnHdr12.Width = 100
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.PanOrdrKlvoSelect)
        Me.TabPage4.Controls.Add(Me.GrBoxOFSrvSee)
        Me.TabPage4.Controls.Add(Me.GrBoxSetObFondSrvSee)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(922, 561)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Состояние фонда"
        '
        'PanOrdrKlvoSelect
        '
        Me.PanOrdrKlvoSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanOrdrKlvoSelect.BackColor = System.Drawing.Color.Silver
        Me.PanOrdrKlvoSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanOrdrKlvoSelect.Controls.Add(Me.Panel3)
        Me.PanOrdrKlvoSelect.Controls.Add(Me.LblPanOrdrKlvName)
        Me.PanOrdrKlvoSelect.Controls.Add(Me.PanOrdrBackGround)
        Me.PanOrdrKlvoSelect.Enabled = False
        Me.PanOrdrKlvoSelect.Location = New System.Drawing.Point(392, 280)
        Me.PanOrdrKlvoSelect.Name = "PanOrdrKlvoSelect"
        Me.PanOrdrKlvoSelect.Size = New System.Drawing.Size(426, 220)
        Me.PanOrdrKlvoSelect.TabIndex = 10
        Me.PanOrdrKlvoSelect.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.BttOrdrClose)
        Me.Panel3.Location = New System.Drawing.Point(379, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(40, 40)
        Me.Panel3.TabIndex = 99
        '
        'BttOrdrClose
        '
        Me.BttOrdrClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttOrdrClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttOrdrClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttOrdrClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttOrdrClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttOrdrClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttOrdrClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOrdrClose.ForeColor = System.Drawing.Color.White
        Me.BttOrdrClose.Location = New System.Drawing.Point(5, 5)
        Me.BttOrdrClose.Name = "BttOrdrClose"
        Me.BttOrdrClose.Size = New System.Drawing.Size(30, 30)
        Me.BttOrdrClose.TabIndex = 1
        Me.BttOrdrClose.Text = "X"
        Me.BttOrdrClose.UseVisualStyleBackColor = False
        '
        'LblPanOrdrKlvName
        '
        Me.LblPanOrdrKlvName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPanOrdrKlvName.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblPanOrdrKlvName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanOrdrKlvName.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblPanOrdrKlvName.Location = New System.Drawing.Point(5, 20)
        Me.LblPanOrdrKlvName.Name = "LblPanOrdrKlvName"
        Me.LblPanOrdrKlvName.Size = New System.Drawing.Size(394, 19)
        Me.LblPanOrdrKlvName.TabIndex = 56
        Me.LblPanOrdrKlvName.Text = "Обменный фонд: БРОНИРОВАНИЕ"
        Me.LblPanOrdrKlvName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanOrdrBackGround
        '
        Me.PanOrdrBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanOrdrBackGround.BackColor = System.Drawing.Color.White
        Me.PanOrdrBackGround.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanOrdrBackGround.Controls.Add(Me.BttKolvoESC)
        Me.PanOrdrBackGround.Controls.Add(Me.BttKolvoAccept)
        Me.PanOrdrBackGround.Controls.Add(Me.NumUpDownOrdrKolvo)
        Me.PanOrdrBackGround.Controls.Add(Me.LblOrdrKlvoHdr)
        Me.PanOrdrBackGround.Location = New System.Drawing.Point(15, 14)
        Me.PanOrdrBackGround.Name = "PanOrdrBackGround"
        Me.PanOrdrBackGround.Size = New System.Drawing.Size(395, 189)
        Me.PanOrdrBackGround.TabIndex = 0
        '
        'BttKolvoESC
        '
        Me.BttKolvoESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttKolvoESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoESC.Location = New System.Drawing.Point(240, 150)
        Me.BttKolvoESC.Name = "BttKolvoESC"
        Me.BttKolvoESC.Size = New System.Drawing.Size(145, 30)
        Me.BttKolvoESC.TabIndex = 3
        Me.BttKolvoESC.Text = "ОТМЕНА"
        Me.BttKolvoESC.UseVisualStyleBackColor = True
        '
        'BttKolvoAccept
        '
        Me.BttKolvoAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttKolvoAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoAccept.Location = New System.Drawing.Point(85, 150)
        Me.BttKolvoAccept.Name = "BttKolvoAccept"
        Me.BttKolvoAccept.Size = New System.Drawing.Size(145, 30)
        Me.BttKolvoAccept.TabIndex = 2
        Me.BttKolvoAccept.Text = "ЗАБРОНИРОВАТЬ"
        Me.BttKolvoAccept.UseVisualStyleBackColor = True
        '
        'NumUpDownOrdrKolvo
        '
        Me.NumUpDownOrdrKolvo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumUpDownOrdrKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDownOrdrKolvo.Location = New System.Drawing.Point(165, 90)
        Me.NumUpDownOrdrKolvo.Name = "NumUpDownOrdrKolvo"
        Me.NumUpDownOrdrKolvo.ReadOnly = True
        Me.NumUpDownOrdrKolvo.Size = New System.Drawing.Size(120, 29)
        Me.NumUpDownOrdrKolvo.TabIndex = 1
        Me.NumUpDownOrdrKolvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblOrdrKlvoHdr
        '
        Me.LblOrdrKlvoHdr.AutoSize = True
        Me.LblOrdrKlvoHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOrdrKlvoHdr.Location = New System.Drawing.Point(15, 55)
        Me.LblOrdrKlvoHdr.Name = "LblOrdrKlvoHdr"
        Me.LblOrdrKlvoHdr.Size = New System.Drawing.Size(275, 20)
        Me.LblOrdrKlvoHdr.TabIndex = 0
        Me.LblOrdrKlvoHdr.Text = "Укажите количество экземпляров:"
        '
        'GrBoxOFSrvSee
        '
        Me.GrBoxOFSrvSee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxOFSrvSee.Controls.Add(Me.PanProgressBar2)
        Me.GrBoxOFSrvSee.Controls.Add(Me.PanProgressBar2Shadow)
        Me.GrBoxOFSrvSee.Controls.Add(Me.DGVsql20)
        Me.GrBoxOFSrvSee.Controls.Add(Me.ListViewObFondSrvSee)
        Me.GrBoxOFSrvSee.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxOFSrvSee.Location = New System.Drawing.Point(5, 2)
        Me.GrBoxOFSrvSee.Name = "GrBoxOFSrvSee"
        Me.GrBoxOFSrvSee.Size = New System.Drawing.Size(730, 555)
        Me.GrBoxOFSrvSee.TabIndex = 63
        Me.GrBoxOFSrvSee.TabStop = False
        Me.GrBoxOFSrvSee.Text = "ПРОСМОТР  ДАННЫХ  на  СЕРВЕРЕ"
        '
        'PanProgressBar2
        '
        Me.PanProgressBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanProgressBar2.BackColor = System.Drawing.Color.White
        Me.PanProgressBar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanProgressBar2.Controls.Add(Me.ProgBarRead)
        Me.PanProgressBar2.Controls.Add(Me.LblActionsInfo2)
        Me.PanProgressBar2.Location = New System.Drawing.Point(12, 510)
        Me.PanProgressBar2.Name = "PanProgressBar2"
        Me.PanProgressBar2.Size = New System.Drawing.Size(706, 33)
        Me.PanProgressBar2.TabIndex = 8
        Me.PanProgressBar2.Visible = False
        '
        'ProgBarRead
        '
        Me.ProgBarRead.Location = New System.Drawing.Point(5, 24)
        Me.ProgBarRead.Name = "ProgBarRead"
        Me.ProgBarRead.Size = New System.Drawing.Size(695, 5)
        Me.ProgBarRead.TabIndex = 0
        '
        'LblActionsInfo2
        '
        Me.LblActionsInfo2.AutoSize = True
        Me.LblActionsInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblActionsInfo2.Location = New System.Drawing.Point(1, 3)
        Me.LblActionsInfo2.Name = "LblActionsInfo2"
        Me.LblActionsInfo2.Size = New System.Drawing.Size(280, 20)
        Me.LblActionsInfo2.TabIndex = 1
        Me.LblActionsInfo2.Text = "Подключение к общей базе данных"
        '
        'PanProgressBar2Shadow
        '
        Me.PanProgressBar2Shadow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanProgressBar2Shadow.BackColor = System.Drawing.Color.Gainsboro
        Me.PanProgressBar2Shadow.Location = New System.Drawing.Point(15, 513)
        Me.PanProgressBar2Shadow.Name = "PanProgressBar2Shadow"
        Me.PanProgressBar2Shadow.Size = New System.Drawing.Size(706, 33)
        Me.PanProgressBar2Shadow.TabIndex = 9
        Me.PanProgressBar2Shadow.Visible = False
        '
        'ListViewObFondSrvSee
        '
        Me.ListViewObFondSrvSee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewObFondSrvSee.CheckBoxes = True
        Me.ListViewObFondSrvSee.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClmnHdr06, Me.ClmnHdr07, Me.ClmnHdr08, Me.ClmnHdr09, Me.ClmnHdr10})
        Me.ListViewObFondSrvSee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListViewObFondSrvSee.FullRowSelect = True
        Me.ListViewObFondSrvSee.GridLines = True
        Me.ListViewObFondSrvSee.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewObFondSrvSee.Location = New System.Drawing.Point(3, 25)
        Me.ListViewObFondSrvSee.MultiSelect = False
        Me.ListViewObFondSrvSee.Name = "ListViewObFondSrvSee"
        Me.ListViewObFondSrvSee.ShowItemToolTips = True
        Me.ListViewObFondSrvSee.Size = New System.Drawing.Size(724, 525)
        Me.ListViewObFondSrvSee.TabIndex = 3
        Me.ListViewObFondSrvSee.UseCompatibleStateImageBehavior = False
        Me.ListViewObFondSrvSee.View = System.Windows.Forms.View.Details
        '
        'ClmnHdr06
        '
        Me.ClmnHdr06.Text = "Наименование учебника"
        Me.ClmnHdr06.Width = 250
        '
        'ClmnHdr07
        '
        Me.ClmnHdr07.Text = "Автор / Группа авторов"
        Me.ClmnHdr07.Width = 250
        '
        'ClmnHdr08
        '
        Me.ClmnHdr08.Text = "Класс"
        Me.ClmnHdr08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ClmnHdr09
        '
        Me.ClmnHdr09.Text = "Избыток"
        Me.ClmnHdr09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ClmnHdr09.Width = 100
        '
        'ClmnHdr10
        '
        Me.ClmnHdr10.Text = "Издан"
        '
        'GrBoxSetObFondSrvSee
        '
        Me.GrBoxSetObFondSrvSee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.BttClosePublic)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.BttImportLocalMode)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.PanOwner)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.LblNoteHeader)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.BttSrvReading)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.PicBoxServerConnect3)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.BttUchOrdering)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.BttCloseOrdrSrv)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.LblSrvYesConnect2)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.LblSrvNoConnect2)
        Me.GrBoxSetObFondSrvSee.Controls.Add(Me.LblNoteText)
        Me.GrBoxSetObFondSrvSee.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSetObFondSrvSee.Location = New System.Drawing.Point(740, 2)
        Me.GrBoxSetObFondSrvSee.Name = "GrBoxSetObFondSrvSee"
        Me.GrBoxSetObFondSrvSee.Size = New System.Drawing.Size(175, 555)
        Me.GrBoxSetObFondSrvSee.TabIndex = 62
        Me.GrBoxSetObFondSrvSee.TabStop = False
        Me.GrBoxSetObFondSrvSee.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'BttClosePublic
        '
        Me.BttClosePublic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClosePublic.Enabled = False
        Me.BttClosePublic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClosePublic.ForeColor = System.Drawing.Color.Black
        Me.BttClosePublic.Location = New System.Drawing.Point(4, 430)
        Me.BttClosePublic.Name = "BttClosePublic"
        Me.BttClosePublic.Size = New System.Drawing.Size(167, 26)
        Me.BttClosePublic.TabIndex = 101
        Me.BttClosePublic.Text = "СНЯТЬ С ПУБЛИКАЦИИ"
        Me.BttClosePublic.UseVisualStyleBackColor = True
        '
        'BttImportLocalMode
        '
        Me.BttImportLocalMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttImportLocalMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttImportLocalMode.ForeColor = System.Drawing.Color.Black
        Me.BttImportLocalMode.Location = New System.Drawing.Point(4, 480)
        Me.BttImportLocalMode.Name = "BttImportLocalMode"
        Me.BttImportLocalMode.Size = New System.Drawing.Size(167, 26)
        Me.BttImportLocalMode.TabIndex = 42
        Me.BttImportLocalMode.Text = "ЛОКАЛЬНЫЙ РЕЖИМ"
        Me.BttImportLocalMode.UseVisualStyleBackColor = True
        '
        'PanOwner
        '
        Me.PanOwner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanOwner.Controls.Add(Me.RBttOwnerMeHide)
        Me.PanOwner.Controls.Add(Me.RBttUchOwnerAll)
        Me.PanOwner.Controls.Add(Me.LblOwnerHeader)
        Me.PanOwner.Enabled = False
        Me.PanOwner.Location = New System.Drawing.Point(2, 290)
        Me.PanOwner.Name = "PanOwner"
        Me.PanOwner.Size = New System.Drawing.Size(171, 70)
        Me.PanOwner.TabIndex = 41
        '
        'RBttOwnerMeHide
        '
        Me.RBttOwnerMeHide.AutoSize = True
        Me.RBttOwnerMeHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttOwnerMeHide.ForeColor = System.Drawing.Color.Black
        Me.RBttOwnerMeHide.Location = New System.Drawing.Point(12, 45)
        Me.RBttOwnerMeHide.Name = "RBttOwnerMeHide"
        Me.RBttOwnerMeHide.Size = New System.Drawing.Size(129, 17)
        Me.RBttOwnerMeHide.TabIndex = 2
        Me.RBttOwnerMeHide.Text = "Скрыть свои записи"
        Me.RBttOwnerMeHide.UseVisualStyleBackColor = True
        '
        'RBttUchOwnerAll
        '
        Me.RBttUchOwnerAll.AutoSize = True
        Me.RBttUchOwnerAll.Checked = True
        Me.RBttUchOwnerAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttUchOwnerAll.ForeColor = System.Drawing.Color.Black
        Me.RBttUchOwnerAll.Location = New System.Drawing.Point(12, 25)
        Me.RBttUchOwnerAll.Name = "RBttUchOwnerAll"
        Me.RBttUchOwnerAll.Size = New System.Drawing.Size(134, 17)
        Me.RBttUchOwnerAll.TabIndex = 1
        Me.RBttUchOwnerAll.TabStop = True
        Me.RBttUchOwnerAll.Text = "Показать все записи"
        Me.RBttUchOwnerAll.UseVisualStyleBackColor = True
        '
        'LblOwnerHeader
        '
        Me.LblOwnerHeader.AutoSize = True
        Me.LblOwnerHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOwnerHeader.Location = New System.Drawing.Point(3, 3)
        Me.LblOwnerHeader.Name = "LblOwnerHeader"
        Me.LblOwnerHeader.Size = New System.Drawing.Size(132, 18)
        Me.LblOwnerHeader.TabIndex = 0
        Me.LblOwnerHeader.Text = "Принадлежность:"
        '
        'LblNoteHeader
        '
        Me.LblNoteHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoteHeader.AutoSize = True
        Me.LblNoteHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoteHeader.Location = New System.Drawing.Point(4, 110)
        Me.LblNoteHeader.Name = "LblNoteHeader"
        Me.LblNoteHeader.Size = New System.Drawing.Size(98, 18)
        Me.LblNoteHeader.TabIndex = 37
        Me.LblNoteHeader.Text = "Примечание:"
        '
        'BttSrvReading
        '
        Me.BttSrvReading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSrvReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSrvReading.ForeColor = System.Drawing.Color.Black
        Me.BttSrvReading.Location = New System.Drawing.Point(4, 510)
        Me.BttSrvReading.Name = "BttSrvReading"
        Me.BttSrvReading.Size = New System.Drawing.Size(167, 26)
        Me.BttSrvReading.TabIndex = 30
        Me.BttSrvReading.Text = "ОБНОВИТЬ  ДАННЫЕ"
        Me.BttSrvReading.UseVisualStyleBackColor = True
        '
        'PicBoxServerConnect3
        '
        Me.PicBoxServerConnect3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxServerConnect3.BackColor = System.Drawing.Color.Red
        Me.PicBoxServerConnect3.Location = New System.Drawing.Point(5, 543)
        Me.PicBoxServerConnect3.Name = "PicBoxServerConnect3"
        Me.PicBoxServerConnect3.Size = New System.Drawing.Size(165, 7)
        Me.PicBoxServerConnect3.TabIndex = 28
        Me.PicBoxServerConnect3.TabStop = False
        '
        'BttUchOrdering
        '
        Me.BttUchOrdering.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchOrdering.Enabled = False
        Me.BttUchOrdering.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchOrdering.ForeColor = System.Drawing.Color.Black
        Me.BttUchOrdering.Location = New System.Drawing.Point(4, 370)
        Me.BttUchOrdering.Name = "BttUchOrdering"
        Me.BttUchOrdering.Size = New System.Drawing.Size(167, 26)
        Me.BttUchOrdering.TabIndex = 31
        Me.BttUchOrdering.Text = "ЗАБРОНИРОВАТЬ"
        Me.BttUchOrdering.UseVisualStyleBackColor = True
        '
        'BttCloseOrdrSrv
        '
        Me.BttCloseOrdrSrv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttCloseOrdrSrv.Enabled = False
        Me.BttCloseOrdrSrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttCloseOrdrSrv.ForeColor = System.Drawing.Color.Black
        Me.BttCloseOrdrSrv.Location = New System.Drawing.Point(4, 400)
        Me.BttCloseOrdrSrv.Name = "BttCloseOrdrSrv"
        Me.BttCloseOrdrSrv.Size = New System.Drawing.Size(167, 26)
        Me.BttCloseOrdrSrv.TabIndex = 43
        Me.BttCloseOrdrSrv.Text = "ОТМЕНИТЬ БРОНЬ"
        Me.BttCloseOrdrSrv.UseVisualStyleBackColor = True
        '
        'LblSrvYesConnect2
        '
        Me.LblSrvYesConnect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSrvYesConnect2.ForeColor = System.Drawing.Color.Green
        Me.LblSrvYesConnect2.Location = New System.Drawing.Point(4, 20)
        Me.LblSrvYesConnect2.Name = "LblSrvYesConnect2"
        Me.LblSrvYesConnect2.Size = New System.Drawing.Size(163, 39)
        Me.LblSrvYesConnect2.TabIndex = 29
        Me.LblSrvYesConnect2.Text = "Связь с сервером установлена"
        '
        'LblSrvNoConnect2
        '
        Me.LblSrvNoConnect2.ForeColor = System.Drawing.Color.Red
        Me.LblSrvNoConnect2.Location = New System.Drawing.Point(1, 23)
        Me.LblSrvNoConnect2.Name = "LblSrvNoConnect2"
        Me.LblSrvNoConnect2.Size = New System.Drawing.Size(163, 85)
        Me.LblSrvNoConnect2.TabIndex = 0
        Me.LblSrvNoConnect2.Text = "Для просмотра состоя- ния обменного фонда необходимо устано- вить соединение с кол- лективным сервером"
        '
        'LblNoteText
        '
        Me.LblNoteText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoteText.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LblNoteText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoteText.ForeColor = System.Drawing.Color.Black
        Me.LblNoteText.Location = New System.Drawing.Point(5, 135)
        Me.LblNoteText.Name = "LblNoteText"
        Me.LblNoteText.Size = New System.Drawing.Size(165, 140)
        Me.LblNoteText.TabIndex = 38
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        '
        'LblKavychka
        '
        Me.LblKavychka.AutoSize = True
        Me.LblKavychka.Location = New System.Drawing.Point(-50, -30)
        Me.LblKavychka.Name = "LblKavychka"
        Me.LblKavychka.Size = New System.Drawing.Size(13, 16)
        Me.LblKavychka.TabIndex = 58
        Me.LblKavychka.Text = """"
        Me.LblKavychka.Visible = False
        '
        'PanTransitData
        '
        Me.PanTransitData.Controls.Add(Me.LblTransitNote)
        Me.PanTransitData.Controls.Add(Me.LblTransitKitKolvo)
        Me.PanTransitData.Controls.Add(Me.LblTransitNumberFPU)
        Me.PanTransitData.Controls.Add(Me.LblTransitKlass)
        Me.PanTransitData.Controls.Add(Me.LblTransitAutor)
        Me.PanTransitData.Controls.Add(Me.LblTransitUchName)
        Me.PanTransitData.Location = New System.Drawing.Point(143, 157)
        Me.PanTransitData.Name = "PanTransitData"
        Me.PanTransitData.Size = New System.Drawing.Size(229, 124)
        Me.PanTransitData.TabIndex = 59
        Me.PanTransitData.Visible = False
        '
        'LblTransitNote
        '
        Me.LblTransitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTransitNote.Location = New System.Drawing.Point(3, 106)
        Me.LblTransitNote.Name = "LblTransitNote"
        Me.LblTransitNote.Size = New System.Drawing.Size(219, 16)
        Me.LblTransitNote.TabIndex = 70
        Me.LblTransitNote.Text = "TransitNote"
        '
        'LblTransitKitKolvo
        '
        Me.LblTransitKitKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTransitKitKolvo.Location = New System.Drawing.Point(3, 85)
        Me.LblTransitKitKolvo.Name = "LblTransitKitKolvo"
        Me.LblTransitKitKolvo.Size = New System.Drawing.Size(219, 16)
        Me.LblTransitKitKolvo.TabIndex = 66
        Me.LblTransitKitKolvo.Text = "TransitKitKolvo"
        '
        'LblTransitNumberFPU
        '
        Me.LblTransitNumberFPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTransitNumberFPU.Location = New System.Drawing.Point(3, 64)
        Me.LblTransitNumberFPU.Name = "LblTransitNumberFPU"
        Me.LblTransitNumberFPU.Size = New System.Drawing.Size(219, 16)
        Me.LblTransitNumberFPU.TabIndex = 65
        Me.LblTransitNumberFPU.Text = "TransitNumberFPU"
        '
        'LblTransitKlass
        '
        Me.LblTransitKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTransitKlass.Location = New System.Drawing.Point(3, 44)
        Me.LblTransitKlass.Name = "LblTransitKlass"
        Me.LblTransitKlass.Size = New System.Drawing.Size(219, 16)
        Me.LblTransitKlass.TabIndex = 62
        Me.LblTransitKlass.Text = "TransitKlass"
        '
        'LblTransitAutor
        '
        Me.LblTransitAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTransitAutor.Location = New System.Drawing.Point(3, 23)
        Me.LblTransitAutor.Name = "LblTransitAutor"
        Me.LblTransitAutor.Size = New System.Drawing.Size(219, 16)
        Me.LblTransitAutor.TabIndex = 61
        Me.LblTransitAutor.Text = "TransitAutor"
        '
        'LblTransitUchName
        '
        Me.LblTransitUchName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTransitUchName.Location = New System.Drawing.Point(3, 2)
        Me.LblTransitUchName.Name = "LblTransitUchName"
        Me.LblTransitUchName.Size = New System.Drawing.Size(219, 16)
        Me.LblTransitUchName.TabIndex = 60
        Me.LblTransitUchName.Text = "TransitUchName"
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.TabControl1)
        Me.PanBackGround.Controls.Add(Me.PanTransitData)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(950, 650)
        Me.PanBackGround.TabIndex = 60
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(900, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 99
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
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 98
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
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(850, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 100
        '
        'BttPrint
        '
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
        '
        'FormOtchtObmen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(998, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.LblShrtNameOU)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblKavychka)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "FormOtchtObmen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DGVsql20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.PanObmenAuto.ResumeLayout(False)
        Me.PanObmenAuto.PerformLayout()
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOFAll.ResumeLayout(False)
        Me.GrBoxOF00.ResumeLayout(False)
        CType(Me.DGVObFond00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxKlsSelectObFond.ResumeLayout(False)
        Me.GrBoxSetObFond.ResumeLayout(False)
        Me.GrBoxSetObFond.PerformLayout()
        CType(Me.PicBoxServerConnect1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDownRezervKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF01.ResumeLayout(False)
        CType(Me.DGVObFond01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF02.ResumeLayout(False)
        CType(Me.DGVObFond02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF03.ResumeLayout(False)
        CType(Me.DGVObFond03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF04.ResumeLayout(False)
        CType(Me.DGVObFond04, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF05.ResumeLayout(False)
        CType(Me.DGVObFond05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF06.ResumeLayout(False)
        CType(Me.DGVObFond06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF07.ResumeLayout(False)
        CType(Me.DGVObFond07, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF08.ResumeLayout(False)
        CType(Me.DGVObFond08, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF09.ResumeLayout(False)
        CType(Me.DGVObFond09, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF10.ResumeLayout(False)
        CType(Me.DGVObFond10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF11.ResumeLayout(False)
        CType(Me.DGVObFond11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOF12.ResumeLayout(False)
        CType(Me.DGVObFond12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GrBoxSetMoveToObFond.ResumeLayout(False)
        CType(Me.PicBoxServerConnect2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOFMoveSrv.ResumeLayout(False)
        Me.PanPrBar.ResumeLayout(False)
        Me.PanPrBar.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.PanOrdrKlvoSelect.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanOrdrBackGround.ResumeLayout(False)
        Me.PanOrdrBackGround.PerformLayout()
        CType(Me.NumUpDownOrdrKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxOFSrvSee.ResumeLayout(False)
        Me.PanProgressBar2.ResumeLayout(False)
        Me.PanProgressBar2.PerformLayout()
        Me.GrBoxSetObFondSrvSee.ResumeLayout(False)
        Me.GrBoxSetObFondSrvSee.PerformLayout()
        Me.PanOwner.ResumeLayout(False)
        Me.PanOwner.PerformLayout()
        CType(Me.PicBoxServerConnect3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanTransitData.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
