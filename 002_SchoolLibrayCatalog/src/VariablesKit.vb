''' <summary>
''' Values the whole catalog shares, read as VariablesKit.X and as bare X: the program's folders and
''' files under the user's local application data, the database connections, the settings (started
''' at the values FormPreference.ProcSetDefault writes) and the flags and hand-overs between forms.
''' </summary>
Module VariablesKit
    ' Folders end with "\" where the code appends a file name, and not where it appends "\...".
    Public vAPPLOCAL As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    Public KernellPth As String = vAPPLOCAL & "\SchoolLibray"
    Public StrtFlSLC As String = vAPPLOCAL & "\SchoolLibray\Run\"
    Public SetFilePth As String = vAPPLOCAL & "\SchoolLibray\Settings\"
    Public TmpFilePth As String = vAPPLOCAL & "\SchoolLibray\tmp\"
    Public LogingPath As String = vAPPLOCAL & "\SchoolLibray\Logs"
    ' FormGeneral_Load appends the day (yyyy-MM-dd) as the log file's name.
    Public LogFilePth As String = LogingPath & "\"
    Public FlPthRunDB As String = vAPPLOCAL & "\SchoolLibray\Data\Run\SchLibDBWrk.sldb"
    Public FlPthWrkDB As String = vAPPLOCAL & "\SchoolLibray\Data\WrkngDB\SchLibDBWrk.sldb"
    Public FlPthBkpDB As String = vAPPLOCAL & "\SchoolLibray\Data\BackupDB\"
    Public FlPthHisDB As String = vAPPLOCAL & "\SchoolLibray\Data\ObmnHis.sldb"
    ' Built with the system's separator: covers and photos go to Image.FromFile, whose GDI+ takes the path as it stands.
    Public FlPthCover As String = IO.Path.Combine(vAPPLOCAL, "SchoolLibray", "Data", "Cover") & IO.Path.DirectorySeparatorChar
    Public FlPthPhoto As String = IO.Path.Combine(vAPPLOCAL, "SchoolLibray", "Data", "Photo") & IO.Path.DirectorySeparatorChar
    Public ObsphTmpDB As String = TmpFilePth & "ObsphTmp.sldb"
    Public PotrbTmpDB As String = TmpFilePth & "PotrbTmp.sldb"
    Public ObsphPrdDB As String = TmpFilePth & "ObsphPrd.sldb"
    Public SysFilePth As String = TmpFilePth & "SLC.slf"
    Public DownPthExe As String = TmpFilePth & "update\SLC.exe"
    Public DownPthPrh As String = TmpFilePth & "update\SLCPrh.exe"
    Public DownPthOld As String = TmpFilePth & "update\SLCOLD.tmp"
    Public DownUpdExe As String = TmpFilePth & "update\SLCUp.exe"
    Public IpAdrSite, AddresHELP As String

    ' Connections (ProcLoadSet and the report forms build them) and shared data.
    Public LclConStr, HisConStr, TmpPrdStr, LclMsgStr, TmpConStr As System.Data.OleDb.OleDbConnection
    Public JobConStr As MySql.Data.MySqlClient.MySqlConnection
    Public DT_InfoOu As New DataTable
    Public vKeyData(27) As String
    Public FmtPrepare() As Integer
    Public SearchProcess() As Process
    Public myChatProcess As Process

    ' Settings, saved by ProcSaveSet and read back by ProcReadSet.
    Public LogEnabled As Boolean = True
    Public LogClrTerm As Integer = 7
    Public LogFileMax As Integer = 50
    Public DtbsSeeAll As Boolean = True
    Public DtbEditAll As Boolean = True
    Public SetEditAll As Boolean = True
    Public DefSetAcсs As Boolean = True
    Public PinsUseYes, ModeAccess, UserPinShw, SrvConnect As Boolean
    Public UserPinVal As String = ""
    Public SetDfltVal As Integer
    Public RmnDlgMode As Integer = 11
    Public RmnDlgDate As Date = Today
    Public RmnDlgDtOk As Date = Today
    Public IntrfcPref As Integer = 1
    Public ToolPanVis As Boolean = True
    Public ToolPanSiz As String = "small"
    Public AutoUpdate As Boolean = True
    Public MsgProgTim As Integer = 10
    Public MsgCityTim As Integer = 5
    Public MyNotesTim As Integer = 5
    Public MyNotesOld As Boolean = True
    Public LitersLine As Boolean = True
    Public KorpsKolvo As Integer = 1
    Public Hrnl01Name, Hrnl02Name, Hrnl03Name, Hrnl04Name, Kl00YesNo, Kl12YesNo As String
    Public SeePageInform, MessageOpen, MyNotesOpen, DolgiOpen, VersionInfoOpen, HelperOpen As Boolean

    ' Versions, licence and connection state.
    Public LclVersSlc, LclVersFPU, LclVersUpd, NewVersSlc, NewVersFPU, NewVersUpd As String
    Public DateUpdSlc, DateUpdFPU, DateUpdUpd, DateKeyReg, InetOkStr, DBErrorTxt, UchGodVal As String
    Public intLclVersSlc, intLclVersFPU, intLclVersUPD, intNewVersSlc, intNewVersFPU, intNewVersUPD As Integer
    Public SrokDayDif, NoInetKlv, vMyCardID As Integer
    Public DisConn01, DisConn02, DisConn03, InetOkYa1, InetOkYa2, IntConnct, ServerOk, SessionOk As Boolean
    Public InfoOu, MyPublcSrv, SrvDbOnOf, SrvConEdit, DisCredit, NewKeyActivate, FrmLicShow As Boolean
    Public SearchUpdt, UpdatePrg, UpdatePrh, UpdateSLC, UpdateStarted, KernUpdtGo, SlcUpUpdte, FrmIeUpWait As Boolean

    ' Start, restart and database state.
    Public ErrRestart, SetPrgRebt, SetupRestart, vProgFullReset, BkUpRestart, StrtBkUpDB, CrDbComplt As Boolean
    Public DBaseError, UsngLanDB, LanDbFirstConnct, LanDbRestrt, StartSearchError, PassOkWait, PassErWait As Boolean

    ' Access (PIN) state.
    Public FrmSetBlck, WhitePINok, ModeAccessEdit, ModeReadOnlyEdit, ModeSeeAllEdit, ModeReminderEdit As Boolean
    Public FrmSetBlTm As Date
    Public FrmOpnAcss, PINtxtBody As String
    Public NumbersTry As Integer

    ' "Form is open" and "printing from form" flags.
    Public FormPreferenceOpen, FormXPrintOpen, FormUpdateOpen, FormLicKeyCntrlOpen, FormGnrlOpen As Boolean
    Public FormAbnmntPrepOpen, FormAbnmntUchnOpen, FormBooksAddOpen, FormBooksAddHandOpen, FormBooksCardOpen As Boolean
    Public FormBooksDelOpen, FormBooksDelInfoOpen, FormBooksEditOpen, FormBooksGrantOpen, FormBooksObmenOpen As Boolean
    Public FormBooksObmenReturnOpen, FormBooksSpisanieOpen, FormDolghnikiOpen, FormFpuOpen, FormIMGZoomOpen As Boolean
    Public FormKlassCardOpen, FormNotesAlarmOpen, FormOtchtExcelOpen, FormOtchtObespechOpen, FormOtchtObesphAllOpen As Boolean
    Public FormOtchtObmenOpen, FormOtchtPostuplenieOpen, FormOtchtPotrebAllOpen, FormOtchtPotrebnostOpen As Boolean
    Public FormOtchtSpisanieOpen, FormViewBDOpen, FormViewBDminOpen, ListReminderOpen As Boolean
    Public FormsOtchtyOpen As Integer
    Public FormAbnmntPrepPrint, FormAbnmntUchnPrint, FormBooksAddPrint, FormBooksCardPrint, FormBooksObmenReturnPrint As Boolean
    Public FormDolghnikiPrint, FormFpuPrint, FormKlassCardPrint, FormKsuPrint, FormOtchtExcelPrint As Boolean
    Public FormOtchtObespechPrint, FormOtchtObespechOtherOUPrint, FormOtchtObmenPrint, FormOtchtPostupleniePrint As Boolean
    Public FormOtchtPotrebnostPrint, FormOtchtPotrebOtherOuPrint, FormOtchtSpisaniePrint, FormOtchtStaryePrint As Boolean
    Public FormViewBDPrint, FormViewBDminPrint, PaperAlbum As Boolean

    ' Values handed from one form to another.
    Public FrmFpuID, FrmFpuNumb, FrmFpuAutr, FrmFpuTitl, FrmFpuKlss, FrmFpuIzdt, FrmFpuOblID, FrmFpuPrdmID As String
    Public FrmFpuStup, FrmFpuType, FrmFpuSost, FrmFpuWWW1, FrmFpuISBN, FrmFpuNote As String
    Public ImgZoomCvr, OrgDonorName, BiblioFio, BiblioMail, BiblioPhne, BookDelInf_2, DolgSeePan, RetrnState As String
    Public BookDelInf_1, FrmGnrSizX, FrmGnrSizY As Integer
    Public FPUSost, ObmenState, RemindObmImp, CrtUchGod, BibNewCard, WriteActOff, RmndrSeeOff, OpenFormClickMnu As Boolean
    Public MsgProgSubEnded, MsgCitySubEnded, vDGVFill, vModeFormBooksObmen, vOpenFileExcel, vChatPreferSet As Boolean
End Module
