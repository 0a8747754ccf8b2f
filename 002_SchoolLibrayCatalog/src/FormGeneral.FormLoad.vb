' Runs the startup sequence of the main form. It resets the session flags held in VariablesKit and
' builds a dated log path. It loads the network-path and settings files, checks the license key
' file and tests LAN, Internet and server reachability. Then it picks one of two paths. A normal
' start prepares the local or remote database file, probes every table, collects machine data for
' the license check, extracts bundled helper files and restores the saved interface state. A first
' start, detected through marker files in the temp folder, creates a new database, removes the
' installer leftovers and closes the form for a restart.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.IO
Imports System.Data.OleDb
Imports unvell.ReoGrid
Imports System.Threading
Imports System.Text
Imports unvell.Common
Imports unvell.ReoGrid.Main
Imports System.Net.Sockets
Imports System.IO.Compression
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Management
Imports Microsoft.Win32

Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load handler holding the whole startup. It runs top to bottom on the UI thread and pumps
    ''' messages with DoEvents at several points so the window stays responsive. Every early exit
    ''' that closes the form first sets ErrRestart or SetPrgRebt to True. The license-key exit ends
    ''' the process with End instead.
    ''' </summary>
    Private Sub FormGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the shared VariablesKit flags into known values before any helper reads them. Only
        ' StrtBkUpDB and RmndrSeeOff start as True; the rest start False or zero.
        VariablesKit.ErrRestart = False
        VariablesKit.SetPrgRebt = False
        VariablesKit.vProgFullReset = False
        VariablesKit.OpenFormClickMnu = False
        VariablesKit.DisCredit = False
        VariablesKit.NewKeyActivate = False
        VariablesKit.StrtBkUpDB = True
        VariablesKit.FrmLicShow = False
        WbBrRestrt = False
        VariablesKit.LanDbRestrt = False
        VariablesKit.DBaseError = False


        VariablesKit.FormsOtchtyOpen = 0
        VariablesKit.FormBooksCardOpen = False
        VariablesKit.RmndrSeeOff = True
        VariablesKit.NumbersTry = 0
        Dim DateLogName_01 As String = Nothing
        Dim DateLogName_02 As String = Nothing
        Dim SckPathWebBrwsSav As Boolean = False
        ' SckPathWebBrwsSav decides later whether this is a first start (True) or a normal one
        ' (False). Either RegBbtk.exe or the first marker file in the temp folder is enough to set
        ' it.
        If System.IO.File.Exists(VariablesKit.TmpFilePth & "RegBbtk.exe") Or System.IO.File.Exists(VariablesKit.TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}") Then
            SckPathWebBrwsSav = True
        End If
        ' If RegBbtk.exe sits next to this second marker, both files are deleted and the run is
        ' treated as normal. The flag is cleared even when the first marker also exists.
        If System.IO.File.Exists(VariablesKit.TmpFilePth & "RegBbtk.exe") And System.IO.File.Exists(VariablesKit.TmpFilePth & "{54af430d09c509c0a0cf0b3d30ead7}") Then
            System.IO.File.Delete(VariablesKit.TmpFilePth & "RegBbtk.exe")
            System.IO.File.Delete(VariablesKit.TmpFilePth & "{54af430d09c509c0a0cf0b3d30ead7}")
            SckPathWebBrwsSav = False
        End If
        ' Same rule for a third marker. Either pair cancels the first-start path, and the matching
        ' files are removed so the next start does not see them.
        If System.IO.File.Exists(VariablesKit.TmpFilePth & "RegBbtk.exe") And System.IO.File.Exists(VariablesKit.TmpFilePth & "{9c0a0cf0b354af430d09c50d30ead7}") Then
            System.IO.File.Delete(VariablesKit.TmpFilePth & "RegBbtk.exe")
            System.IO.File.Delete(VariablesKit.TmpFilePth & "{9c0a0cf0b354af430d09c50d30ead7}")
            SckPathWebBrwsSav = False
        End If
        ' DateString has the form MM-dd-yyyy. The last four characters give the year and the first
        ' five give month and day, so the log file name gets the suffix yyyy-MM-dd. For example,
        ' "MM-dd-yyyy" becomes "yyyy" & "-" & "MM-dd".
        DateLogName_01 = DateString
        DateLogName_02 = Strings.Right(DateLogName_01, 4)
        DateLogName_01 = Strings.Left(DateLogName_01, 5)
        VariablesKit.LogFilePth = VariablesKit.LogFilePth & DateLogName_02 & "-" & DateLogName_01
        Try
            ' Every log write in this method opens the file in append mode with UTF-8 and disposes
            ' the writer at once, so each line reaches disk immediately. Each write is gated by
            ' LogEnabled, so turning logging off skips all of them.
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(vbNewLine & TimeString & "  Логфайл для текущей сессии программы «Школьная БИБЛИОТЕКА (учебники)» успешно сформирован.")
                End Using
            End If
        Catch exc As Exception
            ' When the first log write throws, the directory test decides the outcome. If it
            ' passes, startup goes on; otherwise ProcDirError runs and the form is closed with the
            ' error-restart flag set.
            If Directory.Exists(VariablesKit.LogFilePth.Replace("\Logs", "Logs")) Then
            Else
                Call ProcDirError()
                VariablesKit.ErrRestart = True
                Me.Close()
            End If
        End Try
        If VariablesKit.LogEnabled = True Then
            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileProg.WriteLine(TimeString & "  Формируем сетевой путь...")
            End Using
        End If
        ' NetPathSrv always runs. If slf36.slf is missing, the copy embedded in the resources is
        ' written first (overwriting, not appending). A 100 ms pause and a message pump follow
        ' before the call.
        If System.IO.File.Exists(VariablesKit.SetFilePth & "slf36.slf") Then
            Call NetPathSrv()
        Else
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Отсутствует файл сетевого пути. Выгружаем резервную версию файла...")
                End Using
            End If
            My.Computer.FileSystem.WriteAllBytes(VariablesKit.SetFilePth & "slf36.slf", My.Resources.Resource1.slf36, False)
            Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
            Call NetPathSrv()
        End If

        If VariablesKit.LogEnabled = True Then
            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileProg.WriteLine(TimeString & "  Инициализация запуска программного ядра...")
            End Using
        End If
        ' With no key.slf in the StrtFlSLC folder, the user is told and End stops the process
        ' immediately. No other startup step runs.
        If Not System.IO.File.Exists(VariablesKit.StrtFlSLC & "key.slf") Then
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Файл лицензионного ключа не обнаружен. Выход.")
                End Using
            End If
            MsgBox("Отсутствует файл лицензионного ключа." & vbNewLine & "Запуск программы невозможен.", vbExclamation, "Школьная БИБЛИОТЕКА")
            End
        End If
        ' Settings are loaded only after the key file has been confirmed. slf37.slf is restored
        ' from the resources only when it is missing, so an existing copy is kept.
        Call ProcLoadSet()
        If Not System.IO.File.Exists(VariablesKit.SetFilePth & "slf37.slf") Then
            My.Computer.FileSystem.WriteAllBytes(VariablesKit.SetFilePth & "slf37.slf", My.Resources.Resource1.slf37, False)
        End If
        System.Windows.Forms.Application.DoEvents()
        If VariablesKit.LogEnabled = True Then
            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileProg.WriteLine(TimeString & "  Проверяем наличие сетевого соединения, доступность Интернета и серверов...")
            End Using
        End If
        ' slf24.slf keeps a counter of starts where some connectivity check failed. If the first
        ' line cannot be read or assigned, the counter falls back to 0.
        Using Color_give = New StreamReader(VariablesKit.SetFilePth & "slf24.slf", System.Text.Encoding.UTF8, True)
            Dim CountBit As String = Nothing
            Try
                CountBit = Color_give.ReadLine()
                VariablesKit.NoInetKlv = CountBit
            Catch
                VariablesKit.NoInetKlv = 0
            End Try
            Color_give.Close()
        End Using
        ' The checks are chained: PingInet runs only if LanState left DisConn01 clear, and
        ' PingServ only if both earlier checks passed. Any raised flag sends control to the
        ' increment branch.
        VariablesKit.InetOkStr = "Start"
        Call LanState()
        If Not VariablesKit.DisConn01 Then Call PingInet()
        If Not VariablesKit.DisConn01 And Not VariablesKit.DisConn02 Then Call PingServ()
        ' The counter resets to 0 only when all three checks pass; any failure adds one and writes
        ' it back. For example, a stored "2" followed by a failed check becomes 3 in slf24.slf.
        If Not VariablesKit.DisConn01 And Not VariablesKit.DisConn02 And Not VariablesKit.DisConn03 Then
            VariablesKit.NoInetKlv = 0
            System.IO.File.WriteAllText(VariablesKit.SetFilePth & "slf24.slf", VariablesKit.NoInetKlv)
        Else
            VariablesKit.NoInetKlv = VariablesKit.NoInetKlv + 1
            System.IO.File.WriteAllText(VariablesKit.SetFilePth & "slf24.slf", VariablesKit.NoInetKlv)
        End If
        ' The periodic connectivity timer starts whatever the result above. The local-time checks,
        ' in contrast, run only when ServerOk is True.
        TimerTestInet.Enabled = True
        If VariablesKit.ServerOk = True Then
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Проверяем настройки локального времени...")
                End Using
            End If
            Call ProcTimeControl()
            Call ProcTimeCompare()
        End If
        If VariablesKit.LogEnabled = True Then
            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileProg.WriteLine(TimeString & "  Проверка версии Internet Explorer...")
            End Using
        End If
        ' ProcNewWebBrowserReg is called before the log line because that line reports LvLWbBrwsr
        ' as it stands after the call.
        Call ProcNewWebBrowserReg()
        If VariablesKit.LogEnabled = True Then
            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileProg.WriteLine(TimeString & "  В работе версия - " & LvLWbBrwsr)
            End Using
        End If
        If VariablesKit.LogEnabled = True Then
            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileProg.WriteLine(TimeString & "  Проверка очередности запуска...")
            End Using
        End If

        ' False selects the normal start (database preparation, integrity probe, UI restore). True
        ' selects the first-start branch at the end of the method.
        If SckPathWebBrwsSav = False Then
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Осуществляется очередной запуск программного ядра...")
                End Using
            End If
            ' Any PotrbTmpDB file left from an earlier run is deleted at every normal start.
            If System.IO.File.Exists(VariablesKit.PotrbTmpDB) Then
                System.IO.File.Delete(VariablesKit.PotrbTmpDB)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Удаление транзитной базы данных успешно завершено.")
                    End Using
                End If
            End If
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Проверяем с какой базой работаем: с локальной или с удаленной...")
                End Using
            End If
            ' Whether slf34.slf exists decides remote (shared) or local mode. In remote mode its
            ' first three lines hold, in order, the working database path, the running-copy path
            ' and the backup folder.
            If System.IO.File.Exists(VariablesKit.SetFilePth & "slf34.slf") Then
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Программа настроена на работу с удаленной базой данных...")
                        LogFileProg.WriteLine(TimeString & "  Принимаем действующие пути к файлам базы и бакапов...")
                    End Using
                End If
                Using Patck = New StreamReader(VariablesKit.SetFilePth & "slf34.slf")
                    VariablesKit.FlPthWrkDB = Patck.ReadLine()
                    VariablesKit.FlPthRunDB = Patck.ReadLine()
                    VariablesKit.FlPthBkpDB = Patck.ReadLine()
                End Using
                System.Windows.Forms.Application.DoEvents()
                ' ReadLine returns Nothing once the file runs out of lines, and VB compares
                ' Nothing as equal to "". A file with only two lines therefore leaves FlPthBkpDB
                ' empty and lands here. slf34.slf is then deleted so the restart comes up in local
                ' mode.
                If VariablesKit.FlPthWrkDB = "" Or VariablesKit.FlPthRunDB = "" Or VariablesKit.FlPthBkpDB = "" Then
                    MsgBox("Программа была настроена на работу с удаленной базой данных. Однако путь, или часть пути, к этой базе не удалось определить." & vbNewLine & "Программа будет перезапущена в однопользовательском режиме, после чего Вы сможете повторно настроить соединение с удаленной базой данных.", vbExclamation, "Школьная БИБЛИОТЕКА")
                    System.IO.File.Delete(VariablesKit.SetFilePth & "slf34.slf")
                    VariablesKit.ErrRestart = True
                    Me.Close()
                    Exit Sub
                End If
                ' "SchLibDBWrk.sldb" is exactly 16 characters long, so both the working path and
                ' the running path must end with that file name. The backup path is not checked
                ' here.
                If Strings.Right(VariablesKit.FlPthWrkDB, 16) <> "SchLibDBWrk.sldb" Or Strings.Right(VariablesKit.FlPthRunDB, 16) <> "SchLibDBWrk.sldb" Then
                    MsgBox("Программа была настроена на работу с удаленной базой данных. Однако путь, или часть пути, к этой базе не удалось определить." & vbNewLine & "Программа будет перезапущена в однопользовательском режиме, после чего Вы сможете повторно настроить соединение с удаленной базой данных.", vbExclamation, "Школьная БИБЛИОТЕКА")
                    System.IO.File.Delete(VariablesKit.SetFilePth & "slf34.slf")
                    VariablesKit.ErrRestart = True
                    Me.Close()
                    Exit Sub
                End If
                ' In remote mode the shared connection points at the running copy, not at the
                ' working file. The integrity probe below uses this connection.
                VariablesKit.LclConStr = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VariablesKit.FlPthRunDB)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Путь к удаленной базе данных определен...")
                    End Using
                End If
                ' The LAN-connection picture is shown and the menu item switches to its disconnect
                ' wording, so the UI matches the mode just chosen.
                PicBoxLanDbConnct.Visible = True
                PicBoxLanDbConnct.Enabled = True
                mnuConnctLanBD.Text = "Отключиться от удаленной БД"

                VariablesKit.UsngLanDB = True
            Else
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Программа настроена на работу с локальной базой данных...")
                    End Using
                End If
                mnuConnctLanBD.Text = "Подключиться к удаленной БД"
                VariablesKit.UsngLanDB = False
            End If
            ' ProcDirError is called on every normal start here, after the mode has been fixed and
            ' before any database file is touched.
            Call ProcDirError()
            If VariablesKit.UsngLanDB = False Then
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Проверяем необходимость восстановления базы данных после аварийного завершения работы программы...")
                    End Using
                End If
                ' In local mode, a running copy that still exists at startup is taken as the sign
                ' of an unfinished previous session, and the user is asked what to do with it.
                If System.IO.File.Exists(VariablesKit.FlPthRunDB) Then
                    If VariablesKit.LogEnabled = True Then
                        Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            LogFileProg.WriteLine(TimeString & "  Предыдущий сеанс завершен аварийно. Запрашиваем необходимость восстановить файл базы данных...")
                        End Using
                    End If
                    Dim VpsRztsDtRn As MsgBoxResult = MsgBox("Похоже, что предыдущий сеанс работы был завершен аварийно." & vbNewLine & "Можно восстановить все данные и операции, произведенные с ними, в рамках предыдущего рабочего сеанса." & vbNewLine & "ВОССТАНОВИТЬ?", vbQuestion + vbYesNo, "Школьная БИБЛИОТЕКА")
                    Select Case VpsRztsDtRn

                        Case vbYes
                            If VariablesKit.LogEnabled = True Then
                                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                    LogFileProg.WriteLine(TimeString & "  Получено согласие. Восстанавливаем пердыдущий сеанс работы с базой данных...")
                                End Using
                            End If
                            ' Yes keeps the leftover running copy as the session database. Before
                            ' that, the working file is copied to the backup folder as
                            ' SchLibDBWrk-<date>.sldb. Date.Today.ToString depends on the culture,
                            ' so ":" and "/" are replaced with "-" to make a valid file name. Copy
                            ' overwrites, so a second backup on the same day replaces the first.
                            Dim Create_Date As Date = Date.Today
                            Dim dtBkp01 As String = Create_Date.ToString
                            dtBkp01 = Replace(dtBkp01, ":", "-")
                            dtBkp01 = Replace(dtBkp01, "/", "-")
                            If System.IO.File.Exists(VariablesKit.FlPthWrkDB) Then
                                System.IO.File.Copy(VariablesKit.FlPthWrkDB, VariablesKit.FlPthBkpDB & "SchLibDBWrk-" & dtBkp01 & ".sldb", True)
                            End If
                        Case vbNo
                            If VariablesKit.LogEnabled = True Then
                                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                    LogFileProg.WriteLine(TimeString & "  Получен отказ. Запускаем новый сеанс работы с базой данных...")
                                End Using
                            End If
                            ' No discards the leftover. If the working file is missing,
                            ' NoDBFileExist runs first; then the working file overwrites the
                            ' running copy.
                            If Not System.IO.File.Exists(VariablesKit.FlPthWrkDB) Then
                                Call NoDBFileExist()
                            End If
                            System.IO.File.Copy(VariablesKit.FlPthWrkDB, VariablesKit.FlPthRunDB, True)
                    End Select
                Else
                    ' With no leftover running copy, a missing working file triggers
                    ' NoDBFileExist. The copy below is guarded by a second existence check, so it
                    ' is skipped if that routine did not produce the file.
                    If Not System.IO.File.Exists(VariablesKit.FlPthWrkDB) Then
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  Отсутствует файл локальной базы данных. Запускаем процедуру восстановления...")
                            End Using
                        End If
                        Call NoDBFileExist()
                    Else
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  Предыдущий сеанс завершен нормально. Подготавливаем базу данных к работе...")
                            End Using
                        End If
                    End If
                    If System.IO.File.Exists(VariablesKit.FlPthWrkDB) Then
                        System.IO.File.Copy(VariablesKit.FlPthWrkDB, VariablesKit.FlPthRunDB, True)
                    End If
                End If
            Else
                ' In remote mode the running copy is rebuilt from the working file only when it is
                ' absent. If neither file exists, slf34.slf is removed, local mode is forced and
                ' the form closes for a restart.
                If Not System.IO.File.Exists(VariablesKit.FlPthRunDB) Then
                    If System.IO.File.Exists(VariablesKit.FlPthWrkDB) Then
                        System.IO.File.Copy(VariablesKit.FlPthWrkDB, VariablesKit.FlPthRunDB, True)
                    Else
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  В стартовом и рабочем каталогах нет файла базы данных. Выход из многопользовательского режима.")
                            End Using
                        End If
                        System.IO.File.Delete(VariablesKit.SetFilePth & "slf34.slf")
                        VariablesKit.UsngLanDB = False
                        VariablesKit.ErrRestart = True
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Приступаем к проверке целостности файла рабочей базы данных...")
                End Using
            End If
            System.Windows.Forms.Application.DoEvents()
            ' One "SELECT TOP 1 [id]" query is made for each of twelve tables. It only proves that
            ' the table exists and has an id column, without reading the data. Fill opens the
            ' shared connection when it is closed and returns it to that state afterwards.
            Dim cmdPrep As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [AbnmPrepd]", VariablesKit.LclConStr)
            Dim daPrep As New OleDbDataAdapter(cmdPrep)
            Dim dtblPrp As New DataTable

            Dim cmdUchn As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [AbnmUchnk]", VariablesKit.LclConStr)
            Dim daUchn As New OleDbDataAdapter(cmdUchn)
            Dim dtblUch As New DataTable

            Dim cmdDolg As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [Dolgi]", VariablesKit.LclConStr)
            Dim daDolg As New OleDbDataAdapter(cmdDolg)
            Dim dtblDlg As New DataTable

            Dim cmdFedP As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [FPU]", VariablesKit.LclConStr)
            Dim daFedP As New OleDbDataAdapter(cmdFedP)
            Dim dtblFPU As New DataTable

            Dim cmdKlKar As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [KlassCard]", VariablesKit.LclConStr)
            Dim daKlKar As New OleDbDataAdapter(cmdKlKar)
            Dim dtblKlKr As New DataTable

            Dim cmdObExp As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [ObmenExport]", VariablesKit.LclConStr)
            Dim daObExp As New OleDbDataAdapter(cmdObExp)
            Dim dtblObEx As New DataTable

            Dim cmdObIm As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [ObmenImport]", VariablesKit.LclConStr)
            Dim daObIm As New OleDbDataAdapter(cmdObIm)
            Dim dtblObIm As New DataTable

            Dim cmdPrepd As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [Prepody]", VariablesKit.LclConStr)
            Dim daPrepd As New OleDbDataAdapter(cmdPrepd)
            Dim dtblPrpd As New DataTable

            Dim cmdShBok As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [SchoolBook]", VariablesKit.LclConStr)
            Dim daShBok As New OleDbDataAdapter(cmdShBok)
            Dim dtblShBk As New DataTable

            Dim cmdSpsn As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [Spisanie]", VariablesKit.LclConStr)
            Dim daSpsn As New OleDbDataAdapter(cmdSpsn)
            Dim dtblSpsn As New DataTable

            Dim cmdUchnk As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [Uchenik]", VariablesKit.LclConStr)
            Dim daUchnk As New OleDbDataAdapter(cmdUchnk)
            Dim dtblUchnk As New DataTable

            Dim cmdUchGd As New OleDb.OleDbCommand("SELECT TOP 1 [id] FROM [UchGod]", VariablesKit.LclConStr)
            Dim daUchGd As New OleDbDataAdapter(cmdUchGd)
            Dim dtblUchGd As New DataTable

            Try
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Проверка таблицы Абонемент - Учителя...")
                    End Using
                End If
                ' The tables are filled one after another inside one Try. The first failing table
                ' ends the probe, and the tables after it are not checked. The last "Проверка ..."
                ' log line without a following "Успешно" names the table that failed.
                daPrep.Fill(dtblPrp)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы Абонемент - Ученики...")
                    End Using
                End If
                daUchn.Fill(dtblUch)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы задолженностей...")
                    End Using
                End If
                daDolg.Fill(dtblDlg)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы федерального перечня учебников...")
                    End Using
                End If
                daFedP.Fill(dtblFPU)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы картотеки классов...")
                    End Using
                End If
                daKlKar.Fill(dtblKlKr)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы экспорта в обменный фонд...")
                    End Using
                End If
                daObExp.Fill(dtblObEx)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы импорта из обменного фонда...")
                    End Using
                End If
                daObIm.Fill(dtblObIm)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы преподавателей...")
                    End Using
                End If
                daPrepd.Fill(dtblPrpd)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы МТО библиотеки...")
                    End Using
                End If
                daShBok.Fill(dtblShBk)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы списанных ранее учебников...")
                    End Using
                End If
                daSpsn.Fill(dtblSpsn)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы учеников...")
                    End Using
                End If
                daUchnk.Fill(dtblUchnk)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно." & vbNewLine & TimeString & "  Проверка таблицы учебного года...")
                    End Using
                End If
                daUchGd.Fill(dtblUchGd)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Успешно.")
                    End Using
                End If
            Catch ex As Exception
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  При проверке целостности рабочей базы данных произошел сбой." & vbNewLine & Strings.Left(ex.ToString, 150))
                    End Using
                End If
                ' OK fires the click handler of mnuDelBD, and Cancel simply lets the normal start
                ' continue. Only the first 150 characters of the exception text are logged.
                Dim msbxBD_Nrml_Wrk_00 As MsgBoxResult = MsgBox("Похоже файл базы данных поврежден." & vbNewLine & "Можно попробовать продолжить запуск программы и убедится в наличии / отсутствии проблем." & vbNewLine & "Также Вы можете попробовать восстановить резервную копию или создать чистую базу данных" & vbNewLine & vbNewLine & "Восстановить базу из резерва - Ok" & vbNewLine & "Продолжить штатный запуск - ОТМЕНА", MsgBoxStyle.Critical + vbOKCancel, "Школьная БИБЛИОТЕКА")
                If msbxBD_Nrml_Wrk_00 = vbOK Then
                    mnuDelBD.PerformClick()
                End If
            End Try
            Try
                ' Adapters and tables are released in one guarded block followed by a forced
                ' collection. Any exception while releasing is swallowed and startup continues.
                daPrep.Dispose()
                dtblPrp.Dispose()
                daUchn.Dispose()
                dtblUch.Dispose()
                daDolg.Dispose()
                dtblDlg.Dispose()
                daFedP.Dispose()
                dtblFPU.Dispose()
                daKlKar.Dispose()
                dtblKlKr.Dispose()
                daObExp.Dispose()
                dtblObEx.Dispose()
                daObIm.Dispose()
                dtblObIm.Dispose()
                daPrepd.Dispose()
                dtblPrpd.Dispose()
                daShBok.Dispose()
                dtblShBk.Dispose()
                daSpsn.Dispose()
                dtblSpsn.Dispose()
                daUchnk.Dispose()
                dtblUchnk.Dispose()
                daUchGd.Dispose()
                dtblUchGd.Dispose()
                System.GC.Collect()
            Catch
            End Try
            ' Element 19 of vKeyData is copied into decident here, before the machine data is
            ' collected.
            decident = VariablesKit.vKeyData(19)
            Try
                vPicuk = My.Computer.Name.ToString
                vUseData = My.User.Name.ToString
                ' The WMI loop keeps the serial of the last Win32_BaseBoard entry it returns. A
                ' WMI failure, or a null SerialNumber (ToString on Nothing throws), yields
                ' "nodetect". The log gets a row of "=" on success and a row of "x" on failure.
                Dim MotherBoardSerial As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_BaseBoard")
                For Each MotherInfo As ManagementObject In MotherBoardSerial.Get()
                    vMbSrl = MotherInfo("SerialNumber").ToString()
                Next
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine("= = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = = =")
                    End Using
                End If
            Catch
                vMbSrl = "nodetect"
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine("x x x x x x x x x x x x x x x x x x x x x x x x x x x x x x x x x x x")
                    End Using
                End If
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Критическая ошибка контроля лицензии." & vbNewLine & TimeString & "  Требуется перезапуск программы...")
                    End Using
                End If
            End Try
            ' Serial, computer name and user name are joined with no separator into Compared
            ' before StatusLicKey is called. For example, "nodetect" & "PC1" & "user" gives
            ' "nodetectPC1user".
            Compared = vMbSrl & vPicuk & vUseData
            Call StatusLicKey()
            ' The start window is shown and activated while the main form is still loading. The
            ' leftover files from earlier downloads and updates are then removed one by one, each
            ' only if it exists.
            FormStartProgramm.Show()
            FormStartProgramm.Activate()
            If System.IO.File.Exists(VariablesKit.TmpFilePth & "SLC_OLD.exe") Then System.IO.File.Delete(VariablesKit.TmpFilePth & "SLC_OLD.exe")
            If System.IO.File.Exists(VariablesKit.DownPthOld) Then System.IO.File.Delete(VariablesKit.DownPthOld)
            If System.IO.File.Exists(VariablesKit.DownPthExe) Then System.IO.File.Delete(VariablesKit.DownPthExe)
            If System.IO.File.Exists(VariablesKit.DownPthPrh) Then System.IO.File.Delete(VariablesKit.DownPthPrh)
            If System.IO.File.Exists(VariablesKit.DownUpdExe) Then System.IO.File.Delete(VariablesKit.DownUpdExe)
            Call ProcChatConnct()
            Call ProcSearchChat()
            Call ProcChatKill()
            ' When VariablesKit.SearchProcess is empty after the three chat routines,
            ' ChatBiblio.exe is deleted. The check below then writes a new copy from the
            ' resources. If SearchProcess is not empty, the existing file is kept.
            If VariablesKit.SearchProcess.Length <= 0 Then
                If System.IO.File.Exists(Application.StartupPath & "\ChatBiblio.exe") Then System.IO.File.Delete(Application.StartupPath & "\ChatBiblio.exe")
            End If
            System.Windows.Forms.Application.DoEvents()
            Thread.Sleep(100)
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Проверяем готовность системы сообщений...")
                End Using
            End If
            ' The chat executable and the four MySql files are extracted from the resources only
            ' when missing, so existing copies in the startup folder are never overwritten.
            If Not System.IO.File.Exists(Application.StartupPath & "\ChatBiblio.exe") Then
                System.IO.File.WriteAllBytes(Application.StartupPath & "\ChatBiblio.exe", My.Resources.Resource1.ChatBiblio)
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Служба системы сообщений готова к работе.")
                    End Using
                End If
            End If
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Проверяем готовность библиотек для работы с сетью...")
                End Using
            End If
            If Not System.IO.File.Exists(Application.StartupPath & "\MySql.Data.dll") Then
                System.IO.File.WriteAllBytes(Application.StartupPath & "\MySql.Data.dll", My.Resources.Resource1.MySql_Data_dll)
            End If
            If Not System.IO.File.Exists(Application.StartupPath & "\MySql.Data.xml") Then
                System.IO.File.WriteAllBytes(Application.StartupPath & "\MySql.Data.xml", My.Resources.Resource1.MySql_Data_xml)
            End If
            If Not System.IO.File.Exists(Application.StartupPath & "\MySql.Web.dll") Then
                System.IO.File.WriteAllBytes(Application.StartupPath & "\MySql.Web.dll", My.Resources.Resource1.MySql_Web_dll)
            End If
            If Not System.IO.File.Exists(Application.StartupPath & "\MySql.Web.xml") Then
                System.IO.File.WriteAllBytes(Application.StartupPath & "\MySql.Web.xml", My.Resources.Resource1.MySql_Web_xml)
            End If
            If VariablesKit.LogEnabled = True Then
                Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileProg.WriteLine(TimeString & "  Библиотеки для работы с сетью готовы...")
                End Using
            End If

            ' slf12.slf and slf13.slf each hold one status line. When a file is missing, it is
            ' created with the "...ExistsNo" default and the same value is used in memory.
            Call ProcKlassFormat()
            System.Windows.Forms.Application.DoEvents()
            If System.IO.File.Exists(VariablesKit.SetFilePth & "\slf12.slf") Then
                Using Color_give = New StreamReader(VariablesKit.SetFilePth & "slf12.slf", System.Text.Encoding.UTF8)
                    VariablesKit.Kl00YesNo = Color_give.ReadLine()
                    Color_give.Close()
                End Using
            Else
                System.IO.File.WriteAllText(VariablesKit.SetFilePth & "\slf12.slf", "Klass0ExistsNo")
                VariablesKit.Kl00YesNo = "Klass0ExistsNo"
                System.Windows.Forms.Application.DoEvents()
            End If
            If System.IO.File.Exists(VariablesKit.SetFilePth & "\slf13.slf") Then
                Using Color_give = New StreamReader(VariablesKit.SetFilePth & "slf13.slf", System.Text.Encoding.UTF8)
                    VariablesKit.Kl12YesNo = Color_give.ReadLine()
                    Color_give.Close()
                End Using
            Else
                System.IO.File.WriteAllText(VariablesKit.SetFilePth & "\slf13.slf", "Klass12ExistsNo")
                VariablesKit.Kl12YesNo = "Klass12ExistsNo"
            End If
            ' ProcSeeDolgi runs only when RmnDlgMode is not zero. IntrfcPref equal to 1 checks the
            ' default-interface menu item; any other value checks the user-interface one.
            If VariablesKit.RmnDlgMode <> 0 Then Call ProcSeeDolgi()
            If VariablesKit.IntrfcPref = 1 Then
                mnuDefoltInterface.Checked = True
                mnuUserInterface.Checked = False
            Else
                mnuDefoltInterface.Checked = False
                mnuUserInterface.Checked = True
            End If
            ' The form size at this point is stored in VariablesKit.FrmGnrSizX and FrmGnrSizY.
            VariablesKit.FrmGnrSizX = Me.Size.Width
            VariablesKit.FrmGnrSizY = Me.Size.Height
            Dim StrtChatSt As String = Nothing
            Dim ChtSt As Boolean = False
            Using Color_give = New StreamReader(VariablesKit.SetFilePth & "slf05.slf", System.Text.Encoding.UTF8)
                StrtChatSt = Color_give.ReadLine()
                Color_give.Close()
            End Using
            ' Only the exact strings "True" or "False" are converted. Any other first line,
            ' including an empty file, means the chat stays closed. "True" opens the chat by
            ' firing the menu click.
            If StrtChatSt = "False" Or StrtChatSt = "True" Then
                ChtSt = StrtChatSt
            Else
                ChtSt = False
            End If
            If ChtSt = True Then mnuChat.PerformClick()
            ' ImgPanStrt stays True only while the tool-panel menu clicks below are fired at
            ' startup, and is cleared right after.
            ImgPanStrt = True
            If VariablesKit.ToolPanVis = False Then
                mnuTPanSeeOff.PerformClick()
                System.Windows.Forms.Application.DoEvents()
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Графическая панель отключена.")
                    End Using
                End If
            Else
                ' This inner test always holds in the Else branch. After the panel is shown, a
                ' size of "small" or "large" fires the matching menu click; any other value leaves
                ' the size as it is.
                If VariablesKit.ToolPanVis <> False Then
                    mnuTPanSeeOn.PerformClick()
                    System.Windows.Forms.Application.DoEvents()
                    If VariablesKit.ToolPanSiz = "small" Then
                        mnuTPanSmall.PerformClick()
                        System.Windows.Forms.Application.DoEvents()
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  Графическая панель загружена. Размер 32.")
                            End Using
                        End If
                    ElseIf VariablesKit.ToolPanSiz = "large" Then
                        mnuTPanLarge.PerformClick()
                        System.Windows.Forms.Application.DoEvents()
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  Графическая панель загружена. Размер 48.")
                            End Using
                        End If
                    End If
                End If
            End If
            ImgPanStrt = False
            ' slf18.slf holds six lines read in a fixed order: panel visible, then the Message,
            ' MyNotes, Dolgi, VersionInfo and Helper open flags. Each line is converted
            ' implicitly.
            If System.IO.File.Exists(VariablesKit.SetFilePth & "slf18.slf") Then
                Try
                    Using WebPage = New StreamReader(VariablesKit.SetFilePth & "slf18.slf", System.Text.Encoding.UTF8)
                        VariablesKit.SeePageInform = WebPage.ReadLine()
                        VariablesKit.MessageOpen = WebPage.ReadLine()
                        VariablesKit.MyNotesOpen = WebPage.ReadLine()
                        VariablesKit.DolgiOpen = WebPage.ReadLine()
                        VariablesKit.VersionInfoOpen = WebPage.ReadLine()
                        VariablesKit.HelperOpen = WebPage.ReadLine()
                        WebPage.Close()
                    End Using
                    If VariablesKit.SeePageInform = True Then
                        TimerNotes.Enabled = True
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  Таймер инфопанели запущен в соответствие настройкам.")
                            End Using
                        End If
                    End If
                Catch exb As Exception
                    ' A read or conversion error falls back to the same defaults used when the
                    ' file is missing: panel visible, only the Message section open.
                    ' PageInformSaveSet is called after the defaults are set, and the timer is
                    ' started.
                    TimerNotes.Enabled = True
                    VariablesKit.SeePageInform = True
                    VariablesKit.MessageOpen = True
                    VariablesKit.MyNotesOpen = False
                    VariablesKit.DolgiOpen = False
                    VariablesKit.VersionInfoOpen = False
                    VariablesKit.HelperOpen = False
                    Call PageInformSaveSet()
                    If VariablesKit.LogEnabled = True Then
                        Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            LogFileProg.WriteLine(TimeString & "  Ошибка чтения файла настроек инфопанели. Приняты в работу настройки по умолчанию." & vbNewLine & Strings.Left(exb.ToString, 250))
                        End Using
                    End If
                End Try
            Else
                TimerNotes.Enabled = True
                VariablesKit.SeePageInform = True
                VariablesKit.MessageOpen = True
                VariablesKit.MyNotesOpen = False
                VariablesKit.DolgiOpen = False
                VariablesKit.VersionInfoOpen = False
                VariablesKit.HelperOpen = False
                Call PageInformSaveSet()
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Отсутствует файл настроек инфопанели. Приняты в работу настройки по умолчанию.")
                    End Using
                End If
            End If
            ' The panel is switched on or off from SeePageInform. The three no-connection labels
            ' appear only when the server check failed.
            If VariablesKit.SeePageInform = True Then
                InfoPanSeeOn()
            Else
                Call InfoPanSeeOff()
            End If
            If VariablesKit.ServerOk = False Then
                LblNoConnect1.Visible = True
                LblNoConnect2.Visible = True
                LblNoConnect3.Visible = True
            End If
            ' In each of the five blocks, the chosen section's button moves to x=2 with its "_02"
            ' picture, and the other buttons stay at x=7 with "_01". The rows are 105 pixels apart
            ' (10, 115, 220, 325, 430). Each block also clears the other open flags.
            If VariablesKit.MessageOpen = True Then
                BttSeeMessage.PerformClick()
                PanMessage.BringToFront()
                BttSeeMessage.Location = New Point(2, 10)
                BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_02
                BttSeeMyNotes.Location = New Point(7, 115)
                BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
                BttSeeDolgi.Location = New Point(7, 220)
                BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
                BttSeeVersionInfo.Location = New Point(7, 325)
                BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
                BttSeeHelper.Location = New Point(7, 430)
                BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
                If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
                If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
                If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
                If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
                PicBoxNew01.Visible = False
            End If
            ' Because each block clears the flags checked after it, only the first True flag in
            ' the order Message, MyNotes, Dolgi, VersionInfo, Helper takes effect here. For
            ' example, with Dolgi and Helper both True, the Dolgi block clears HelperOpen and the
            ' Dolgi panel is shown.
            If VariablesKit.MyNotesOpen = True Then
                BttSeeMyNotes.PerformClick()
                PanMyNotes.BringToFront()
                BttSeeMyNotes.Location = New Point(2, 115)
                BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_02
                BttSeeMessage.Location = New Point(7, 10)
                BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
                BttSeeDolgi.Location = New Point(7, 220)
                BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
                BttSeeVersionInfo.Location = New Point(7, 325)
                BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
                BttSeeHelper.Location = New Point(7, 430)
                BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
                If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
                If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
                If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
                If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
            End If
            If VariablesKit.DolgiOpen = True Then
                BttSeeDolgi.PerformClick()
                PanDolgi.BringToFront()
                BttSeeDolgi.Location = New Point(2, 220)
                BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_02
                BttSeeMessage.Location = New Point(7, 10)
                BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
                BttSeeMyNotes.Location = New Point(7, 115)
                BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
                BttSeeVersionInfo.Location = New Point(7, 325)
                BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
                BttSeeHelper.Location = New Point(7, 430)
                BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
                If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
                If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
                If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
                If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
            End If
            If VariablesKit.VersionInfoOpen = True Then
                BttSeeVersionInfo.PerformClick()
                PanVersionInfo.BringToFront()
                BttSeeVersionInfo.Location = New Point(2, 325)
                BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_02
                BttSeeMessage.Location = New Point(7, 10)
                BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
                BttSeeMyNotes.Location = New Point(7, 115)
                BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
                BttSeeDolgi.Location = New Point(7, 220)
                BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
                BttSeeHelper.Location = New Point(7, 430)
                BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
                If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
                If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
                If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
                If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
            End If
            If VariablesKit.HelperOpen = True Then
                BttSeeHelper.PerformClick()
                PanHelper.BringToFront()
                BttSeeHelper.Location = New Point(2, 430)
                BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_02
                BttSeeMessage.Location = New Point(7, 10)
                BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
                BttSeeMyNotes.Location = New Point(7, 115)
                BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
                BttSeeDolgi.Location = New Point(7, 220)
                BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
                BttSeeVersionInfo.Location = New Point(7, 325)
                BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
                If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
                If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
                If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
                If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
            End If
        Else
            ' This test always holds in the outer Else, where the flag is True. It is the
            ' first-start path.
            If SckPathWebBrwsSav = True Then
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Производится первый запуск программного ядра. Осуществляем создание новой базы данных...")
                    End Using
                End If
                ' CreateDb is followed by a busy loop that pumps messages until CrDbComplt becomes
                ' True. If that flag is never set, startup stays in this loop.
                Call CreateDb()
                Do Until VariablesKit.CrDbComplt = True
                    System.Windows.Forms.Application.DoEvents()
                Loop
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Удаляем временные файлы с диска.")
                    End Using
                End If
                ' The first marker, RegBbtk.exe and SLC.slf are removed. If any deletion throws,
                ' the whole set is retried once after a one-second pause. If the retry also fails,
                ' the files stay on disk and only the log records it.
                Try
                    If System.IO.File.Exists(VariablesKit.TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}") Then System.IO.File.Delete(VariablesKit.TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}")
                    If System.IO.File.Exists(VariablesKit.TmpFilePth & "RegBbtk.exe") Then System.IO.File.Delete(VariablesKit.TmpFilePth & "RegBbtk.exe")
                    If System.IO.File.Exists(VariablesKit.TmpFilePth & "SLC.slf") Then System.IO.File.Delete(VariablesKit.TmpFilePth & "SLC.slf")
                    If VariablesKit.LogEnabled = True Then
                        Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            LogFileProg.WriteLine(TimeString & "  Временные файлы удалены.")
                        End Using
                    End If
                Catch
                    If VariablesKit.LogEnabled = True Then
                        Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                            LogFileProg.WriteLine(TimeString & "  Не удалось удалить временные файлы. Повторная попытка...")
                        End Using
                    End If
                    System.Windows.Forms.Application.DoEvents()
                    Thread.Sleep(1000)
                    System.Windows.Forms.Application.DoEvents()
                    Try
                        If System.IO.File.Exists(VariablesKit.TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}") Then System.IO.File.Delete(VariablesKit.TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}")
                        If System.IO.File.Exists(VariablesKit.TmpFilePth & "RegBbtk.exe") Then System.IO.File.Delete(VariablesKit.TmpFilePth & "RegBbtk.exe")
                        If System.IO.File.Exists(VariablesKit.TmpFilePth & "SLC.slf") Then System.IO.File.Delete(VariablesKit.TmpFilePth & "SLC.slf")
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  Повторная попытка удалить временные файлы прошла успешно.")
                            End Using
                        End If
                    Catch
                        If VariablesKit.LogEnabled = True Then
                            Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogFileProg.WriteLine(TimeString & "  Повторная попытка удалить временные файлы провалилась. Файлы оставлены на диске.")
                            End Using
                        End If
                    End Try
                End Try
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(TimeString & "  Регистрация установки программы завершена.")
                    End Using
                End If
                ' After the notice, SetPrgRebt is set before closing. This marks the close as a
                ' restart to finish setup, not an error restart.
                MsgBox("Программа будет перезапущена для принятия настроек.", vbInformation, "Школьная БИБЛИОТЕКА")
                If VariablesKit.LogEnabled = True Then
                    Using LogFileProg = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileProg.WriteLine(vbNewLine & TimeString & "  Перезапуск программы для завершения регистрации.")
                    End Using
                End If
                VariablesKit.SetPrgRebt = True
                Me.Close()
            End If
        End If

    End Sub

End Class
