Partial Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblHdrShortNameOU = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PanHideRaschet = New System.Windows.Forms.Panel()
        Me.LblInfoAction = New System.Windows.Forms.Label()
        Me.PicBoxLogo = New System.Windows.Forms.PictureBox()
        Me.PrBarAutoSum = New System.Windows.Forms.ProgressBar()
        Me.PicBoxWait = New System.Windows.Forms.PictureBox()
        Me.GrBoxSet = New System.Windows.Forms.GroupBox()
        Me.BttDopSet = New System.Windows.Forms.Button()
        Me.ChkBoxJoinUchbPrdm = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSpisannye = New System.Windows.Forms.CheckBox()
        Me.ChkBoxOlded = New System.Windows.Forms.CheckBox()
        Me.ChkBoxObmen = New System.Windows.Forms.CheckBox()
        Me.ChkBoxReqType = New System.Windows.Forms.CheckBox()
        Me.PanSet12Select = New System.Windows.Forms.Panel()
        Me.ChkBoxKlass12Set = New System.Windows.Forms.CheckBox()
        Me.RBttKl12Set101112 = New System.Windows.Forms.RadioButton()
        Me.RBttKl12Set12Only = New System.Windows.Forms.RadioButton()
        Me.UpDwnNewPercent = New System.Windows.Forms.NumericUpDown()
        Me.BttDataNewReading = New System.Windows.Forms.Button()
        Me.LblPrllUchnKlvVal = New System.Windows.Forms.Label()
        Me.LblPrllUchnKlvHdr = New System.Windows.Forms.Label()
        Me.LblNewPercent = New System.Windows.Forms.Label()
        Me.GrBoxKlssSelect = New System.Windows.Forms.GroupBox()
        Me.RBttKlassSelect0 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect12 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelectAll = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect8 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect4 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect11 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect10 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect7 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect6 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect9 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect3 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect5 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect2 = New System.Windows.Forms.RadioButton()
        Me.RBttKlassSelect1 = New System.Windows.Forms.RadioButton()
        Me.GrBoxBtt = New System.Windows.Forms.GroupBox()
        Me.BttSelectedClear01 = New System.Windows.Forms.Button()
        Me.BttAutoCreate = New System.Windows.Forms.Button()
        Me.BttAddBookSelected = New System.Windows.Forms.Button()
        Me.GrBoxKlss00 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel0 = New System.Windows.Forms.ListView()
        Me.LVw00Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw00Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw00Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw00Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl00HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass00 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss01 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel1 = New System.Windows.Forms.ListView()
        Me.LVw01Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw01Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw01Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw01Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl01HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass01 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss02 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel2 = New System.Windows.Forms.ListView()
        Me.LVw02Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw02Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw02Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw02Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl02HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass02 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss03 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel3 = New System.Windows.Forms.ListView()
        Me.LVw03Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw03Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw03Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw03Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl03HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass03 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss04 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel4 = New System.Windows.Forms.ListView()
        Me.LVw04Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw04Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw04Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw04Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl04HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass04 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss05 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel5 = New System.Windows.Forms.ListView()
        Me.LVw05Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw05Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw05Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw05Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl05HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass05 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss06 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel6 = New System.Windows.Forms.ListView()
        Me.LVw06Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw06Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw06Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw06Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl06HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass06 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss07 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel7 = New System.Windows.Forms.ListView()
        Me.LVw07Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw07Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw07Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw07Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl07HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass07 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss08 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel8 = New System.Windows.Forms.ListView()
        Me.LVw08Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw08Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw08Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw08Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl08HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass08 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss09 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel9 = New System.Windows.Forms.ListView()
        Me.LVw09Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw09Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw09Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw09Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl09HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass09 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss10 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel10 = New System.Windows.Forms.ListView()
        Me.LVw10Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw10Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw10Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw10Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl10HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass10 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss11 = New System.Windows.Forms.GroupBox()
        Me.LVwParallel11 = New System.Windows.Forms.ListView()
        Me.LVw11Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw11Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw11Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw11Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lbl11HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass11 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlss12 = New System.Windows.Forms.GroupBox()
        Me.Lbl12HdrDGV = New System.Windows.Forms.Label()
        Me.DGV_Klass12 = New System.Windows.Forms.DataGridView()
        Me.LVwParallel12 = New System.Windows.Forms.ListView()
        Me.LVw12Col01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw12Col02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw12Col03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVw12Col04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanInfoHelp = New System.Windows.Forms.Panel()
        Me.LblInfoHelp03 = New System.Windows.Forms.Label()
        Me.LblInfoHelp02 = New System.Windows.Forms.Label()
        Me.LblInfoHelp01 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblInfoHelp11 = New System.Windows.Forms.Label()
        Me.LblInfoHelp22 = New System.Windows.Forms.Label()
        Me.LblInfoHelp33 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.BttSelectedClear02 = New System.Windows.Forms.Button()
        Me.LVwParllAll = New System.Windows.Forms.ListView()
        Me.LVwAllCol01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol05 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol06 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol07 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol08 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol09 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BttMoveToExlParll = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BttSelectedClear03 = New System.Windows.Forms.Button()
        Me.BttMoveToExlPrdmt = New System.Windows.Forms.Button()
        Me.DgvPrdmtAll17 = New System.Windows.Forms.DataGridView()
        Me.DGV17Coll00 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV17Coll17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvPrdmtAll13 = New System.Windows.Forms.DataGridView()
        Me.DGV13Coll00 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV13Coll13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.BttMsgSrvData = New System.Windows.Forms.Button()
        Me.BttExclSheetPaste = New System.Windows.Forms.Button()
        Me.BttExclSheetCopy = New System.Windows.Forms.Button()
        Me.BttExclSheetCut = New System.Windows.Forms.Button()
        Me.BttClearBookExcel = New System.Windows.Forms.Button()
        Me.BttClearSheetExcel = New System.Windows.Forms.Button()
        Me.BttOtchetSaveAs = New System.Windows.Forms.Button()
        Me.RGrd = New unvell.ReoGrid.ReoGridControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.LblNoSrvOtchet = New System.Windows.Forms.Label()
        Me.DtTimeSeeSrv = New System.Windows.Forms.DateTimePicker()
        Me.PicBoxLogoSeeSrv = New System.Windows.Forms.PictureBox()
        Me.RBttSeeSrvPrdmt = New System.Windows.Forms.RadioButton()
        Me.RBttSeeSrvPrll = New System.Windows.Forms.RadioButton()
        Me.BttSeeSrv = New System.Windows.Forms.Button()
        Me.DGVSeeSrv = New System.Windows.Forms.DataGridView()
        Me.PanDopSet = New System.Windows.Forms.Panel()
        Me.PanDopSetClose = New System.Windows.Forms.Panel()
        Me.BttUchbnExclusionClose = New System.Windows.Forms.Button()
        Me.LblHdrUchbnExclusion = New System.Windows.Forms.Label()
        Me.PanDopSetBack = New System.Windows.Forms.Panel()
        Me.ChkBoxTehnoX2 = New System.Windows.Forms.CheckBox()
        Me.LblGnrlMetod = New System.Windows.Forms.Label()
        Me.ChkBoxItog = New System.Windows.Forms.CheckBox()
        Me.LblSetKlvPrdmt = New System.Windows.Forms.Label()
        Me.LblSetNoPrdmt = New System.Windows.Forms.Label()
        Me.LblSetAzbuka = New System.Windows.Forms.Label()
        Me.BttUchbnExclAccpt = New System.Windows.Forms.Button()
        Me.LblUchbnExclusionNote = New System.Windows.Forms.Label()
        Me.ChkBoxAzbukaType = New System.Windows.Forms.CheckBox()
        Me.PanIZO = New System.Windows.Forms.Panel()
        Me.RbttKlvIzo = New System.Windows.Forms.RadioButton()
        Me.RbttGnrlMetodIZO = New System.Windows.Forms.RadioButton()
        Me.RbttNoIzo = New System.Windows.Forms.RadioButton()
        Me.UpDwnKlvIzo = New System.Windows.Forms.NumericUpDown()
        Me.PanMusic = New System.Windows.Forms.Panel()
        Me.RbttKlvMus = New System.Windows.Forms.RadioButton()
        Me.RbttGnrlMetodMus = New System.Windows.Forms.RadioButton()
        Me.RbttNoMus = New System.Windows.Forms.RadioButton()
        Me.UpDwnKlvMusic = New System.Windows.Forms.NumericUpDown()
        Me.PanTech = New System.Windows.Forms.Panel()
        Me.RbttKlvTech = New System.Windows.Forms.RadioButton()
        Me.RbttGnrlMetodTech = New System.Windows.Forms.RadioButton()
        Me.RbttNoTech = New System.Windows.Forms.RadioButton()
        Me.UpDwnKlvTechno = New System.Windows.Forms.NumericUpDown()
        Me.PanFizra = New System.Windows.Forms.Panel()
        Me.RbttKlvFiz = New System.Windows.Forms.RadioButton()
        Me.RbttGnrlMetodFiz = New System.Windows.Forms.RadioButton()
        Me.RbttNoFiz = New System.Windows.Forms.RadioButton()
        Me.UpDwnKlvFizra = New System.Windows.Forms.NumericUpDown()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.LblPrdmtSeeInfo = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PanHideRaschet.SuspendLayout()
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxWait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxSet.SuspendLayout()
        Me.PanSet12Select.SuspendLayout()
        CType(Me.UpDwnNewPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlssSelect.SuspendLayout()
        Me.GrBoxBtt.SuspendLayout()
        Me.GrBoxKlss00.SuspendLayout()
        CType(Me.DGV_Klass00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss01.SuspendLayout()
        CType(Me.DGV_Klass01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss02.SuspendLayout()
        CType(Me.DGV_Klass02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss03.SuspendLayout()
        CType(Me.DGV_Klass03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss04.SuspendLayout()
        CType(Me.DGV_Klass04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss05.SuspendLayout()
        CType(Me.DGV_Klass05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss06.SuspendLayout()
        CType(Me.DGV_Klass06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss07.SuspendLayout()
        CType(Me.DGV_Klass07, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss08.SuspendLayout()
        CType(Me.DGV_Klass08, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss09.SuspendLayout()
        CType(Me.DGV_Klass09, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss10.SuspendLayout()
        CType(Me.DGV_Klass10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss11.SuspendLayout()
        CType(Me.DGV_Klass11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlss12.SuspendLayout()
        CType(Me.DGV_Klass12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanInfoHelp.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DgvPrdmtAll17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPrdmtAll13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.PicBoxLogoSeeSrv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVSeeSrv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanDopSet.SuspendLayout()
        Me.PanDopSetClose.SuspendLayout()
        Me.PanDopSetBack.SuspendLayout()
        Me.PanIZO.SuspendLayout()
        CType(Me.UpDwnKlvIzo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanMusic.SuspendLayout()
        CType(Me.UpDwnKlvMusic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanTech.SuspendLayout()
        CType(Me.UpDwnKlvTechno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanFizra.SuspendLayout()
        CType(Me.UpDwnKlvFizra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGround.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblHdrShortNameOU
        '
        Me.LblHdrShortNameOU.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHdrShortNameOU.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHdrShortNameOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrShortNameOU.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblHdrShortNameOU.Location = New System.Drawing.Point(280, 37)
        Me.LblHdrShortNameOU.Name = "LblHdrShortNameOU"
        Me.LblHdrShortNameOU.Size = New System.Drawing.Size(664, 21)
        Me.LblHdrShortNameOU.TabIndex = 36
        Me.LblHdrShortNameOU.Text = "НАИМЕНОВАНИЕ ОУ"
        Me.LblHdrShortNameOU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(68, 21)
        Me.TabControl1.Location = New System.Drawing.Point(5, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1040, 605)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PicBoxWait)
        Me.TabPage1.Controls.Add(Me.GrBoxSet)
        Me.TabPage1.Controls.Add(Me.GrBoxKlssSelect)
        Me.TabPage1.Controls.Add(Me.GrBoxBtt)
        Me.TabPage1.Controls.Add(Me.PanHideRaschet)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss00)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss01)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss02)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss03)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss04)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss05)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss06)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss07)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss08)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss09)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss10)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss11)
        Me.TabPage1.Controls.Add(Me.GrBoxKlss12)
        Me.TabPage1.Controls.Add(Me.PanInfoHelp)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1032, 576)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "-=НАСТРОЙКА  ОТЧЕТА=-"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PanHideRaschet
        '
        Me.PanHideRaschet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanHideRaschet.BackColor = System.Drawing.Color.White
        Me.PanHideRaschet.Controls.Add(Me.LblInfoAction)
        Me.PanHideRaschet.Controls.Add(Me.PicBoxLogo)
        Me.PanHideRaschet.Controls.Add(Me.PrBarAutoSum)
        Me.PanHideRaschet.Enabled = False
        Me.PanHideRaschet.Location = New System.Drawing.Point(0, 0)
        Me.PanHideRaschet.Name = "PanHideRaschet"
        Me.PanHideRaschet.Size = New System.Drawing.Size(840, 575)
        Me.PanHideRaschet.TabIndex = 57
        Me.PanHideRaschet.Visible = False
        '
        'LblInfoAction
        '
        Me.LblInfoAction.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfoAction.AutoSize = True
        Me.LblInfoAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfoAction.ForeColor = System.Drawing.Color.DimGray
        Me.LblInfoAction.Location = New System.Drawing.Point(207, 475)
        Me.LblInfoAction.Name = "LblInfoAction"
        Me.LblInfoAction.Size = New System.Drawing.Size(617, 62)
        Me.LblInfoAction.TabIndex = 1
        Me.LblInfoAction.Text = "Осуществляется автоматический расчет" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "общей потребности в учебниках по параллелям"
        Me.LblInfoAction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicBoxLogo
        '
        Me.PicBoxLogo.Image = My.Resources.Resource1.Logo
        Me.PicBoxLogo.Location = New System.Drawing.Point(18, 24)
        Me.PicBoxLogo.Name = "PicBoxLogo"
        Me.PicBoxLogo.Size = New System.Drawing.Size(600, 341)
        Me.PicBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxLogo.TabIndex = 5
        Me.PicBoxLogo.TabStop = False
        '
        'PrBarAutoSum
        '
        Me.PrBarAutoSum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrBarAutoSum.Location = New System.Drawing.Point(3, 567)
        Me.PrBarAutoSum.Maximum = 14
        Me.PrBarAutoSum.Name = "PrBarAutoSum"
        Me.PrBarAutoSum.Size = New System.Drawing.Size(834, 5)
        Me.PrBarAutoSum.TabIndex = 2
        '
        'PicBoxWait
        '
        Me.PicBoxWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxWait.Image = My.Resources.Resource1.waiting_transparnt
        Me.PicBoxWait.Location = New System.Drawing.Point(453, 453)
        Me.PicBoxWait.Name = "PicBoxWait"
        Me.PicBoxWait.Size = New System.Drawing.Size(64, 64)
        Me.PicBoxWait.TabIndex = 8
        Me.PicBoxWait.TabStop = False
        Me.PicBoxWait.Visible = False
        '
        'GrBoxSet
        '
        Me.GrBoxSet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSet.Controls.Add(Me.BttDopSet)
        Me.GrBoxSet.Controls.Add(Me.ChkBoxJoinUchbPrdm)
        Me.GrBoxSet.Controls.Add(Me.ChkBoxSpisannye)
        Me.GrBoxSet.Controls.Add(Me.ChkBoxOlded)
        Me.GrBoxSet.Controls.Add(Me.ChkBoxObmen)
        Me.GrBoxSet.Controls.Add(Me.ChkBoxReqType)
        Me.GrBoxSet.Controls.Add(Me.PanSet12Select)
        Me.GrBoxSet.Controls.Add(Me.UpDwnNewPercent)
        Me.GrBoxSet.Controls.Add(Me.BttDataNewReading)
        Me.GrBoxSet.Controls.Add(Me.LblPrllUchnKlvVal)
        Me.GrBoxSet.Controls.Add(Me.LblPrllUchnKlvHdr)
        Me.GrBoxSet.Controls.Add(Me.LblNewPercent)
        Me.GrBoxSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxSet.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSet.Location = New System.Drawing.Point(843, 277)
        Me.GrBoxSet.Name = "GrBoxSet"
        Me.GrBoxSet.Size = New System.Drawing.Size(185, 301)
        Me.GrBoxSet.TabIndex = 49
        Me.GrBoxSet.TabStop = False
        Me.GrBoxSet.Text = "УСТАНОВКИ"
        '
        'BttDopSet
        '
        Me.BttDopSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDopSet.Location = New System.Drawing.Point(4, 215)
        Me.BttDopSet.Name = "BttDopSet"
        Me.BttDopSet.Size = New System.Drawing.Size(176, 26)
        Me.BttDopSet.TabIndex = 53
        Me.BttDopSet.Text = "ДОПОЛНИТЕЛЬНО"
        Me.BttDopSet.UseVisualStyleBackColor = True
        '
        'ChkBoxJoinUchbPrdm
        '
        Me.ChkBoxJoinUchbPrdm.AutoSize = True
        Me.ChkBoxJoinUchbPrdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxJoinUchbPrdm.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxJoinUchbPrdm.Location = New System.Drawing.Point(4, 125)
        Me.ChkBoxJoinUchbPrdm.Name = "ChkBoxJoinUchbPrdm"
        Me.ChkBoxJoinUchbPrdm.Size = New System.Drawing.Size(176, 20)
        Me.ChkBoxJoinUchbPrdm.TabIndex = 33
        Me.ChkBoxJoinUchbPrdm.Text = "Объединить предметы"
        Me.ChkBoxJoinUchbPrdm.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ChkBoxJoinUchbPrdm.UseVisualStyleBackColor = True
        '
        'ChkBoxSpisannye
        '
        Me.ChkBoxSpisannye.AutoSize = True
        Me.ChkBoxSpisannye.Checked = True
        Me.ChkBoxSpisannye.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxSpisannye.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxSpisannye.Location = New System.Drawing.Point(4, 185)
        Me.ChkBoxSpisannye.Name = "ChkBoxSpisannye"
        Me.ChkBoxSpisannye.Size = New System.Drawing.Size(147, 20)
        Me.ChkBoxSpisannye.TabIndex = 32
        Me.ChkBoxSpisannye.Text = "Учесть списанные"
        Me.ChkBoxSpisannye.UseVisualStyleBackColor = True
        '
        'ChkBoxOlded
        '
        Me.ChkBoxOlded.AutoSize = True
        Me.ChkBoxOlded.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxOlded.Location = New System.Drawing.Point(4, 165)
        Me.ChkBoxOlded.Name = "ChkBoxOlded"
        Me.ChkBoxOlded.Size = New System.Drawing.Size(155, 20)
        Me.ChkBoxOlded.TabIndex = 31
        Me.ChkBoxOlded.Text = "Учесть устаревшие"
        Me.ChkBoxOlded.UseVisualStyleBackColor = True
        '
        'ChkBoxObmen
        '
        Me.ChkBoxObmen.AutoSize = True
        Me.ChkBoxObmen.Checked = True
        Me.ChkBoxObmen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxObmen.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxObmen.Location = New System.Drawing.Point(4, 145)
        Me.ChkBoxObmen.Name = "ChkBoxObmen"
        Me.ChkBoxObmen.Size = New System.Drawing.Size(140, 20)
        Me.ChkBoxObmen.TabIndex = 30
        Me.ChkBoxObmen.Text = "Учесть обменник"
        Me.ChkBoxObmen.UseVisualStyleBackColor = True
        '
        'ChkBoxReqType
        '
        Me.ChkBoxReqType.AutoSize = True
        Me.ChkBoxReqType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxReqType.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxReqType.Location = New System.Drawing.Point(4, 105)
        Me.ChkBoxReqType.Name = "ChkBoxReqType"
        Me.ChkBoxReqType.Size = New System.Drawing.Size(158, 20)
        Me.ChkBoxReqType.TabIndex = 29
        Me.ChkBoxReqType.Text = "Объединить партии"
        Me.ChkBoxReqType.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ChkBoxReqType.UseVisualStyleBackColor = True
        '
        'PanSet12Select
        '
        Me.PanSet12Select.Controls.Add(Me.ChkBoxKlass12Set)
        Me.PanSet12Select.Controls.Add(Me.RBttKl12Set101112)
        Me.PanSet12Select.Controls.Add(Me.RBttKl12Set12Only)
        Me.PanSet12Select.Location = New System.Drawing.Point(2, 250)
        Me.PanSet12Select.Name = "PanSet12Select"
        Me.PanSet12Select.Size = New System.Drawing.Size(180, 45)
        Me.PanSet12Select.TabIndex = 26
        '
        'ChkBoxKlass12Set
        '
        Me.ChkBoxKlass12Set.AutoSize = True
        Me.ChkBoxKlass12Set.Enabled = False
        Me.ChkBoxKlass12Set.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxKlass12Set.Location = New System.Drawing.Point(3, 3)
        Me.ChkBoxKlass12Set.Name = "ChkBoxKlass12Set"
        Me.ChkBoxKlass12Set.Size = New System.Drawing.Size(133, 20)
        Me.ChkBoxKlass12Set.TabIndex = 25
        Me.ChkBoxKlass12Set.Text = "12-летняя школа"
        Me.ChkBoxKlass12Set.UseVisualStyleBackColor = True
        '
        'RBttKl12Set101112
        '
        Me.RBttKl12Set101112.AutoSize = True
        Me.RBttKl12Set101112.Enabled = False
        Me.RBttKl12Set101112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKl12Set101112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKl12Set101112.Location = New System.Drawing.Point(85, 25)
        Me.RBttKl12Set101112.Name = "RBttKl12Set101112"
        Me.RBttKl12Set101112.Size = New System.Drawing.Size(94, 17)
        Me.RBttKl12Set101112.TabIndex = 27
        Me.RBttKl12Set101112.Text = "12, 11 и 10-11"
        Me.RBttKl12Set101112.UseVisualStyleBackColor = True
        '
        'RBttKl12Set12Only
        '
        Me.RBttKl12Set12Only.AutoSize = True
        Me.RBttKl12Set12Only.Enabled = False
        Me.RBttKl12Set12Only.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKl12Set12Only.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKl12Set12Only.Location = New System.Drawing.Point(20, 25)
        Me.RBttKl12Set12Only.Name = "RBttKl12Set12Only"
        Me.RBttKl12Set12Only.Size = New System.Drawing.Size(37, 17)
        Me.RBttKl12Set12Only.TabIndex = 26
        Me.RBttKl12Set12Only.Text = "12"
        Me.RBttKl12Set12Only.UseVisualStyleBackColor = True
        '
        'UpDwnNewPercent
        '
        Me.UpDwnNewPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.UpDwnNewPercent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UpDwnNewPercent.Location = New System.Drawing.Point(5, 65)
        Me.UpDwnNewPercent.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.UpDwnNewPercent.Name = "UpDwnNewPercent"
        Me.UpDwnNewPercent.Size = New System.Drawing.Size(175, 29)
        Me.UpDwnNewPercent.TabIndex = 21
        Me.UpDwnNewPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDwnNewPercent.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'BttDataNewReading
        '
        Me.BttDataNewReading.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDataNewReading.Enabled = False
        Me.BttDataNewReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDataNewReading.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttDataNewReading.Location = New System.Drawing.Point(4, 336)
        Me.BttDataNewReading.Name = "BttDataNewReading"
        Me.BttDataNewReading.Size = New System.Drawing.Size(175, 30)
        Me.BttDataNewReading.TabIndex = 19
        Me.BttDataNewReading.Text = "ОБНОВИТЬ ДАННЫЕ"
        Me.BttDataNewReading.UseVisualStyleBackColor = True
        '
        'LblPrllUchnKlvVal
        '
        Me.LblPrllUchnKlvVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrllUchnKlvVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrllUchnKlvVal.Location = New System.Drawing.Point(100, 10)
        Me.LblPrllUchnKlvVal.Name = "LblPrllUchnKlvVal"
        Me.LblPrllUchnKlvVal.Size = New System.Drawing.Size(80, 32)
        Me.LblPrllUchnKlvVal.TabIndex = 1
        Me.LblPrllUchnKlvVal.Text = "0000"
        Me.LblPrllUchnKlvVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPrllUchnKlvHdr
        '
        Me.LblPrllUchnKlvHdr.AutoSize = True
        Me.LblPrllUchnKlvHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrllUchnKlvHdr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrllUchnKlvHdr.Location = New System.Drawing.Point(2, 20)
        Me.LblPrllUchnKlvHdr.Name = "LblPrllUchnKlvHdr"
        Me.LblPrllUchnKlvHdr.Size = New System.Drawing.Size(80, 18)
        Me.LblPrllUchnKlvHdr.TabIndex = 0
        Me.LblPrllUchnKlvHdr.Text = "Учащихся:"
        '
        'LblNewPercent
        '
        Me.LblNewPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewPercent.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblNewPercent.Location = New System.Drawing.Point(2, 45)
        Me.LblNewPercent.Name = "LblNewPercent"
        Me.LblNewPercent.Size = New System.Drawing.Size(155, 23)
        Me.LblNewPercent.TabIndex = 20
        Me.LblNewPercent.Text = "Процент обновления:"
        '
        'GrBoxKlssSelect
        '
        Me.GrBoxKlssSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect0)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect12)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelectAll)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect8)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect4)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect11)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect10)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect7)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect6)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect9)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect3)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect5)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect2)
        Me.GrBoxKlssSelect.Controls.Add(Me.RBttKlassSelect1)
        Me.GrBoxKlssSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlssSelect.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxKlssSelect.Location = New System.Drawing.Point(843, -1)
        Me.GrBoxKlssSelect.Name = "GrBoxKlssSelect"
        Me.GrBoxKlssSelect.Size = New System.Drawing.Size(185, 175)
        Me.GrBoxKlssSelect.TabIndex = 36
        Me.GrBoxKlssSelect.TabStop = False
        Me.GrBoxKlssSelect.Text = "ПАРАЛЛЕЛЬ"
        '
        'RBttKlassSelect0
        '
        Me.RBttKlassSelect0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect0.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect0.Enabled = False
        Me.RBttKlassSelect0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect0.Location = New System.Drawing.Point(5, 18)
        Me.RBttKlassSelect0.Name = "RBttKlassSelect0"
        Me.RBttKlassSelect0.Size = New System.Drawing.Size(176, 26)
        Me.RBttKlassSelect0.TabIndex = 57
        Me.RBttKlassSelect0.TabStop = True
        Me.RBttKlassSelect0.Text = "Подготовительные"
        Me.RBttKlassSelect0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect0.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect12
        '
        Me.RBttKlassSelect12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect12.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect12.Enabled = False
        Me.RBttKlassSelect12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect12.Location = New System.Drawing.Point(140, 112)
        Me.RBttKlassSelect12.Name = "RBttKlassSelect12"
        Me.RBttKlassSelect12.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect12.TabIndex = 13
        Me.RBttKlassSelect12.TabStop = True
        Me.RBttKlassSelect12.Text = "12"
        Me.RBttKlassSelect12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect12.UseVisualStyleBackColor = False
        '
        'RBttKlassSelectAll
        '
        Me.RBttKlassSelectAll.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelectAll.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelectAll.Location = New System.Drawing.Point(5, 144)
        Me.RBttKlassSelectAll.Name = "RBttKlassSelectAll"
        Me.RBttKlassSelectAll.Size = New System.Drawing.Size(176, 26)
        Me.RBttKlassSelectAll.TabIndex = 12
        Me.RBttKlassSelectAll.TabStop = True
        Me.RBttKlassSelectAll.Text = "ВСЕ"
        Me.RBttKlassSelectAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelectAll.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect8
        '
        Me.RBttKlassSelect8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect8.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect8.Location = New System.Drawing.Point(140, 80)
        Me.RBttKlassSelect8.Name = "RBttKlassSelect8"
        Me.RBttKlassSelect8.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect8.TabIndex = 8
        Me.RBttKlassSelect8.TabStop = True
        Me.RBttKlassSelect8.Text = "8"
        Me.RBttKlassSelect8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect8.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect4
        '
        Me.RBttKlassSelect4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect4.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect4.Location = New System.Drawing.Point(140, 48)
        Me.RBttKlassSelect4.Name = "RBttKlassSelect4"
        Me.RBttKlassSelect4.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect4.TabIndex = 4
        Me.RBttKlassSelect4.TabStop = True
        Me.RBttKlassSelect4.Text = "4"
        Me.RBttKlassSelect4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect4.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect11
        '
        Me.RBttKlassSelect11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect11.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect11.Location = New System.Drawing.Point(95, 112)
        Me.RBttKlassSelect11.Name = "RBttKlassSelect11"
        Me.RBttKlassSelect11.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect11.TabIndex = 11
        Me.RBttKlassSelect11.TabStop = True
        Me.RBttKlassSelect11.Text = "11"
        Me.RBttKlassSelect11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect11.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect10
        '
        Me.RBttKlassSelect10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect10.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect10.Location = New System.Drawing.Point(50, 112)
        Me.RBttKlassSelect10.Name = "RBttKlassSelect10"
        Me.RBttKlassSelect10.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect10.TabIndex = 10
        Me.RBttKlassSelect10.TabStop = True
        Me.RBttKlassSelect10.Text = "10"
        Me.RBttKlassSelect10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect10.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect7
        '
        Me.RBttKlassSelect7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect7.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect7.Location = New System.Drawing.Point(95, 80)
        Me.RBttKlassSelect7.Name = "RBttKlassSelect7"
        Me.RBttKlassSelect7.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect7.TabIndex = 7
        Me.RBttKlassSelect7.TabStop = True
        Me.RBttKlassSelect7.Text = "7"
        Me.RBttKlassSelect7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect7.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect6
        '
        Me.RBttKlassSelect6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect6.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect6.Location = New System.Drawing.Point(50, 80)
        Me.RBttKlassSelect6.Name = "RBttKlassSelect6"
        Me.RBttKlassSelect6.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect6.TabIndex = 6
        Me.RBttKlassSelect6.TabStop = True
        Me.RBttKlassSelect6.Text = "6"
        Me.RBttKlassSelect6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect6.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect9
        '
        Me.RBttKlassSelect9.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect9.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect9.Location = New System.Drawing.Point(5, 112)
        Me.RBttKlassSelect9.Name = "RBttKlassSelect9"
        Me.RBttKlassSelect9.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect9.TabIndex = 9
        Me.RBttKlassSelect9.TabStop = True
        Me.RBttKlassSelect9.Text = "9"
        Me.RBttKlassSelect9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect9.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect3
        '
        Me.RBttKlassSelect3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect3.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect3.Location = New System.Drawing.Point(95, 48)
        Me.RBttKlassSelect3.Name = "RBttKlassSelect3"
        Me.RBttKlassSelect3.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect3.TabIndex = 3
        Me.RBttKlassSelect3.TabStop = True
        Me.RBttKlassSelect3.Text = "3"
        Me.RBttKlassSelect3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect3.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect5
        '
        Me.RBttKlassSelect5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect5.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect5.Location = New System.Drawing.Point(5, 80)
        Me.RBttKlassSelect5.Name = "RBttKlassSelect5"
        Me.RBttKlassSelect5.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect5.TabIndex = 5
        Me.RBttKlassSelect5.TabStop = True
        Me.RBttKlassSelect5.Text = "5"
        Me.RBttKlassSelect5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect5.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect2
        '
        Me.RBttKlassSelect2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect2.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect2.Location = New System.Drawing.Point(50, 48)
        Me.RBttKlassSelect2.Name = "RBttKlassSelect2"
        Me.RBttKlassSelect2.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect2.TabIndex = 2
        Me.RBttKlassSelect2.TabStop = True
        Me.RBttKlassSelect2.Text = "2"
        Me.RBttKlassSelect2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttKlassSelect2.UseVisualStyleBackColor = False
        '
        'RBttKlassSelect1
        '
        Me.RBttKlassSelect1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect1.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKlassSelect1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect1.Location = New System.Drawing.Point(5, 48)
        Me.RBttKlassSelect1.Name = "RBttKlassSelect1"
        Me.RBttKlassSelect1.Size = New System.Drawing.Size(41, 28)
        Me.RBttKlassSelect1.TabIndex = 1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
