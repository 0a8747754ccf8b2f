Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Threading

Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads outstanding debts into three grids, handles a missing database file at startup, builds
    ''' the connections and loads or defaults the settings, runs a full reset, and opens two forms
    ''' owned by the main window. ProcSeeDolgi runs its queries on LclConStr, which ProcLoadSet
    ''' creates, and formats each grid by column position, so each SELECT list must keep its order.
    ''' When any grid has rows, RmnDlgMode decides whether the debts panel is shown, and RmnDlgDtOk
    ''' is stamped and saved through ProcSaveSet. ProcReset backs up the running database, replaces
    ''' the working one with the embedded template, sets vProgFullReset and closes the main window.
    ''' </summary>
    Public Sub ProcSeeDolgi()

        Dim AdpDolgKlss As OleDb.OleDbDataAdapter
        Dim AdpAbnmUch As OleDb.OleDbDataAdapter
        Dim AdpAbnmPrpd As OleDb.OleDbDataAdapter
        Dim CmdDolgKlss As OleDb.OleDbCommand
        Dim CmdAbnmUch As OleDb.OleDbCommand
        Dim CmdAbnmPrpd As OleDb.OleDbCommand

        ' Both joins are inner, so a Dolgi row whose uchbnid has no SchoolBook card, or whose card
        ' has no FPU row, is left out. Rows are sorted by title, then class. The column order
        ' (prepodid, fpuid, title, klass, kolvo, grantdate) matters because the formatting below
        ' hides columns 0, 1 and 5 by index.
        CmdDolgKlss = New OleDb.OleDbCommand("SELECT [Dolgi].[prepodid],[SchoolBook].[fpuid],[FPU].[title]," & _
        "[FPU].[klass],[Dolgi].[kolvo],[Dolgi].[grantdate] FROM (([Dolgi] INNER JOIN [SchoolBook] ON " & _
        "[Dolgi].[uchbnid]=[SchoolBook].[id]) INNER JOIN [FPU] ON [FPU].[id]=[SchoolBook].[fpuid]) " & _
        "ORDER BY [FPU].[title],[FPU].[klass]", LclConStr)
        AdpDolgKlss = New OleDb.OleDbDataAdapter(CmdDolgKlss)
        ' A fresh table is made on every call so that a repeated refresh replaces the earlier rows
        ' instead of merging into them.
        DT_DolgKlss = New DataTable

        Try
            AdpDolgKlss.Fill(DT_DolgKlss)
            ' DataSource is set only after Fill succeeds, so after a failed read the grid keeps
            ' whatever it showed before.
            DGVDlgKlss.DataSource = DT_DolgKlss
        Catch ex As Exception
            MsgBox("Произошла ошибка при проверке задолженностей в таблице ДОЛГИ." & vbCrLf & vbCrLf & _
            "Через установленный промежуток времени попытка будет повторена.", _
            MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Произошла ошибка при получении задолженностей " & _
                    "из таблицы Долги - Классы." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            ' The message promises a later retry, so the connection is closed only if the failure
            ' left it open, ready for the next attempt.
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
        End Try

        ' The index-based formatting runs only when the grid has rows. With no rows the button is
        ' disabled, and this method does not enable it again.
        If DGVDlgKlss.Rows.Count > 0 Then
            DGVDlgKlss.Columns.Item(0).Visible = False
            DGVDlgKlss.Columns.Item(1).Visible = False
            DGVDlgKlss.Columns.Item(5).Visible = False
            DGVDlgKlss.ColumnHeadersHeight = 35
            DGVDlgKlss.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DGVDlgKlss.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
            DGVDlgKlss.Columns.Item(2).HeaderText = "Учебник"
            DGVDlgKlss.Columns.Item(3).HeaderText = "Кл."
            DGVDlgKlss.Columns.Item(4).HeaderText = "Кол."
            DGVDlgKlss.Columns.Item(3).DefaultCellStyle _
            .Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVDlgKlss.Columns.Item(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DGVDlgKlss.Columns.Item(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            DGVDlgKlss.Columns.Item(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            BttSeeDlgKlss.BackColor = Color.LightSalmon
            LblDolgSeeInfo.Visible = True
        Else
            BttSeeDlgKlss.Enabled = False
        End If

        ' Only student loans whose returndate, converted with CDate, is earlier than Now() and
        ' whose reminder flag is True are counted as debts. The order of columns 0–3 (fio, Klass,
        ' title, kolvo) is what the formatting below relies on.
        CmdAbnmUch = New OleDb.OleDbCommand("SELECT [Uchenik].[fio], [Uchenik].[Klass], [FPU].[title], " & _
        "[AbnmUchnk].[kolvo] FROM (([AbnmUchnk] INNER JOIN [Uchenik] ON [AbnmUchnk].[uchnikid] = " & _
        "[Uchenik].[id]) INNER JOIN [SchoolBook] ON [AbnmUchnk].[uchbid] = [SchoolBook].[id]) " & _
        "INNER JOIN [FPU] ON [SchoolBook].[fpuid] = [FPU].[id] WHERE (CDate([AbnmUchnk].[returndate])<" & _
        "Now() AND [AbnmUchnk].[reminder]=True)", LclConStr)
        AdpAbnmUch = New OleDb.OleDbDataAdapter(CmdAbnmUch)
        DT_DolgAbnmUch = New DataTable

        Try
            AdpAbnmUch.Fill(DT_DolgAbnmUch)
            DGVDlgAbnmUch.DataSource = DT_DolgAbnmUch
        Catch ex As Exception
            MsgBox("Произошла ошибка при получении задолженностей из таблицы Абонемент - Ученики." & vbCrLf & vbCrLf & _
            "Через установленный промежуток времени попытка будет повторена.", _
            MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Произошла ошибка при получении задолженностей " & _
                    "из таблицы Абонемент - Ученики." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
        End Try

        If DGVDlgAbnmUch.Rows.Count > 0 Then
            ' Column 3 (kolvo) is fetched but hidden. The other three columns get fixed widths of
            ' 140, 50 and 180 pixels rather than the Fill sizing used for the class grid.
            DGVDlgAbnmUch.Columns.Item(3).Visible = False
            DGVDlgAbnmUch.ColumnHeadersHeight = 35
            DGVDlgAbnmUch.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DGVDlgAbnmUch.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
            DGVDlgAbnmUch.Columns.Item(0).HeaderText = "Ф.И.О."
            DGVDlgAbnmUch.Columns.Item(1).HeaderText = "Кл."
            DGVDlgAbnmUch.Columns.Item(2).HeaderText = "Учебник"
            DGVDlgAbnmUch.Columns.Item(1).DefaultCellStyle _
            .Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVDlgAbnmUch.Columns.Item(0).Width = 140
            DGVDlgAbnmUch.Columns.Item(1).Width = 50
            DGVDlgAbnmUch.Columns.Item(2).Width = 180
            BttSeeDlgAbnmUch.BackColor = Color.LightSalmon
            LblDolgSeeInfo.Visible = True
        Else
            BttSeeDlgAbnmUch.Enabled = False
        End If

        ' Same shape as the student query, with Prepody joined in its place, so column 1 holds the
        ' cabinet, not the class.
        CmdAbnmPrpd = New OleDb.OleDbCommand("SELECT [Prepody].[fio], [Prepody].[kabinet], [FPU].[title], " & _
        "[AbnmPrepd].[kolvo] FROM (([AbnmPrepd] INNER JOIN [Prepody] ON [AbnmPrepd].[prepodid] = " & _
        "[Prepody].[id]) INNER JOIN [SchoolBook] ON [AbnmPrepd].[uchbid] = [SchoolBook].[id]) " & _
        "INNER JOIN [FPU] ON [SchoolBook].[fpuid] = [FPU].[id] WHERE (CDate([AbnmPrepd].[returndate])" & _
        "<Now() AND [AbnmPrepd].[reminder]=True)", LclConStr)
        AdpAbnmPrpd = New OleDb.OleDbDataAdapter(CmdAbnmPrpd)
        DT_DolgAbnmPrpd = New DataTable

        Try
            AdpAbnmPrpd.Fill(DT_DolgAbnmPrpd)
            DGVDlgAbnmPrpd.DataSource = DT_DolgAbnmPrpd
        Catch ex As Exception
            MsgBox("Произошла ошибка при получении задолженностей из таблицы Абонемент - Преподаватели." & vbCrLf & vbCrLf & _
            "Через установленный промежуток времени попытка будет повторена.", _
            MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Произошла ошибка при получении задолженностей " & _
                    "из таблицы Абонемент - Преподаватели." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
        End Try

        If DGVDlgAbnmPrpd.Rows.Count > 0 Then
            DGVDlgAbnmPrpd.Columns.Item(3).Visible = False
            DGVDlgAbnmPrpd.ColumnHeadersHeight = 35
            DGVDlgAbnmPrpd.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DGVDlgAbnmPrpd.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
            DGVDlgAbnmPrpd.Columns.Item(0).HeaderText = "Ф.И.О."
            DGVDlgAbnmPrpd.Columns.Item(1).HeaderText = "Каб."
            DGVDlgAbnmPrpd.Columns.Item(2).HeaderText = "Учебник"
            DGVDlgAbnmPrpd.Columns.Item(1).DefaultCellStyle _
            .Alignment = DataGridViewContentAlignment.MiddleCenter
            DGVDlgAbnmPrpd.Columns.Item(0).Width = 140
            DGVDlgAbnmPrpd.Columns.Item(1).Width = 50
            DGVDlgAbnmPrpd.Columns.Item(2).Width = 180
            BttSeeDlgAbnmPrpd.BackColor = Color.LightSalmon
            LblDolgSeeInfo.Visible = True
        Else
            BttSeeDlgAbnmPrpd.Enabled = False
        End If

        ' The reminder logic runs only when at least one of the three grids has rows. An
        ' RmnDlgMode value without a Case here does nothing.
        If DGVDlgKlss.Rows.Count > 0 Or DGVDlgAbnmUch.Rows.Count > 0 Or DGVDlgAbnmPrpd.Rows.Count > 0 Then
            Select Case RmnDlgMode
                ' Mode 11 fires on every refresh: it marks debts as the only open information
                ' page, saves that state with PageInformSaveSet and stamps today.
                Case 11
                    SeePageInform = True
                    DolgiOpen = True
                    MessageOpen = False
                    MyNotesOpen = False
                    VersionInfoOpen = False
                    HelperOpen = False
                    PageInformSaveSet()
                    LblNoDolg.Visible = False
                    RmnDlgDtOk = Today
                    ProcSaveSet()
                Case 21
                    ' Weekly mode counts whole days. For example, RmnDlgDtOk = 1 March and now = 8
                    ' March gives 7, so the reminder fires and the stamp moves to 8 March.
                    If DateDiff(DateInterval.Day, RmnDlgDtOk, Now) >= 7 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        ' If the panel is hidden, the reminder menu item is clicked so its own
                        ' handler opens it. If the panel is already visible, only the no-debts
                        ' label is hidden.
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
                Case 22
                    ' DateDiff by month counts month boundaries crossed, not elapsed days. For
                    ' example, a stamp of 31 January and a check on 1 February gives 1, which
                    ' fires.
                    If DateDiff(DateInterval.Month, RmnDlgDtOk, Now) >= 1 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
                Case 31
                    ' Modes 31–36 match DayOfWeek values 1–6, Monday to Saturday; Sunday (0) has
                    ' no mode. These cases do not compare against RmnDlgDtOk, so each refresh on
                    ' the matching day fires again and saves again.
                    If Convert.ToInt32(Now.DayOfWeek) = 1 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
                Case 32
                    If Convert.ToInt32(Now.DayOfWeek) = 2 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
                Case 33
                    If Convert.ToInt32(Now.DayOfWeek) = 3 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
                Case 34
                    If Convert.ToInt32(Now.DayOfWeek) = 4 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
                Case 35
                    If Convert.ToInt32(Now.DayOfWeek) = 5 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
                Case 36
                    If Convert.ToInt32(Now.DayOfWeek) = 6 Then
                        RmnDlgDtOk = Today
                        ProcSaveSet()
                        If Not PanDolgi.Visible Then
                            mnuDolgReminder.PerformClick()
                        Else
                            LblNoDolg.Visible = False
                        End If
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Called when the database file is absent; the user's Yes, No or Cancel choice decides whether
    ''' startup continues, and how.
    ''' </summary>
    Sub NoDBFileExist()
        Select Case _
        MsgBox("Отсутствует файл базы данных. " & vbCrLf & _
        "Можно создать новый файл, попробовать восстановить базу данных из резервной копии, или выйти из программы..." _
       & vbCrLf & vbCrLf & "ДА - создать новый файл базы данных?" & _
        vbCrLf & "НЕТ - не создавать новый файл, восстановить из резерва." & _
        vbCrLf & "ОТМЕНА - выйти из программы.", _
        MsgBoxStyle.YesNoCancel + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Case vbYes
                If LogEnabled Then
                    Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  " & "Выбрано создание новой базы данных на данном ПК...")
                        sw.WriteLine(TimeString & "  " & "Выгружаю шаблон чистой базы данных на диск...")
                    End Using
                End If
                ' The embedded template is written to the working path with append set to False,
                ' so any existing file there is overwritten. The 500 ms pause between DoEvents
                ' calls comes before CreateDb runs.
                My.Computer.FileSystem.WriteAllBytes(FlPthWrkDB, _
                My.Resources.Resource1.TMPLNEWDB, False)
                Application.DoEvents()
                Thread.Sleep(500)
                Application.DoEvents()
                CreateDb()
            Case vbNo
                mnuBackUpsBD.PerformClick()
                ' The flag is cleared after PerformClick returns, so only a change made later, by
                ' a handler that DoEvents dispatches, ends the wait. The loop keeps spinning the
                ' message pump until then.
                StrtBkUpDB = False
                Do Until StrtBkUpDB
                    Application.DoEvents()
                Loop
            Case vbCancel
                If LogEnabled Then
                    Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        sw.WriteLine(TimeString & "  " & "Выбран отказ от восстановления базы данных. Выход...")
                    End Using
                End If
                ' Cancel repeats the thread and chat cleanup that FormClosing does, because End
                ' stops the process at once and FormClosing never runs.
                If Not th_MsgProg Is Nothing Then th_MsgProg.Abort() : Application.DoEvents()
                If Not th_MsgCity Is Nothing Then th_MsgCity.Abort() : Application.DoEvents()
                ProcSearchChat()
                ProcChatKill()
                End
        End Select
    End Sub

    ''' <summary>
    ''' CityData, TechSupport and PersnlData run before the connections are built. The MySQL string
    ''' uses vKeyData entries 14, 16 and 17, with entry 16 serving as both the user id and the
    ''' database name, so those entries must be filled before this point.
    ''' </summary>
    Sub ProcLoadSet()
        CityData()
        TechSupport()
        PersnlData()
        VariablesKit.JobConStr = New MySqlConnection("server='" & VariablesKit.vKeyData(14) & _
        "'; User Id='" & VariablesKit.vKeyData(16) & "'; password='" & VariablesKit.vKeyData(17) & _
        "'; Persist Security Info=True; database='" & VariablesKit.vKeyData(16) & "'")
        ' The four OLE DB connection objects use the ACE 12.0 provider and are only created here,
        ' not opened. The last one opens the settings file slf27.slf as a database.
        VariablesKit.LclConStr = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & FlPthRunDB)
        VariablesKit.HisConStr = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & FlPthHisDB)
        VariablesKit.TmpPrdStr = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & ObsphPrdDB)
        VariablesKit.LclMsgStr = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & SetFilePth & "slf27.slf")
        ' With slf01.slf present the saved settings are read; otherwise the defaults are applied
        ' and the user is asked about the settings module. The answer is stored by overwriting
        ' slf08.slf: "7" for Yes, an empty line for No.
        If File.Exists(SetFilePth & "slf01.slf") Then
            ProcReadSet()
        Else
            FormPreference.ProcSetDefault()
            If LogEnabled Then
                Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    sw.WriteLine(TimeString & "  " & "Предложение об изменении дефлотных настроек выдано...")
                End Using
            End If
            Select Case _
            MsgBox("Обратите внимание:" & vbCrLf & _
            vbCrLf & "Настройки программы, принятые по умолчанию, могут не соответствовать Вашим " & _
            "требованиям безопасности." & vbCrLf & vbCrLf & "Запустить модуль настроек после первого" & _
            " перезапуска программы?", _
            MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                Case vbYes
                    If LogEnabled Then
                        Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  " & "Получено согласие на изменение настроек.")
                        End Using
                    End If
                    Using outputFile As New StreamWriter(SetFilePth & "slf08.slf", False, System.Text.Encoding.UTF8)
                        outputFile.WriteLine("7")
                    End Using
                Case vbNo
                    If LogEnabled Then
                        Using sw As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  " & "Получен отказ от изменения настроек.")
                        End Using
                    End If
                    Using outputFile As New StreamWriter(SetFilePth & "slf08.slf", False, System.Text.Encoding.UTF8)
                        outputFile.WriteLine("")
                    End Using
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Each settings file found is overwritten, not deleted, so it still exists after the reset but
    ''' has no content. The first two Try blocks each report their own error and let the reset
    ''' continue.
    ''' </summary>
    Friend Sub ProcReset()
        Try
            If File.Exists(SetFilePth & "slf12.slf") Then
                Dim Fl As String = ""
                File.WriteAllText(SetFilePth & "slf12.slf", _
                Fl.TrimEnd(New Char() {vbLf, vbCr}), System.Text.Encoding.UTF8)
            End If
            If File.Exists(SetFilePth & "slf13.slf") Then
                Dim Fl As String = ""
                File.WriteAllText(SetFilePth & "slf13.slf", _
                Fl.TrimEnd(New Char() {vbLf, vbCr}), System.Text.Encoding.UTF8)
            End If
        Catch ex As Exception
            MsgBox("Ошибка при сбросе подготовительных и 12-х классов..." _
             & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        End Try
        Try
            If File.Exists(SetFilePth & "slf05.slf") Then
                Dim Fl As String = ""
                File.WriteAllText(SetFilePth & "slf05.slf", _
                Fl.TrimEnd(New Char() {vbLf, vbCr}), System.Text.Encoding.UTF8)
            End If
        Catch ex As Exception
            MsgBox("Произошла ошибка при сбросе настроек системы сообщений..." _
             & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        End Try
        ' UserPinVal is cleared in memory as well as on disk. This step has no Try, so an
        ' exception here stops the reset before the database is touched.
        If File.Exists(SetFilePth & "slf02.slf") Then
            UserPinVal = ""
            File.WriteAllText(SetFilePth & "slf02.slf", _
            UserPinVal.TrimEnd(New Char() {vbLf, vbCr}), System.Text.Encoding.UTF8)
        End If
        ' A locked slf01.slf only produces a message; the reset goes on, and the file may still
        ' exist at the next start.
        If File.Exists(SetFilePth & "slf01.slf") Then
            Try
                File.Delete(SetFilePth & "slf01.slf")
            Catch ex As Exception
                MsgBox("Возможно файл настроек в настоящее время используется другим процессом." & vbCrLf & _
                vbCrLf & ex.ToString, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            End Try
        End If
        ' The backup name takes the last 8 characters of the time text with every colon replaced.
        ' For example, in a culture whose time pattern is HH:mm:ss, 14:05:09 gives "14-05-09". The
        ' date has "/" replaced, and File.Copy throws if two resets in the same second produce the
        ' same name.
        Dim bckpTmm As Date = TimeOfDay
        Dim FlToMch As String = Replace(bckpTmm.ToString, ":", "-", 1)
        Dim bckpTmm2 As String = Strings.Right(FlToMch, 8)
        ' The running database is copied to the backup folder before any deletion, so its data
        ' survives the reset. The run copy is then deleted and only the working path gets the
        ' template.
        File.Copy(FlPthRunDB, FlPthBkpDB & "FullResetBckpDB_" & Replace(CStr(Today), "/", "-") & "_" & bckpTmm2 & ".slfr")
        File.Delete(FlPthWrkDB)
        File.Delete(FlPthRunDB)
        File.WriteAllBytes(FlPthWrkDB, My.Resources.Resource1.TMPLNEWDB)
        ' The marker file is written only when it is absent, so an existing marker keeps its
        ' content.
        If Not File.Exists(TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}") Then
            Using outputFile As New StreamWriter(TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}", False, System.Text.Encoding.UTF8)
                outputFile.WriteLine("0f93d5850cacf5840cd")
            End Using
        End If
        ' The flag is set before Close, so it is already True when the closing sequence runs.
        vProgFullReset = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' If the report form is already open, its open-file button is clicked rather than showing the
    ''' form again. Unlike ProcOpenFormUchCard, this leaves the main window enabled.
    ''' </summary>
    Sub ProcedureOpenFileExcel()
        If FormOtchtExcelOpen Then
            FormOtchtExcel.BttOpenExlFile.PerformClick()
        ElseIf Not FormOtchtExcelOpen Then
            FormOtchtExcel.Show(Me)
            FormOtchtExcel.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Shown without the lockout and PIN checks that the other menu handlers make. The main window
    ''' stays disabled until the card form enables it again.
    ''' </summary>
    Sub ProcOpenFormUchCard()
        FormBooksCard.Show(Me)
        FormBooksCard.Activate()
        Me.Enabled = False
    End Sub

End Class
