Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports SchoolLibrayCatalog

''' <summary>
''' Settings, access, databases and back-ups, notes, licence, updates and the about window, from
''' the main window's menu behind the licence check. The program is made for Russian Windows, so
''' the tests run in the ru-RU culture its file names and dates are cut from.
''' </summary>
<Collection("catalog")>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the runner's culture
    ''' before ru-RU replaces it, and Dispose can put it back.
    ''' </summary>
    Private ReadOnly OldCulture As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Set only when the update test had to start the local site itself. Dispose kills it.
    ''' </summary>
    Private Site As Process

    Public Sub New()
        ' Every test in the class starts in ru-RU, the culture the program's file names and dates
        ' are cut from.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("ru-RU")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms are closed first so no window of one test is still open in the next.
        CatalogEnv.CloseForms()
        ' Flags a refused PIN leaves set (the main window's timer would clear the lock after three minutes).
        VariablesKit.FrmSetBlck = False : VariablesKit.NumbersTry = 0 : VariablesKit.ModeReadOnlyEdit = False
        Threading.Thread.CurrentThread.CurrentCulture = OldCulture
        ' Kills only a site this class started. A server found already listening is left running.
        If Site IsNot Nothing Then Site.Kill() : Site.WaitForExit()
    End Sub

    Private Shared ReadOnly Property Frm As Global.SchoolLibrayCatalog.My.MyProject.MyForms
        Get
            Return Global.SchoolLibrayCatalog.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>A control on the main window, which stays hidden behind the licence check, clicked.</summary>
    Private Shared Sub ClickHidden(c As Control)
        ' PerformClick does nothing on a control that cannot be selected, as a hidden one cannot.
        ' Calling Control.OnClick directly raises Click anyway.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Run(general As FormGeneral, name As String) As Object
        ' Calls a non-public instance method of FormGeneral that takes no arguments, and returns
        ' its result (Nothing for a Sub). A wrong name makes GetMethod return Nothing, and Invoke
        ' then throws.
        Return general.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(general, Nothing)
    End Function

    Private Shared Function Notes(sql As String, ParamArray values() As Object) As DataTable
        Dim t As New DataTable
        ' Commands go to the notes database through LclMsgStr. Each "?" parameter is bound by
        ' position, in the order of values.
        Dim cmd As Object = CatalogEnv.OleDb("OleDbCommand", sql, VariablesKit.LclMsgStr)
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        ' Fill runs any statement. For the UPDATE used below the table simply stays empty.
        CallByName(CatalogEnv.OleDb("OleDbDataAdapter", cmd), "Fill", CallType.Method, t)
        Return t
    End Function

    <Fact>
    Public Sub ThreeSettingsAreSavedAndReadBackAfterARestart()
        Dim general = CatalogEnv.Start()
        CatalogEnv.Answering(Sub() general.mnuSetEdit.PerformClick())
        Dim pref = Frm.FormPreference
        pref.RdBttAutoUpdateOFF.Checked = True
        pref.RBttLiteryNoLine.Checked = True
        pref.RBttMsgPrgrm5.Checked = True
        ' OK saves the settings and says they apply after a restart. The window is disposed, not
        ' hidden.
        Dim seen = CatalogEnv.Answering(Sub() pref.BttOK.PerformClick())
        Assert.Contains(seen, Function(t) t.Contains("вступят в силу только после перезапуска"))
        Assert.True(pref.IsDisposed)
        ' The restart: the start reads slf01.slf back (ProcLoadSet) over the values in memory.
        VariablesKit.AutoUpdate = True : VariablesKit.LitersLine = True : VariablesKit.MsgProgTim = 10
        ProcKit.ProcReadSet()
        Assert.False(VariablesKit.AutoUpdate)
        Assert.False(VariablesKit.LitersLine)
        Assert.Equal(5, VariablesKit.MsgProgTim)
        ' The reopened settings window shows the values that were read back.
        CatalogEnv.Answering(Sub() general.mnuSetEdit.PerformClick())
        pref = Frm.FormPreference
        Assert.True(pref.RdBttAutoUpdateOFF.Checked)
        Assert.True(pref.RBttLiteryNoLine.Checked)
        Assert.True(pref.RBttMsgPrgrm5.Checked)
        Assert.True(pref.BttSetDefault.Enabled)
    End Sub

    ''' <summary>Read-only mode with a PIN; settings only for the owner.</summary>
    Private Shared Sub SetPin(general As FormGeneral, pin As String)
        Dim seen = CatalogEnv.Answering(Sub() general.mnuModeEditPin.PerformClick())
        ' With no PIN set yet, the menu first asks for the PIN to use.
        Assert.Contains(seen, Function(t) t.Contains("введите желаемый ПИН-КОД"))
        Dim pref = Frm.FormPreference
        pref.TextBoxPIN.Text = pin
        ' RBttPrefEditIm is checked so that only the PIN holder may change the settings.
        pref.RBttPrefEditIm.Checked = True
        CatalogEnv.Answering(Sub() pref.BttOK.PerformClick())
    End Sub

    <Fact>
    Public Sub APinIsSetAndAWrongOneIsRefused()
        Dim general = CatalogEnv.Start()
        SetPin(general, "A12")
        ' With the PIN on, editing of the database and of the settings is off without it.
        Assert.True(VariablesKit.PinsUseYes)
        Assert.False(VariablesKit.DtbEditAll)
        Assert.False(VariablesKit.SetEditAll)
        ' The PIN is written as the first line of slf02.slf.
        Assert.Equal("A12", File.ReadAllLines(VariablesKit.SetFilePth & "slf02.slf")(0))

        ' The teachers list asks for the PIN through FormAccsSyst before it opens.
        CatalogEnv.Answering(Sub() general.mnuEditListPrepod.PerformClick())
        Dim access = Frm.FormAccsSyst
        access.TxBoxPIN.Text = "B99"
        Dim seen = CatalogEnv.Answering(Sub() access.BttOk.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Вы ввели ошибочный ПИН-код"))
        ' Windows are found by Name, since a refused PIN must leave FormPrepody closed.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Name = "FormPrepody")
        access.TxBoxPIN.Text = "A12"
        CatalogEnv.Answering(Sub() access.BttOk.PerformClick())
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) f.Name = "FormPrepody")
        ' A correct PIN after one wrong try sets the try counter back to 0.
        Assert.Equal(0, VariablesKit.NumbersTry)
        CatalogEnv.CloseForms()

        ' Turning read-only mode off asks for the PIN again, through FormAccsSet.
        CatalogEnv.Answering(Sub() general.mnuModeEditNoPin.PerformClick())
        Frm.FormAccsSet.TxBoxPin.Text = "A12"
        seen = CatalogEnv.Answering(Sub() Frm.FormAccsSet.BttPinOk.PerformClick())
        Assert.Contains("Режим 'ТОЛЬКО ДЛЯ ЧТЕНИЯ' отключен.", seen)
        Assert.True(VariablesKit.DtbEditAll)
        Assert.False(VariablesKit.PinsUseYes)
    End Sub

    <Fact>
    Public Sub ThreeWrongPinsLockTheSettings()
        Dim general = CatalogEnv.Start()
        SetPin(general, "A12")
        ' NumbersTry is shared state, so it is zeroed here and the three tries below count from 1.
        VariablesKit.NumbersTry = 0
        CatalogEnv.Answering(Sub() general.mnuModeEditNoPin.PerformClick())
        Dim pin = Frm.FormAccsSet
        Dim texts As New List(Of String)
        For i = 1 To 3
            pin.TxBoxPin.Text = "X" & i
            texts.AddRange(CatalogEnv.Answering(Sub() pin.BttPinOk.PerformClick()))
        Next
        ' The first refusal starts with the try number, 1.
        Assert.StartsWith("1 Вы ввели ошибочный ПИН-код", texts(0))
        ' The third refusal says the PIN was wrong three times and sets FrmSetBlck.
        Assert.StartsWith("Вы трижды ввели ошибочный ПИН-код", texts(2))
        Assert.True(VariablesKit.FrmSetBlck)
        Dim seen = CatalogEnv.Answering(Sub() general.mnuSetEdit.PerformClick())
        ' While FrmSetBlck is set, the settings menu refuses with the time of the next allowed
        ' try.
        Assert.Contains(seen, Function(t) t.Contains("Повторная попытка возможна не ранее"))
    End Sub

    <Fact>
    Public Sub ClosingThePinWindowOfTheSettingsLeavesTheMainWindowUsable()
        Dim general = CatalogEnv.Start()
        SetPin(general, "A12")
        ' The settings menu opens the PIN window, and Answering dismisses it. Closing it must
        ' leave the main window enabled.
        CatalogEnv.Answering(Sub() general.mnuSetEdit.PerformClick())
        Assert.True(general.Enabled)
    End Sub

    <Fact>
    Public Sub DeletingTheDatabaseCreatesANewOneFromTheServer()
        Dim general = CatalogEnv.Start()
        CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet]) VALUES (?,?)", "Сидорова А.А.", "12")
        ' "Yes" confirms the delete. Pump(3000) gives the new database time to be built from the
        ' server.
        Dim seen = CatalogEnv.Answering(Sub() general.mnuDelBD.PerformClick(), "Yes")
        CatalogEnv.Pump(3000)
        ' The program reports the missing database file and opens FormCreateDB, which ends on its
        ' finish panel.
        Assert.Contains(seen, Function(t) t.Contains("Отсутствует файл базы данных"))
        Dim create = Frm.FormCreateDB
        Assert.True(create.PanFinish.Visible)
        ' The version label and the Version table both carry the list version read from the
        ' server.
        Assert.Equal("Версия загруженного ФПУ - 202105", create.LblVersionInfo.Text)
        Assert.Equal("202105", CatalogEnv.Local("SELECT [fpu] FROM [Version]").Rows(0)(0))
        ' The federal list shipped with the server schema (db/server/server.sql).
        Assert.Equal(11, CatalogEnv.Local("SELECT [title] FROM [FPU] WHERE [type]=1 AND [inoutfpu]=True").Rows.Count)
        ' The teacher inserted above is gone, so the new database replaced the old one.
        Assert.Equal(0, CatalogEnv.Local("SELECT [fio] FROM [Prepody]").Rows.Count)
        Assert.True(File.Exists(VariablesKit.FlPthWrkDB))
        ' The deleted database is kept as exactly one DeleteDB-*.slfr file in the back-up folder.
        Assert.Single(Directory.GetFiles(VariablesKit.FlPthBkpDB, "DeleteDB-*.slfr"))
        create.BttMeClose.PerformClick()
        ' Closing the creation window sets CrDbComplt.
        Assert.True(VariablesKit.CrDbComplt)
        general.mnuRealTimeFPU.PerformClick()
        ' The FPU window lists the same 11 titles of the federal list.
        Assert.Equal(11, Frm.FormFPU.DGV.Rows.Count)
        Assert.Contains(Frm.FormFPU.DGV.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(3).Value) = "Геометрия" AndAlso CStr(r.Cells(2).Value).StartsWith("Атанасян Л.С."))
    End Sub

    <Fact>
    Public Sub WithTheServerUnreachableNoNewDatabaseIsMade()
        Dim general = CatalogEnv.Start()
        ' The server connection is pointed at port 1 on this machine, so connecting fails.
        VariablesKit.JobConStr = New MySql.Data.MySqlClient.MySqlConnection("server=127.0.0.1;port=1;User Id=" & CatalogEnv.DbName & ";password=schlib;database=" & CatalogEnv.DbName)
        Dim seen = CatalogEnv.Answering(Sub() general.mnuDelBD.PerformClick(), "Yes")
        CatalogEnv.Pump(3000)
        Assert.Contains(seen, Function(t) t.StartsWith("Не удалось подключиться к удалённой базе данных"))
        ' The run stops at the connection failure, before any list version is asked for.
        Assert.DoesNotContain(seen, Function(t) t.StartsWith("Не удалось выяснить версию ФПУ"))
        ' The close button stays enabled, so the user can leave the creation window.
        Assert.True(Frm.FormCreateDB.BttMeClose.Enabled)
    End Sub

    <Fact>
    Public Sub ABackUpIsSavedAndRestored()
        Dim general = CatalogEnv.Start()
        CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet]) VALUES (?,?)", "Сидорова А.А.", "12")
        CatalogEnv.Answering(Sub() general.mnuBackUpsBD.PerformClick())
        ' Unchecked, the copy goes to FlPthBkpDB. ASaveTriedAgainAfterAFailureSucceeds shows the
        ' checked state uses the Documents folder instead.
        Frm.FormBackUp.ChkBoxPatch.Checked = False
        Dim seen = CatalogEnv.Answering(Sub() Frm.FormBackUp.BttCopyReserv.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Сохранена резервная копия базы данных"))
        ' Exactly one copy with this name pattern must exist, and its full path is handed to the
        ' open dialog below.
        Dim copy = Directory.GetFiles(VariablesKit.FlPthBkpDB, "SchLibDBWrk (*).slfr").Single()

        ' The teacher is deleted after the back-up, so only the restore can bring it back.
        CatalogEnv.Local("DELETE FROM [Prepody]")
        CatalogEnv.Answering(Sub() general.mnuBackUpsBD.PerformClick())
        Dim backUp = Frm.FormBackUp
        seen = CatalogEnv.Answering(Sub() backUp.BttBackUp.PerformClick(), "Yes",
            Sub(f)
                Dim dlg As Object = backUp.OpenFileBD
                Dim fields = GetType(FileDialog).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
                ' The dialog's private file-name box and open button are reached through
                ' FileDialog's non-public fields. The path is typed in and the dialog accepted.
                CType(fields.First(Function(x) x.Name = "fileNameComboBox").GetValue(dlg), ComboBox).Text = copy
                CType(fields.First(Function(x) x.Name = "openSaveButton").GetValue(dlg), Button).PerformClick()
            End Sub)
        Assert.Contains(seen, Function(t) t.StartsWith("Рабочий файл базы данных успешно заменен"))
        ' BkUpRestart marks that the program must restart to use the restored file.
        Assert.True(VariablesKit.BkUpRestart)
        ' The program then closes (FormGeneral_FormClosed keeps the restored file as the working
        ' database, FlPthWrkDB) and StartControl.exe would start it again.
        File.Copy(VariablesKit.FlPthWrkDB, VariablesKit.FlPthRunDB, True)
        ' The teacher deleted after the back-up is back.
        Assert.Equal("Сидорова А.А.", CatalogEnv.Local("SELECT [fio] FROM [Prepody]").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' A save that failed (the back-up folder was gone) leaves the window open: the restore then
    ''' starts in the Documents back-up folder, and the next save to that folder succeeds.
    ''' </summary>
    <Fact>
    Public Sub ASaveTriedAgainAfterAFailureSucceeds()
        Dim general = CatalogEnv.Start()
        CatalogEnv.Answering(Sub() general.mnuBackUpsBD.PerformClick())
        Dim backUp = Frm.FormBackUp
        backUp.ChkBoxPatch.Checked = False
        ' With the back-up folder gone, the save fails and the window stays open.
        Directory.Delete(VariablesKit.FlPthBkpDB, True)
        Dim seen = CatalogEnv.Answering(Sub() backUp.BttCopyReserv.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Произошла непредвиденная ошибка при попытке выполнить резервное копирование"))
        backUp.ChkBoxPatch.Checked = True
        Dim start As String = Nothing
        ' The restore dialog is opened only to read its starting folder, then closed without
        ' choosing a file.
        CatalogEnv.Answering(Sub() backUp.BttBackUp.PerformClick(), "Yes",
            Sub(f)
                start = backUp.OpenFileBD.InitialDirectory
                f.Close()
            End Sub)
        Assert.True(Directory.Exists(start))
        ' Files already in that folder are noted, so the one this save adds can be told apart and
        ' deleted afterwards.
        Dim before = Directory.GetFiles(start, "SchLibDBWrk (*).slfr")
        seen = CatalogEnv.Answering(Sub() backUp.BttCopyReserv.PerformClick())
        Assert.Contains(seen, Function(t) t.StartsWith("Сохранена резервная копия базы данных"))
        ' Exactly one new copy appeared, and it is removed so the real Documents folder keeps only
        ' what it had.
        File.Delete(Directory.GetFiles(start, "SchLibDBWrk (*).slfr").Except(before).Single())
    End Sub

    <Fact>
    Public Sub ANoteWithAReminderComesDue()
        Dim general = CatalogEnv.Start()
        general.mnuMyNotes.PerformClick()
        ' The note window is modal: the refusals are answered by a watcher that leaves it open, and the
        ' last click runs after the hand-over, when the first watcher answers again.
        Dim texts As New List(Of String)
        ' keep does nothing, so an inner Answering that is given keep leaves the modal note window
        ' open.
        Dim keep As Action(Of Form) = Sub(x)
                                      End Sub
        texts.AddRange(CatalogEnv.Answering(Sub() ClickHidden(general.BttCreateNwNote), dialog:=
            Sub(f)
                Dim note = CType(f, FormNoteCreate)
                ' accept gathers the texts of one OK click but drops the note window's own name
                ' from them.
                Dim accept = Sub() texts.AddRange(CatalogEnv.Answering(Sub() note.BttAccept.PerformClick(), dialog:=keep).Except({note.Name}))
                ' The first OK has no header, so it is refused with the message that the note
                ' header is missing.
                accept()
                note.TxtBoxHeader.Text = "Сдать отчёт"
                note.TxtBoxBody.Text = "Отчёт об обеспеченности учебниками"
                note.ChkBoxNotes.Checked = True
                ' A reminder 5 minutes ahead is refused, because the program will not set one
                ' earlier than 15 minutes ahead.
                note.DTPicer.Value = Now.AddMinutes(5)
                accept()
                note.DTPicer.Value = Now.AddMinutes(20)
                ' BeginInvoke queues the last OK to run after this callback returns, so the outer
                ' Answering gets its success message and the window's closing.
                note.BeginInvoke(New Action(Sub() note.BttAccept.PerformClick()))
            End Sub).Except({"FormNoteCreate"}))
        ' Exactly three texts, in click order: the missing header, the too-early reminder, then
        ' the success.
        Assert.Equal(3, texts.Count)
        Assert.Equal("Не указан заголовок заметки", texts(0))
        Assert.StartsWith("Нельзя установить напоминание ранее 15-ти минут", texts(1))
        Assert.Equal("Новая заметка успешно сформирована.", texts(2))
        ' Twenty minutes pass: the reminder is due at the next check of the main window's timer.
        Notes("UPDATE [MyNotes] SET [datenotes]=? WHERE [header]=?", CStr(Now.AddMinutes(-1)), "Сдать отчёт")
        ' ProcMyNotes is called directly, as a tick of the main window's timer would call it.
        CatalogEnv.Answering(Sub() Run(general, "ProcMyNotes"))
        Assert.Equal("Сдать отчёт", Frm.FormNoteAlarm.TxtBoxHeader.Text)
        ' Once the alarm is shown, the note's reminder flag is set back to 0.
        Assert.Equal(0L, CLng(Notes("SELECT [notes] FROM [MyNotes]").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub TheLicenceWindowsShowWhatTheServerSays()
        Dim general = CatalogEnv.Start()
        ' vKeyData(24) is given a key the server does not know.
        VariablesKit.vKeyData(24) = "CatalogTestKeyNotRegistered"
        ' PingServ, then StatusLicKey, make the program ask the server about the key before the
        ' window opens.
        ProcKit.PingServ()
        ProcKit.StatusLicKey()
        general.mnuLicenziya.PerformClick()
        Dim lic = Frm.FormLicenziya
        Assert.Equal(VariablesKit.vKeyData(1), lic.TxBoxNameOU.Text)
        Assert.Equal("Срок лицензии истёк", lic.LblLicKeyActual.Text)
        ' The window cannot be closed until its warning is dismissed.
        Assert.False(lic.BttClose.Enabled)
        lic.BttCloseMsgWarning.PerformClick()
        lic.BttClose.PerformClick()
        Dim seen = CatalogEnv.Answering(Sub() Frm.FormLicKeyCntrl.Show())
        ' Showing FormLicKeyCntrl reports that no copy of the program was found, and activation
        ' stays disabled.
        Assert.Contains(seen, Function(t) t.StartsWith("Не обнаружено ни одной копии программы"))
        Assert.False(Frm.FormLicKeyCntrl.BttKeyActivate.Enabled)
        ' No key.slf file is written for the unknown key.
        Assert.False(File.Exists(VariablesKit.StrtFlSLC & "key.slf"))
    End Sub

    <Fact>
    Public Sub TheAboutWindowShowsTheVersions()
        Dim general = CatalogEnv.Start()
        ' Reads the program's local version into LclVersSlc, the value the about window should
        ' show.
        ProcKit.VersionProgramm(VariablesKit.LclVersSlc, VariablesKit.DateUpdSlc)
        VariablesKit.LclVersFPU = "202105"
        Dim shown As String = Nothing
        CatalogEnv.Answering(Sub() general.mnuAbout.PerformClick(), dialog:=
            Sub(f)
                ' Both version labels are read and the window is closed inside the dialog
                ' callback, while it is still modal.
                shown = CType(f, FormAbout).LblVersionPrg.Text & " " & CType(f, FormAbout).LblVersionPrh.Text
                CType(f, FormAbout).BttClose.PerformClick()
            End Sub)
        Assert.Equal(VariablesKit.LclVersSlc & " 202105", shown)
        Frm.FormTest.Show()
        ' FormTest is built with 12 text boxes.
        Assert.Equal(12, Frm.FormTest.Controls.OfType(Of TextBox)().Count())
    End Sub

    ''' <summary>
    ''' CallerFilePath fills in this source file's path at compile time, so Here() is the tests
    ''' folder and the stubs folder is found from it.
    ''' </summary>
    Private Shared Function Here(<CallerFilePath> Optional p As String = "") As String
        Return Path.GetDirectoryName(p)
    End Function

    <Fact>
    Public Sub AnUpdateCheckFindsANewerVersionAndDownloadsItsPackage()
        Dim general = CatalogEnv.Start()
        Dim served As Boolean
        Using up As New Net.Sockets.TcpClient
            Try
                ' Checks whether anything listens on port 80 of this machine, waiting at most a
                ' second. A refused connection throws, which the empty Catch turns into served =
                ' False.
                served = up.ConnectAsync("127.0.0.1", 80).Wait(1000)
            Catch
            End Try
        End Using
        ' Only when nothing answered is the stub site started, with 1.5 seconds for it to come up.
        If Not served Then Site = Process.Start("sh", Path.Combine(Here(), "..", "..", "stubs", "Site", "serve.sh")) : Threading.Thread.Sleep(1500)
        ' What the start does: the site from slf36.slf, the versions here and on the server.
        File.WriteAllBytes(VariablesKit.SetFilePth & "slf36.slf", Global.SchoolLibrayCatalog.My.Resources.Resource1.slf36)
        ' NetPathSrv reads the site from slf36.slf, as the start does.
        Run(general, "NetPathSrv")
        ' The server now names a much higher program version and a download address on the local
        ' site.
        CatalogEnv.Server("UPDATE `Version` SET `biblversn`='99.0.0.0', `bibladrs`='http://127.0.0.1/update/SLC.exe'")
        CatalogEnv.Local("UPDATE [Version] SET [fpu]=?", "202105")
        ' A copy of the program assembly is placed as SLC.exe so the local program version can be
        ' read from it.
        File.Copy(GetType(FormGeneral).Assembly.Location, VariablesKit.StrtFlSLC & "SLC.exe", True)
        ProcKit.PingServ()
        ProcKit.VersionProgramm(VariablesKit.LclVersSlc, VariablesKit.DateUpdSlc)
        ProcKit.VersionPerechen(VariablesKit.LclVersFPU, VariablesKit.DateUpdFPU)
        ProcKit.VersionUpdatMod(VariablesKit.LclVersUpd, VariablesKit.DateUpdUpd)
        ProcKit.NewVersionSLC(VariablesKit.NewVersSlc)
        ProcKit.NewVersionFPU(VariablesKit.NewVersFPU)
        ProcKit.NewVersionUPD(VariablesKit.NewVersUpd)
        Dim int = Function(v As String) Convert.ToInt32(Replace(v, ".", ""))
        VariablesKit.intLclVersSlc = int(VariablesKit.LclVersSlc) : VariablesKit.intNewVersSlc = int(VariablesKit.NewVersSlc)
        VariablesKit.intLclVersFPU = int(VariablesKit.LclVersFPU) : VariablesKit.intNewVersFPU = int(VariablesKit.NewVersFPU)
        VariablesKit.intLclVersUPD = int(VariablesKit.LclVersUpd) : VariablesKit.intNewVersUPD = int(VariablesKit.NewVersUpd)

        general.mnuUpdate.PerformClick()
        CatalogEnv.Pump(300)
        Dim upd = Frm.FormUpdate
        Assert.True(VariablesKit.IntConnct)
        ' With the server's version higher, the window shows that an update is found, together
        ' with the server's version text.
        Assert.True(upd.LblResultUpdProg.Visible)
        Assert.Equal("99.0.0.0", upd.LblVersionProgServerValue.Text)
        ' Pump(3000) runs inside the same Answering, so the messages raised while downloading are
        ' collected and answered "Yes".
        Dim seen = CatalogEnv.Answering(Sub()
                                            upd.BttUPDATE.PerformClick()
                                            CatalogEnv.Pump(3000)
                                        End Sub, "Yes")
        Assert.Contains(seen, Function(t) t.StartsWith("Все необходимые файлы обновлений загружены"))
        ' The downloaded program file at DownPthExe must hold what the site served.
        Assert.StartsWith("Stand-in for the update package SLC.exe", File.ReadAllText(VariablesKit.DownPthExe))
        Assert.True(VariablesKit.UpdateStarted)
        ' SysFilePth gets one line for the program and one for the list. Here only the program was
        ' updated, so the lines are True, False.
        Assert.Equal({"True", "False"}, File.ReadAllLines(VariablesKit.SysFilePth))
    End Sub

    ''' <summary>
    ''' The server names a newer list, and a newer program when <paramref name="newVersSlc"/> is above 1000, both on a local
    ''' site whose requests <paramref name="serve"/> answers; Update is pressed and every question answered Yes.
    ''' </summary>
    ''' <returns>The texts of the message boxes shown.</returns>
    Private Shared Function UpdateFromLocalSite(newVersSlc As Integer, serve As Action(Of Net.HttpListener)) As List(Of String)
        Dim general = CatalogEnv.Start()
        VariablesKit.IpAdrSite = "127.0.0.1"
        ' The local program is 1000. A newVersSlc above it makes the program newer, while 0 leaves
        ' only the list to update (202105 against 202205).
        VariablesKit.intLclVersSlc = 1000 : VariablesKit.intNewVersSlc = newVersSlc
        VariablesKit.intLclVersFPU = 202105 : VariablesKit.intNewVersFPU = 202205
        File.Copy(GetType(FormGeneral).Assembly.Location, VariablesKit.StrtFlSLC & "SLC.exe", True)
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Starting a listener on port 0 makes the system choose a free port, which is read back
        ' and released for HttpListener to take.
        free.Start() : Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port : free.Stop()
        Dim site = "http://127.0.0.1:" & port & "/"
        ' Both download addresses on the server point at this local site.
        CatalogEnv.Server("UPDATE `Version` SET `bibladrs`='" & site & "SLC.exe', `fpuaddress`='" & site & "SLCPrh.exe'")
        Using web As New Net.HttpListener
            web.Prefixes.Add(site)
            web.Start()
            ' serve answers the site's requests on a pool thread while this thread drives the
            ' window.
            Threading.Tasks.Task.Run(Sub() serve(web))
            general.mnuUpdate.PerformClick()
            CatalogEnv.Pump(300)
            ' The Return is inside Using, so the listener is disposed only after every message has
            ' been answered.
            Return CatalogEnv.Answering(Sub()
                                            Frm.FormUpdate.BttUPDATE.PerformClick()
                                            CatalogEnv.Pump(4000)
                                        End Sub, "Yes")
        End Using
    End Function

    ''' <summary>The download of a newer federal list fails once; the user asks to try again and it comes.</summary>
    <Fact>
    Public Sub AFailedDownloadOfTheListIsTriedAgainWhenTheUserAsks()
        ' The site answers the first request with an error and the second with the list.
        Dim seen = UpdateFromLocalSite(0, Sub(web)
                                              ' Serves exactly two requests: the first fails with
                                              ' status 500, and the second sends the list's text.
                                              For n = 1 To 2
                                                  Dim c = web.GetContext()
                                                  Dim body = Text.Encoding.UTF8.GetBytes("federal list")
                                                  If n = 1 Then c.Response.StatusCode = 500 Else c.Response.ContentLength64 = body.Length : c.Response.OutputStream.Write(body, 0, body.Length)
                                                  c.Response.Close()
                                              Next
                                          End Sub)
        Assert.Contains(seen, Function(t) t.StartsWith("Произошла ошибка при загрузке файла обновления перечня"))
        Assert.Contains(seen, Function(t) t.StartsWith("Все необходимые файлы обновлений загружены"))
        ' The retried download saved the list at DownPthPrh.
        Assert.Equal("federal list", File.ReadAllText(VariablesKit.DownPthPrh))
        ' Only the list was updated this time, so the lines are False, True.
        Assert.Equal({"False", "True"}, File.ReadAllLines(VariablesKit.SysFilePth))
    End Sub

    ''' <summary>The program's download fails while the list's is still coming: trying again fetches the program alone.</summary>
    <Fact>
    Public Sub AProgramDownloadTriedAgainLeavesTheRunningListDownloadAlone()
        ' The site fails the program's first request and holds the list until the program is asked for again.
        Dim asked As New Collections.Concurrent.ConcurrentQueue(Of String)
        ' again is set when the program is asked for a second time. Until then the list's reply
        ' waits on it, for up to 10 seconds.
        Dim again As New Threading.ManualResetEventSlim
        Dim seen = UpdateFromLocalSite(2000, Sub(web)
                                                 For n = 1 To 4
                                                     Dim c = web.GetContext()
                                                     asked.Enqueue(c.Request.Url.AbsolutePath)
                                                     Dim program = c.Request.Url.AbsolutePath = "/SLC.exe"
                                                     ' Whether this is the first program request is
                                                     ' decided when it arrives, by counting "/SLC.exe" in
                                                     ' the queue.
                                                     Dim first = asked.Where(Function(a) a = "/SLC.exe").Count = 1
                                                     ' Each reply runs on its own task, so holding the
                                                     ' list's reply does not stop the loop from accepting
                                                     ' the program's retry.
                                                     Threading.Tasks.Task.Run(Sub()
                                                                                  Dim body = Text.Encoding.UTF8.GetBytes(If(program, "program", "federal list"))
                                                                                  If program And Not first Then again.Set()
                                                                                  If Not program Then again.Wait(10000)
                                                                                  If program And first Then c.Response.StatusCode = 500 Else c.Response.ContentLength64 = body.Length : c.Response.OutputStream.Write(body, 0, body.Length)
                                                                                  c.Response.Close()
                                                                              End Sub)
                                                 Next
                                             End Sub)
        Assert.Contains(seen, Function(t) t.StartsWith("Произошла ошибка при загрузке файла обновления прораммы"))
        Assert.Contains(seen, Function(t) t.StartsWith("Все необходимые файлы обновлений загружены"))
        ' The list was asked for only once, so retrying the program did not start the list's
        ' download again.
        Assert.Equal(1, asked.Where(Function(a) a = "/SLCPrh.exe").Count)
        Assert.Equal("program", File.ReadAllText(VariablesKit.DownPthExe))
        Assert.Equal("federal list", File.ReadAllText(VariablesKit.DownPthPrh))
    End Sub

    <Fact>
    Public Sub WithNoNewerVersionOnTheServerThereIsNothingToUpdate()
        Dim general = CatalogEnv.Start()
        VariablesKit.IpAdrSite = "127.0.0.1"
        ' The program version on the server is below the local one and the list versions are
        ' equal, so there is nothing to update.
        VariablesKit.intLclVersSlc = 1000 : VariablesKit.intNewVersSlc = 0
        VariablesKit.intLclVersFPU = 202105 : VariablesKit.intNewVersFPU = 202105
        general.mnuUpdate.PerformClick()
        CatalogEnv.Pump(300)
        ' The window shows that no update is needed and leaves Update disabled.
        Assert.True(Frm.FormUpdate.LblResultUpdNot.Visible)
        Assert.False(Frm.FormUpdate.BttUPDATE.Enabled)
    End Sub

    <Fact>
    Public Sub ASharedDatabaseIsCreatedAndAnotherComputerConnectsToIt()
        Dim general = CatalogEnv.Start()
        CatalogEnv.Local("UPDATE [Version] SET [fpu]=?", "202105")
        CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet]) VALUES (?,?)", "Сидорова А.А.", "12")
        Dim share = Path.Combine(CatalogEnv.Root, "share")
        ' The share folder is made empty, so files from earlier runs cannot count.
        If Directory.Exists(share) Then Directory.Delete(share, True)
        Directory.CreateDirectory(share)
        ' The old paths are kept because creating the shared database changes them in
        ' VariablesKit.
        Dim oldRun = VariablesKit.FlPthRunDB, oldBkp = VariablesKit.FlPthBkpDB
        ' "Yes" chooses to create a shared database, which enables the create panel.
        CatalogEnv.Answering(Sub() general.mnuConnctLanBD.PerformClick(), "Yes")
        Dim lan = Frm.FormConctLanDb
        Assert.True(lan.PanCreate.Enabled)
        lan.TxBoxDbPathCreate.Text = share
        CatalogEnv.Answering(Sub() lan.BttCreateOk.PerformClick())
        Dim lanDb = share & "\SchoolLibray\Data\Run\SchLibDBWrk.sldb"
        ' slf34.slf holds three lines: the working database, the run database and the back-up
        ' folder, all under the share.
        Assert.Equal({share & "\SchoolLibray\Data\WrkngDB\SchLibDBWrk.sldb", lanDb, share & "\SchoolLibray\Data\BackupDB\"},
                     File.ReadAllLines(VariablesKit.SetFilePth & "slf34.slf"))
        Assert.True(File.Exists(lanDb))
        ' The old run database is removed, and exactly one mono-*.slfr copy of it stays in the old
        ' back-up folder.
        Assert.False(File.Exists(oldRun))
        Assert.Single(Directory.GetFiles(oldBkp, "mono-*.slfr"))
        Assert.True(VariablesKit.UsngLanDB And VariablesKit.LanDbRestrt)

        ' Another computer, with the same version of the federal list, connects to it.
        general = CatalogEnv.Start()
        CatalogEnv.Local("UPDATE [Version] SET [fpu]=?", "202105")
        ProcKit.VersionPerechen(VariablesKit.LclVersFPU, VariablesKit.DateUpdFPU)
        ' "No" chooses to connect to an existing database instead of creating one.
        CatalogEnv.Answering(Sub() general.mnuConnctLanBD.PerformClick(), "No")
        lan = Frm.FormConctLanDb
        lan.TxBoxDbPathCnnct.Text = lanDb
        CatalogEnv.Answering(Sub() lan.BttCnnctOk.PerformClick())
        ' The second line of slf34.slf now names the shared database.
        Assert.Equal(lanDb, File.ReadAllLines(VariablesKit.SetFilePth & "slf34.slf")(1))
        Assert.True(VariablesKit.LanDbFirstConnct)
        ' The restart opens the database slf34.slf names.
        VariablesKit.LclConStr = CatalogEnv.OleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VariablesKit.FlPthRunDB)
        Assert.Equal("Сидорова А.А.", CatalogEnv.Local("SELECT [fio] FROM [Prepody]").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ConnectingToTheDatabaseInUseKeepsIt()
        Dim general = CatalogEnv.Start()
        CatalogEnv.Local("UPDATE [Version] SET [fpu]=?", "202105")
        ProcKit.VersionPerechen(VariablesKit.LclVersFPU, VariablesKit.DateUpdFPU)
        CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet]) VALUES (?,?)", "Сидорова А.А.", "12")
        CatalogEnv.Answering(Sub() general.mnuConnctLanBD.PerformClick(), "No")
        Dim lan = Frm.FormConctLanDb
        ' The path given is the run database already in use.
        lan.TxBoxDbPathCnnct.Text = VariablesKit.FlPthRunDB
        CatalogEnv.Answering(Sub() lan.BttCnnctOk.PerformClick())
        ' Connecting to it keeps the teacher already stored there.
        Assert.Equal("Сидорова А.А.", CatalogEnv.Local("SELECT [fio] FROM [Prepody]").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ASharedDatabaseIsNotCreatedInTheProgramsOwnFolder()
        Dim general = CatalogEnv.Start()
        CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet]) VALUES (?,?)", "Сидорова А.А.", "12")
        CatalogEnv.Answering(Sub() general.mnuConnctLanBD.PerformClick(), "Yes")
        Dim lan = Frm.FormConctLanDb
        ' vAPPLOCAL is the program's own folder, where creating a shared database is refused.
        lan.TxBoxDbPathCreate.Text = VariablesKit.vAPPLOCAL
        Dim seen = CatalogEnv.Answering(Sub() lan.BttCreateOk.PerformClick())
        ' The refusal says the current database lives in this folder. No slf34.slf is written and
        ' the data stays.
        Assert.Contains(seen, Function(t) t.StartsWith("В этой директории размещена текущая база данных"))
        Assert.False(File.Exists(VariablesKit.SetFilePth & "slf34.slf"))
        Assert.Equal("Сидорова А.А.", CatalogEnv.Local("SELECT [fio] FROM [Prepody]").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AFullResetWithThePinKeepsACopyAndStartsAnEmptyDatabase()
        Dim general = CatalogEnv.Start()
        SetPin(general, "A12")
        CatalogEnv.Local("INSERT INTO [Prepody] ([fio],[kabinet]) VALUES (?,?)", "Сидорова А.А.", "12")
        ' The run database's bytes are taken before the reset, to compare with the copy the reset
        ' keeps.
        Dim used = File.ReadAllBytes(VariablesKit.FlPthRunDB)
        Dim seen = CatalogEnv.Answering(Sub() general.mnuFullProgReset.PerformClick(), "Yes")
        ' The reset first shows a warning, then asks for the PIN through FormAccsSet.
        Assert.Contains(seen, Function(t) t.StartsWith("ВНИМАНИЕ!"))
        Frm.FormAccsSet.TxBoxPin.Text = "A12"
        CatalogEnv.Answering(Sub() Frm.FormAccsSet.BttPinOk.PerformClick())
        Assert.True(VariablesKit.vProgFullReset)
        ' The reset removes slf01.slf and empties slf02.slf, the PIN file.
        Assert.False(File.Exists(VariablesKit.SetFilePth & "slf01.slf"))
        Assert.Equal("", File.ReadAllText(VariablesKit.SetFilePth & "slf02.slf"))
        ' Exactly one FullResetBckpDB_*.slfr copy exists, and it holds the database byte for byte
        ' as it was.
        Assert.Equal(used, File.ReadAllBytes(Directory.GetFiles(VariablesKit.FlPthBkpDB, "FullResetBckpDB_*.slfr").Single()))
        Assert.False(File.Exists(VariablesKit.FlPthRunDB))
        ' The run database is removed, and the working database becomes the TMPLNEWDB template.
        Assert.Equal(Global.SchoolLibrayCatalog.My.Resources.Resource1.TMPLNEWDB, File.ReadAllBytes(VariablesKit.FlPthWrkDB))
    End Sub

    <Fact>
    Public Sub TheInterfaceAndToolPanelModesAreSavedAndReadBack()
        Dim general = CatalogEnv.Start()
        general.mnuUserInterface.PerformClick()
        ' The large tool panel makes its shadow item the enabled one and disables the large menu
        ' item and the small shadow item.
        general.mnuTPanLarge.PerformClick()
        Assert.True(general.TPanLargeSdw.Enabled)
        Assert.False(general.TPanSmallSdw.Enabled Or general.mnuTPanLarge.Enabled)
        ' Hiding the panel disables the remaining panel items as well.
        general.mnuTPanSeeOff.PerformClick()
        Assert.False(general.TPanLargeSdw.Enabled Or general.mnuTPanSmall.Enabled Or general.mnuTPanLarge.Enabled)
        Assert.True(general.mnuUserInterface.Checked)
        Assert.False(general.mnuDefoltInterface.Checked)
        ' The restart reads slf01.slf back.
        VariablesKit.IntrfcPref = 1 : VariablesKit.ToolPanVis = True : VariablesKit.ToolPanSiz = "small"
        ProcKit.ProcReadSet()
        ' The user interface is saved as 2, with the panel hidden and its size "large".
        Assert.Equal(2, VariablesKit.IntrfcPref)
        Assert.False(VariablesKit.ToolPanVis)
        Assert.Equal("large", VariablesKit.ToolPanSiz)
    End Sub

    <Fact>
    Public Sub TheStartAsksThePasswordAndRefusesAWrongOne()
        Dim general = CatalogEnv.Start()
        ' With no password set, the menu asks for the one to use.
        Dim seen = CatalogEnv.Answering(Sub() general.mnuModeAccessPas.PerformClick())
        Assert.Contains(seen, Function(t) t.Contains("введите желаемый пароль"))
        Frm.FormPreference.TextBoxPIN.Text = "Q7"
        seen = CatalogEnv.Answering(Sub() Frm.FormPreference.BttOK.PerformClick())
        ' The password mode takes effect only after a restart, and SetPrgRebt marks that.
        Assert.Contains(seen, Function(t) t.StartsWith("Для вступления новых параметров в силу необходимо перезапустить"))
        Assert.True(VariablesKit.SetPrgRebt)
        ' The restart reads the settings back; with the password mode on, FormStartProgramm shows FormPassRequest.
        VariablesKit.SetPrgRebt = False : VariablesKit.ModeAccess = False : VariablesKit.UserPinVal = ""
        ProcKit.ProcReadSet()
        Assert.True(VariablesKit.ModeAccess)
        Dim pass = Frm.FormPassRequest
        ' The password window is shown with FormGeneral as its owner, as the restart would show
        ' it.
        pass.Show(Frm.FormGeneral)
        pass.TextBoxPass.Text = "Q8"
        ' A wrong password clears the box and disables the button. Typing "Q7" enables it again
        ' for the next click.
        pass.BttAccept.PerformClick()
        Assert.Equal("", pass.TextBoxPass.Text)
        Assert.False(pass.BttAccept.Enabled Or VariablesKit.PassOkWait)
        pass.TextBoxPass.Text = "Q7"
        pass.BttAccept.PerformClick()
        ' The right password sets PassOkWait and disposes the window.
        Assert.True(VariablesKit.PassOkWait)
        Assert.True(pass.IsDisposed)
    End Sub
End Class
