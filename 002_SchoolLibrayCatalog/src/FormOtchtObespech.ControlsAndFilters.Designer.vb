Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PrBarAutoJob = New System.Windows.Forms.ProgressBar()
        Me.LblProcessingAutoHdr = New System.Windows.Forms.Label()
        Me.PicBoxLogo = New System.Windows.Forms.PictureBox()
        Me.GrBoxSetSelect = New System.Windows.Forms.GroupBox()
        Me.ChkBoxSpisannye = New System.Windows.Forms.CheckBox()
        Me.ChkBoxReqType = New System.Windows.Forms.CheckBox()
        Me.ChkBoxOlded = New System.Windows.Forms.CheckBox()
        Me.ChkBoxObmen = New System.Windows.Forms.CheckBox()
        Me.PanSet12Select = New System.Windows.Forms.Panel()
        Me.ChkBoxKlass12Set = New System.Windows.Forms.CheckBox()
        Me.RBttKl12Set12Only = New System.Windows.Forms.RadioButton()
        Me.RBttKl12Set101112 = New System.Windows.Forms.RadioButton()
        Me.BttDataNewReading = New System.Windows.Forms.Button()
        Me.LblParallelUchKolvoValue = New System.Windows.Forms.Label()
        Me.LblParallelUchKolvoHeader = New System.Windows.Forms.Label()
        Me.GrBoxKlassSelect = New System.Windows.Forms.GroupBox()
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
        Me.BttSelectedClear = New System.Windows.Forms.Button()
        Me.BttSelectedKlass = New System.Windows.Forms.Button()
        Me.BttAddBookSelected = New System.Windows.Forms.Button()
        Me.GrBoxKlass00 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass00 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass01 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass01 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass02 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass02 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass03 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass03 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass04 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass04 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass05 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass05 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass06 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass06 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass07 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass07 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass08 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass08 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass09 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass09 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass10 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass10 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass11 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass11 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlass12 = New System.Windows.Forms.GroupBox()
        Me.DGV_Klass12 = New System.Windows.Forms.DataGridView()
        Me.GrBoxKlassAll = New System.Windows.Forms.GroupBox()
        Me.LVwParallelAll = New System.Windows.Forms.ListView()
        Me.LVwAllCol00 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol01 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol02 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol03 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol04 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LVwAllCol05 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanGrid = New System.Windows.Forms.Panel()
        Me.BttDataSrvGo = New System.Windows.Forms.Button()
        Me.BttExclPaste = New System.Windows.Forms.Button()
        Me.BttExclCopy = New System.Windows.Forms.Button()
        Me.BttExclCut = New System.Windows.Forms.Button()
        Me.BttClearBookExcel = New System.Windows.Forms.Button()
        Me.BttClearSheetExcel = New System.Windows.Forms.Button()
        Me.BttOtchetSaveAs = New System.Windows.Forms.Button()
        Me.RGrd = New unvell.ReoGrid.ReoGridControl()
        Me.PicBoxWite = New System.Windows.Forms.PictureBox()
        Me.PanKlassesSelect = New System.Windows.Forms.Panel()
        Me.PanKlassGroup = New System.Windows.Forms.Panel()
        Me.PanChkKlasses12 = New System.Windows.Forms.Panel()
        Me.ChkBox12a = New System.Windows.Forms.CheckBox()
        Me.ChkBox12d = New System.Windows.Forms.CheckBox()
        Me.ChkBox12g = New System.Windows.Forms.CheckBox()
        Me.ChkBox12v = New System.Windows.Forms.CheckBox()
        Me.ChkBox12b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses11 = New System.Windows.Forms.Panel()
        Me.ChkBox11gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox11k = New System.Windows.Forms.CheckBox()
        Me.ChkBox11i = New System.Windows.Forms.CheckBox()
        Me.ChkBox11z = New System.Windows.Forms.CheckBox()
        Me.ChkBox11a = New System.Windows.Forms.CheckBox()
        Me.ChkBox11e = New System.Windows.Forms.CheckBox()
        Me.ChkBox11d = New System.Windows.Forms.CheckBox()
        Me.ChkBox11g = New System.Windows.Forms.CheckBox()
        Me.ChkBox11v = New System.Windows.Forms.CheckBox()
        Me.ChkBox11b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses10 = New System.Windows.Forms.Panel()
        Me.ChkBox10gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox10k = New System.Windows.Forms.CheckBox()
        Me.ChkBox10i = New System.Windows.Forms.CheckBox()
        Me.ChkBox10z = New System.Windows.Forms.CheckBox()
        Me.ChkBox10a = New System.Windows.Forms.CheckBox()
        Me.ChkBox10e = New System.Windows.Forms.CheckBox()
        Me.ChkBox10d = New System.Windows.Forms.CheckBox()
        Me.ChkBox10g = New System.Windows.Forms.CheckBox()
        Me.ChkBox10v = New System.Windows.Forms.CheckBox()
        Me.ChkBox10b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses09 = New System.Windows.Forms.Panel()
        Me.ChkBox09gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox09k = New System.Windows.Forms.CheckBox()
        Me.ChkBox09i = New System.Windows.Forms.CheckBox()
        Me.ChkBox09z = New System.Windows.Forms.CheckBox()
        Me.ChkBox09a = New System.Windows.Forms.CheckBox()
        Me.ChkBox09e = New System.Windows.Forms.CheckBox()
        Me.ChkBox09d = New System.Windows.Forms.CheckBox()
        Me.ChkBox09g = New System.Windows.Forms.CheckBox()
        Me.ChkBox09v = New System.Windows.Forms.CheckBox()
        Me.ChkBox09b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses08 = New System.Windows.Forms.Panel()
        Me.ChkBox08gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox08k = New System.Windows.Forms.CheckBox()
        Me.ChkBox08i = New System.Windows.Forms.CheckBox()
        Me.ChkBox08z = New System.Windows.Forms.CheckBox()
        Me.ChkBox08a = New System.Windows.Forms.CheckBox()
        Me.ChkBox08e = New System.Windows.Forms.CheckBox()
        Me.ChkBox08d = New System.Windows.Forms.CheckBox()
        Me.ChkBox08g = New System.Windows.Forms.CheckBox()
        Me.ChkBox08v = New System.Windows.Forms.CheckBox()
        Me.ChkBox08b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses07 = New System.Windows.Forms.Panel()
        Me.ChkBox07gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox07k = New System.Windows.Forms.CheckBox()
        Me.ChkBox07i = New System.Windows.Forms.CheckBox()
        Me.ChkBox07z = New System.Windows.Forms.CheckBox()
        Me.ChkBox07a = New System.Windows.Forms.CheckBox()
        Me.ChkBox07e = New System.Windows.Forms.CheckBox()
        Me.ChkBox07d = New System.Windows.Forms.CheckBox()
        Me.ChkBox07g = New System.Windows.Forms.CheckBox()
        Me.ChkBox07v = New System.Windows.Forms.CheckBox()
        Me.ChkBox07b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses06 = New System.Windows.Forms.Panel()
        Me.ChkBox06gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox06k = New System.Windows.Forms.CheckBox()
        Me.ChkBox06i = New System.Windows.Forms.CheckBox()
        Me.ChkBox06z = New System.Windows.Forms.CheckBox()
        Me.ChkBox06a = New System.Windows.Forms.CheckBox()
        Me.ChkBox06e = New System.Windows.Forms.CheckBox()
        Me.ChkBox06d = New System.Windows.Forms.CheckBox()
        Me.ChkBox06g = New System.Windows.Forms.CheckBox()
        Me.ChkBox06v = New System.Windows.Forms.CheckBox()
        Me.ChkBox06b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses05 = New System.Windows.Forms.Panel()
        Me.ChkBox05gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox05k = New System.Windows.Forms.CheckBox()
        Me.ChkBox05i = New System.Windows.Forms.CheckBox()
        Me.ChkBox05z = New System.Windows.Forms.CheckBox()
        Me.ChkBox05a = New System.Windows.Forms.CheckBox()
        Me.ChkBox05e = New System.Windows.Forms.CheckBox()
        Me.ChkBox05d = New System.Windows.Forms.CheckBox()
        Me.ChkBox05g = New System.Windows.Forms.CheckBox()
        Me.ChkBox05v = New System.Windows.Forms.CheckBox()
        Me.ChkBox05b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses04 = New System.Windows.Forms.Panel()
        Me.ChkBox04gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox04k = New System.Windows.Forms.CheckBox()
        Me.ChkBox04i = New System.Windows.Forms.CheckBox()
        Me.ChkBox04z = New System.Windows.Forms.CheckBox()
        Me.ChkBox04a = New System.Windows.Forms.CheckBox()
        Me.ChkBox04e = New System.Windows.Forms.CheckBox()
        Me.ChkBox04d = New System.Windows.Forms.CheckBox()
        Me.ChkBox04g = New System.Windows.Forms.CheckBox()
        Me.ChkBox04v = New System.Windows.Forms.CheckBox()
        Me.ChkBox04b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses03 = New System.Windows.Forms.Panel()
        Me.ChkBox03gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox03k = New System.Windows.Forms.CheckBox()
        Me.ChkBox03i = New System.Windows.Forms.CheckBox()
        Me.ChkBox03z = New System.Windows.Forms.CheckBox()
        Me.ChkBox03a = New System.Windows.Forms.CheckBox()
        Me.ChkBox03e = New System.Windows.Forms.CheckBox()
        Me.ChkBox03d = New System.Windows.Forms.CheckBox()
        Me.ChkBox03g = New System.Windows.Forms.CheckBox()
        Me.ChkBox03v = New System.Windows.Forms.CheckBox()
        Me.ChkBox03b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses02 = New System.Windows.Forms.Panel()
        Me.ChkBox02gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox02k = New System.Windows.Forms.CheckBox()
        Me.ChkBox02i = New System.Windows.Forms.CheckBox()
        Me.ChkBox02z = New System.Windows.Forms.CheckBox()
        Me.ChkBox02a = New System.Windows.Forms.CheckBox()
        Me.ChkBox02e = New System.Windows.Forms.CheckBox()
        Me.ChkBox02d = New System.Windows.Forms.CheckBox()
        Me.ChkBox02g = New System.Windows.Forms.CheckBox()
        Me.ChkBox02v = New System.Windows.Forms.CheckBox()
        Me.ChkBox02b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses01 = New System.Windows.Forms.Panel()
        Me.ChkBox01gh = New System.Windows.Forms.CheckBox()
        Me.ChkBox01k = New System.Windows.Forms.CheckBox()
        Me.ChkBox01i = New System.Windows.Forms.CheckBox()
        Me.ChkBox01z = New System.Windows.Forms.CheckBox()
        Me.ChkBox01a = New System.Windows.Forms.CheckBox()
        Me.ChkBox01e = New System.Windows.Forms.CheckBox()
        Me.ChkBox01d = New System.Windows.Forms.CheckBox()
        Me.ChkBox01g = New System.Windows.Forms.CheckBox()
        Me.ChkBox01v = New System.Windows.Forms.CheckBox()
        Me.ChkBox01b = New System.Windows.Forms.CheckBox()
        Me.PanChkKlasses00 = New System.Windows.Forms.Panel()
        Me.ChkBox00a = New System.Windows.Forms.CheckBox()
        Me.ChkBox00d = New System.Windows.Forms.CheckBox()
        Me.ChkBox00g = New System.Windows.Forms.CheckBox()
        Me.ChkBox00v = New System.Windows.Forms.CheckBox()
        Me.ChkBox00b = New System.Windows.Forms.CheckBox()
        Me.BttNextUchbnk = New System.Windows.Forms.Button()
        Me.LblUchnAllKolvo = New System.Windows.Forms.Label()
        Me.LblUchnAllHdr = New System.Windows.Forms.Label()
        Me.LblUchnKlassKolvo = New System.Windows.Forms.Label()
        Me.LblUchnKlassHdr = New System.Windows.Forms.Label()
        Me.BttCreateReport = New System.Windows.Forms.Button()
        Me.LblKlssSelectHdr1 = New System.Windows.Forms.Label()
        Me.GrBoxUchbSelected = New System.Windows.Forms.GroupBox()
        Me.LblUchbnkPredmet = New System.Windows.Forms.Label()
        Me.LblUchbnkKlass = New System.Windows.Forms.Label()
        Me.LblUchbnkAutor = New System.Windows.Forms.Label()
        Me.LblUchbnkName = New System.Windows.Forms.Label()
        Me.LblCreateOtchet = New System.Windows.Forms.Label()
        Me.PanModeSelect = New System.Windows.Forms.Panel()
        Me.PicBoxSelect23 = New System.Windows.Forms.PictureBox()
        Me.PicBoxSelect22 = New System.Windows.Forms.PictureBox()
        Me.PicBoxSelect21 = New System.Windows.Forms.PictureBox()
        Me.PicBoxNoSelectMove23 = New System.Windows.Forms.PictureBox()
        Me.PicBoxNoSelectMove22 = New System.Windows.Forms.PictureBox()
        Me.PicBoxNoSelectMove21 = New System.Windows.Forms.PictureBox()
        Me.PicBoxNoSelect21 = New System.Windows.Forms.PictureBox()
        Me.PicBoxNoSelect22 = New System.Windows.Forms.PictureBox()
        Me.PicBoxNoSelect23 = New System.Windows.Forms.PictureBox()
        Me.PicBoxLock21 = New System.Windows.Forms.PictureBox()
        Me.PicBoxLock22 = New System.Windows.Forms.PictureBox()
        Me.PicBoxLock23 = New System.Windows.Forms.PictureBox()
        Me.BttModeAccept = New System.Windows.Forms.Button()
        Me.ChkBoxSelectMode23 = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSelectMode22 = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSelectMode21 = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSelectMode02 = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSelectMode01 = New System.Windows.Forms.CheckBox()
        Me.GrBoxModeSelectHelp = New System.Windows.Forms.GroupBox()
        Me.RTBModeSelectHelp01 = New System.Windows.Forms.RichTextBox()
        Me.RTBModeSelectHelp02 = New System.Windows.Forms.RichTextBox()
        Me.RTBModeSelectHelp23 = New System.Windows.Forms.RichTextBox()
        Me.RTBModeSelectHelp22 = New System.Windows.Forms.RichTextBox()
        Me.RTBModeSelectHelp21 = New System.Windows.Forms.RichTextBox()
        Me.LblModeSelectHlpHdr = New System.Windows.Forms.Label()
        Me.LblModeSelectHdr = New System.Windows.Forms.Label()
        Me.ChkBoxSelectSrvOtchtSee = New System.Windows.Forms.CheckBox()
        Me.PanUchbSelect = New System.Windows.Forms.Panel()
        Me.PanDgvEndData = New System.Windows.Forms.Panel()
        Me.BttCloseDGVEnd = New System.Windows.Forms.Button()
        Me.DGVEndData = New System.Windows.Forms.DataGridView()
        Me.Prdmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss00 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss08 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss09 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Klss12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idprdmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PanUchbSelectOther = New System.Windows.Forms.Panel()
        Me.PanUchbSelect01 = New System.Windows.Forms.Panel()
        Me.BttNextUchb01 = New System.Windows.Forms.Button()
        Me.LblOtherUchbHdr = New System.Windows.Forms.Label()
        Me.ChkBoxIZO = New System.Windows.Forms.CheckBox()
        Me.ChkBoxFizra = New System.Windows.Forms.CheckBox()
        Me.ChkBoxTechno = New System.Windows.Forms.CheckBox()
        Me.ChkBoxMusic = New System.Windows.Forms.CheckBox()
        Me.PanUchbSelectIZO = New System.Windows.Forms.Panel()
        Me.DGVIZO = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblIzoHdr02 = New System.Windows.Forms.Label()
        Me.BttNextUchbIZO = New System.Windows.Forms.Button()
        Me.LblIzoHdr01 = New System.Windows.Forms.Label()
        Me.PanUchbSelectMusic = New System.Windows.Forms.Panel()
        Me.DGVMUSIC = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblMusicHdr02 = New System.Windows.Forms.Label()
        Me.BttNextUchbMusic = New System.Windows.Forms.Button()
        Me.LblMusicHdr01 = New System.Windows.Forms.Label()
        Me.PanUchbSelectTechno = New System.Windows.Forms.Panel()
        Me.DGVTECHNO = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblTechnoHdr02 = New System.Windows.Forms.Label()
        Me.BttNextUchbTechno = New System.Windows.Forms.Button()
        Me.LblTechnoHdr01 = New System.Windows.Forms.Label()
        Me.PanUchbSelectFizra = New System.Windows.Forms.Panel()
        Me.DGVFIZRA = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblFizraHdr02 = New System.Windows.Forms.Label()
        Me.BttNextUchbFizra = New System.Windows.Forms.Button()
        Me.LblFizraHdr01 = New System.Windows.Forms.Label()
        Me.PanAuto = New System.Windows.Forms.Panel()
        Me.PanAutoUchbSchool = New System.Windows.Forms.Panel()
        Me.PicBoxGrBllSch07 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllSch06 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllSch05 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllSch04 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllSch03 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllSch02 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllSch01 = New System.Windows.Forms.PictureBox()
        Me.TabPanUchbSchool = New System.Windows.Forms.TableLayoutPanel()
        Me.RBttSchlSelctAll = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct06 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct11 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct01 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct02 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct03 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct07 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct05 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct04 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct10 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct09 = New System.Windows.Forms.RadioButton()
        Me.RBttSchlSelct08 = New System.Windows.Forms.RadioButton()
        Me.BttUchbSchoolNext = New System.Windows.Forms.Button()
        Me.LblUchbSchoolHdr = New System.Windows.Forms.Label()
        Me.BttUchbSchoolSelectAll = New System.Windows.Forms.Button()
        Me.BttUchbSchoolListAdd = New System.Windows.Forms.Button()
        Me.BttUchbSchoolSelected = New System.Windows.Forms.Button()
        Me.BttUchbSchoolSelect = New System.Windows.Forms.Button()
        Me.BttUchbSchoolListDel = New System.Windows.Forms.Button()
        Me.DGVUchbSchool = New System.Windows.Forms.DataGridView()
        Me.DGVUchbSchoolProm = New System.Windows.Forms.DataGridView()
        Me.SchPromClmn00 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchPromClmn01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchPromClmn02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchPromClmn03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchPromClmn04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchPromClmn05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SchPromClmn06 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanAutoUchbFPU = New System.Windows.Forms.Panel()
        Me.PicBoxGrBllFpu07 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllFpu06 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllFpu05 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllFpu04 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllFpu03 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllFpu02 = New System.Windows.Forms.PictureBox()
        Me.PicBoxGrBllFpu01 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.RBttFpuSelctAll = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct06 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct11 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct01 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct02 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct03 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct07 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct05 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct04 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct10 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct09 = New System.Windows.Forms.RadioButton()
        Me.RBttFpuSelct08 = New System.Windows.Forms.RadioButton()
        Me.BttUchbFPUNext = New System.Windows.Forms.Button()
        Me.LblUchbFPUHdr = New System.Windows.Forms.Label()
        Me.BttUchbFPUSelectAll = New System.Windows.Forms.Button()
        Me.BttUchbFPUListAdd = New System.Windows.Forms.Button()
        Me.BttUchbFPUSelected = New System.Windows.Forms.Button()
        Me.BttUchbFPUSelect = New System.Windows.Forms.Button()
        Me.BttUchbFPUListDel = New System.Windows.Forms.Button()
        Me.DGVUchbFPU = New System.Windows.Forms.DataGridView()
        Me.DGVUchbFPUProm = New System.Windows.Forms.DataGridView()
        Me.FpuPromClmn00 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FpuPromClmn01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FpuPromClmn02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FpuPromClmn03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FpuPromClmn04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanAutoFirst = New System.Windows.Forms.Panel()
        Me.ChkBoxUchbFpuOldNo = New System.Windows.Forms.CheckBox()
        Me.ChkBoxUchbShcOldNo = New System.Windows.Forms.CheckBox()
        Me.ChkBoxUchbFpuObmnNo = New System.Windows.Forms.CheckBox()
        Me.ChkBoxUchbShcObmnNo = New System.Windows.Forms.CheckBox()
        Me.ChkBoxUchbFpuSpisNo = New System.Windows.Forms.CheckBox()
        Me.ChkBoxUchbShcSpisNo = New System.Windows.Forms.CheckBox()
        Me.ChkBoxUchbFPUSelect = New System.Windows.Forms.CheckBox()
        Me.ChkBoxUchbShcoolAll = New System.Windows.Forms.CheckBox()
        Me.PanAutoFirstSelect02 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.RBttUchbFPU = New System.Windows.Forms.RadioButton()
        Me.RBttUchbScholl = New System.Windows.Forms.RadioButton()
        Me.PanAutoFirstSelect01 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.RBttOldUchGod = New System.Windows.Forms.RadioButton()
        Me.RBttNewUchGod = New System.Windows.Forms.RadioButton()
        Me.BttAutoFirstNext = New System.Windows.Forms.Button()
        Me.LblAutoFirstHdr = New System.Windows.Forms.Label()
        Me.PanAutoKlassy = New System.Windows.Forms.Panel()
        Me.DGVKlassy = New System.Windows.Forms.DataGridView()
        Me.ColKlsNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColKlsA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColKlsB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColKlsV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColKlsG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColKlsD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColKlsE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColKlsAll = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BttAutoKlassyNext = New System.Windows.Forms.Button()
        Me.LblAutoKlassyHdr = New System.Windows.Forms.Label()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxSetSelect.SuspendLayout()
        Me.PanSet12Select.SuspendLayout()
        Me.GrBoxKlassSelect.SuspendLayout()
        Me.GrBoxBtt.SuspendLayout()
        Me.GrBoxKlass00.SuspendLayout()
        CType(Me.DGV_Klass00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass01.SuspendLayout()
        CType(Me.DGV_Klass01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass02.SuspendLayout()
        CType(Me.DGV_Klass02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass03.SuspendLayout()
        CType(Me.DGV_Klass03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass04.SuspendLayout()
        CType(Me.DGV_Klass04, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass05.SuspendLayout()
        CType(Me.DGV_Klass05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass06.SuspendLayout()
        CType(Me.DGV_Klass06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass07.SuspendLayout()
        CType(Me.DGV_Klass07, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass08.SuspendLayout()
        CType(Me.DGV_Klass08, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass09.SuspendLayout()
        CType(Me.DGV_Klass09, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass10.SuspendLayout()
        CType(Me.DGV_Klass10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass11.SuspendLayout()
        CType(Me.DGV_Klass11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlass12.SuspendLayout()
        CType(Me.DGV_Klass12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxKlassAll.SuspendLayout()
        Me.PanGrid.SuspendLayout()
        CType(Me.PicBoxWite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanKlassesSelect.SuspendLayout()
        Me.PanKlassGroup.SuspendLayout()
        Me.PanChkKlasses12.SuspendLayout()
        Me.PanChkKlasses11.SuspendLayout()
        Me.PanChkKlasses10.SuspendLayout()
        Me.PanChkKlasses09.SuspendLayout()
        Me.PanChkKlasses08.SuspendLayout()
        Me.PanChkKlasses07.SuspendLayout()
        Me.PanChkKlasses06.SuspendLayout()
        Me.PanChkKlasses05.SuspendLayout()
        Me.PanChkKlasses04.SuspendLayout()
        Me.PanChkKlasses03.SuspendLayout()
        Me.PanChkKlasses02.SuspendLayout()
        Me.PanChkKlasses01.SuspendLayout()
        Me.PanChkKlasses00.SuspendLayout()
        Me.GrBoxUchbSelected.SuspendLayout()
        Me.PanModeSelect.SuspendLayout()
        CType(Me.PicBoxSelect23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxSelect22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxSelect21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxNoSelectMove23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxNoSelectMove22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxNoSelectMove21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxNoSelect21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxNoSelect22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxNoSelect23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxLock21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxLock22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxLock23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxModeSelectHelp.SuspendLayout()
        Me.PanUchbSelect.SuspendLayout()
        Me.PanDgvEndData.SuspendLayout()
        CType(Me.DGVEndData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanUchbSelectOther.SuspendLayout()
        Me.PanUchbSelect01.SuspendLayout()
        Me.PanUchbSelectIZO.SuspendLayout()
        CType(Me.DGVIZO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanUchbSelectMusic.SuspendLayout()
        CType(Me.DGVMUSIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanUchbSelectTechno.SuspendLayout()
        CType(Me.DGVTECHNO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanUchbSelectFizra.SuspendLayout()
        CType(Me.DGVFIZRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAuto.SuspendLayout()
        Me.PanAutoUchbSchool.SuspendLayout()
        CType(Me.PicBoxGrBllSch07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllSch06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllSch05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllSch04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllSch03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllSch02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllSch01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPanUchbSchool.SuspendLayout()
        CType(Me.DGVUchbSchool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVUchbSchoolProm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAutoUchbFPU.SuspendLayout()
        CType(Me.PicBoxGrBllFpu07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllFpu06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllFpu05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllFpu04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllFpu03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllFpu02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxGrBllFpu01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DGVUchbFPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVUchbFPUProm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAutoFirst.SuspendLayout()
        Me.PanAutoFirstSelect02.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PanAutoFirstSelect01.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.PanAutoKlassy.SuspendLayout()
        CType(Me.DGVKlassy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(1030, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 86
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
        Me.BttWinState.TabIndex = 100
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
        Me.PanBttClose.TabIndex = 84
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
        Me.BttClose.TabIndex = 101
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
        Me.LblNameForm.Size = New System.Drawing.Size(1084, 21)
        Me.LblNameForm.TabIndex = 85
        Me.LblNameForm.Text = "Сводный отчет по книгообеспеченности - "
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.PrBarAutoJob)
        Me.PanBackGround.Controls.Add(Me.LblProcessingAutoHdr)
        Me.PanBackGround.Controls.Add(Me.PicBoxLogo)
        Me.PanBackGround.Enabled = False
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(1080, 650)
        Me.PanBackGround.TabIndex = 87
        Me.PanBackGround.Visible = False
        '
        'PrBarAutoJob
        '
        Me.PrBarAutoJob.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrBarAutoJob.Location = New System.Drawing.Point(0, 645)
        Me.PrBarAutoJob.Maximum = 150
        Me.PrBarAutoJob.Name = "PrBarAutoJob"
        Me.PrBarAutoJob.Size = New System.Drawing.Size(1080, 5)
        Me.PrBarAutoJob.TabIndex = 118
        '
        'LblProcessingAutoHdr
        '
        Me.LblProcessingAutoHdr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessingAutoHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblProcessingAutoHdr.Location = New System.Drawing.Point(290, 55)
        Me.LblProcessingAutoHdr.Name = "LblProcessingAutoHdr"
        Me.LblProcessingAutoHdr.Size = New System.Drawing.Size(768, 102)
        Me.LblProcessingAutoHdr.TabIndex = 1
        Me.LblProcessingAutoHdr.Text = "Выполняется автоматический расчет обеспеченности"
        Me.LblProcessingAutoHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicBoxLogo
        '
        Me.PicBoxLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PicBoxLogo.Image = My.Resources.Resource1.Logo
        Me.PicBoxLogo.Location = New System.Drawing.Point(50, 200)
        Me.PicBoxLogo.Name = "PicBoxLogo"
        Me.PicBoxLogo.Size = New System.Drawing.Size(600, 341)
        Me.PicBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxLogo.TabIndex = 0
        Me.PicBoxLogo.TabStop = False
        '
        'GrBoxSetSelect
        '
        Me.GrBoxSetSelect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxSetSelect.BackColor = System.Drawing.Color.White
        Me.GrBoxSetSelect.Controls.Add(Me.ChkBoxSpisannye)
        Me.GrBoxSetSelect.Controls.Add(Me.ChkBoxReqType)
        Me.GrBoxSetSelect.Controls.Add(Me.ChkBoxOlded)
        Me.GrBoxSetSelect.Controls.Add(Me.ChkBoxObmen)
        Me.GrBoxSetSelect.Controls.Add(Me.PanSet12Select)
        Me.GrBoxSetSelect.Controls.Add(Me.BttDataNewReading)
        Me.GrBoxSetSelect.Controls.Add(Me.LblParallelUchKolvoValue)
        Me.GrBoxSetSelect.Controls.Add(Me.LblParallelUchKolvoHeader)
        Me.GrBoxSetSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxSetSelect.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSetSelect.Location = New System.Drawing.Point(905, 385)
        Me.GrBoxSetSelect.Name = "GrBoxSetSelect"
        Me.GrBoxSetSelect.Size = New System.Drawing.Size(165, 259)
        Me.GrBoxSetSelect.TabIndex = 92
        Me.GrBoxSetSelect.TabStop = False
        Me.GrBoxSetSelect.Text = "ДОПОЛНИТЕЛЬНО"
        '
        'ChkBoxSpisannye
        '
        Me.ChkBoxSpisannye.AutoSize = True
        Me.ChkBoxSpisannye.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxSpisannye.Location = New System.Drawing.Point(4, 140)
        Me.ChkBoxSpisannye.Name = "ChkBoxSpisannye"
        Me.ChkBoxSpisannye.Size = New System.Drawing.Size(124, 20)
        Me.ChkBoxSpisannye.TabIndex = 33
        Me.ChkBoxSpisannye.Text = "Без списанных"
        Me.ChkBoxSpisannye.UseVisualStyleBackColor = True
        '
        'ChkBoxReqType
        '
        Me.ChkBoxReqType.AutoSize = True
        Me.ChkBoxReqType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxReqType.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxReqType.Location = New System.Drawing.Point(4, 65)
        Me.ChkBoxReqType.Name = "ChkBoxReqType"
        Me.ChkBoxReqType.Size = New System.Drawing.Size(157, 20)
        Me.ChkBoxReqType.TabIndex = 32
        Me.ChkBoxReqType.Text = "Объединять партии"
        Me.ChkBoxReqType.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ChkBoxReqType.UseVisualStyleBackColor = True
        '
        'ChkBoxOlded
        '
        Me.ChkBoxOlded.AutoSize = True
        Me.ChkBoxOlded.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxOlded.Location = New System.Drawing.Point(4, 115)
        Me.ChkBoxOlded.Name = "ChkBoxOlded"
        Me.ChkBoxOlded.Size = New System.Drawing.Size(132, 20)
        Me.ChkBoxOlded.TabIndex = 31
        Me.ChkBoxOlded.Text = "Без устаревших"
        Me.ChkBoxOlded.UseVisualStyleBackColor = True
        '
        'ChkBoxObmen
        '
        Me.ChkBoxObmen.AutoSize = True
        Me.ChkBoxObmen.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxObmen.Location = New System.Drawing.Point(4, 90)
        Me.ChkBoxObmen.Name = "ChkBoxObmen"
        Me.ChkBoxObmen.Size = New System.Drawing.Size(155, 20)
        Me.ChkBoxObmen.TabIndex = 30
        Me.ChkBoxObmen.Text = "Учесть обмен.фонд"
        Me.ChkBoxObmen.UseVisualStyleBackColor = True
        '
        'PanSet12Select
        '
        Me.PanSet12Select.Controls.Add(Me.ChkBoxKlass12Set)
        Me.PanSet12Select.Controls.Add(Me.RBttKl12Set12Only)
        Me.PanSet12Select.Controls.Add(Me.RBttKl12Set101112)
        Me.PanSet12Select.Location = New System.Drawing.Point(2, 180)
        Me.PanSet12Select.Name = "PanSet12Select"
        Me.PanSet12Select.Size = New System.Drawing.Size(160, 75)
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
        'RBttKl12Set12Only
        '
        Me.RBttKl12Set12Only.AutoSize = True
        Me.RBttKl12Set12Only.Enabled = False
        Me.RBttKl12Set12Only.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKl12Set12Only.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKl12Set12Only.Location = New System.Drawing.Point(16, 23)
        Me.RBttKl12Set12Only.Name = "RBttKl12Set12Only"
        Me.RBttKl12Set12Only.Size = New System.Drawing.Size(142, 17)
        Me.RBttKl12Set12Only.TabIndex = 26
        Me.RBttKl12Set12Only.Text = "Учебники 12-х классов"
        Me.RBttKl12Set12Only.UseVisualStyleBackColor = True
        '
        'RBttKl12Set101112
        '
        Me.RBttKl12Set101112.Enabled = False
        Me.RBttKl12Set101112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttKl12Set101112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKl12Set101112.Location = New System.Drawing.Point(16, 33)
        Me.RBttKl12Set101112.Name = "RBttKl12Set101112"
        Me.RBttKl12Set101112.Size = New System.Drawing.Size(140, 41)
        Me.RBttKl12Set101112.TabIndex = 27
        Me.RBttKl12Set101112.Text = "Учебники 12х, 11х и 10х - 11х классов"
        Me.RBttKl12Set101112.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.RBttKl12Set101112.UseVisualStyleBackColor = True
        '
        'BttDataNewReading
        '
        Me.BttDataNewReading.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDataNewReading.Enabled = False
        Me.BttDataNewReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDataNewReading.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttDataNewReading.Location = New System.Drawing.Point(5, 936)
        Me.BttDataNewReading.Name = "BttDataNewReading"
        Me.BttDataNewReading.Size = New System.Drawing.Size(155, 30)
        Me.BttDataNewReading.TabIndex = 19
        Me.BttDataNewReading.Text = "ОБНОВИТЬ ДАННЫЕ"
        Me.BttDataNewReading.UseVisualStyleBackColor = True
        '
        'LblParallelUchKolvoValue
        '
        Me.LblParallelUchKolvoValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelUchKolvoValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblParallelUchKolvoValue.Location = New System.Drawing.Point(84, 20)
        Me.LblParallelUchKolvoValue.Name = "LblParallelUchKolvoValue"
        Me.LblParallelUchKolvoValue.Size = New System.Drawing.Size(80, 32)
        Me.LblParallelUchKolvoValue.TabIndex = 1
        Me.LblParallelUchKolvoValue.Text = "0000"
        Me.LblParallelUchKolvoValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblParallelUchKolvoHeader
        '
        Me.LblParallelUchKolvoHeader.AutoSize = True
        Me.LblParallelUchKolvoHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelUchKolvoHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblParallelUchKolvoHeader.Location = New System.Drawing.Point(2, 30)
        Me.LblParallelUchKolvoHeader.Name = "LblParallelUchKolvoHeader"
        Me.LblParallelUchKolvoHeader.Size = New System.Drawing.Size(80, 18)
        Me.LblParallelUchKolvoHeader.TabIndex = 0
        Me.LblParallelUchKolvoHeader.Text = "Учащихся:"
        '
        'GrBoxKlassSelect
        '
        Me.GrBoxKlassSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlassSelect.BackColor = System.Drawing.Color.White
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect0)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect12)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelectAll)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect8)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect4)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect11)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect10)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect7)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect6)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect9)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect3)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect5)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect2)
        Me.GrBoxKlassSelect.Controls.Add(Me.RBttKlassSelect1)
        Me.GrBoxKlassSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxKlassSelect.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxKlassSelect.Location = New System.Drawing.Point(905, 50)
        Me.GrBoxKlassSelect.Name = "GrBoxKlassSelect"
        Me.GrBoxKlassSelect.Size = New System.Drawing.Size(165, 185)
        Me.GrBoxKlassSelect.TabIndex = 91
        Me.GrBoxKlassSelect.TabStop = False
        Me.GrBoxKlassSelect.Text = "ПАРАЛЛЕЛЬ"
        '
        'RBttKlassSelect0
        '
        Me.RBttKlassSelect0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttKlassSelect0.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttKlassSelect0.Enabled = False
        Me.RBttKlassSelect0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttKlassSelect0.Location = New System.Drawing.Point(5, 20)
        Me.RBttKlassSelect0.Name = "RBttKlassSelect0"
        Me.RBttKlassSelect0.Size = New System.Drawing.Size(156, 26)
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
        Me.RBttKlassSelect12.Location = New System.Drawing.Point(125, 114)
        Me.RBttKlassSelect12.Name = "RBttKlassSelect12"
        Me.RBttKlassSelect12.Size = New System.Drawing.Size(36, 28)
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
        Me.RBttKlassSelectAll.Location = New System.Drawing.Point(5, 146)
        Me.RBttKlassSelectAll.Name = "RBttKlassSelectAll"
        Me.RBttKlassSelectAll.Size = New System.Drawing.Size(156, 26)
        Me.RBttKlassSelectAll.TabIndex = 12
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub

End Class
