' Runs the chat window's life cycle and its view settings. Load builds the daily log path, reads
' the local time zone, places the window in the bottom-right corner of the screen and prepares the
' MySQL connection string through two temporary settings files. Shown reads the organization and
' user name from the local Access database, replaces this user's row in UserOnLine, starts polling
' and loads both message lists. Closing either hides the form to the tray or removes the online
' row, stops the timers and ends the process. The handlers share the form's fields (SqlConnect,
' vNameOU, vAutor, LogFilePth, StopTrayMin), so Shown depends on Load having created SqlConnect
' first.
Imports System.IO

Partial Public Class FormChat
    Inherits System.Windows.Forms.Form

    ''' =========================================================================================
    ''' Самое элементарное - закрытие формы, и всех процессов синхронизируемых с сервером чата..
    ''' =========================================================================================
    Private Sub FormChat_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' StopTrayMin False means a real shutdown, and every error path below sets it False before
        ' calling Close so that it reaches this branch rather than the tray branch.
        If StopTrayMin = False Then
            ' Здесь следует запись в логфайл факта закрытия формы SetProfile
            Using WriteLogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                WriteLogFile.WriteLine(TimeString & "  Выключение программы. Отключаемся от сереверов чата...")
            End Using
            ' The window and tray icon are cleared first, so the user sees the program leave while
            ' the server call and the log writes below still run.
            Me.Visible = False
            NotifyIcon1.Icon = Nothing
            Using WriteLogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                WriteLogFile.WriteLine(TimeString & "  Выполняем попытку удаления отметки о подключении к серверам...")
            End Using
            ' Removes only this user's presence row, matched on both organization and name through
            ' parameters; Shown runs the same statement to clear rows left by an earlier session.
            Dim RvrsVar02 As String = "DELETE LOW_PRIORITY FROM `UserOnLine` WHERE `UserOU`=@UserOU && `UserName`=@UserName"
            Dim SqlCommand02 As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(RvrsVar02, SqlConnect)
            SqlCommand02.Parameters.AddWithValue("@UserOU", vNameOU)
            SqlCommand02.Parameters.AddWithValue("@UserName", vAutor)
            ' The shared connection is opened and closed around each command, and the catch closes
            ' it only if it is still open, so the next command can open it again.
            Try
                SqlConnect.Open()
                SqlCommand02.ExecuteNonQuery()
                SqlConnect.Close()
                Using WriteLogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    WriteLogFile.WriteLine(TimeString & "  Успешно.")
                End Using
            Catch : If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
                Using WriteLogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    WriteLogFile.WriteLine(TimeString & "  Произошел сбой при попытке удаления отметки о подключении к серверам. Код ошибки 6х00007...")
                End Using
                ' A failed delete is reported but does not stop the shutdown; the steps below
                ' still run.
                MsgBox("Код ошибки 6х00007" & vbCrLf & "Произошла непредвиденная ошибка при отключении от системы сообщений.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Система сообщений")
            End Try
            ' The open flag and all three timers are switched off before the process is ended, so
            ' no tick starts another server call during shutdown.
            FormChatOpen = False
            TimerReadDialogs.Enabled = False
            TimerBttMessageGOEnable.Enabled = False
            TimerBlinkIncoming.Enabled = False
            Using WriteLogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                WriteLogFile.WriteLine(TimeString & "  Уничтожаем процесс системы сообщений...")
            End Using
            ' GetFileNameWithoutExtension turns the literal into the name ChatBiblio, and every
            ' running process with that name is killed, this one included.
            Dim currentProcesses() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName(System.IO.Path.GetFileNameWithoutExtension("ChatBiblio.exe"))
            If currentProcesses.Length > 0 Then
                Dim i As Integer
                For i = 0 To currentProcesses.Count - 1
                    currentProcesses(i).Kill()
                Next
            End If
        Else
            ' The tray branch acts only on a Normal window: the close is cancelled and the form is
            ' hidden. In any other window state e.Cancel stays False and the form closes without
            ' the cleanup in the first branch.
            If Me.WindowState = FormWindowState.Normal Then
                e.Cancel = True
                Me.Hide()
                Me.WindowState = FormWindowState.Minimized
                ' WinStat records that the window is hidden; the tray double-click handler sets it
                ' back to True.
                WinStat = False
            End If
        End If
    End Sub

    ''' =========================================================================================
    ''' Самое элементарное - при двойном щелчке по иконке, форма вновьвозвращается на экран...
    ''' =========================================================================================
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Reverses the tray hide: Show and a Normal state restore the window, and Activate and
        ' Focus bring it to the front.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
        Me.Focus()
        WinStat = True
    End Sub

    Private Sub NotifyIcon1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseMove
        ' The tooltip text is set again each time the pointer moves over the tray icon.
        NotifyIcon1.Text = "Школьная БИБЛИОТЕКА: Сообщения"

    End Sub

    ''' =========================================================================================
    ''' Процедура начинает работу при загрузке формы...
    ''' =========================================================================================
    Private Sub FormChat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FormChatOpen stays True for the whole life of the form and is cleared only in the
        ' shutdown branch of FormClosing.
        FormChatOpen = True
        NoteMsgGo = False
        ' ДЕЛАЕМ LogFile (ОДИН НА СМЕННУЮ СЕССИЮ)
        Dim LogDate As String = DateString
        Dim FrmLogYr As String = Strings.Right(LogDate, 4)
        LogDate = Strings.Left(LogDate, 5)
        LogFilePth &= FrmLogYr & "-" & LogDate & " (chat)"
        ' Every log write opens the file in append mode with UTF-8 and closes it at once, so the
        ' file is never held open and earlier entries from the same day are kept.
        Using WriteLogFile1 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
            WriteLogFile1.WriteLine(vbCrLf & TimeString & "  Логфайл для текущей сессии программы 'Система сообщений в Школьной БИБЛИОТЕКЕ' успешно сформирован...")
        End Using
        ' ДОСТАЕМ ИЗ slf06.slf ЛОКАЛЬНЫЙ ЧАСОВОЙ ПОЯС
        Using Reader As New System.IO.StreamReader(SetFilePth & "slf06.slf", System.Text.Encoding.UTF8)  ' Открываем файл настроек, 1-я строка
            ' Only the first line of slf06.slf is read, and it is stored as it stands in
            ' SpanMoskva.
            SpanMoskva = Reader.ReadLine()
            Reader.Close()  ' Закрываем поток чтения
        End Using
        Using WriteLogFile3 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
            WriteLogFile3.WriteLine(TimeString & "  Локальный часовой пояс успешно определен...")
        End Using
        ' Both flags are set before ReadAllMsgList and ReadPrvMsgList run for the first time,
        ' which happens in Shown.
        ReadAllListOneChek = True : ReadPrvListOneChek = True
        ' The helper form is shown and messages are pumped before FrmSZSizX and FrmSZSizY are
        ' copied, and it is disposed only after its size has been taken.
        FormScreenSize.Show()
        FormScreenSize.Activate()
        Application.DoEvents()
        FrmGnrSizX = FrmSZSizX : FrmGnrSizY = FrmSZSizY
        FrmChtSizX = Me.Width : FrmChtSizY = Me.Height
        ' Places the window 15 px from the right edge and 35 px from the bottom. For example, a
        ' 1920x1080 screen and a 300x500 form give X = 1920-300-15 = 1605 and Y = 1080-500-35 =
        ' 545.
        FrmChtLctX = FrmGnrSizX - FrmChtSizX - 15 : FrmChtLctY = FrmGnrSizY - FrmChtSizY - 35
        Me.Location = New Point(FrmChtLctX, FrmChtLctY)
        Using WriteLogFile3 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
            WriteLogFile3.WriteLine(TimeString & "  Размер экрана пользователя и координаты вывода чата успешно определены...")
        End Using
        FormScreenSize.Dispose()
        MsgFileSet()
        MsgFileOldNumbers()
        ' The color OK and ESC buttons start disabled; selecting any color radio button enables
        ' them.
        BttSetOK.Enabled = False : BttSetESC.Enabled = False
        ' The three lines read from the first temporary file are later joined in the order third,
        ' first, second to form the key for the second vCopy call.
        Dim FirstStrCyp, SecndStrCyp, ThrdStrCyp As String
        Try
            ' vCopy writes a temporary copy of slf10.slf, which is hidden, read for three lines
            ' and deleted at once. Any exception in these steps is treated as error 6x00002 and
            ' closes the form.
            vCopy("compromateSQL", SetFilePth & "slf10.slf", TmpFilePth & "{04f1ad932066ff730bfa331fa}", False)
            File.SetAttributes(TmpFilePth & "{04f1ad932066ff730bfa331fa}", FileAttributes.Hidden)
            ' Грузим из Файл Настроек пароль к Компромату
            Using Reader As New System.IO.StreamReader(TmpFilePth & "{04f1ad932066ff730bfa331fa}", System.Text.Encoding.UTF8, True)  ' Открываем файл настроек, 1-я строка
                FirstStrCyp = Reader.ReadLine()
                SecndStrCyp = Reader.ReadLine()
                ThrdStrCyp = Reader.ReadLine()
                Reader.Close()  ' Закрываем поток чтения
            End Using
            IO.File.Delete(TmpFilePth & "{04f1ad932066ff730bfa331fa}")
            Using WriteLogFile2 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                WriteLogFile2.WriteLine(TimeString & "  Ок.")
            End Using
        Catch
            Using WriteLogFile2 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                WriteLogFile2.WriteLine(TimeString & "  Непредвидимая ошибка при расшифровке служебных файлов. Код ошибки 6х00002. Выход из системы сообщений." & vbCrLf)
            End Using
            MsgBox("Непредвидимая ошибка при расшифровке служебных файлов. Код ошибки 6х00002. Попробуйте перезапустить систему сообщений.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Система сообщений")
            ' StopTrayMin is set False so FormClosing takes the full shutdown branch, and Exit Sub
            ' skips the rest of Load.
            StopTrayMin = False : Me.Close() : Exit Sub
        End Try
        Application.DoEvents()
        ' Грузим из Файл Настроек СТРОКУ ПОДКЛЮЧЕНИЯ К MySql
        Try
            ' The key order third, first, second matters here; a key built in another order
            ' changes the input vCopy receives.
            vCopy(ThrdStrCyp & FirstStrCyp & SecndStrCyp, SetFilePth & "slf20.slf", TmpFilePth & "{04f1ad932066ff730dfa331fa}", False)
            File.SetAttributes(TmpFilePth & "{04f1ad932066ff730dfa331fa}", FileAttributes.Hidden)
            Using Reader As New System.IO.StreamReader(TmpFilePth & "{04f1ad932066ff730dfa331fa}", System.Text.Encoding.UTF8, True)  ' Открываем файл настроек, 1-я строка
                ' Only the first line of the second temporary file is used, as the MySQL
                ' connection string. The MySqlConnection built from it is created closed and is
                ' shared by every server command in this form.
                StrDbConnect = Reader.ReadLine()
                Reader.Close()  ' Закрываем поток чтения
            End Using
            IO.File.Delete(TmpFilePth & "{04f1ad932066ff730dfa331fa}")
            SqlConnect = New MySql.Data.MySqlClient.MySqlConnection(StrDbConnect)
            Using WriteLogFile2 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                WriteLogFile2.WriteLine(TimeString & "  Ок.")
            End Using
        Catch
            Using WriteLogFile2 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                WriteLogFile2.WriteLine(TimeString & "  Система сообщений: Непредвидимая ошибка при получении адреса сервера. Код ошибки 6х00003. Выход из системы сообщений." & vbCrLf)
            End Using
            MsgBox("Непредвидимая ошибка при расшифровке служебных файлов. Код ошибки 6х00003. Попробуйте перезапустить систему сообщений.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Система сообщений")
            StopTrayMin = False : Me.Close() : Exit Sub
        End Try
        Application.DoEvents()
    End Sub

    ''' =========================================================================================
    ''' Далее начинаем расписывать то, что будет выполняться после прорисовки формы...
    ''' =========================================================================================
    Private Sub FormChat_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus followed by a zero selection length leaves the caret in the input box with no text
        ' highlighted.
        TxtBoxAllDialogMsg.Focus() : TxtBoxAllDialogMsg.SelectionLength = 0  ' Снимаем выделение текста в окне ввода
        ' Заполняем объект ChatBiblio данными о Пользователе
        Dim adapterChatBiblio As OleDb.OleDbDataAdapter
        Dim dtsChatBiblio As DataTable
        ' Reads the organization short name and the librarian name from table InfoOU in the local
        ' Access file DBFlPthRun through the ACE OLE DB provider.
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DBFlPthRun)
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand("SELECT [InfoOU].[shortnameou],[InfoOU].[bibzavfio] FROM [InfoOU]", OleDbConnection1)
        adapterChatBiblio = New OleDb.OleDbDataAdapter(OleDbCommand1)
        dtsChatBiblio = New DataTable
        Try
            adapterChatBiblio.Fill(dtsChatBiblio)
            Using WriteLogFile As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                WriteLogFile.WriteLine(TimeString & "  Персональные данные библиотекаря получены...")
            End Using
        Catch
            ' Any failure to read the local database, including a missing file or provider, is
            ' reported as the main program being absent, and the form closes.
            MsgBox("Модуль Системы сообщений не может использоваться без программы 'Школьная БИБЛИОТЕКА (учебники)'", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Система сообщений")
            StopTrayMin = False : Me.Close() : Exit Sub
        End Try
        ' Only the first row is used: column 0 is the organization and column 1 is the user name.
        vNameOU = dtsChatBiblio(0)(0)
        vAutor = dtsChatBiblio(0)(1)
        ' The sentinel text in either field triggers the prompt. OK closes the program. Cancel
        ' keeps the window open but disables the public input box and its send button.
        If vNameOU = "Нет данных" Or vAutor = "Нет данных" Then
            ' Polling is stopped before the modal prompt; it is enabled again only after a
            ' successful presence insert.
            TimerReadDialogs.Enabled = False
            Select Case MsgBox("Похоже, в настройках программы указаны не все данные: нет 'Имени ПОЛЬЗОВАТЕЛЯ' или 'Сокращенного наименования ОУ'" & vbCrLf &
                               "Ваши коллеги не смогут идентифицировать Вас, общаясь в чате." & vbCrLf &
                               vbCrLf &
                               "Исправьте данное упущение, обратившись к настройкам программы." & vbCrLf, MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Система сообщений")
                Case Is = MsgBoxResult.Ok
                    StopTrayMin = False : Me.Close()
                Case Is = MsgBoxResult.Cancel
                    TxtBoxAllDialogMsg.Text = "Без указания Имени и Сокращенного названия ОУ отправка сообщений невозможна."
                    TxtBoxAllDialogMsg.Enabled = False : BttAllDialogMsgGo.Enabled = False
            End Select
        End If
        ' Clears any presence row left by a session that did not shut down normally, so the insert
        ' below does not add a second row for the same user.
        Dim RvrsVar02A As String = "DELETE LOW_PRIORITY FROM `UserOnLine` WHERE `UserOU`=@UserOU && `UserName`=@UserName"
        Dim SqlCommand02A As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(RvrsVar02A, SqlConnect)
        SqlCommand02A.Parameters.AddWithValue("@UserOU", vNameOU)
        SqlCommand02A.Parameters.AddWithValue("@UserName", vAutor)
        Try
            SqlConnect.Open()
            SqlCommand02A.ExecuteNonQuery()
            SqlConnect.Close()
            Using WriteLogFile19 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                WriteLogFile19.WriteLine(TimeString & "  Удаляем оставшиеся отметки о присутствии в онлайне после не корректного завершения работы...")
            End Using
        Catch : If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
            Using WriteLogFile1 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                WriteLogFile1.WriteLine(TimeString & "  Не удалось стереть оставшиеся отметки о присутствии в онлайне после не корректного завершения работы...")
            End Using
            MsgBox("Код ошибки 6х00004" & vbCrLf & _
                   "Произошла непредвиденная ошибка при подключении к системе сообщений." & vbCrLf, _
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Система сообщений")
            StopTrayMin = False : Me.Close()
        End Try
        ' The insert runs when at least one of the two fields differs from the sentinel; the
        ' method stops here only when both fields equal it.
        If vNameOU <> "Нет данных" Or vAutor <> "Нет данных" Then
            Dim RvrsVar02 As String = "INSERT INTO `UserOnLine`(`UserOU`,`UserName`) VALUES(@UserOU,@UserName)"
            Dim SqlCommand02 As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(RvrsVar02, SqlConnect)
            SqlCommand02.Parameters.AddWithValue("@UserOU", vNameOU)
            SqlCommand02.Parameters.AddWithValue("@UserName", vAutor)
            Try
                SqlConnect.Open()
                SqlCommand02.ExecuteNonQuery()
                SqlConnect.Close()
                Using WriteLogFile20 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                    WriteLogFile20.WriteLine(TimeString & "  Создаем на сервере новую отметку, о том что вышли в сеть...")
                End Using
                ' Polling starts only after this user's presence row exists on the server.
                TimerReadDialogs.Enabled = True
            Catch : If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
                Using WriteLogFile2 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                    WriteLogFile2.WriteLine(TimeString & "  Не удалось создать новую отметку на сервере, о том что вышли в сеть...")
                End Using
                MsgBox("Код ошибки 6х00005" & vbCrLf &
                       "Произошла непредвиденная ошибка при подключении к системе сообщений." & vbCrLf, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Система сообщений")
                StopTrayMin = False : Me.Close()
            End Try
        Else
            MsgBox("Подключение к системе сообщений не установлено. Не указаны данные о Пользователе и ОУ.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Система сообщений")
            Exit Sub
        End If
        ' Loads the public list, pumps messages, waits 500 ms and pumps again so the window can
        ' repaint, then loads the private list.
        ReadAllMsgList()
        Application.DoEvents()
        Threading.Thread.Sleep(500)
        Application.DoEvents()
        ReadPrvMsgList()
        ' With RunTrayMin set, the form hides to the tray only after both lists are loaded, and
        ' WinStat is cleared the same way as in the tray close.
        If RunTrayMin = True Then
            Me.Hide()
            Me.WindowState = FormWindowState.Minimized
            WinStat = False
        End If
    End Sub

    ''' <summary>
    ''' The three font buttons for each dialog set Tahoma 8, 10 or 12 pt on both the message stream
    ''' and the input box of that dialog; these are for the public dialog, the last three for the
    ''' private one.
    ''' </summary>
    Private Sub BttFontSizeDownOpnDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttFontSizeDownOpnDlg.Click
        TxtBoxAllDialogSrteam.Font = New Font("Tahoma", 8) : TxtBoxAllDialogMsg.Font = New Font("Tahoma", 8)
    End Sub

    Private Sub BttFontSizeUpOpnDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttFontSizeUpOpnDlg.Click
        TxtBoxAllDialogSrteam.Font = New Font("Tahoma", 12) : TxtBoxAllDialogMsg.Font = New Font("Tahoma", 12)
    End Sub

    Private Sub BttFontSizeNormalOpnDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttFontSizeNormalOpnDlg.Click
        TxtBoxAllDialogSrteam.Font = New Font("Tahoma", 10) : TxtBoxAllDialogMsg.Font = New Font("Tahoma", 10)
    End Sub

    Private Sub BttFontSizeDownPrivateDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttFontSizeDownPrivateDlg.Click
        TxtBoxPrvDialogSrteam.Font = New Font("Tahoma", 8) : TxtBoxPrvDialogMsg.Font = New Font("Tahoma", 8)
    End Sub

    Private Sub BttFontSizeUpPrivateDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttFontSizeUpPrivateDlg.Click
        TxtBoxPrvDialogSrteam.Font = New Font("Tahoma", 12) : TxtBoxPrvDialogMsg.Font = New Font("Tahoma", 12)
    End Sub

    Private Sub BttFontSizeNormalPrivateDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttFontSizeNormalPrivateDlg.Click
        TxtBoxPrvDialogSrteam.Font = New Font("Tahoma", 10) : TxtBoxPrvDialogMsg.Font = New Font("Tahoma", 10)
    End Sub

    Private Sub BttnOpenDialogMessageGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttAllDialogMsgGo.Click
        ' The send button is disabled at once to block double sends. It is enabled again here only
        ' for empty text or a failed insert; after a successful send, TimerBttMessageGOEnable is
        ' started at the end instead.
        BttAllDialogMsgGo.Enabled = False
        If TxtBoxAllDialogMsg.Text <> "" Then
            vBody = TxtBoxAllDialogMsg.Text
            ' CURDATE() and CURTIME() are evaluated by MySQL, so message date and time come from
            ' the server clock, not the client's.
            Dim RvrsVar02 As String = "INSERT INTO `OpenStreamMessags`(`MessOU`,`MessAutor`,`MessBody`,`MessDate`,`MessTime`) VALUES(@MessOU,@MessAutor,@MessBody,CURDATE(),CURTIME())"
            Dim SqlCommand02 As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(RvrsVar02, SqlConnect)
            SqlCommand02.Parameters.AddWithValue("@MessOU", vNameOU)
            SqlCommand02.Parameters.AddWithValue("@MessAutor", vAutor)
            SqlCommand02.Parameters.AddWithValue("@MessBody", vBody)
            Try
                SqlConnect.Open()
                SqlCommand02.ExecuteNonQuery()
                SqlConnect.Close()
            Catch : If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
                ' On failure an error note is appended to the stream, and the typed text stays in
                ' the input box because it is cleared only after a successful send.
                TxtBoxAllDialogSrteam.AppendText(vbCrLf & vbCrLf & "ОШИБКА... Сообщение не отправлено...")
                Using WriteLogFile02 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)  ' Запись в логфайл
                    WriteLogFile02.WriteLine(TimeString & "  Система сообщений: Не удалось отправить сообщение в таблицу общего чата." & vbCrLf)
                End Using
                BttAllDialogMsgGo.Enabled = True : Exit Sub
            End Try
        Else
            BttAllDialogMsgGo.Enabled = True
            MsgBox("Не отправляю пустые сообщения.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Система сообщений") : Exit Sub
        End If
        ' After a successful insert the public list is read again so the new message appears, then
        ' the input box is cleared.
        ReadAllMsgList()
        TxtBoxAllDialogMsg.Text = ""
        TxtBoxAllDialogMsg.Focus()
        TimerBttMessageGOEnable.Enabled = True
        ' An empty stream after the refresh is treated as a connection error: a placeholder text
        ' is shown, ErrorMsgRead is set and the list is read once more.
        If TxtBoxAllDialogSrteam.Text = "" Then
            TxtBoxAllDialogSrteam.Text = "Произошла непредвиденная ошибка соединения." & vbCrLf & _
                                         "Система сообщений"
            ErrorMsgRead = True : ReadAllMsgList()
        End If
        ' A manual send resets the AutoReadAllMsg counter to 0.
        AutoReadAllMsg = 0
    End Sub

    ''' =========================================================================================
    ''' Для изменения ширины формы чата
    ''' =========================================================================================
    Private Sub MeResize()
        ' Toggles the width between 300 and 500: any width above 300 becomes 300, and anything
        ' else becomes 500. The position is then worked out again with the same 15 px and 35 px
        ' margins as Load, so on a 1920 px screen a 500 px form moves to X = 1920-500-15 = 1405.
        If Me.Width > 300 Then
            Me.Width = 300
            FrmChtLctX = FrmGnrSizX - Me.Width - 15 : FrmChtLctY = FrmGnrSizY - Me.Height - 35
            Me.Location = New Point(FrmChtLctX, FrmChtLctY)
            ' All three width buttons get the same label so that every tab shows the current
            ' state; "< >" offers widening and "> <" offers narrowing.
            BttWindowWitdh.Text = "< >" : BttPrivateWindowWitdh.Text = "< >" : BttWindowWitdhWhoIs.Text = "< >"
        ElseIf Me.Width <= 300 Then
            Me.Width = 500
            FrmChtLctX = FrmGnrSizX - Me.Width - 15 : FrmChtLctY = FrmGnrSizY - Me.Height - 35
            Me.Location = New Point(FrmChtLctX, FrmChtLctY)
            BttWindowWitdh.Text = "> <" : BttPrivateWindowWitdh.Text = "> <" : BttWindowWitdhWhoIs.Text = "> <"
        End If
    End Sub

    Private Sub BttWindowWitdh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWindowWitdh.Click
        MeResize()
    End Sub

    Private Sub BttPrivateWindowWitdh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPrivateWindowWitdh.Click
        MeResize()
    End Sub

    Private Sub BttWindowWitdhWhoIs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWindowWitdhWhoIs.Click
        MeResize()
    End Sub

    Private Sub FormChat_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps the stored coordinates in step with the window when the user drags it; MeResize
        ' overwrites them when the width is toggled.
        FrmChtLctX = Me.Location.X : FrmChtLctY = Me.Location.Y
    End Sub

    ''' <summary>
    ''' Each color radio button stores the ARGB integer of its color in TxtColor and enables OK and
    ''' ESC. The Checked test matters because CheckedChanged also fires for the button that becomes
    ''' unchecked.
    ''' </summary>
    Private Sub RBttListColorSelect01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect01.CheckedChanged
        If RBttListColorSelect01.Checked = True Then
            TxtColor = Color.White.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect02.CheckedChanged
        If RBttListColorSelect02.Checked = True Then
            TxtColor = Color.Gainsboro.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect03.CheckedChanged
        If RBttListColorSelect03.Checked = True Then
            TxtColor = Color.Silver.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect04.CheckedChanged
        If RBttListColorSelect04.Checked = True Then
            TxtColor = Color.NavajoWhite.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect05.CheckedChanged
        If RBttListColorSelect05.Checked = True Then
            TxtColor = Color.SandyBrown.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect06.CheckedChanged
        If RBttListColorSelect06.Checked = True Then
            TxtColor = Color.LemonChiffon.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect07.CheckedChanged
        If RBttListColorSelect07.Checked = True Then
            TxtColor = Color.Khaki.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect08.CheckedChanged
        If RBttListColorSelect08.Checked = True Then
            TxtColor = Color.PaleGreen.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect09.CheckedChanged
        If RBttListColorSelect09.Checked = True Then
            TxtColor = Color.Green.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect10.CheckedChanged
        If RBttListColorSelect10.Checked = True Then
            TxtColor = Color.PaleTurquoise.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect11.CheckedChanged
        If RBttListColorSelect11.Checked = True Then
            TxtColor = Color.MediumTurquoise.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

    Private Sub RBttListColorSelect12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttListColorSelect12.CheckedChanged
        If RBttListColorSelect12.Checked = True Then
            TxtColor = Color.CornflowerBlue.ToArgb() : BttSetOK.Enabled = True : BttSetESC.Enabled = True
        End If
    End Sub

End Class
