Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    'First part of the designer code: creates the controls and components that
    'InitializeComponentPart2..5 configure, lays out the main menu, then runs the other parts
    '(Part5 adds the top-level controls, sets the form's own properties and resumes layout).
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Menu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuMenuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExitProg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModeAccessPas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModeEditNoPin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMenuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUserInterface = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMenuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSaveFileExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDefoltInterface = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInstruction = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSuggestion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportError = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMenuWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerPinBlock = New System.Windows.Forms.Timer(Me.components)
        Me.mnuKlassList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreateNewYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreateClassCard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelAllKlass = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOpenCardKlass = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUchebnikList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOpenCardBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDolghniki = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDolgReminder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRealTimeFPU = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPotrebnost = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPostuplenie = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectBooks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuObmen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSeeExcellFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenFileExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCloseFileExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFullProgReset = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPrepodyList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditListPrepod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAddOnePrepod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelOnePrepod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEditPhotoPrepod = New System.Windows.Forms.ToolStripMenuItem()
        Me.TPanSmallSdw = New System.Windows.Forms.Panel()
        Me.mnuTPanVisible = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTPanSmall = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTPanLarge = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTPanSeeOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTPanSeeOn = New System.Windows.Forms.ToolStripMenuItem()
        Me.TPanLargeSdw = New System.Windows.Forms.Panel()
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerNotes = New System.Windows.Forms.Timer(Me.components)
        Me.mnuSpisanie = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.TPanSmall = New System.Windows.Forms.Panel()
        Me.BttMnuSpisanie32 = New System.Windows.Forms.Button()
        Me.BttMnuDolgInfo32 = New System.Windows.Forms.Button()
        Me.BttMnuOtchety32 = New System.Windows.Forms.Button()
        Me.BttMnuPostuplenie32 = New System.Windows.Forms.Button()
        Me.BttMnuPotrebnost32 = New System.Windows.Forms.Button()
        Me.BttMnuObmen32 = New System.Windows.Forms.Button()
        Me.BttMnuSelectionBooks32 = New System.Windows.Forms.Button()
        Me.BttMnuOpenListBookCard32 = New System.Windows.Forms.Button()
        Me.BttMnuBookGranted32 = New System.Windows.Forms.Button()
        Me.BttMnuCreateBookCard32 = New System.Windows.Forms.Button()
        Me.BttMnuSeeShortDB32 = New System.Windows.Forms.Button()
        Me.BttMnuSeeExistDB32 = New System.Windows.Forms.Button()
        Me.BttMnuEditKlassCard32 = New System.Windows.Forms.Button()
        Me.BttMnuOpenKlassCard32 = New System.Windows.Forms.Button()
        Me.BttMnuCreateNewUchYear32 = New System.Windows.Forms.Button()
        Me.BttMnuDestroyUchYear32 = New System.Windows.Forms.Button()
        Me.BttMnuEditPhotoPrepod32 = New System.Windows.Forms.Button()
        Me.BttMnuRemoveOnePrepod32 = New System.Windows.Forms.Button()
        Me.BttMnuAddOnePrepod32 = New System.Windows.Forms.Button()
        Me.BttMnuEditListPrepod32 = New System.Windows.Forms.Button()
        Me.BttMnuSaveFile32 = New System.Windows.Forms.Button()
        Me.BttMnuOpenFile32 = New System.Windows.Forms.Button()
        Me.TPanLarge = New System.Windows.Forms.Panel()
        Me.BttMnuSpisanie48 = New System.Windows.Forms.Button()
        Me.BttMnuDolgInfo48 = New System.Windows.Forms.Button()
        Me.BttMnuOtchety48 = New System.Windows.Forms.Button()
        Me.BttMnuPostuplenie48 = New System.Windows.Forms.Button()
        Me.BttMnuPotrebnost48 = New System.Windows.Forms.Button()
        Me.BttMnuObmen48 = New System.Windows.Forms.Button()
        Me.BttMnuSelectionBooks48 = New System.Windows.Forms.Button()
        Me.BttMnuOpenListBookCard48 = New System.Windows.Forms.Button()
        Me.BttMnuBookGranted48 = New System.Windows.Forms.Button()
        Me.BttMnuCreateBookCard48 = New System.Windows.Forms.Button()
        Me.BttMnuSeeShortDB48 = New System.Windows.Forms.Button()
        Me.BttMnuSeeExistDB48 = New System.Windows.Forms.Button()
        Me.BttMnuEditKlassCard48 = New System.Windows.Forms.Button()
        Me.BttMnuOpenKlassCard48 = New System.Windows.Forms.Button()
        Me.BttMnuCreateNewUchYear48 = New System.Windows.Forms.Button()
        Me.BttMnuDestroyUchYear48 = New System.Windows.Forms.Button()
        Me.BttMnuEditPhotoPrepod48 = New System.Windows.Forms.Button()
        Me.BttMnuRemoveOnePrepod48 = New System.Windows.Forms.Button()
        Me.BttMnuAddOnePrepod48 = New System.Windows.Forms.Button()
        Me.BttMnuEditListPrepod48 = New System.Windows.Forms.Button()
        Me.BttMnuSaveFile48 = New System.Windows.Forms.Button()
        Me.BttMnuOpenFile48 = New System.Windows.Forms.Button()
        Me.mnuSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBooksDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNoFPU = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBooksEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbonement = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGrantBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbonemetPrepod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbonementUchenik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSrvConct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSrvDisConct = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanStatusBar = New System.Windows.Forms.Panel()
        Me.PicBoxSrvCnctOff = New System.Windows.Forms.PictureBox()
        Me.mnuChat = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuBackUpsBD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuWriteOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.PicBoxSrvCnctOn = New System.Windows.Forms.PictureBox()
        Me.mnuCreateCardBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReqAddInFPU = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape20 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape19 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape18 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape17 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape16 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape15 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.mnuDelBD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuWriteOffReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenOutSrv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenOutLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenInSrv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenInLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenReturnMy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenReturnMyAuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenReturnMyHands = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenReturnForeign = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenReturnForeignAuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenReturnForeignHands = New System.Windows.Forms.ToolStripMenuItem()
        Me.BttMnuOtchtObespech32 = New System.Windows.Forms.Button()
        Me.BttMnuOtchtObespech48 = New System.Windows.Forms.Button()
        Me.mnuOtchtObespech = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanMessage = New System.Windows.Forms.Panel()
        Me.BttSeeMessage = New System.Windows.Forms.Button()
        Me.BttSeeMyNotes = New System.Windows.Forms.Button()
        Me.BttSeeVersionInfo = New System.Windows.Forms.Button()
        Me.BttSeeHelper = New System.Windows.Forms.Button()
        Me.PanMyNotes = New System.Windows.Forms.Panel()
        Me.PanVersionInfo = New System.Windows.Forms.Panel()
        Me.PanHelper = New System.Windows.Forms.Panel()
        Me.PanMessageClose = New System.Windows.Forms.Panel()
        Me.BttMessageClose = New System.Windows.Forms.Button()
        Me.LblMessageHeader = New System.Windows.Forms.Label()
        Me.PanMyNotesClose = New System.Windows.Forms.Panel()
        Me.BttMyNotesClose = New System.Windows.Forms.Button()
        Me.LblMyNotesHeader = New System.Windows.Forms.Label()
        Me.PanVersionInfoClose = New System.Windows.Forms.Panel()
        Me.BttVersionInfoClose = New System.Windows.Forms.Button()
        Me.LblVersionInfoHeader = New System.Windows.Forms.Label()
        Me.PanHelperClose = New System.Windows.Forms.Panel()
        Me.BttHelperClose = New System.Windows.Forms.Button()
        Me.LblHelperHeader = New System.Windows.Forms.Label()
        Me.mnuPageInform = New System.Windows.Forms.ToolStripMenuItem()
        Me.BttSeeDolgi = New System.Windows.Forms.Button()
        Me.PanDolgi = New System.Windows.Forms.Panel()
        Me.PanDolgiClose = New System.Windows.Forms.Panel()
        Me.BttDolgiClose = New System.Windows.Forms.Button()
        Me.LblDolgiHeader = New System.Windows.Forms.Label()
        Me.PanInfoBackGrnd = New System.Windows.Forms.Panel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMyNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblFieldSeeOff = New System.Windows.Forms.Label()
        Me.LblSumDolg = New System.Windows.Forms.Label()
        Me.LblDolgHeader = New System.Windows.Forms.Label()
        Me.LblDolgText = New System.Windows.Forms.Label()
        Me.LblNoDolg = New System.Windows.Forms.Label()
        Me.DGVDlgKlss = New System.Windows.Forms.DataGridView()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuHotHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVersionInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BttCreateNwNote = New System.Windows.Forms.Button()
        Me.WebBrNotes = New System.Windows.Forms.WebBrowser()
        Me.WebBrInfo = New System.Windows.Forms.WebBrowser()
        Me.WebBrVerPO = New System.Windows.Forms.WebBrowser()
        Me.WebBrHelp = New System.Windows.Forms.WebBrowser()
        Me.BttMsgCity = New System.Windows.Forms.Button()
        Me.BttMsgAll = New System.Windows.Forms.Button()
        Me.WebBrInfoCity = New System.Windows.Forms.WebBrowser()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCreateReportError = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblNoConnect1 = New System.Windows.Forms.Label()
        Me.LblNoConnect2 = New System.Windows.Forms.Label()
        Me.LblNoNotes = New System.Windows.Forms.Label()
        Me.TimerTestInet = New System.Windows.Forms.Timer(Me.components)
        Me.mnuModeEditPin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModeAccessNoPas = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDtbSeePin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDtbSeeNoPin = New System.Windows.Forms.ToolStripMenuItem()
        Me.PicBoxSeeNotes = New System.Windows.Forms.PictureBox()
        Me.mnuDowloadCovers = New System.Windows.Forms.ToolStripMenuItem()
        Me.DGVDlgAbnmUch = New System.Windows.Forms.DataGridView()
        Me.DGVDlgAbnmPrpd = New System.Windows.Forms.DataGridView()
        Me.BttSeeDlgAbnmUch = New System.Windows.Forms.Button()
        Me.BttSeeDlgAbnmPrpd = New System.Windows.Forms.Button()
        Me.BttSeeDlgKlss = New System.Windows.Forms.Button()
        Me.PicBoxSeeDolg = New System.Windows.Forms.PictureBox()
        Me.LblDolgSeeInfo = New System.Windows.Forms.Label()
        Me.LblStatusInfoMove = New System.Windows.Forms.Label()
        Me.TxBoxBlackRec01 = New System.Windows.Forms.TextBox()
        Me.TxBoxBlackRec02 = New System.Windows.Forms.TextBox()
        Me.TxBoxBlackRec03 = New System.Windows.Forms.TextBox()
        Me.mnuBlackRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.BttBlackRec32 = New System.Windows.Forms.Button()
        Me.BttBlRec01Wite = New System.Windows.Forms.Button()
        Me.BttBlRec01Red = New System.Windows.Forms.Button()
        Me.BttBlRec01Green = New System.Windows.Forms.Button()
        Me.BttBlRec03Red = New System.Windows.Forms.Button()
        Me.BttBlRec02Red = New System.Windows.Forms.Button()
        Me.BttBlRec03Green = New System.Windows.Forms.Button()
        Me.BttBlRec02Green = New System.Windows.Forms.Button()
        Me.BttBlRec03Wite = New System.Windows.Forms.Button()
        Me.BttBlRec02Wite = New System.Windows.Forms.Button()
        Me.BttBlackRec48 = New System.Windows.Forms.Button()
        Me.PanBlackRec01 = New System.Windows.Forms.Panel()
        Me.PanBlackRec02 = New System.Windows.Forms.Panel()
        Me.PanBlackRec03 = New System.Windows.Forms.Panel()
        Me.PanBlackRec01_1 = New System.Windows.Forms.Panel()
        Me.PanBlackRec02_1 = New System.Windows.Forms.Panel()
        Me.PanBlackRec03_1 = New System.Windows.Forms.Panel()
        Me.BttBlRecMinus01 = New System.Windows.Forms.Button()
        Me.BttBlRecMinus02 = New System.Windows.Forms.Button()
        Me.BttBlRecMinus03 = New System.Windows.Forms.Button()
        Me.PicBoxNew01 = New System.Windows.Forms.PictureBox()
        Me.mnuOrderSrvClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLicenziya = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObmenClosePublic = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblStatusProg = New System.Windows.Forms.LinkLabel()
        Me.mnuSeeServFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKSU = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReturnBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblNoConnect3 = New System.Windows.Forms.Label()
        Me.LblStatusLicKey = New System.Windows.Forms.LinkLabel()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConnctLanBD = New System.Windows.Forms.ToolStripMenuItem()
        Me.PicBoxLanDbConnct = New System.Windows.Forms.PictureBox()
        Me.MnuModeProgClient = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuModeProgCenter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.LblIndicationMode = New System.Windows.Forms.Label()
        Me.mnuObespechOtherOU = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPotrebnostOtherOU = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeeServFilePotrbnst = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeeServFileObspchnst = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOpenShortDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenExistDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHandsCreateCardBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.PanBarCode = New System.Windows.Forms.Panel()
        Me.TxBoxBarCodeCmd = New System.Windows.Forms.TextBox()
        Me.СканерToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.НастройкаСканераToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ТестСканераToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РаботатьСоСканеромToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РаботатьБезСканераToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Menu1.SuspendLayout()
        Me.TPanSmallSdw.SuspendLayout()
        Me.TPanSmall.SuspendLayout()
        Me.TPanLargeSdw.SuspendLayout()
        Me.TPanLarge.SuspendLayout()
        Me.PanStatusBar.SuspendLayout()
        CType(Me.PicBoxSeeNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxSeeDolg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxSrvCnctOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxSrvCnctOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxLanDbConnct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanMessage.SuspendLayout()
        Me.PanMessageClose.SuspendLayout()
        Me.PanMyNotes.SuspendLayout()
        Me.PanMyNotesClose.SuspendLayout()
        Me.PanVersionInfo.SuspendLayout()
        Me.PanVersionInfoClose.SuspendLayout()
        Me.PanHelper.SuspendLayout()
        Me.PanHelperClose.SuspendLayout()
        Me.PanDolgi.SuspendLayout()
        Me.PanDolgiClose.SuspendLayout()
        CType(Me.DGVDlgAbnmUch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVDlgAbnmPrpd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVDlgKlss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanInfoBackGrnd.SuspendLayout()
        CType(Me.PicBoxNew01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBlackRec01.SuspendLayout()
        Me.PanBlackRec01_1.SuspendLayout()
        Me.PanBlackRec02.SuspendLayout()
        Me.PanBlackRec02_1.SuspendLayout()
        Me.PanBlackRec03.SuspendLayout()
        Me.PanBlackRec03_1.SuspendLayout()
        Me.PanBarCode.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.Menu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMenuFile, Me.mnuMenuEdit, Me.mnuMenuView, Me.mnuPrepodyList, Me.mnuKlassList, Me.mnuUchebnikList, Me.mnuAbonement, Me.mnuMenuInfo, Me.mnuMenuWindow, Me.СканерToolStripMenuItem, Me.mnuMenuHelp})
        Me.Menu1.Location = New System.Drawing.Point(0, 0)
        Me.Menu1.Name = "Menu1"
        Me.Menu1.Size = New System.Drawing.Size(1084, 24)
        Me.Menu1.TabIndex = 0
        Me.mnuMenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenFileExcel, Me.mnuSaveFileExcel, Me.mnuCloseFileExcel, Me.mnuSeparator2, Me.mnuConnctLanBD, Me.ToolStripSeparator9, Me.mnuBackUpsBD, Me.mnuDelBD, Me.mnuSeparator3, Me.mnuExitProg})
        Me.mnuMenuFile.Name = "mnuMenuFile"
        Me.mnuMenuFile.Text = "&Файл"
        Me.mnuOpenFileExcel.Name = "mnuOpenFileExcel"
        Me.mnuOpenFileExcel.Text = "Открыть файл .xlsx"
        Me.mnuSaveFileExcel.Enabled = False
        Me.mnuSaveFileExcel.Name = "mnuSaveFileExcel"
        Me.mnuSaveFileExcel.Text = "Сохранить файл"
        Me.mnuCloseFileExcel.Enabled = False
        Me.mnuCloseFileExcel.Name = "mnuCloseFileExcel"
        Me.mnuCloseFileExcel.Text = "Закрыть файл"
        Me.mnuSeparator2.Name = "mnuSeparator2"
        Me.mnuConnctLanBD.Name = "mnuConnctLanBD"
        Me.mnuConnctLanBD.Text = "Подключиться к удаленной БД"
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.mnuBackUpsBD.Name = "mnuBackUpsBD"
        Me.mnuBackUpsBD.Text = "Резервные копии базы данных"
        Me.mnuDelBD.Name = "mnuDelBD"
        Me.mnuDelBD.Text = "Очистить базу данных"
        Me.mnuSeparator3.Name = "mnuSeparator3"
        Me.mnuExitProg.Name = "mnuExitProg"
        Me.mnuExitProg.Text = "Выход"
        Me.mnuMenuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetEdit, Me.mnuSeparator4, Me.mnuSrvConct, Me.mnuSrvDisConct, Me.mnuSeparator7, Me.MnuModeProgClient, Me.MnuModeProgCenter, Me.ToolStripSeparator10, Me.mnuModeAccessPas, Me.mnuModeAccessNoPas, Me.mnuSeparator8, Me.mnuModeEditPin, Me.mnuModeEditNoPin, Me.mnuSeparator9, Me.mnuDtbSeePin, Me.mnuDtbSeeNoPin, Me.mnuSeparator19, Me.mnuFullProgReset})
        Me.mnuMenuEdit.Name = "mnuMenuEdit"
        Me.mnuMenuEdit.Text = "&Правка"
        Me.mnuSetEdit.Name = "mnuSetEdit"
        Me.mnuSetEdit.Text = "Установки"
        Me.mnuSeparator4.Name = "mnuSeparator4"
        Me.mnuSrvConct.Name = "mnuSrvConct"
        Me.mnuSrvConct.Text = "Подключиться к серверу"
        Me.mnuSrvDisConct.Enabled = False
        Me.mnuSrvDisConct.Name = "mnuSrvDisConct"
        Me.mnuSrvDisConct.Text = "Отключиться от сервера"
        Me.mnuSeparator7.Name = "mnuSeparator7"
        Me.MnuModeProgClient.Name = "MnuModeProgClient"
        Me.MnuModeProgClient.Text = "Режим «Клиент» (подготовка отчетов)"
        Me.MnuModeProgCenter.Name = "MnuModeProgCenter"
        Me.MnuModeProgCenter.Text = "Режим «Центр» (обработка отчетов)"
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.mnuModeAccessPas.Name = "mnuModeAccessPas"
        Me.mnuModeAccessPas.Text = "Вход в программу по паролю"
        Me.mnuModeAccessNoPas.Name = "mnuModeAccessNoPas"
        Me.mnuModeAccessNoPas.Text = "Вход в программу без пароля"
        Me.mnuSeparator8.Name = "mnuSeparator8"
        Me.mnuModeEditPin.Name = "mnuModeEditPin"
        Me.mnuModeEditPin.Text = "Редактирование данных по ПИН-коду"
        Me.mnuModeEditNoPin.Name = "mnuModeEditNoPin"
        Me.mnuModeEditNoPin.Text = "Редактирование данных без ПИН-кода"
        Me.mnuSeparator9.Name = "mnuSeparator9"
        Me.mnuDtbSeePin.Name = "mnuDtbSeePin"
        Me.mnuDtbSeePin.Text = "Просмотр данных по ПИН-коду"
        Me.mnuDtbSeeNoPin.Name = "mnuDtbSeeNoPin"
        Me.mnuDtbSeeNoPin.Text = "Просмотр данных без ПИН-кода"
        Me.mnuSeparator19.Name = "mnuSeparator19"
        Me.mnuFullProgReset.Name = "mnuFullProgReset"
        Me.mnuFullProgReset.Text = "Полный сброс программы"
        Me.mnuMenuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDefoltInterface, Me.mnuUserInterface, Me.mnuSeparator13, Me.mnuTPanVisible})
        Me.mnuMenuView.Name = "mnuMenuView"
        Me.mnuMenuView.Text = "&Вид"
        Me.mnuDefoltInterface.Name = "mnuDefoltInterface"
        Me.mnuDefoltInterface.Text = "Стандартный интерфейс"
        Me.mnuUserInterface.Name = "mnuUserInterface"
        Me.mnuUserInterface.Text = "Пользовательский интерфейс"
        Me.mnuSeparator13.Name = "mnuSeparator13"
        Me.mnuTPanVisible.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTPanSeeOn, Me.mnuTPanSeeOff, Me.mnuSeparator14, Me.mnuTPanSmall, Me.mnuTPanLarge})
        Me.mnuTPanVisible.Name = "mnuTPanVisible"
        Me.mnuTPanVisible.Text = "Графическая панель"
        Me.mnuTPanSeeOn.Name = "mnuTPanSeeOn"
        Me.mnuTPanSeeOn.Text = "Показать"
        Me.mnuTPanSeeOff.Name = "mnuTPanSeeOff"
        Me.mnuTPanSeeOff.Text = "Скрыть"
        Me.mnuSeparator14.Name = "mnuSeparator14"
        Me.mnuTPanSmall.Name = "mnuTPanSmall"
        Me.mnuTPanSmall.Text = "Малые значки"
        Me.mnuTPanLarge.Name = "mnuTPanLarge"
        Me.mnuTPanLarge.Text = "Большие значки"
        Me.mnuPrepodyList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditListPrepod, Me.mnuSeparator11, Me.mnuAddOnePrepod, Me.mnuDelOnePrepod, Me.mnuSeparator15, Me.mnuEditPhotoPrepod})
        Me.mnuPrepodyList.Name = "mnuPrepodyList"
        Me.mnuPrepodyList.Text = "&Учителя"
        Me.mnuEditListPrepod.Name = "mnuEditListPrepod"
        Me.mnuEditListPrepod.Text = "Редактировать список учителей"
        Me.mnuSeparator11.Name = "mnuSeparator11"
        Me.mnuAddOnePrepod.Name = "mnuAddOnePrepod"
        Me.mnuAddOnePrepod.Text = "Добавить одного учителя"
        Me.mnuDelOnePrepod.Name = "mnuDelOnePrepod"
        Me.mnuDelOnePrepod.Text = "Удалить одного учителя"
        Me.mnuSeparator15.Name = "mnuSeparator15"
        Me.mnuEditPhotoPrepod.Name = "mnuEditPhotoPrepod"
        Me.mnuEditPhotoPrepod.Text = "Изменить фото учителя"
        Me.mnuKlassList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCreateNewYear, Me.mnuDelAllKlass, Me.mnuSeparator10, Me.mnuCreateClassCard, Me.mnuOpenCardKlass})
        Me.mnuKlassList.Name = "mnuKlassList"
        Me.mnuKlassList.Text = "&Классы"
        Me.mnuCreateNewYear.Name = "mnuCreateNewYear"
        Me.mnuCreateNewYear.Text = "Сформировать классы на год"
        Me.mnuDelAllKlass.Name = "mnuDelAllKlass"
        Me.mnuDelAllKlass.Text = "Расформировать учебный год"
        Me.mnuSeparator10.Name = "mnuSeparator10"
        Me.mnuCreateClassCard.Name = "mnuCreateClassCard"
        Me.mnuCreateClassCard.Text = "Редактировать карточку класса"
        Me.mnuOpenCardKlass.Name = "mnuOpenCardKlass"
        Me.mnuOpenCardKlass.Text = "Открыть картотеку классов"
        Me.mnuUchebnikList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCreateCardBook, Me.mnuHandsCreateCardBook, Me.ToolStripSeparator12, Me.mnuRealTimeFPU, Me.mnuNoFPU, Me.mnuReqAddInFPU, Me.mnuDowloadCovers, Me.ToolStripSeparator1, Me.mnuOpenCardBook, Me.mnuBooksEdit, Me.mnuBooksDel, Me.mnuSeparator17, Me.mnuSelectBooks, Me.mnuGrantBook, Me.mnuReturnBook, Me.mnuSeparator20, Me.mnuWriteOff, Me.mnuWriteOffReturn, Me.mnuSeparator21, Me.mnuObmenOut, Me.mnuObmenIn, Me.mnuObmenReturnMy, Me.mnuObmenReturnForeign, Me.ToolStripSeparator7, Me.mnuObmenClosePublic, Me.mnuOrderSrvClose})
        Me.mnuUchebnikList.Name = "mnuUchebnikList"
        Me.mnuUchebnikList.Text = "У&чебники"
        Me.mnuCreateCardBook.Name = "mnuCreateCardBook"
        Me.mnuCreateCardBook.Text = "Создать карточку учебника"
        Me.mnuHandsCreateCardBook.Name = "mnuHandsCreateCardBook"
        Me.mnuHandsCreateCardBook.Text = "Добавить учебник вручную"
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.mnuRealTimeFPU.Name = "mnuRealTimeFPU"
        Me.mnuRealTimeFPU.Text = "Федеральный перечень учебников"
        Me.mnuNoFPU.Name = "mnuNoFPU"
        Me.mnuNoFPU.Text = "Учебники вне перечня"
        Me.mnuReqAddInFPU.Name = "mnuReqAddInFPU"
        Me.mnuReqAddInFPU.Text = "Заявка на включение учебника в перечень"
        Me.mnuDowloadCovers.Name = "mnuDowloadCovers"
        Me.mnuDowloadCovers.Text = "Загрузить обложки учебников"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.mnuOpenCardBook.Name = "mnuOpenCardBook"
        Me.mnuOpenCardBook.Text = "Открыть картотеку учебников"
        Me.mnuBooksEdit.Name = "mnuBooksEdit"
        Me.mnuBooksEdit.Text = "Редактировать карточку учебника"
        Me.mnuBooksDel.Name = "mnuBooksDel"
        Me.mnuBooksDel.Text = "Удалить сведения об учебниках"
        Me.mnuSeparator17.Name = "mnuSeparator17"
        Me.mnuSelectBooks.Name = "mnuSelectBooks"
        Me.mnuSelectBooks.Text = "Подбор учебников"
        Me.mnuGrantBook.Name = "mnuGrantBook"
        Me.mnuGrantBook.Text = "Выдать учебники"
        Me.mnuReturnBook.Name = "mnuReturnBook"
        Me.mnuReturnBook.Text = "Вернуть учебники"
        Me.mnuSeparator20.Name = "mnuSeparator20"
        Me.mnuWriteOff.Name = "mnuWriteOff"
        Me.mnuWriteOff.Text = "Списать учебники"
        Me.mnuWriteOffReturn.Name = "mnuWriteOffReturn"
        Me.mnuWriteOffReturn.Text = "Отменить списание учебников"
        Me.mnuSeparator21.Name = "mnuSeparator21"
        Me.mnuObmenOut.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuObmenOutSrv, Me.mnuObmenOutLocal})
        Me.mnuObmenOut.Name = "mnuObmenOut"
        Me.mnuObmenOut.Text = "Передать в обменный фонд"
        Me.mnuObmenOutSrv.Name = "mnuObmenOutSrv"
        Me.mnuObmenOutSrv.Text = "Через коллективный сервер"
        Me.mnuObmenOutLocal.Name = "mnuObmenOutLocal"
        Me.mnuObmenOutLocal.Text = "Через файл обмена"
        Me.mnuObmenIn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuObmenInSrv, Me.mnuObmenInLocal})
        Me.mnuObmenIn.Name = "mnuObmenIn"
        Me.mnuObmenIn.Text = "Принять из обменного фонда"
        Me.mnuObmenInSrv.Name = "mnuObmenInSrv"
        Me.mnuObmenInSrv.Text = "С коллективного сервера"
        Me.mnuObmenInLocal.Name = "mnuObmenInLocal"
        Me.mnuObmenInLocal.Text = "Из файла обмена"
        Me.mnuObmenReturnMy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuObmenReturnMyAuto, Me.mnuObmenReturnMyHands})
        Me.mnuObmenReturnMy.Name = "mnuObmenReturnMy"
        Me.mnuObmenReturnMy.Text = "Возврат своих учебников из обмена"
        Me.mnuObmenReturnMyAuto.Name = "mnuObmenReturnMyAuto"
        Me.mnuObmenReturnMyAuto.Text = "Все экземпляры"
        Me.mnuObmenReturnMyHands.Name = "mnuObmenReturnMyHands"
        Me.mnuObmenReturnMyHands.Text = "Выборочно"
        Me.mnuObmenReturnForeign.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuObmenReturnForeignAuto, Me.mnuObmenReturnForeignHands})
        Me.mnuObmenReturnForeign.Name = "mnuObmenReturnForeign"
        Me.mnuObmenReturnForeign.Text = "Возврат чужих учебников в фонд"
        Me.mnuObmenReturnForeignAuto.Name = "mnuObmenReturnForeignAuto"
        Me.mnuObmenReturnForeignAuto.Text = "Все экземпляры"
        Me.mnuObmenReturnForeignHands.Name = "mnuObmenReturnForeignHands"
        Me.mnuObmenReturnForeignHands.Text = "Выборочно"
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.mnuObmenClosePublic.Name = "mnuObmenClosePublic"
        Me.mnuObmenClosePublic.Text = "Снять учебники с публикации"
        Me.mnuOrderSrvClose.Name = "mnuOrderSrvClose"
        Me.mnuOrderSrvClose.Text = "Отменить бронь учебников"
        Me.mnuAbonement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbonemetPrepod, Me.mnuSeparator6, Me.mnuAbonementUchenik})
        Me.mnuAbonement.Name = "mnuAbonement"
        Me.mnuAbonement.Text = "&Абонемент"
        Me.mnuAbonemetPrepod.Name = "mnuAbonemetPrepod"
        Me.mnuAbonemetPrepod.Text = "Преподаватели"
        Me.mnuSeparator6.Name = "mnuSeparator6"
        Me.mnuCreateReportError.Name = "mnuCreateReportError"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class

